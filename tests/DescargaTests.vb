Imports System.IO
Imports System.Linq
Imports Deskgo_3._0
Imports Ajustes = Deskgo_3._0.My.MySettings

Public Class DescargaTests
    Implements IDisposable

    ReadOnly carpeta As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        ConSitio()
        Directory.CreateDirectory(carpeta)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(carpeta, True)
    End Sub

    ''' <summary>Opens the window saving into a folder of its own, and lists the results for the words.</summary>
    Private Function Buscar(ByVal palabras As String) As Form1
        Ajustes.Default.Reset()
        Ajustes.Default.ruta = carpeta
        Dim ventana = Abrir()
        ventana.TextBox1.Text = palabras
        ventana.busk.PerformClick()
        Esperar(Function() ventana.estado.Text = "Resultados cargados")
        Return ventana
    End Function

    <Fact>
    Public Sub UnClicEnModoDescargaGuardaLaPista()
        Using ventana = Buscar("rain")
            ventana.resultlist.Items(0).Focused = True
            Lanzar(ventana.resultlist, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
            Esperar(Function() ventana.desklist.Items.Contains("Rain Song"))
            Assert.Equal(96000, New FileInfo(Path.Combine(carpeta, "Rain Song.mp3")).Length)
            Assert.Equal("Rain Song  Descargado correctamente", ventana.estado.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CancelarBorraElArchivoYSigueLaCola()
        Using ventana = Buscar("arrantzale")
            For Each fila In {1, 2}
                ventana.resultlist.Items(fila).Focused = True
                ventana.descargar_tool.PerformClick()
            Next
            Esperar(Function() ventana.Label10.Text = "Mendiko Haizea" AndAlso ventana.ProgressBar1.Value > 0)
            Avisos.Clear()
            ventana.Button3.PerformClick()
            Esperar(Function() ventana.desklist.Items.Contains("Lanbroa"))
            Assert.Contains("Download aborted", Avisos)
            Assert.False(File.Exists(Path.Combine(carpeta, "Mendiko Haizea.mp3")))
            Assert.Equal(128000, New FileInfo(Path.Combine(carpeta, "Lanbroa.mp3")).Length)
            Assert.DoesNotContain("Mendiko Haizea", ventana.desklist.Items.Cast(Of String)())
        End Using
    End Sub
End Class
