' Stand-in for the suite's PanelTactil library: PanelTactil is a touch panel that shows a list of
' ObjetoPanel buttons in a grid, one page at a time, with left/right arrows to page. ColorActivado
' switches every button between its colour and its image. With a grid of 1 x 1 (or less) the grid
' is as many fixed-size buttons as fit the panel.

Namespace Global.PanelTactil

    Public Class PanelTactil
        Inherits UserControl

        ''' <summary>Size of one button (with its label) when the panel picks the grid itself.</summary>
        Private Shared ReadOnly TamañoBoton As New Size(90, 90)
        Private Const Separacion As Integer = 6

        Friend WithEvents cmdFlechaIzq As New Button()
        Friend WithEvents cmdFlechaDer As New Button()
        Friend WithEvents panelInterno As New Panel()

        Private _lista As New List(Of ObjetoPanel)
        Private _pagina As Integer = 0
        Private _colorActivado As Boolean = True
        Private _filas As Integer = 1
        Private _columnas As Integer = 1

        Public Property ColorVisible As Boolean = True
        Public Property MovimientoActivado As Boolean = True
        Public Property MovimientoVisible As Boolean = True

        Public Sub New()
            cmdFlechaIzq.Name = "cmdFlechaIzq"
            cmdFlechaIzq.Text = "<"
            cmdFlechaIzq.Dock = DockStyle.Left
            cmdFlechaIzq.Width = 30
            cmdFlechaDer.Name = "cmdFlechaDer"
            cmdFlechaDer.Text = ">"
            cmdFlechaDer.Dock = DockStyle.Right
            cmdFlechaDer.Width = 30
            panelInterno.Name = "panelInterno"
            panelInterno.Dock = DockStyle.Fill
            Controls.Add(panelInterno)
            Controls.Add(cmdFlechaIzq)
            Controls.Add(cmdFlechaDer)
            Colocar()
        End Sub

        ''' <summary>True: the buttons show their colour; False: their image. Re-draws the buttons.</summary>
        Public Property ColorActivado As Boolean
            Get
                Return _colorActivado
            End Get
            Set(value As Boolean)
                _colorActivado = value
                For Each objeto As ObjetoPanel In _lista
                    objeto.ConColor = value
                Next
            End Set
        End Property

        Public Property ColorFondoPanel As Color
            Get
                Return panelInterno.BackColor
            End Get
            Set(value As Color)
                panelInterno.BackColor = value
            End Set
        End Property

        Public Property FlechaIzqVisible As Boolean
            Get
                Return cmdFlechaIzq.Visible
            End Get
            Set(value As Boolean)
                cmdFlechaIzq.Visible = value
            End Set
        End Property

        Public Property FlechaDerVisible As Boolean
            Get
                Return cmdFlechaDer.Visible
            End Get
            Set(value As Boolean)
                cmdFlechaDer.Visible = value
            End Set
        End Property

        Public Property NumFilasPanelInterno As Integer
            Get
                Return _filas
            End Get
            Set(value As Integer)
                _filas = value
                Colocar()
            End Set
        End Property

        Public Property NumColumnasPanelInterno As Integer
            Get
                Return _columnas
            End Get
            Set(value As Integer)
                _columnas = value
                Colocar()
            End Set
        End Property

        ''' <summary>Shows the ObjetoPanel items of lista (other items are left out), from the first page.</summary>
        Public Sub MostrarLista(lista As List(Of Object))
            Dim nueva As New List(Of ObjetoPanel)
            For Each elemento As Object In lista
                If TypeOf elemento Is ObjetoPanel Then nueva.Add(CType(elemento, ObjetoPanel))
            Next
            panelInterno.Controls.Clear()
            For Each anterior As ObjetoPanel In _lista
                If Not nueva.Contains(anterior) Then anterior.Dispose()
            Next
            _lista = nueva
            For Each objeto As ObjetoPanel In _lista
                objeto.ConColor = _colorActivado
            Next
            _pagina = 0
            Colocar()
        End Sub

        ''' <summary>Rows and columns of one page: the designer's grid, or as many buttons as fit.</summary>
        Private Sub Rejilla(ByRef filas As Integer, ByRef columnas As Integer)
            If _filas * _columnas > 1 Then
                filas = Math.Max(1, _filas)
                columnas = Math.Max(1, _columnas)
            Else
                columnas = Math.Max(1, (panelInterno.ClientSize.Width - Separacion) \ (TamañoBoton.Width + Separacion))
                filas = Math.Max(1, (panelInterno.ClientSize.Height - Separacion) \ (TamañoBoton.Height + Separacion))
            End If
        End Sub

        ''' <summary>Lays the buttons of the current page in the grid and enables the arrows.</summary>
        Private Sub Colocar()
            If panelInterno Is Nothing Then Return
            Dim filas, columnas As Integer
            Rejilla(filas, columnas)
            Dim porPagina As Integer = filas * columnas
            Dim paginas As Integer = Math.Max(1, (_lista.Count + porPagina - 1) \ porPagina)
            _pagina = Math.Min(Math.Max(0, _pagina), paginas - 1)

            Dim ancho, alto As Integer
            If _filas * _columnas > 1 Then
                ancho = Math.Max(1, (panelInterno.ClientSize.Width - Separacion) \ columnas - Separacion)
                alto = Math.Max(1, (panelInterno.ClientSize.Height - Separacion) \ filas - Separacion)
            Else
                ancho = TamañoBoton.Width
                alto = TamañoBoton.Height
            End If

            panelInterno.SuspendLayout()
            panelInterno.Controls.Clear()
            For i As Integer = 0 To porPagina - 1
                Dim indice As Integer = _pagina * porPagina + i
                If indice >= _lista.Count Then Exit For
                Dim objeto As ObjetoPanel = _lista(indice)
                objeto.SetBounds(Separacion + (i Mod columnas) * (ancho + Separacion),
                                 Separacion + (i \ columnas) * (alto + Separacion), ancho, alto)
                panelInterno.Controls.Add(objeto)
            Next
            panelInterno.ResumeLayout()
            cmdFlechaIzq.Enabled = _pagina > 0
            cmdFlechaDer.Enabled = _pagina < paginas - 1
        End Sub

        Private Sub cmdFlechaIzq_Click(sender As Object, e As EventArgs) Handles cmdFlechaIzq.Click
            _pagina -= 1
            Colocar()
        End Sub

        Private Sub cmdFlechaDer_Click(sender As Object, e As EventArgs) Handles cmdFlechaDer.Click
            _pagina += 1
            Colocar()
        End Sub

        Private Sub panelInterno_Resize(sender As Object, e As EventArgs) Handles panelInterno.Resize
            Colocar()
        End Sub
    End Class

End Namespace
