Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports Deskgo_3._0
Imports Ajustes = Deskgo_3._0.My.MySettings

''' <summary>
''' What the tests share: a fresh start of the program's settings, its main window shown, the
''' window messages pumped until a condition holds, and events raised as a user's input raises them.
''' </summary>
Module Ayuda
    ''' <summary>Clears the saved settings, as on a first run, and opens the main window.</summary>
    Function AbrirNuevo() As Form1
        Ajustes.Default.Reset()
        Return Abrir()
    End Function

    ''' <summary>Opens the main window with the settings as they are, as a start does.</summary>
    Function Abrir() As Form1
        Dim ventana As New Form1()
        ventana.Show()
        Application.DoEvents()
        Return ventana
    End Function

    ''' <summary>Pumps the window messages until the condition holds; fails after the seconds given.</summary>
    Sub Esperar(ByVal condicion As Func(Of Boolean), Optional ByVal segundos As Integer = 20)
        Dim reloj = Stopwatch.StartNew()
        Do Until condicion()
            If reloj.Elapsed.TotalSeconds > segundos Then Throw New TimeoutException("the window did not get there")
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as input raises it.</summary>
    Sub Lanzar(ByVal control As Object, ByVal metodo As String, ByVal args As EventArgs)
        control.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {args.GetType()}, Nothing).Invoke(control, {args})
    End Sub
End Module
