' Searches the goear site for songs, then either streams a chosen result in an embedded Windows
' Media Player or queues it for download to a local folder, with the interface in Basque, Spanish
' or English. resultado fetches and scrapes a results page into ListBox2 (raw link snippets) and
' resultlist (song, group, length and kbps fields), which stay paired by index so each click
' handler can map a row back to its track id. Downloads pass through three parallel queue lists
' that Timer2 drains one item at a time into BackgroundWorker1, which reports progress and
' completion back to the UI thread with Invoke. Playback goes through reproducir, which sets the
' player URL and appends to a history, while a separate playlist (nombre_cola and cola_rep) is
' advanced by kola_actual and by Timer3 when a track ends. Shared fields such as nombre, mp3, ruta
' and idiom carry the current track, save folder and language between handlers and background
' threads.
Imports System.Net
Imports System.IO
Imports System.Threading
Imports System.ComponentModel
Imports WMPLib

Public Class Form1
    ' DEFINICIÓN DE VARIABLES
    Dim url As String
    ''' <summary>
    ''' Folder downloads are saved to; Form1_Load, txtruta_TextChanged and rutero_Click keep it
    ''' equal to txtruta.Text and My.Settings.ruta.
    ''' </summary>
    Dim ruta As String
    Dim i = 0
    ''' <summary>
    ''' Stream URL of the track most recently picked, paired with nombre; reproducir plays it and
    ''' decidir queues it, so it must be set before either runs.
    ''' </summary>
    Dim mp3 As String = ""
    ''' <summary>
    ''' Zero-based results page that resultado requests; busk_Click resets it, and mas_Click and
    ''' Button1_Click move it by one.
    ''' </summary>
    Dim pag As Integer = 0
    ''' <summary>
    ''' Title of the current track; it is also the base of the saved file's name.
    ''' </summary>
    Dim nombre As String
    ''' <summary>
    ''' Language code, one of "eusk", "esp" or "eng"; every status message switches on it, and any
    ''' other value leaves the status text unchanged.
    ''' </summary>
    Dim idiom As String
    Dim hwndNotepad As IntPtr
    Dim kandesk As String
    Dim kanrep As String
    Dim deskest As String = "libre"
    Dim result As Thread
    Dim treadescarg As Thread
    Dim treadreprod As Thread

    Dim L_archivo As Integer
    Dim L_descarga As Integer = 0
    Dim Ext_Archivo As String
    Dim Nomb_Archivo_Temp As String
    Dim Nomb_Archivo As String
    ''' <summary>
    ''' Full path of the file being written; Timer2_Tick builds it before starting the worker, which
    ''' writes it and, on cancel, deletes it.
    ''' </summary>
    Dim whereToSave As String
    ''' <summary>
    ''' Index, shared by the paired playlist lists nombre_cola and cola_rep, of the track
    ''' comprobar_kola starts; nombre_cola_SelectedIndexChanged keeps it equal to the selection.
    ''' </summary>
    Dim kola_actual As Integer = 0
    ''' <summary>
    ''' The last play-state number reported by the player.
    ''' </summary>
    Dim estado_play As Integer = 0

    'Delegado para la barra y etiquetas
    Delegate Sub ChangeTextsSafe(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)
    'Delegado para el aviso
    Delegate Sub DownloadCompleteSafe(ByVal cancelled As Boolean)

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Restores the saved language by calling its handler directly, which also rewrites every
        ' caption; an unknown or empty setting only shows a prompt.
        idiom = My.Settings.idiom
        If idiom = "eusk" Then
            Call euskara_CheckedChanged(sender, e)
        ElseIf idiom = "esp" Then
            Call español_CheckedChanged(sender, e)
        ElseIf idiom = "eng" Then
            Call ingles_CheckedChanged(sender, e)
        Else
            MsgBox("Elija un idioma en Ayuda-idioma.")
        End If


        ' Restores the preferred mode; checking a radio button raises its CheckedChanged handler,
        ' which writes the same value back to My.Settings.modo.
        If My.Settings.modo = "rep" Then
            RadioButton3.Checked = True
        Else : RadioButton4.Checked = True
        End If


        ' A saved path of "0" is treated as the first run: a web page is opened through the shell,
        ' any failure to open it is ignored, and the desktop becomes the default folder.
        If My.Settings.ruta = "0" Then
            Try
                Dim miproceso As New Process
                With miproceso
                    .StartInfo.FileName = "http://galsatia.example/datos/contador/index.php?add=1"
                    .Start()
                End With
            Catch ex As Exception
            End Try
            ruta = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            txtruta.Text = ruta
            ' Assigning txtruta.Text has already raised txtruta_TextChanged, which stores the path
            ' as well.
            My.Settings.ruta = txtruta.Text

        Else
            ruta = My.Settings.ruta
            txtruta.Text = ruta

        End If
        ' Turns off the cross-thread check so resultado and reproducir, which run on their own
        ' threads, can touch controls directly.
        CheckForIllegalCrossThreadCalls = False
        PictureBox1.Visible = False
        Label1.Visible = False
        Button1.Hide()
        Me.GroupBox5.Visible = True
        ListBox2.Visible = False
        ListBox1.Visible = False
        treadreprod = New Thread(AddressOf Me.reproducir)
        TextBox2.Visible = False
        mas.Visible = False
        Select Case idiom
            Case "eusk"
                estado.Text = "Prest"
            Case "esp"
                estado.Text = "Preparado"
            Case "eng"
                estado.Text = "waiting"
        End Select


    End Sub

    ''' <summary>
    ''' Runs on a background thread started by busk_Click, mas_Click or Button1_Click: downloads the
    ''' results page for TextBox1.Text and pag, then scrapes it in two passes. The first pass fills
    ''' ListBox2 with one raw link snippet per result; the second builds one resultlist row per
    ''' snippet, so row n and ListBox2 item n describe the same track.
    ''' </summary>
    Private Sub resultado()
        Select Case idiom
            Case "eusk"
                estado.Text = "Emaitzak bilatzen..."
            Case "esp"
                estado.Text = "Cargando resultados.."
            Case "eng"
                estado.Text = "Searching for results..."
        End Select
        ListBox2.Items.Clear()
        resultlist.Items.Clear()

        Dim request As HttpWebRequest
        Dim response As HttpWebResponse
        Dim page As String
        Dim sr As StreamReader
        Dim i As Integer
        Dim encontrado As Integer

        Dim tamano As Integer
        Dim final As Integer

        Dim posicio_a_extraer As Integer

        Dim finalLinea As Integer

        Try
            ' Preparando la solicitud y recogiendo la respuesta del servidor
            Dim kanta = Uri.EscapeDataString(TextBox1.Text.Replace(" ", "-"))
            ' Spaces become hyphens, the rest is escaped, and pag is appended as the page number.
            ' Example: "deep purple" on page 2 requests search/deep-purple/2, and "ac/dc" on page 0
            ' requests search/ac%2Fdc/0.
            request = CType(WebRequest.Create("http://www.goear.com/search/" & kanta & "/" & pag), HttpWebRequest)
            response = CType(request.GetResponse(), HttpWebResponse)

            ' Leer la respuesta en un string
            sr = New StreamReader(response.GetResponseStream())
            page = sr.ReadToEnd()
            sr.Close()

        Catch ex As Exception
            ' Network or HTTP failures end the search here, with both lists already cleared.
            MsgBox(ex.Message)
            PictureBox1.Visible = False
            Exit Sub
        End Try


        ' An empty body ends the search without hiding the busy indicators.
        If page.Length = 0 Then
            Exit Sub
        End If

        i = 0
        ' Iteramos a lo largo de la página para encontrar las URLs de los archivos
        Do While i < page.Length
            ' Encontramos la posición de inicio de la primera respuesta
            encontrado = page.IndexOf("/listen/", i) - 20
            ' Each snippet starts 20 characters before "/listen/". When no further match exists
            ' IndexOf gives -1, so encontrado is -21 and the loop ends; a match whose snippet
            ' would start before index 190 also ends it.
            If encontrado < 190 Then

                Exit Do
            End If
            ' Encontramos la posición de fin de la primera respuesta, extraemos el archivo y lo guardamos
            finalLinea = page.IndexOf(">", encontrado) - 1

            ' Encontramos la próxima posición de inicio del archivo
            ListBox2.Items.Add(page.Substring(encontrado, finalLinea - encontrado))
            ' The snippet runs from encontrado to two characters before the next '>'; resuming
            ' after it lets the next IndexOf find the following link.
            i = finalLinea + 1

        Loop
        Try
            i = 0
            resultlist.BeginUpdate()
            resultlist.Items.Clear()

            ' One row per snippet keeps resultlist aligned with ListBox2, which the click handlers
            ' rely on.
            For Each url As Object In ListBox2.Items

                ' Each field is searched from i onward, and the added constant equals the length
                ' of the tag searched for, so the substring starts right after it: 19 for the song
                ' span, 20 for the group span, 28 and 26 for the two li tags.
                posicio_a_extraer = page.IndexOf("<span class=""song"">", i) + 19
                final = page.IndexOf("</span>", posicio_a_extraer)
                tamano = final - posicio_a_extraer
                Dim lvwLista As New ListViewItem(page.Substring(posicio_a_extraer, tamano))

                posicio_a_extraer = page.IndexOf("<span class=""group"">", i) + 20
                final = page.IndexOf("</span>", posicio_a_extraer)
                tamano = final - posicio_a_extraer
                lvwLista.SubItems.Add(page.Substring(posicio_a_extraer, tamano))

                posicio_a_extraer = page.IndexOf("<li class=""length radius_3"">", i) + 28
                final = page.IndexOf("</li>", posicio_a_extraer)
                tamano = final - posicio_a_extraer
                lvwLista.SubItems.Add(page.Substring(posicio_a_extraer, tamano))

                posicio_a_extraer = page.IndexOf("<li class=""kbps radius_3"">", i) + 26
                final = page.IndexOf("<abbr", posicio_a_extraer)
                tamano = final - posicio_a_extraer
                lvwLista.SubItems.Add(page.Substring(posicio_a_extraer, tamano))
                resultlist.Items.Add(lvwLista)

                ' i moves past this result's kbps field, so the next pass finds the next result's
                ' song, group, length and kbps; the page must list them in that order for the rows
                ' to line up.
                i = final + 1
            Next

            resultlist.EndUpdate()
            mas.Visible = True
            Button1.Visible = True
            PictureBox1.Visible = False
            Label1.Visible = False

            Select Case idiom
                Case "eusk"
                    estado.Text = "Emaitzen bilaketa bukatua"
                Case "esp"
                    estado.Text = "Resultados cargados"
                Case "eng"
                    estado.Text = "Results charged succesfully"
            End Select

            ' A page with no rows hides the next-page button but keeps Button1 so the user can
            ' step back.
            If resultlist.Items.Count = 0 Then
                mas.Visible = False
                Button1.Visible = True
                Select Case idiom
                    Case "eusk"
                        MsgBox("Ez da emaitzik aurkitu, saiatu beste hitzen bat bilatuz!")
                    Case "esp"
                        MsgBox("No se han encontrado resultados, pruebe introduciendo otras palabras!")
                    Case "eng"
                        MsgBox("No results in Goear to your query!")
                End Select

            End If
        Catch
            ' Any parsing error, such as a missing tag that makes IndexOf return -1 and Substring
            ' get a negative length, keeps the rows added so far and shows both paging buttons.
            mas.Show()
            Button1.Show()

        End Try

    End Sub ' PROCEDIMIENTO BÚSQUEDA

    ''' <summary>
    ''' Every change, including those made by code in Form1_Load and rutero_Click, becomes the save
    ''' folder and is persisted at once.
    ''' </summary>
    Private Sub txtruta_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtruta.TextChanged
        Try
            ruta = txtruta.Text
            My.Settings.ruta = ruta
        Catch ex As Exception

        End Try
    End Sub 'PROCEDIMIENTO DE MOSTRAR RUTA ELEGIDA
    '*********************************************

    Public Sub DownloadComplete(ByVal cancelled As Boolean)
        ' Called on the UI thread from BackgroundWorker1_DoWork through Invoke with
        ' DownloadCompleteSafe; cancelled is True for a request error, a read or write error, or a
        ' user cancel.
        Try
            If cancelled Then

                MessageBox.Show("Download aborted", "Aborted", MessageBoxButtons.OK, MessageBoxIcon.Information)
                deskest = "libre"
            Else
                ' Label10 still holds the finished track's name set by Timer2_Tick; listing it in
                ' desklist lets desklist_SelectedIndexChanged rebuild the file path from it.
                desklist.Items.Add(Me.Label10.Text)

                Select Case idiom
                    Case "eusk"
                        estado.Text = Me.Label10.Text + "-en Deskarga bukatua!"
                    Case "esp"
                        estado.Text = Me.Label10.Text + "  Descargado correctamente"
                    Case "eng"
                        estado.Text = Me.Label10.Text + " Downloaded succesfully"
                End Select

                Call añadir_web(Me.Label10.Text)
                Me.Label10.Text = ""
                Me.Label11.Text = ""
                deskest = "libre"

            End If
            ' Both outcomes clear the progress bar and the labels that ChangeTexts fills.
            Me.ProgressBar1.Value = 0
            Me.Label4.Text = ""
            Me.Label6.Text = ""
            Me.Label13.Text = ""
            Me.Lab_Porc.Text = ""
            Me.Lab_Descarga.Text = ""
        Catch ex As Exception

        End Try

    End Sub ' PROCEDIMIENTO DESCARGAS TERMINADAS

    ''' <summary>
    ''' Runs on the BackgroundWorker thread started by Timer2_Tick: requests the URL in Label11.Text
    ''' and streams the body into whereToSave in 4 KB chunks. Every UI update goes through Invoke,
    ''' and every exit path shown ends with a DownloadComplete call, which is what frees the queue
    ''' for the next item.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Dim request As HttpWebRequest
        Dim response As HttpWebResponse
        Dim fs As FileStream = Nothing
        Try
            request = CType(WebRequest.Create(Label11.Text), HttpWebRequest)
            response = CType(request.GetResponse(), HttpWebResponse)

        Catch ex As Exception

            MessageBox.Show("An error occurred while downloading file. Possibe causes:" + ControlChars.CrLf + "1) File doesn't exist" + ControlChars.CrLf + "2) Remote server error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            'Invokes DownloadCompleteSafe (in the main thread), that handles UI changes
            Invoke(New DownloadCompleteSafe(AddressOf DownloadComplete), True)
            'Pedimos que nos avise de la descarga cancelada
            Exit Sub
        End Try
        Try
            'recogemos el tamaño de la descarga
            Dim length As Long = response.ContentLength
            'lanzamos el evento de cambio de caracteristicas de la descarga en el hilo principal
            Invoke(New ChangeTextsSafe(AddressOf ChangeTexts), length, 0, 0, 0.0)
            'Objeto encargado de escribir el fichero de salida
            fs = New FileStream(whereToSave, System.IO.FileMode.Create)
            ' Integer count of bytes received so far; the percentage below widens it to Long
            ' before multiplying.
            Dim totalReaded As Integer = 0


            'Objeto para el cálculo del cambio
            Dim swSpeed As New Stopwatch
            ' -1 means no speed measured yet; ChangeTexts shows "calculating..." for it until the
            ' fifth chunk.
            Dim speed As Double = -1
            Dim speedCount As Integer = 0

            'Lazo mientras se lee
            Dim readed As Integer
            ' Each pass checks for cancellation, reads up to 4096 bytes, reports progress, then
            ' writes. The percentage uses 100L because an Integer product overflows past about 21
            ' million bytes: 30,000,000 times 100 is 3,000,000,000, above Integer.MaxValue.
            ' Example: 2,048,000 of 8,192,000 bytes gives 25.
            Do
                'comprobamos el estado del objeto asincrono
                If BackgroundWorker1.CancellationPending Then
                    Exit Do
                End If

                'Lanzamos el contador de velocidad
                swSpeed.Start()
                'preparamos el buffer a 4KB
                Dim buffer(4095) As Byte
                'Leemos el stream en el buffer
                readed = response.GetResponseStream.Read(buffer, 0, 4096)
                'Actualizamos el contador de descarga
                totalReaded += readed
                'Calculamos el porcentaje descargado
                Dim percent As Short = Math.Round(((totalReaded * 100L) / length), 0)
                'Lanzamos el evento en el hilo principal de actualización de la barra y caracteristicas
                Invoke(New ChangeTextsSafe(AddressOf ChangeTexts), length, totalReaded, percent, speed)
                'Si hemos terminado salimos
                If readed = 0 Then
                    ' A zero-byte read marks the end of the stream; the progress report just above
                    ' has already sent the final percentage.
                    Exit Do
                End If
                'sino grabamos los bytes leidos
                fs.Write(buffer, 0, readed)
                'Paramos el contador de velocidad
                swSpeed.Stop()
                'y lo actualizamos
                speedCount += 1
                ' The stopwatch runs only around read and write and accumulates across five
                ' passes; five full chunks are 5 × 4096 = 20480 = 1024 × 20 bytes, so speed is in
                ' bytes per second. Example: five chunks in 250 ms give 20480 / 0.25 = 81920,
                ' shown as 80 KB/s. Zero elapsed time gives Infinity, since / is floating-point
                ' division.
                If speedCount >= 5 Then
                    'cada cinco cuadros actualizamos la velocidad
                    speed = (1024 * 20) / (swSpeed.ElapsedMilliseconds / 1000)
                    swSpeed.Reset()
                    speedCount = 0
                End If
            Loop

            ' Both streams are closed before the cancellation check, because File.Delete fails on
            ' a file that fs still holds open.
            response.GetResponseStream.Close()
            fs.Close()


            If BackgroundWorker1.CancellationPending Then
                'Si se ha cancelado, borramos el archivo
                File.Delete(whereToSave)
                'y pedimos que nos avise de la descarga cancelada
                Invoke(New DownloadCompleteSafe(AddressOf DownloadComplete), True)
                'y salimos
                Exit Sub
            End If
            'Invocamos a DownloadCompleteSafe (en el hilo principal), que gestiona el cambio en la UI
            Invoke(New DownloadCompleteSafe(AddressOf DownloadComplete), False)

        Catch ex As Exception
            'Un error de lectura o escritura cierra la descarga como cancelada, y la cola sigue
            response.Close()
            ' fs is Nothing when the failure came before or during creation of the FileStream, for
            ' example when the target file could not be created.
            If fs IsNot Nothing Then fs.Close()
            Invoke(New DownloadCompleteSafe(AddressOf DownloadComplete), True)
        End Try
    End Sub 'HILO GESTIÓN DESCARGAS

    ''' <summary>
    ''' Runs on the UI thread through ChangeTextsSafe, once with zeros before the first read and
    ''' then after every chunk. Example: position 51200 and length 204800 give "50 KB of 200KB"; the
    ''' bracketed percentage is the bar's value from the previous call, because ProgressBar1.Value
    ''' is assigned only afterwards.
    ''' </summary>
    Sub ChangeTexts(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)

        Try
            ' Label4 mirrors the name of the current download that Timer2_Tick stored in Label10.
            Me.Label4.Text = Me.Label10.Text
            Me.Lab_Descarga.Text = CType(Math.Round(position / 1024, 2), String) + " KB of " + CType(Math.Round(length / 1024, 2), String) + "KB (" + CType(Me.ProgressBar1.Value, String) + "%)"
            If speed = -1 Then
                Me.Label13.Text = " calculating..."
            Else
                Me.Label13.Text = CType(Math.Round(speed / 1024, 2), String) + " KB/s"
            End If
            Me.ProgressBar1.Value = percent
            Me.Lab_Porc.Text = CType(percent, String) + "%"


            Select Case idiom
                Case "eusk"
                    estado.Text = Me.Label4.Text + " jaisten  " + Me.Lab_Porc.Text
                Case "esp"
                    estado.Text = "Descargando ==" + Me.Label4.Text + "  " + Me.Lab_Porc.Text + ""
                Case "eng"
                    estado.Text = "Downloading==" + Me.Label4.Text + "  " + Me.Lab_Porc.Text + ""

            End Select

        Catch ex As Exception


        End Try

    End Sub  'PROCEDIMIENTO PARA MOSTRAR PROCENTAJE TAMAÑO

    'BOTONES DE BÚSQUEDA, MÁS..., MENOS...
    '-------------------------------------------------------------------------

    Private Sub busk_Click(sender As System.Object, e As System.EventArgs) Handles busk.Click
        ' A new search starts at page 0 and runs resultado on a fresh thread so the form stays
        ' responsive; PictureBox1 and Label1 act as the busy indicator that resultado hides.
        Try
            PictureBox1.Visible = True
            Label1.Visible = True
            pag = 0
            result = New Thread(AddressOf resultado)
            result.Start()

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' A left click on a result turns the row back into a stream URL, then either queues it for
    ''' download or plays it, depending on RadioButton1.
    ''' </summary>
    Private Sub resultlist_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles resultlist.MouseUp

        If e.Button = Windows.Forms.MouseButtons.Left Then

            If resultlist.FocusedItem IsNot Nothing AndAlso resultlist.FocusedItem.Index > -1 Then
                ' The tab follows the mode: tab 1 holds the download queue, tab 2 the player.
                If RadioButton1.Checked = True Then
                    TabControl1.SelectedIndex = 1
                Else : TabControl1.SelectedIndex = 2
                End If
                Try
                    Dim ant_url As String
                    Dim lista_index As Integer
                    ' The save folder becomes read-only once any track has been picked.
                    txtruta.ReadOnly = True
                    lista_index = resultlist.FocusedItem.Index
                    nombre = resultlist.Items.Item(resultlist.FocusedItem.Index).Text
                    ' The ListBox2 item at the same index is this row's snippet, since resultado
                    ' adds rows and snippets in step.
                    ant_url = ListBox2.Items(lista_index)
                    ' Each snippet begins 20 characters before "/listen/", which is 8 characters
                    ' long, so index 28 is the first character after it; the seven characters from
                    ' there are appended to the stream URL.
                    Dim mp3_num As String = ant_url.Substring(28, 7)
                    mp3 = "http://www.goear.com/action/sound/get/" + mp3_num

                Catch ex As Exception

                End Try

                GroupBox6.Visible = True
                Call decidir()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Acts on the track in nombre and mp3 according to the mode: download mode appends it to the
    ''' three parallel queue lists and makes sure Timer2 is polling, play mode plays it on a new
    ''' thread.
    ''' </summary>
    Private Sub decidir()
        Try

            If RadioButton1.Checked = True Then

                Timer2.Interval = 80
                Timer2.Start()
                ' cola, coladesk and nombres must gain and lose items together, because
                ' Timer2_Tick takes index 0 of all three.
                cola.Items.Add(nombre & "  En cola...")
                coladesk.Items.Add(mp3)
                nombres.Items.Add(nombre)
                Call añadir_web(nombre)
            Else
                treadreprod = New Thread(AddressOf Me.reproducir)
                treadreprod.Start()

            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Cancelling the dialog keeps the current folder; a chosen path also reaches txtruta and,
    ''' through txtruta_TextChanged, the settings.
    ''' </summary>
    Private Sub rutero_Click(sender As System.Object, e As System.EventArgs) Handles rutero.Click
        Try
            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ruta = FolderBrowserDialog1.SelectedPath
            End If
            If ruta <> "" Then
                txtruta.Text = ruta
            End If
            My.Settings.ruta = ruta
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Plays the track in nombre and mp3: updates the status, records it in the history through
    ''' añadir, then hands the URL to the player. It runs on a new thread from decidir and
    ''' reprod_tool, and directly on the UI thread from the list handlers.
    ''' </summary>
    Private Sub reproducir()
        Try
            Select Case idiom
                Case "eusk"
                    estado.Text = nombre + "erreproduzitzen"
                Case "esp"
                    estado.Text = "Reproduciendo  " + nombre + ""
                Case "eng"
                    estado.Text = "Playing   " + nombre + ""
            End Select
            Call añadir(nombre, mp3)
            ' Assigning URL makes the player load the stream; its state changes then arrive in
            ' AxWindowsMediaPlayer1_PlayStateChange.
            AxWindowsMediaPlayer1.URL = mp3
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Requests the next results page; like busk_Click it runs resultado on a new thread, which
    ''' replaces the current rows.
    ''' </summary>
    Private Sub mas_Click(sender As System.Object, e As System.EventArgs) Handles mas.Click
        Try
            pag += 1
            PictureBox1.Visible = True
            Label1.Visible = True
            result = New Thread(AddressOf resultado)
            result.Start()

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Requests the previous results page through resultado on a new thread.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            ' This steps back only from the second page (pag 1) or higher.
            If pag > 0 Then
                pag -= 1

                PictureBox1.Visible = True
                Label1.Visible = True
                result = New Thread(AddressOf resultado)
                result.Start()
            End If
        Catch ex As Exception

        End Try

    End Sub


    Private Sub TextBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Try
            ' The Enter key triggers the search.
            Select Case Asc(e.KeyChar)
                ' Keys.Enter is 13, the same code Asc returns for the carriage return a TextBox
                ' reports when Enter is pressed.
                Case Keys.Enter
                    Call busk_Click(sender, e)
            End Select
        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Replays an entry from the history by index; since reproducir appends through añadir, each
    ''' replay adds another entry to both history lists.
    ''' </summary>
    Private Sub reproducidas_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles reproducidas.SelectedIndexChanged
        Try
            mp3 = url_reproducidas.Items.Item(reproducidas.SelectedIndex)
            nombre = reproducidas.SelectedItem
            Call reproducir()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Opens Form2 on a downloaded track, rebuilding the path exactly as Timer2_Tick built
    ''' whereToSave, so both must change together. The path uses the current ruta, so a file saved
    ''' before the folder changed is looked for in the new folder.
    ''' </summary>
    Private Sub desklist_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles desklist.SelectedIndexChanged
        Try

            Form2.Show()
            Form2.AxWindowsMediaPlayer1.URL = ruta + "\" & nombre_archivo(desklist.Items.Item(desklist.SelectedIndex)) & ".mp3"
            Form2.TextBox1.Text = ruta + "\" & nombre_archivo(desklist.Items.Item(desklist.SelectedIndex)) & ".mp3"


        Catch ex As Exception

        End Try


    End Sub

    '***************************
    Private Sub RadioButton3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton3.CheckedChanged
        ' RadioButton3 stands for "rep" and RadioButton4 for "desk"; Form1_Load reads the same
        ' values back.
        My.Settings.modo = "rep"
        ' The preferred mode is carried over to the per-click choice that decidir reads:
        ' RadioButton2 for play, RadioButton1 for download.
        RadioButton2.Select()
    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton4.CheckedChanged
        My.Settings.modo = "desk"
        RadioButton1.Select()
    End Sub

    ''' <summary>
    ''' deskest is "libre" when idle and "okup" while a download runs. DownloadComplete sets it back
    ''' before BackgroundWorker1 has finished, so a tick also waits until the worker is no longer
    ''' busy. Each tick starts at most one queued item, because the Do always exits after the first
    ''' pass. The timer keeps polling every 80 ms.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Try
            If deskest = "libre" AndAlso Not BackgroundWorker1.IsBusy Then

                Do Until cola.Items.Count = 0

                    ' The head of the queue goes into Label11 (the URL the worker reads) and
                    ' Label10 (the name ChangeTexts and DownloadComplete read), then is removed
                    ' from all three lists.
                    kandesk = coladesk.Items.Item(0)
                    Me.Label11.Text = kandesk
                    Me.Label10.Text = nombres.Items.Item(0)
                    cola.Items.Remove(cola.Items.Item(0))
                    nombres.Items.Remove(nombres.Items.Item(0))
                    coladesk.Items.Remove(coladesk.Items.Item(0))
                    ' Invalid file-name characters in the title are replaced;
                    ' desklist_SelectedIndexChanged rebuilds the same path later.
                    whereToSave = ruta & "\" & nombre_archivo(Me.Label10.Text) & ".mp3"
                    Me.BackgroundWorker1.RunWorkerAsync()
                    TabControl1.SelectedIndex = 1
                    deskest = "okup"
                    Exit Do

                Loop

            End If
        Catch ex As Exception
            ' Any failure while starting, such as RunWorkerAsync on a worker that is still busy,
            ' shows a retry message; by then the head item has already been removed from the
            ' queue.
            Select Case idiom
                Case "eusk"
                    MsgBox("itxaron pixka bat eta saiatu berriz!")
                Case "esp"
                    MsgBox("Espere unos segundos e intentelo de  nuevo")
                Case "eng"
                    MsgBox("try again few seconds later")

            End Select
        End Try
    End Sub

    ''' <summary>
    ''' CancelAsync only sets CancellationPending; the worker notices it before its next read,
    ''' closes the streams and deletes the partial file.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Me.BackgroundWorker1.CancelAsync()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' The folder is wrapped in quotes so a path with spaces reaches Explorer as one argument.
        Process.Start("explorer.exe", """" & ruta & """")
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Matching is on the exact item text, including the trailing space in the second case.
        Select Case ComboBox1.Text
            Case "Deskgo linux terminal"
                Shell("explorer http://galsatia.example/deskgo_linux")
            Case "Deskgo windows terminal "
                Shell("explorer http://galsatia.example/deskgo_linux")
            Case "galsatia"
                Shell("explorer http://galsatia.example")
            Case "Help to improve"
                Shell("explorer http://galsatia.example/opinion/")
        End Select

    End Sub

    ''' <summary>
    ''' Context-menu play action: rebuilds the stream URL from the focused row as resultlist_MouseUp
    ''' does, then plays it on a new thread. With no focused row FocusedItem is Nothing, and the
    ''' resulting exception is swallowed.
    ''' </summary>
    Public Sub reprod_tool_Click(sender As System.Object, e As System.EventArgs) Handles reprod_tool.Click
        Try
            Dim ant_url As String
            Dim lista_index As Integer
            txtruta.ReadOnly = True
            lista_index = resultlist.FocusedItem.Index
            nombre = resultlist.Items.Item(resultlist.FocusedItem.Index).Text
            ant_url = ListBox2.Items(lista_index)
            Dim mp3_num As String = ant_url.Substring(28, 7)
            mp3 = "http://www.goear.com/action/sound/get/" + mp3_num
            treadreprod = New Thread(AddressOf Me.reproducir)
            treadreprod.Start()
            TabControl1.SelectedIndex = 2
        Catch ex As Exception
        End Try



    End Sub 'PROCEDIMIENTO PARA LANZAR CONTEXTMENU

    ''' <summary>
    ''' Context-menu download action: queues the focused row like the download branch of decidir and
    ''' makes sure Timer2 is polling.
    ''' </summary>
    Private Sub descargar_tool_Click(sender As System.Object, e As System.EventArgs) Handles descargar_tool.Click
        Try
            TabControl1.SelectedIndex = 1
            Dim ant_url As String
            Dim lista_index As Integer
            txtruta.ReadOnly = True
            lista_index = resultlist.FocusedItem.Index

            nombre = resultlist.Items.Item(resultlist.FocusedItem.Index).Text
            ant_url = ListBox2.Items(lista_index)
            Dim mp3_num As String = ant_url.Substring(28, 7)
            mp3 = "http://www.goear.com/action/sound/get/" + mp3_num

            Timer2.Interval = 80
            Timer2.Start()
            cola.Items.Add(nombre & "  En cola...")
            coladesk.Items.Add(mp3)

            nombres.Items.Add(nombre)
        Catch ex As Exception
        End Try


    End Sub 'PROCEDIMIENTO PARA LANZAR CONTEXTMENU

    ''' <summary>
    ''' Context-menu playlist action: appends the focused row to the paired nombre_cola and cola_rep
    ''' lists.
    ''' </summary>
    Private Sub cola_tool_Click(sender As System.Object, e As System.EventArgs) Handles cola_tool.Click
        Try
            Dim ant_url As String
            Dim lista_index As Integer
            txtruta.ReadOnly = True
            lista_index = resultlist.FocusedItem.Index
            nombre = resultlist.Items.Item(resultlist.FocusedItem.Index).Text

            ant_url = ListBox2.Items(lista_index)
            Dim mp3_num As String = ant_url.Substring(28, 7)

            mp3 = "http://www.goear.com/action/sound/get/" + mp3_num
            nombre_cola.Items.Add(nombre)
            cola_rep.Items.Add(mp3)

        Catch ex As Exception

        End Try
        ' Starts the playlist at once if nothing is playing; it runs even when the extraction
        ' above failed.
        Call comprobar_kola()

    End Sub 'PROCEDIMIENTO PARA LANZAR CONTEXTMENU

    ''' <summary>
    ''' Records the new state in estado_play for comprobar_kola and shows its name.
    ''' </summary>
    Public Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange


        '0  Undefined

        '1   Stopped

        '2   Paused

        '3  Playing

        '4  Fast-forwarding

        '5   Fast-reversing

        '6   Buffering

        '7   Waiting

        '8   End of media

        '9   Get a new item from a playlist, etc.

        '10   Ready

        '11   Reconnecting
        estado_play = e.newState
        ' At end of media Timer3 is enabled, and its tick advances the playlist selection.
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsMediaEnded Then
            Timer3.Enabled = True
        End If
        ' The names follow the WMPPlayState numbering; 12 is that enumeration's Last marker.
        Select Case e.newState

            Case 0
                currentStateLabel.Text = "Undefined"

            Case 1
                currentStateLabel.Text = "Stopped"

            Case 2
                currentStateLabel.Text = "Paused"

            Case 3
                currentStateLabel.Text = "Playing"

            Case 4
                currentStateLabel.Text = "ScanForward"

            Case 5
                currentStateLabel.Text = "ScanReverse"

            Case 6
                currentStateLabel.Text = "Buffering"

            Case 7
                currentStateLabel.Text = "Waiting"

            Case 8
                currentStateLabel.Text = "MediaEnded"

            Case 9
                currentStateLabel.Text = "Transitioning"

            Case 10
                currentStateLabel.Text = "Ready"

            Case 11
                currentStateLabel.Text = "Reconnecting"

            Case 12
                currentStateLabel.Text = "Last"

            Case Else
                currentStateLabel.Text = "Unknown State: " & e.newState.ToString

        End Select


    End Sub

    ''' <summary>
    ''' Starts the playlist item at kola_actual, reading the state that
    ''' AxWindowsMediaPlayer1_PlayStateChange last stored in estado_play; an index past the end
    ''' throws and is swallowed.
    ''' </summary>
    Private Sub comprobar_kola()

        Try
            If nombre_cola.Items.Count > 0 Then

                ' While a track plays, the added one only waits in the queue.
                If estado_play = WMPPlayState.wmppsPlaying Then
                Else
                    nombre = nombre_cola.Items.Item(kola_actual)
                    mp3 = cola_rep.Items.Item(kola_actual)
                    ' Selecting the row also raises nombre_cola_SelectedIndexChanged, which plays
                    ' the same item whenever the selection actually changes.
                    nombre_cola.SelectedIndex = kola_actual
                    Call reproducir()
                End If

            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Skips forward one playlist track: setting SelectedIndex raises
    ''' nombre_cola_SelectedIndexChanged, which plays it. Past the last track Items.Item throws and
    ''' the selection stays, though kola_actual has already been increased.
    ''' </summary>
    Private Sub cola_boton_Click(sender As System.Object, e As System.EventArgs) Handles cola_boton.Click
        Try
            If cola_rep.Items.Count = 0 Then
            Else
                kola_actual += 1
                nombre = nombre_cola.Items.Item(kola_actual)
                mp3 = cola_rep.Items.Item(kola_actual)
                nombre_cola.SelectedIndex = kola_actual
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs once after a track ends: moving the selection down one row plays the next track through
    ''' nombre_cola_SelectedIndexChanged. With no selection the index goes from -1 to 0, so the
    ''' first track plays; on the last row the new index is out of range, the setter throws, and the
    ''' catch only stops the timer.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        Try
            nombre_cola.SelectedIndex = nombre_cola.SelectedIndex + 1

            ' cola_rep follows the same index so that SelectedItem gives the URL paired with the
            ' name.
            cola_rep.SelectedIndex = nombre_cola.SelectedIndex

            nombre = nombre_cola.SelectedItem
            mp3 = cola_rep.SelectedItem
            Timer3.Enabled = False
        Catch ex As Exception
            Timer3.Enabled = False
        End Try

    End Sub

    Private Sub limpiar_Click(sender As System.Object, e As System.EventArgs) Handles limpiar.Click
        ' Both lists are cleared together to keep their indexes paired, and the next track added
        ' is the first.
        cola_rep.Items.Clear()
        nombre_cola.Items.Clear()
        kola_actual = 0
    End Sub

    ''' <summary>
    ''' Any selection in the playlist, by the user or by code, becomes the current track and plays.
    ''' If the event fires with no selection, index -1 makes Items.Item throw and the catch ends the
    ''' handler.
    ''' </summary>
    Private Sub nombre_cola_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles nombre_cola.SelectedIndexChanged
        Try

            kola_actual = nombre_cola.SelectedIndex
            mp3 = cola_rep.Items.Item(nombre_cola.SelectedIndex)
            nombre = nombre_cola.SelectedItem
            Call reproducir()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Called by reproducir on every play, so the history grows by one entry per play, repeats
    ''' included.
    ''' </summary>
    Private Sub añadir(ByVal nombre As String, ByVal mp3 As String)

        ' reproducidas and url_reproducidas stay paired by index.
        ' reproducidas_SelectedIndexChanged reads the URL at the selected name's index.
        reproducidas.Items.Add(nombre)
        url_reproducidas.Items.Add(mp3)
        Call añadir_web(nombre)
    End Sub

    ''' <summary>
    ''' Replaces each character reported by Path.GetInvalidFileNameChars with an underscore, keeping
    ''' the length. Example: "AC/DC: Live?" becomes "AC_DC_ Live_" on Windows.
    ''' </summary>
    Private Function nombre_archivo(ByVal nombre As String) As String
        For Each c As Char In Path.GetInvalidFileNameChars()
            nombre = nombre.Replace(c, "_"c)
        Next
        Return nombre
    End Function

    ''' <summary>
    ''' Reports a track name to a web page by navigating the WebBrowser2 control, with the name
    ''' concatenated as given into the nombre query value.
    ''' </summary>
    Private Sub añadir_web(ByVal nombre As String)
        WebBrowser2.Navigate("http://galsatia.example/datos/addesk.php?nombre=" & nombre)
    End Sub

    ''' <summary>
    ''' Switches the interface to Basque: sets idiom, loads the matching info page in WebBrowser3,
    ''' rewrites every caption and stores the choice in My.Settings.idiom. Form1_Load calls it
    ''' directly, and the three language handlers set the same controls, so no text stays in the
    ''' previous language.
    ''' </summary>
    Private Sub euskara_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles euskara.CheckedChanged
        Try
            idiom = "eusk"
            WebBrowser3.Navigate("http://galsatia.example/deskgo/3.2/datos/eusk.html")
            Me.GroupBox1.Text = "GoEar-en bilatu"
            Me.GroupBox2.Text = "Abestia gordetzeko lekua:"
            Me.GroupBox3.Text = "Erreprodukzio lista"
            Me.GroupBox4.Text = "Bilaketaren emaitzak:"
            Me.GroupBox5.Text = "Erreprodukzioa"
            Me.GroupBox6.Text = "Deskargaren informazioa"
            Me.GroupBox7.Text = "Deskargatzen"
            Me.GroupBox9.Text = "Erreproduzitutakoak:"
            Me.Label1.Text = "Kargatzen..."
            Me.Label2.Text = "Hizkuntza:"
            Me.Label3.Text = "Informazioa:"
            Me.Label4.Text = ""
            Me.Label5.Text = "Beste bertsioak:"
            Me.Label6.Text = ""
            Me.Label7.Text = "Deskargatutakoak:"
            Me.Label8.Text = "Modu automatikoa:"
            Me.Label9.Text = "Deskargatzen:"
            ' Clearing Label10 and Label11 also empties the current download's name and URL, which
            ' ChangeTexts and DownloadComplete read.
            Me.Label10.Text = ""
            Me.Label11.Text = ""
            Me.Label12.Text = "Abiadura:"
            Me.Label13.Text = ""
            Me.descargando.Text = "Deskargatzen:"
            Me.tamaño.Text = "Pisua:"
            Me.porcient.Text = "Ehuneko:"
            Me.Button1.Text = "Gutxiago"
            Me.Button2.Text = "Ireki"
            Me.Button3.Text = "Ezeztatu"
            Me.RadioButton1.Text = "Deskargatu"
            Me.RadioButton2.Text = "Erreproduzitu"
            Me.RadioButton3.Text = "Erreprodukzioa"
            Me.RadioButton4.Text = "Deskarga"
            Me.busk.Text = "BILATU"
            Me.mas.Text = "Gehiago"
            Me.rutero.Text = "Bilatu"
            Me.TabControl1.TabPages(0).Text = "BILAKETA"
            Me.TabControl1.TabPages(1).Text = "DESKARGA"
            Me.TabControl1.TabPages(2).Text = "ERREPRODUKZIOA"
            Me.TabControl1.TabPages(3).Text = "EZARPENAK"
            Me.limpiar.Text = "abestiak garbitu"
            Me.cola_boton.Text = "Hurrengoa"
            Me.reprod_tool.Text = "Erreproduzitu"
            Me.cola_tool.Text = "Erreprodukzio listara gehitu"
            Me.descargar_tool.Text = "Jaitsi"
            My.Settings.idiom = "eusk"

            acerca.Text = " Copyright 2013 GALSATIA. Programa hau zuek Goearreko serbitzrira igotako abestiak deskargatzeko pentsatua dago. Gogorarazten da propietate pribatuaren aldeko legeak badaudela. Ez naiz arduraduna edozein erabilera txarrengatik."
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' English counterpart of euskara_CheckedChanged, setting the same controls and storing "eng".
    ''' </summary>
    Private Sub ingles_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ingles.CheckedChanged
        Try
            WebBrowser3.Navigate("http://galsatia.example/deskgo/3.2/datos/eng.html")

            idiom = "eng"
            My.Settings.idiom = "eng"
            Me.GroupBox1.Text = "Search in GoEar"
            Me.GroupBox2.Text = "Path for saving the song:"
            Me.GroupBox3.Text = "Reproduction list"
            Me.GroupBox4.Text = "Search results:"
            Me.GroupBox5.Text = "Playing"
            Me.GroupBox6.Text = "Download information"
            Me.GroupBox7.Text = "Download qeue:"
            Me.GroupBox9.Text = "Played:"
            Me.Label1.Text = "Charging..."
            Me.Label2.Text = "Idiom:"
            Me.Label3.Text = "About"
            Me.Label4.Text = ""
            Me.Label5.Text = "Other versions:"
            Me.Label6.Text = ""
            Me.Label7.Text = "Downloaded:"
            Me.Label8.Text = "Automatic mode:"
            Me.Label9.Text = "Downloading:"
            Me.Label10.Text = ""
            Me.Label11.Text = ""
            Me.Label12.Text = "Speed"
            Me.Label13.Text = ""
            Me.descargando.Text = "Downloading:"
            Me.tamaño.Text = "Size:"
            Me.porcient.Text = "Percentage::"
            Me.Button1.Text = "Less results"
            Me.Button2.Text = "Open"
            Me.Button3.Text = "Cancel"
            Me.RadioButton1.Text = "Download"
            Me.RadioButton2.Text = "Play"
            Me.RadioButton3.Text = "Reproduce"
            Me.RadioButton4.Text = "Download"
            Me.busk.Text = "SEARCH"
            Me.mas.Text = "More results"
            Me.rutero.Text = "Browse"
            Me.limpiar.Text = "Clean list"
            Me.cola_boton.Text = "Next track"
            Me.TabControl1.TabPages(1).Text = "DOWNLOAD"
            Me.TabControl1.TabPages(2).Text = "REPRODUCTION"
            Me.TabControl1.TabPages(3).Text = "SETTINGS"
            Me.TabControl1.TabPages(0).Text = "SEARCH"
            Me.reprod_tool.Text = "Play"
            Me.cola_tool.Text = "Add to list"
            Me.descargar_tool.Text = "Download"

            acerca.Text = "Copyright 2013 GALSATIA. This program is done to download the previously uploaded music files to the Goear server. I remid you that they are private property laws. I am not responsable of any bad use of this program."
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Spanish counterpart of euskara_CheckedChanged; every status message elsewhere switches on
    ''' the "esp" code it stores.
    ''' </summary>
    Private Sub español_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles español.CheckedChanged
        Try
            idiom = "esp"
            WebBrowser3.Navigate("http://galsatia.example/deskgo/3.2/datos/esp.html")
            Me.GroupBox1.Text = "Buscar en GoEar"
            Me.GroupBox2.Text = "Lugar para guardar la canción:"
            Me.GroupBox3.Text = "Lista de reprodución"
            Me.GroupBox4.Text = "Resultados de la búsqueda"
            Me.GroupBox5.Text = "Repruducción"
            Me.GroupBox6.Text = "Información de la descarga"
            Me.GroupBox7.Text = "Cola de decargas:"
            Me.GroupBox9.Text = "Reproducidas:"
            Me.Label1.Text = "Cargando..."
            Me.Label2.Text = "Idioma:"
            Me.Label3.Text = "Acerca de:"
            Me.Label4.Text = ""
            Me.Label5.Text = "Otras versiones:"
            Me.Label6.Text = ""
            Me.Label7.Text = "Descargadas:"
            Me.Label8.Text = "Modo preferido:"
            Me.Label9.Text = "Descargando"
            Me.Label10.Text = ""
            Me.Label11.Text = ""
            Me.Label12.Text = "Velocidad:"
            Me.Label13.Text = ""
            Me.descargando.Text = "Descargando:"
            Me.tamaño.Text = "Tamaño:"
            Me.porcient.Text = "Porcentaje:"
            Me.Button1.Text = "Cargar menos"
            Me.Button2.Text = "Abrir"
            Me.Button3.Text = "Cancelar"
            Me.RadioButton1.Text = "Descargar"
            Me.RadioButton2.Text = "Reproducir"
            Me.RadioButton3.Text = "Reproducir"
            Me.RadioButton4.Text = "Descargar"
            Me.busk.Text = "BUSCAR"
            Me.mas.Text = "Cargar más"
            Me.rutero.Text = "Examinar"
            Me.TabControl1.TabPages(1).Text = "DESCARGA"
            Me.TabControl1.TabPages(2).Text = "REPRODUCCIÓN"
            Me.TabControl1.TabPages(3).Text = "AJUSTES"
            Me.TabControl1.TabPages(0).Text = "BÚSQUEDA"
            Me.acerca.Text = "Copyright 2013 GALSATIA. Este es un programa desarrollado con el fin de descargar las canciones que previamente uno mismo ha subido al servidor de Goear. Se recuerda que existen leyes relativas a la propiedad intelectual que deben ser respetadas. No me hago cargo del mal uso de este programa."
            Me.limpiar.Text = "Limpiar lista"
            Me.cola_boton.Text = "Siguiente pista"
            Me.reprod_tool.Text = "Reproducir"
            Me.cola_tool.Text = "Añadir a la lista de reproducción"
            Me.descargar_tool.Text = "Descargar"
            My.Settings.idiom = "esp"
        Catch ex As Exception

        End Try


    End Sub 'PROCEDIMIENTO CAMBIO DE IDIOMA
End Class
