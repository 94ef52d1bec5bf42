Imports System.Linq
Imports Deskgo_3._0

Public Class BusquedaTests
    Public Sub New()
        ConSitio()
    End Sub

    ''' <summary>
    ''' Only the first column, the title, of each row in display order.
    ''' </summary>
    Private Shared Function Titulos(ByVal ventana As Form1) As String()
        Return ventana.resultlist.Items.Cast(Of ListViewItem)().Select(Function(fila) fila.Text).ToArray()
    End Function

    <Fact>
    Public Sub BuscarConIntroLlenaLaLista()
        Using ventana = AbrirNuevo()
            ventana.TextBox1.Text = "luna"
            ' Character 13 is Enter, raised through OnKeyPress the way typing would raise it.
            ' Cargar then waits for "Resultados cargados".
            Cargar(ventana, Sub() Lanzar(ventana.TextBox1, "OnKeyPress", New KeyPressEventArgs(ChrW(13))))
            Dim filas = ventana.resultlist.Items.Cast(Of ListViewItem)().Select(Function(fila) String.Join("|", fila.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(c) c.Text))).ToArray()
            Assert.Equal({"Luna de Agosto|Los Soles|0:18|128", "Noche de Luna|Los Soles|0:22|128"}, filas)
            ' The listen links stay in row order. Each slug is the lowercased title with spaces
            ' turned into hyphens, so "Luna de Agosto" becomes luna-de-agosto.
            Assert.Equal({"http://www.goear.com/listen/sol0001/luna-de-agosto", "http://www.goear.com/listen/sol0003/noche-de-luna"}, ventana.ListBox2.Items.Cast(Of String)().ToArray())
            Assert.True(ventana.mas.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SinResultadosAvisa()
        Using ventana = AbrirNuevo()
            ventana.TextBox1.Text = "nada parecido"
            ' Clearing first means only the message box raised by this search can satisfy the
            ' wait.
            Avisos.Clear()
            ventana.busk.PerformClick()
            Esperar(Function() Avisos.Contains("No se han encontrado resultados, pruebe introduciendo otras palabras!"))
            Assert.Empty(ventana.resultlist.Items)
            Assert.False(ventana.mas.Visible)
            Assert.True(ventana.Button1.Visible)
            ' A click on the empty list must leave the window on the first tab.
            Lanzar(ventana.resultlist, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
            Assert.Equal(0, ventana.TabControl1.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub MasYMenosCambianDePagina()
        Using ventana = Buscar("arrantzale", "desk")
            Assert.Equal({"Itsasoa", "Mendiko Haizea", "Lanbroa", "Ilargia", "Gaueko Kanta"}, Titulos(ventana))
            Cargar(ventana, AddressOf ventana.mas.PerformClick)
            Assert.Equal({"Ibaiertzean", "Azken Dantza"}, Titulos(ventana))
            ' Button1 goes back to the previous page.
            Cargar(ventana, AddressOf ventana.Button1.PerformClick)
            Assert.Equal({"Itsasoa", "Mendiko Haizea", "Lanbroa", "Ilargia", "Gaueko Kanta"}, Titulos(ventana))
        End Using
    End Sub
End Class
