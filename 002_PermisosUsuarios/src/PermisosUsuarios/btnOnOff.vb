Namespace PermisosUsuarios
''' <summary>
''' On/off switch: a rounded track, green with "ON" when on, grey with "OFF" when off, and a knob
''' at that end. A click toggles Valor.
''' </summary>
Public Class btnOnOff
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised whenever Valor changes, also when code sets it (callers that load values guard
    ''' against that themselves).
    ''' </summary>
    Public Event CambiaValor()

    Private _valor As Boolean

    ''' <summary>
    ''' Line of buttons the switch belongs to (0, or My.Resources.General.Botones_Utilidades); it
    ''' is kept for the caller and does not change the look.
    ''' </summary>
    Public Property Linea As Integer

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        Cursor = Cursors.Hand
    End Sub

    Public Property Valor As Boolean
        Get
            Return _valor
        End Get
        Set(value As Boolean)
            If value = _valor Then Return
            _valor = value
            Invalidate()
            RaiseEvent CambiaValor()
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        Valor = Not Valor
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Dim alto As Integer = Math.Max(Height - 8, 8)
        Dim pista As New Rectangle(2, (Height - alto) \ 2, Width - 5, alto)
        Using camino As New Drawing2D.GraphicsPath
            camino.AddArc(pista.Left, pista.Top, alto, alto, 90, 180)
            camino.AddArc(pista.Right - alto, pista.Top, alto, alto, 270, 180)
            camino.CloseFigure()
            Using relleno As New SolidBrush(If(_valor, Color.FromArgb(46, 160, 67), Color.FromArgb(150, 150, 150)))
                g.FillPath(relleno, camino)
            End Using
        End Using
        Dim boton As New Rectangle(If(_valor, pista.Right - alto + 3, pista.Left + 3), pista.Top + 3, alto - 6, alto - 6)
        g.FillEllipse(Brushes.White, boton)
        Dim texto As New Rectangle(If(_valor, pista.Left, pista.Left + alto - 3), pista.Top, pista.Width - alto + 3, alto)
        Using letra As New Font(Font.FontFamily, Math.Max(alto / 3.0F, 6.0F), FontStyle.Bold)
            TextRenderer.DrawText(g, If(_valor, "ON", "OFF"), letra, texto, Color.White, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoClipping)
        End Using
    End Sub
End Class
End Namespace
