' Stand-in for the Windows Media Player ActiveX control (AxWMPLib/WMPLib), a device that is not
' rebuilt here. It holds only what Deskgo calls: setting URL reads the media through at the pace
' of a 128 kbit/s track and reports the play states; it makes no sound.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Threading

Namespace WMPLib
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPlaying = 3
        wmppsMediaEnded = 8
    End Enum
End Namespace

Namespace AxWMPLib
    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer

        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' Bytes read each second: a 128 kbit/s track plays for as long as its size says.
        ''' </summary>
        Const BytesPerSecond As Integer = 16000
        ReadOnly creador As SynchronizationContext
        Dim direccion As String = ""
        ''' <summary>
        ''' Counts the URLs set. A reader whose number is no longer the last one stops, and its
        ''' states are not reported.
        ''' </summary>
        Dim vuelta As Integer = 0

        Public Event PlayStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)

        Public Sub New()
            creador = If(SynchronizationContext.Current, New WindowsFormsSynchronizationContext())
        End Sub

        Public Property OcxState As AxHost.State

        Public Property playState As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined

        Public Property URL As String
            Get
                Return direccion
            End Get
            Set(ByVal value As String)
                Dim origen = If(value, "")
                direccion = origen
                Dim esta As Integer = Interlocked.Increment(vuelta)
                Dim lector As New Thread(Sub() Reproducir(origen, esta))
                lector.IsBackground = True
                lector.Start()
            End Set
        End Property

        Private Sub Reproducir(ByVal origen As String, ByVal esta As Integer)
            Dim medio As Stream
            Try
                If origen.StartsWith("http", StringComparison.OrdinalIgnoreCase) Then
                    Dim peticion = WebRequest.Create(origen)
                    ' The control has an HTTP client of its own: its connections leave the
                    ' program's free.
                    peticion.ConnectionGroupName = "WMPLib"
                    medio = peticion.GetResponse().GetResponseStream()
                Else
                    medio = New FileStream(origen, FileMode.Open, FileAccess.Read)
                End If
            Catch ex As Exception
                Informar(esta, WMPLib.WMPPlayState.wmppsStopped)
                Exit Sub
            End Try
            Informar(esta, WMPLib.WMPPlayState.wmppsPlaying)
            Using medio
                Dim buffer(BytesPerSecond \ 10 - 1) As Byte
                Try
                    Do While esta = vuelta AndAlso medio.Read(buffer, 0, buffer.Length) > 0
                        Thread.Sleep(100)
                    Loop
                Catch ex As IOException
                End Try
            End Using
            Informar(esta, WMPLib.WMPPlayState.wmppsMediaEnded)
        End Sub

        ''' <summary>
        ''' Sets playState, then raises PlayStateChange on the thread that created the control.
        ''' </summary>
        Private Sub Informar(ByVal esta As Integer, ByVal estado As WMPLib.WMPPlayState)
            creador.Post(Sub()
                             If esta <> vuelta Then Exit Sub
                             playState = estado
                             Invalidate()
                             RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(estado))
                         End Sub, Nothing)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(Color.Black)
            TextRenderer.DrawText(e.Graphics, playState.ToString() & vbCrLf & direccion, Font, ClientRectangle, Color.White, TextFormatFlags.WordBreak)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' A closed player stops what it plays.
            Interlocked.Increment(vuelta)
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
