Imports System.IO
Imports System.Linq
Imports Deskgo_3._0
Imports WMPLib

Public Class ReproduccionTests
    Const Sonido As String = "http://www.goear.com/action/sound/get/"

    Public Sub New()
        ConSitio()
    End Sub

    ''' <summary>Waits until the player plays the track with the id given, and the status says so.</summary>
    Private Shared Sub EsperarQueSuene(ByVal ventana As Form1, ByVal titulo As String, ByVal id As String)
        ' All three must hold together: the status with its two spaces, the player's URL for this
        ' id, and the player reporting wmppsPlaying. The player posts its states to the window's
        ' thread, so they arrive only while Esperar pumps messages.
        Esperar(Function() ventana.estado.Text = "Reproduciendo  " & titulo AndAlso ventana.AxWindowsMediaPlayer1.URL = Sonido & id AndAlso
                    ventana.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying)
    End Sub

    <Fact>
    Public Sub ReproducirUnResultado()
        Using ventana = Buscar("luna", "rep")
            ' In play mode a click on a row plays it and switches to tab 2, where the state label
            ' reads "Playing".
            Pulsar(ventana, 0)
            EsperarQueSuene(ventana, "Luna de Agosto", "sol0001")
            Assert.Equal(2, ventana.TabControl1.SelectedIndex)
            Assert.Equal("Playing", ventana.currentStateLabel.Text)
            ' The context menu's play entry on another row replaces the track, and both titles
            ' stay listed as played, in order.
            ElegirEnMenu(ventana, ventana.reprod_tool, 1)
            EsperarQueSuene(ventana, "Noche de Luna", "sol0003")
            Assert.Equal({"Luna de Agosto", "Noche de Luna"}, ventana.reproducidas.Items.Cast(Of String)().ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub LaListaEsperaYSigueAlAcabarLaPistaYConSiguiente()
        Using ventana = Buscar("harbour", "rep")
            ' Both rows are queued and the first one starts at once.
            ElegirEnMenu(ventana, ventana.cola_tool, 0, 1)
            Assert.Equal({"Rain Song", "Harbour Lights"}, ventana.nombre_cola.Items.Cast(Of String)().ToArray())
            EsperarQueSuene(ventana, "Rain Song", "blu0001")
            ' The player reads a file at 16000 bytes a second, about as long as the track would
            ' play at 128 kbps, so the second URL is set only once the first track has ended.
            Esperar(Function() ventana.AxWindowsMediaPlayer1.URL = Sonido & "blu0002", 15)
            EsperarQueSuene(ventana, "Harbour Lights", "blu0002")
            ventana.TextBox1.Text = "agosto"
            Cargar(ventana, AddressOf ventana.busk.PerformClick)
            ElegirEnMenu(ventana, ventana.cola_tool, 0)
            ventana.TabControl1.SelectedIndex = 2
            ' cola_boton sits on tab 2, so the tab is shown before the click that starts the track
            ' queued from the new search.
            ventana.cola_boton.PerformClick()
            EsperarQueSuene(ventana, "Luna de Agosto", "sol0001")
            ' Any leading Rain Song entries are skipped, so only the tracks played after it are
            ' compared.
            Assert.Equal({"Harbour Lights", "Luna de Agosto"}, ventana.reproducidas.Items.Cast(Of String)().SkipWhile(Function(t) t = "Rain Song"))
        End Using
    End Sub

    <Fact>
    Public Sub LimpiarListaYEmpezarOtra()
        Using ventana = Buscar("arrantzale", "rep")
            ' Rows 0 and 2 are queued; cola_boton then skips Itsasoa and moves on to Lanbroa.
            ElegirEnMenu(ventana, ventana.cola_tool, 0, 2)
            EsperarQueSuene(ventana, "Itsasoa", "arr0001")
            ventana.TabControl1.SelectedIndex = 2
            ventana.cola_boton.PerformClick()
            EsperarQueSuene(ventana, "Lanbroa", "arr0003")
            ' The end of the last track, and Timer3's step past it, leave the player idle.
            Esperar(Function() ventana.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsMediaEnded AndAlso Not ventana.Timer3.Enabled, 15)
            ' Clearing empties both queue lists, so the next queued row, row 4, plays at once.
            ventana.limpiar.PerformClick()
            Assert.Empty(ventana.nombre_cola.Items)
            Assert.Empty(ventana.cola_rep.Items)
            ElegirEnMenu(ventana, ventana.cola_tool, 4)
            EsperarQueSuene(ventana, "Gaueko Kanta", "arr0005")
        End Using
    End Sub

    <Fact>
    Public Sub UnaReproducidaSuenaOtraVez()
        Using ventana = Buscar("luna", "rep")
            Pulsar(ventana, 0)
            EsperarQueSuene(ventana, "Luna de Agosto", "sol0001")
            ' A second click sets a new URL, and the player's counter stops reading the first
            ' track.
            Pulsar(ventana, 1)
            EsperarQueSuene(ventana, "Noche de Luna", "sol0003")
            ' Picking a played title plays it again and adds it a third time to the list.
            ventana.reproducidas.SelectedIndex = 0
            EsperarQueSuene(ventana, "Luna de Agosto", "sol0001")
            Assert.Equal("Luna de Agosto", ventana.reproducidas.Items(2))
        End Using
    End Sub

    <Fact>
    Public Sub UnaDescargadaSeAbreEnElReproductor()
        Dim carpeta = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(carpeta)
        Using ventana = Buscar("ibaiertzean", "desk", carpeta)
            Pulsar(ventana, 0)
            ' Waiting for one entry in the download list means the file is saved before it is
            ' opened.
            Esperar(Function() ventana.desklist.Items.Count = 1)
            ventana.desklist.SelectedIndex = 0
            ' Selecting the download opens the player window, and Single checks that exactly one
            ' is open.
            Dim reproductor = Application.OpenForms.OfType(Of Form2)().Single()
            Assert.Equal(carpeta & "\Ibaiertzean.mp3", reproductor.TextBox1.Text)
            Assert.Equal(carpeta & "\Ibaiertzean.mp3", reproductor.AxWindowsMediaPlayer1.URL)
            Esperar(Function() reproductor.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying)
            ' The player window is closed before the main window is disposed and the folder
            ' deleted.
            reproductor.Close()
        End Using
        Directory.Delete(carpeta, True)
    End Sub
End Class
