''' <summary>
''' One payment method as its touch-panel button keeps it in ObjetoPanel.Valor.
''' </summary>
Public Class FormaPago
    Public codigo As String
    Public nombre As String
    Public imagen As String
    Public color As String
    Public activo As String

    Public Sub New(codigo As String, nombre As String, imagen As String, color As String, activo As String)
        Me.codigo = codigo
        Me.nombre = nombre
        Me.imagen = imagen
        Me.color = color
        Me.activo = activo
    End Sub
End Class
