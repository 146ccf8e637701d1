' Stand-in for the suite's Recuperar module (restoring deleted rows). Recuperar.FormasPago lists the
' deleted payment methods (FormasPago.Eliminado = 1) in the Buscar stand-in's list window, restores
' the chosen one (Eliminado = 0) and returns it as "Nombre--Codigo", or "" when cancelled or nothing
' chosen.
Imports System.Data.OleDb

Namespace Global.Recuperar

    Public Class FormasPago

        ''' <summary>Shows the list modally; restores the chosen one and returns its "Nombre--Codigo" line, or "".</summary>
        Public Function Recuperar(conexion As OleDbConnection) As String
            Dim fila As DataRow = Buscar.frmBuscar.Elegir(conexion, 1, "Recuperar forma de pago", "Recuperar")
            If fila Is Nothing Then Return ""
            Dim cmd As New OleDbCommand("UPDATE FormasPago SET Eliminado = 0 WHERE Codigo = ?", conexion)
            cmd.Parameters.AddWithValue("@codigo", fila("Codigo"))
            cmd.ExecuteNonQuery()
            Return fila("Nombre").ToString() & "--" & fila("Codigo").ToString()
        End Function
    End Class

End Namespace
