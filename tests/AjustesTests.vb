Imports System.Diagnostics
Imports System.IO
Imports System.Linq
Imports Deskgo_3._0
Imports Ajustes = Deskgo_3._0.My.MySettings

''' <summary>
''' xUnit builds a new instance for each test and disposes it afterwards, so every test gets its own
''' folder and its own fake explorer at the front of PATH.
''' </summary>
Public Class AjustesTests
    Implements IDisposable

    ''' <summary>
    ''' A random name under the temp folder keeps tests from sharing a log; Dispose deletes the
    ''' folder with everything in it.
    ''' </summary>
    ReadOnly carpeta As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' PATH is read before the constructor changes it, so Dispose can put back exactly what was
    ''' there.
    ''' </summary>
    ReadOnly caminoAntes As String = Environment.GetEnvironmentVariable("PATH")

    ''' <summary>
    ''' A folder of the test's own with an explorer that writes what it was asked to open into
    ''' abierto.txt, first on PATH.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(carpeta)
        For Each nombre In {"explorer", "explorer.exe"}
            ' The shell script appends its arguments as one line to abierto.txt. Both names are
            ' written so that whatever the program runs as explorer, with or without the
            ' extension, lands in the log.
            File.WriteAllText(Path.Combine(carpeta, nombre), "#!/bin/sh" & vbLf & "echo ""$*"" >> """ & carpeta & "/abierto.txt""" & vbLf)
            ' The script must be executable before the program runs it, so the test waits for
            ' chmod to finish.
            Process.Start("chmod", "+x """ & Path.Combine(carpeta, nombre) & """").WaitForExit()
        Next
        ' The folder goes first, joined with the POSIX separator ':', so it is found before any
        ' real explorer.
        Environment.SetEnvironmentVariable("PATH", carpeta & ":" & caminoAntes)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' PATH is restored before the folder goes, so no later lookup lands in a deleted folder.
        Environment.SetEnvironmentVariable("PATH", caminoAntes)
        Directory.Delete(carpeta, True)
    End Sub

    ''' <summary>What the test's explorer was asked to open, a line each.</summary>
    Private Function Abierto() As String()
        Dim registro = Path.Combine(carpeta, "abierto.txt")
        ' No log file means nothing was opened, and that gives an empty array rather than an
        ' error.
        Return If(File.Exists(registro), File.ReadAllLines(registro), {})
    End Function

    <Fact>
    Public Sub ElIdiomaCambiaLosTextosYSeGuarda()
        Dim ventana = AbrirNuevo()
        ' Each tuple holds the radio button's name, the expected search button text, the settings
        ' tab text, and the status text shown on the next start.
        For Each paso In {("euskara", "BILATU", "EZARPENAK", "Prest"), ("ingles", "SEARCH", "SETTINGS", "waiting"), ("español", "BUSCAR", "AJUSTES", "Preparado")}
            CType(ventana.TabPage4.Controls(paso.Item1), RadioButton).Checked = True
            Assert.Equal(paso.Item2, ventana.busk.Text)
            Assert.Equal(paso.Item3, ventana.TabPage4.Text)
            ' The window is closed and reopened with Abrir, which keeps the settings, so the
            ' reopened window shows whether the language choice was saved.
            ventana.Dispose()
            ventana = Abrir()
            Assert.Equal(paso.Item2, ventana.busk.Text)
            Assert.Equal(paso.Item4, ventana.estado.Text)
        Next
        ventana.Dispose()
    End Sub

    <Fact>
    Public Sub ElModoPreferidoEligeLaAccionEnElProximoInicio()
        Using ventana = AbrirNuevo()
            ventana.RadioButton3.Checked = True
        End Using
        ' The saved mode is read only after the window is disposed: checking RadioButton3 stored
        ' "rep", and that preselects RadioButton2 on the next start.
        Assert.Equal("rep", Ajustes.Default.modo)
        Using ventana = Abrir()
            Assert.True(ventana.RadioButton2.Checked)
            ventana.RadioButton4.Checked = True
        End Using
        Assert.Equal("desk", Ajustes.Default.modo)
        Using ventana = Abrir()
            Assert.True(ventana.RadioButton1.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub LaCarpetaTecleadaSeGuardaYAbrirLaMuestra()
        Using ventana = AbrirNuevo()
            ventana.txtruta.Text = carpeta
            ' Typing alone saves the folder, with no button or close needed.
            Assert.Equal(carpeta, Ajustes.Default.ruta)
            ' Showing the tab makes Button2 visible, and PerformClick does nothing on a button
            ' that is not visible.
            ventana.TabControl1.SelectedIndex = 1
            ventana.Button2.PerformClick()
            ' The explorer runs as a separate process, so the test polls until its log holds
            ' exactly the typed folder.
            Esperar(Function() Abierto().SequenceEqual({carpeta}))
        End Using
    End Sub

    <Fact>
    Public Sub ExaminarEligeLaCarpeta()
        Using ventana = AbrirNuevo()
            ventana.TabControl1.SelectedIndex = 1
            Dim antes = ventana.txtruta.Text
            ' While Cancelar is set, the helper timer closes the folder dialog with its cancel
            ' button, so the saved folder must stay as it was. The flag is cleared only once the
            ' modal dialog returns.
            Cancelar = True
            ventana.rutero.PerformClick()
            Cancelar = False
            Assert.Equal(antes, Ajustes.Default.ruta)
            ' With the path preset, the dialog is accepted on the next click and hands this folder
            ' back.
            ventana.FolderBrowserDialog1.SelectedPath = carpeta
            ventana.rutero.PerformClick()
            Assert.Equal(carpeta, ventana.txtruta.Text)
            Assert.Equal(carpeta, Ajustes.Default.ruta)
        End Using
    End Sub

    <Fact>
    Public Sub OtrasVersionesAbrenSuDireccion()
        Using ventana = AbrirNuevo()
            ventana.TabControl1.SelectedIndex = 3
            For n = 0 To ventana.ComboBox1.Items.Count - 1
                ventana.ComboBox1.SelectedIndex = n
            Next
            ' Picking each entry of the list in turn should launch four addresses, one of them
            ' twice, so the test waits for four log lines.
            Esperar(Function() Abierto().Length = 4)
            ' Shell doesn't wait, so the four may write in any order.
            Assert.Equal({"http://galsatia.example", "http://galsatia.example/deskgo_linux", "http://galsatia.example/deskgo_linux", "http://galsatia.example/opinion/"},
                         Abierto().OrderBy(Function(a) a, StringComparer.Ordinal))
        End Using
    End Sub
End Class
