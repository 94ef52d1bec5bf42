' Stand-in for the music site www.goear.com, which can't be had here. Deskgo reaches it as its
' HTTP proxy, so the program keeps its own addresses. It serves the search pages and the sound
' files of the small catalogue in catalogo.txt beside it. Usage: goear.exe <port>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module Servidor
    ''' <summary>Results on one search page.</summary>
    Const PorPagina As Integer = 5
    ''' <summary>A sound file is sent at 64 KB a second, in blocks of an eighth of a second.</summary>
    Const Bloque As Integer = 8192
    ''' <summary>The pause after each block, in milliseconds; 0 sends a file as fast as it goes.</summary>
    Public Pausa As Integer = 125

    Class Pista
        Public Id, Titulo, Artista, Duracion As String
        Public Kbps As Integer

        ''' <summary>The size of the sound file: seconds x kbps x 125 bytes.</summary>
        Public Function Tamano() As Long
            Dim partes = Duracion.Split(":"c)
            Return (CLng(partes(0)) * 60 + CLng(partes(1))) * Kbps * 125
        End Function
    End Class

    Dim catalogo As New List(Of Pista)

    Sub Main(ByVal args As String())
        For Each linea In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "catalogo.txt"))
            If linea.StartsWith("#") OrElse linea.Trim() = "" Then Continue For
            Dim c = linea.Split(ControlChars.Tab)
            catalogo.Add(New Pista With {.Id = c(0), .Titulo = c(1), .Artista = c(2), .Duracion = c(3), .Kbps = CInt(c(4))})
        Next
        Dim escucha As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        escucha.Start()
        Console.WriteLine("goear stand-in on 127.0.0.1:" & args(0))
        Do
            Dim cliente = escucha.AcceptTcpClient()
            Dim hilo As New Thread(Sub() Atender(cliente))
            hilo.IsBackground = True
            hilo.Start()
        Loop
    End Sub

    Private Sub Atender(ByVal cliente As TcpClient)
        Using cliente
            Try
                Dim red = cliente.GetStream()
                Dim lector As New StreamReader(red, Encoding.ASCII)
                ' The connection is kept open for the next request, as HTTP/1.1 does.
                Dim peticion = lector.ReadLine()
                Do While peticion IsNot Nothing
                    Dim anfitrion As String = ""
                    Dim cabecera = lector.ReadLine()
                    Do While cabecera <> ""
                        If cabecera.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then anfitrion = cabecera.Substring(5).Trim()
                        cabecera = lector.ReadLine()
                    Loop
                    Dim destino = peticion.Split(" "c)(1)
                    If Not destino.StartsWith("http") Then destino = "http://" & anfitrion & destino
                    Dim direccion As New Uri(destino)
                    Dim partes = direccion.AbsolutePath.Trim("/"c).Split("/"c)
                    If direccion.Host <> "www.goear.com" Then
                        Responder(red, "404 Not Found", "text/plain", Encoding.ASCII.GetBytes("not found"))
                    ElseIf partes.Length = 3 AndAlso partes(0) = "search" Then
                        Responder(red, "200 OK", "text/html; charset=utf-8", Encoding.UTF8.GetBytes(Busqueda(Uri.UnescapeDataString(partes(1)), CInt(partes(2)))))
                    ElseIf partes.Length = 4 AndAlso partes(0) = "action" AndAlso partes(1) = "sound" AndAlso partes(2) = "get" AndAlso catalogo.Exists(Function(p) p.Id = partes(3)) Then
                        Sonido(red, catalogo.Find(Function(p) p.Id = partes(3)))
                    Else
                        Responder(red, "404 Not Found", "text/plain", Encoding.ASCII.GetBytes("not found"))
                    End If
                    peticion = lector.ReadLine()
                Loop
            Catch ex As IOException
                ' The client went away, as a cancelled download does.
            End Try
        End Using
    End Sub

    Private Sub Responder(ByVal red As Stream, ByVal estado As String, ByVal tipo As String, ByVal cuerpo As Byte())
        Cabeceras(red, estado, tipo, cuerpo.Length)
        red.Write(cuerpo, 0, cuerpo.Length)
    End Sub

    Private Sub Cabeceras(ByVal red As Stream, ByVal estado As String, ByVal tipo As String, ByVal largo As Long)
        Dim texto = "HTTP/1.1 " & estado & vbCrLf & "Content-Type: " & tipo & vbCrLf &
            "Content-Length: " & largo & vbCrLf & vbCrLf
        red.Write(Encoding.ASCII.GetBytes(texto), 0, texto.Length)
    End Sub

    ''' <summary>
    ''' A results page: the tracks whose title or artist holds each word, five to a page from page
    ''' 0, each as a /listen/ link followed by its song, group, length and kbps fields.
    ''' </summary>
    Private Function Busqueda(ByVal palabras As String, ByVal pagina As Integer) As String
        Dim buscadas = palabras.ToLowerInvariant().Split(New Char() {"-"c}, StringSplitOptions.RemoveEmptyEntries)
        Dim halladas = catalogo.FindAll(Function(p) Array.TrueForAll(buscadas, Function(w) p.Titulo.ToLowerInvariant().Contains(w) OrElse p.Artista.ToLowerInvariant().Contains(w)))
        Dim html As New StringBuilder()
        html.Append("<!DOCTYPE html>" & vbLf & "<html><head><meta charset=""utf-8""><title>goear - " & palabras & "</title></head>" & vbLf)
        html.Append("<body><div id=""header""><a href=""http://www.goear.com/"">goear</a></div>" & vbLf)
        html.Append("<div id=""results""><h2>Resultados de la busqueda</h2>" & vbLf & "<ol class=""board_list results_list"">" & vbLf)
        For n = pagina * PorPagina To Math.Min(halladas.Count, (pagina + 1) * PorPagina) - 1
            Dim p = halladas(n)
            Dim slug = String.Join("-", p.Titulo.ToLowerInvariant().Split(" "c))
            html.Append("<li class=""board_item""><a href=""http://www.goear.com/listen/" & p.Id & "/" & slug & """>")
            html.Append("<span class=""song"">" & p.Titulo & "</span> <span class=""group"">" & p.Artista & "</span></a>")
            html.Append("<ul class=""stats""><li class=""length radius_3"">" & p.Duracion & "</li>")
            html.Append("<li class=""kbps radius_3"">" & p.Kbps & "<abbr title=""kilobits per second"">kbps</abbr></li></ul></li>" & vbLf)
        Next
        html.Append("</ol></div></body></html>" & vbLf)
        Return html.ToString()
    End Function

    ''' <summary>Sends a track's sound at a steady 64 KB a second, as a remote server would.</summary>
    Private Sub Sonido(ByVal red As Stream, ByVal pista As Pista)
        Cabeceras(red, "200 OK", "audio/mpeg", pista.Tamano())
        Dim buffer(Bloque - 1) As Byte
        Dim quedan = pista.Tamano()
        Do While quedan > 0
            Dim n = CInt(Math.Min(Bloque, quedan))
            red.Write(buffer, 0, n)
            quedan -= n
            Thread.Sleep(Pausa)
        Loop
    End Sub
End Module
