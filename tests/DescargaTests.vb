Imports System.IO
Imports System.Linq
Imports Deskgo_3._0

''' <summary>
''' Each test saves into its own temp folder, created in the constructor and deleted with its
''' contents in Dispose.
''' </summary>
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

    <Fact>
    Public Sub UnClicEnModoDescargaGuardaLaPista()
        ' Download mode with the test folder as the save folder, so one click on a row starts a
        ' download.
        Using ventana = Buscar("rain", "desk", carpeta)
            Pulsar(ventana, 0)
            Esperar(Function() ventana.desklist.Items.Contains("Rain Song"))
            Assert.Equal(96000, New FileInfo(Path.Combine(carpeta, "Rain Song.mp3")).Length)
            Assert.Equal("Rain Song  Descargado correctamente", ventana.estado.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CancelarBorraElArchivoYSigueLaCola()
        Using ventana = Buscar("arrantzale", "desk", carpeta)
            ' Rows 1 and 2 of the first page are queued, Mendiko Haizea first and then Lanbroa.
            ElegirEnMenu(ventana, ventana.descargar_tool, 1, 2)
            ' Waiting for some progress on the first track makes the cancel land partway through
            ' its download.
            Esperar(Function() ventana.Label10.Text = "Mendiko Haizea" AndAlso ventana.ProgressBar1.Value > 0)
            Avisos.Clear()
            ' Cancelling should raise the abort message, delete the partial file, and let the
            ' queue go on to Lanbroa, which arrives whole at 128000 bytes.
            ventana.Button3.PerformClick()
            Esperar(Function() ventana.desklist.Items.Contains("Lanbroa"))
            Assert.Contains("Download aborted", Avisos)
            Assert.False(File.Exists(Path.Combine(carpeta, "Mendiko Haizea.mp3")))
            Assert.Equal(128000, New FileInfo(Path.Combine(carpeta, "Lanbroa.mp3")).Length)
            Assert.DoesNotContain("Mendiko Haizea", ventana.desklist.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub UnErrorAlGuardarAcabaLaDescargaYSigueLaCola()
        ' The save folder does not exist, so writing the track fails.
        Using ventana = Buscar("arrantzale", "desk", Path.Combine(carpeta, "no hay"))
            Avisos.Clear()
            ElegirEnMenu(ventana, ventana.descargar_tool, 2)
            Esperar(Function() Avisos.Contains("Download aborted"))
            ' Cancelar is off, so the dialog is accepted and the real folder becomes the save
            ' folder before the same row is queued again.
            ventana.FolderBrowserDialog1.SelectedPath = carpeta
            ventana.rutero.PerformClick()
            ElegirEnMenu(ventana, ventana.descargar_tool, 2)
            Esperar(Function() ventana.desklist.Items.Contains("Lanbroa"))
            Assert.Equal(128000, New FileInfo(Path.Combine(carpeta, "Lanbroa.mp3")).Length)
        End Using
    End Sub

    <Fact>
    Public Sub UnaFilaVaciaNoAtascaLaCola()
        Using ventana = AbrirNuevo()
            Avisos.Clear()
            ' A fresh window has no rows, so this click queues an empty row.
            Pulsar(ventana, 0)
            ' The queue's three lists stay paired, or Timer2 fails on every tick.
            Assert.Equal(ventana.cola.Items.Count, ventana.coladesk.Items.Count)
            ' The empty row ends with the abort message instead of blocking the queue, and the
            ' queue is left empty.
            Esperar(Function() Avisos.Contains("Download aborted"))
            Assert.Empty(ventana.cola.Items)
        End Using
    End Sub

    <Fact>
    Public Sub UnaPistaDeMasDe21MBSeDescargaEntera()
        Dim pausa = goear.Servidor.Pausa
        goear.Servidor.Pausa = 0
        Try
            Using ventana = Buscar("lejanos", "desk", carpeta)
                Pulsar(ventana, 0)
                Esperar(Function() ventana.desklist.Items.Contains("Viaje Largo"), 120)
                ' 22080000 bytes is more than 21 × 1048576 = 22020096, so the file passes the 21
                ' MB mark. Without the pause it still gets up to 120 seconds.
                Assert.Equal(22080000, New FileInfo(Path.Combine(carpeta, "Viaje Largo.mp3")).Length)
            End Using
        Finally
            goear.Servidor.Pausa = pausa
        End Try
    End Sub
End Class
