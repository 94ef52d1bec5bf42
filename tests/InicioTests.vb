Imports Deskgo_3._0
Imports Ajustes = Deskgo_3._0.My.MySettings

Public Class InicioTests
    <Fact>
    Public Sub PrimerInicioEnEspanolConElEscritorio()
        ' A first run shows the Spanish texts, fills in and saves the desktop as the save folder,
        ' and checks RadioButton1.
        Using ventana = AbrirNuevo()
            Dim escritorio = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            Assert.Equal("Preparado", ventana.estado.Text)
            Assert.Equal("BUSCAR", ventana.busk.Text)
            Assert.Equal("AJUSTES", ventana.TabPage4.Text)
            Assert.Equal(escritorio, ventana.txtruta.Text)
            Assert.Equal(escritorio, Ajustes.Default.ruta)
            Assert.True(ventana.RadioButton1.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub LaCarpetaGuardadaSeConserva()
        Ajustes.Default.Reset()
        ' Save and then Reload make the window read the folder back from stored settings instead
        ' of from memory; Abrir keeps them where AbrirNuevo would reset them.
        Ajustes.Default.ruta = "/tmp/musica"
        Ajustes.Default.Save()
        Ajustes.Default.Reload()
        Using ventana = Abrir()
            Assert.Equal("/tmp/musica", ventana.txtruta.Text)
        End Using
    End Sub
End Class
