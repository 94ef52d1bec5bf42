Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.Linq
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports Deskgo_3._0
Imports Ajustes = Deskgo_3._0.My.MySettings

''' <summary>
''' What the tests share: a fresh start of the program's settings, its main window shown, the
''' window messages pumped until a condition holds, events raised as a user's input raises them,
''' the music site's stand-in, and the message boxes and dialogs read and closed as a user closes them.
''' </summary>
Module Ayuda
    ''' <summary>The texts of the message boxes closed so far; a dialog is closed with its accept button.</summary>
    ReadOnly Property Avisos As New List(Of String)
    ''' <summary>While set, a dialog is closed with its cancel button instead.</summary>
    Property Cancelar As Boolean
    ReadOnly vigilante As New Timer(AddressOf CerrarAvisos, Nothing, 200, 200)
    ReadOnly sitio As New Lazy(Of Integer)(AddressOf IniciarSitio)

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

    ''' <summary>
    ''' Opens the window on fresh settings with the mode and save folder given, and lists the
    ''' results for the words.
    ''' </summary>
    Function Buscar(ByVal palabras As String, ByVal modo As String, Optional ByVal carpeta As String = "0") As Form1
        Ajustes.Default.Reset()
        Ajustes.Default.modo = modo
        Ajustes.Default.ruta = carpeta
        Dim ventana = Abrir()
        ventana.TextBox1.Text = palabras
        Cargar(ventana, AddressOf ventana.busk.PerformClick)
        Return ventana
    End Function

    ''' <summary>Runs a search step and waits until its results are loaded.</summary>
    Sub Cargar(ByVal ventana As Form1, ByVal paso As Action)
        ventana.estado.Text = ""
        paso()
        Esperar(Function() ventana.estado.Text = "Resultados cargados")
    End Sub

    ''' <summary>Pumps the window messages until the condition holds; fails after the seconds given.</summary>
    Sub Esperar(ByVal condicion As Func(Of Boolean), Optional ByVal segundos As Integer = 20)
        Dim reloj = Stopwatch.StartNew()
        Do Until condicion()
            If reloj.Elapsed.TotalSeconds > segundos Then Throw New TimeoutException("the window did not get there; messages: " & String.Join(" / ", Avisos))
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as input raises it.</summary>
    Sub Lanzar(ByVal control As Object, ByVal metodo As String, ByVal args As EventArgs)
        control.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {args.GetType()}, Nothing).Invoke(control, {args})
    End Sub

    ''' <summary>Clicks a row of the results with the left button.</summary>
    Sub Pulsar(ByVal ventana As Form1, ByVal fila As Integer)
        ventana.resultlist.Items(fila).Focused = True
        Lanzar(ventana.resultlist, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
    End Sub

    ''' <summary>Takes an entry of the results' context menu on each row given, one after another.</summary>
    Sub ElegirEnMenu(ByVal ventana As Form1, ByVal opcion As ToolStripMenuItem, ByVal ParamArray filas As Integer())
        For Each fila In filas
            ventana.resultlist.Items(fila).Focused = True
            opcion.PerformClick()
        Next
    End Sub

    ''' <summary>Sets WebRequest's proxy to the music site's stand-in, started once.</summary>
    Sub ConSitio()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", sitio.Value)
    End Sub

    Private Function IniciarSitio() As Integer
        Dim libre As New TcpListener(IPAddress.Loopback, 0)
        libre.Start()
        Dim puerto = CType(libre.LocalEndpoint, IPEndPoint).Port
        libre.Stop()
        Dim servidor As New Thread(Sub() goear.Servidor.Main({puerto.ToString()}))
        servidor.IsBackground = True
        servidor.Start()
        Esperar(Function()
                    Try
                        Using prueba As New TcpClient("127.0.0.1", puerto)
                            Return True
                        End Using
                    Catch ex As SocketException
                        Return False
                    End Try
                End Function)
        Return puerto
    End Function

    Private Sub CerrarAvisos(ByVal estado As Object)
        Try
            For Each aviso In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                Dim texto = aviso.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                If texto IsNot Nothing Then
                    SyncLock Avisos
                        Avisos.Add(CStr(texto.GetValue(aviso)))
                    End SyncLock
                End If
                Dim boton = If(Cancelar, aviso.CancelButton, aviso.AcceptButton)
                aviso.Invoke(New MethodInvoker(Sub() If boton IsNot Nothing Then boton.PerformClick() Else aviso.Close()))
            Next
        Catch ex As Exception
            ' A box that closed meanwhile is read again on the next tick.
        End Try
    End Sub
End Module
