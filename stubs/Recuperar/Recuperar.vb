' Stand-in for the suite's Recuperar module (restoring deleted rows). Recuperar.FormasPago lists the
' deleted payment methods (FormasPago.Eliminado = 1) in a modal window, restores the chosen one
' (Eliminado = 0) and returns it as "Nombre--Codigo", or "" when cancelled or nothing chosen.
Imports System.Data.OleDb

Namespace Global.Recuperar

    Public Class FormasPago

        ''' <summary>Shows the list modally; restores the chosen one and returns its "Nombre--Codigo" line, or "".</summary>
        Public Function Recuperar(conexion As OleDbConnection) As String
            Dim tabla As New DataTable()
            Dim adaptador As New OleDbDataAdapter("SELECT Codigo, Nombre FROM FormasPago WHERE Eliminado = 1 ORDER BY Codigo", conexion)
            adaptador.Fill(tabla)
            Using ventana As New frmRecuperar()
                For Each fila As DataRow In tabla.Rows
                    ventana.lstFormasPago.Items.Add(fila("Nombre").ToString() & "--" & fila("Codigo").ToString())
                Next
                If ventana.ShowDialog() = DialogResult.OK AndAlso ventana.lstFormasPago.SelectedIndex >= 0 Then
                    Dim cmd As New OleDbCommand("UPDATE FormasPago SET Eliminado = 0 WHERE Codigo = ?", conexion)
                    cmd.Parameters.AddWithValue("@codigo", tabla.Rows(ventana.lstFormasPago.SelectedIndex)("Codigo"))
                    cmd.ExecuteNonQuery()
                    Return ventana.lstFormasPago.SelectedItem.ToString()
                End If
            End Using
            Return ""
        End Function
    End Class

    ''' <summary>The modal list window: lstFormasPago, cmdAceptar (OK), cmdCancelar (Cancel).</summary>
    Public Class frmRecuperar
        Inherits Form

        Friend WithEvents lstFormasPago As New ListBox()
        Friend WithEvents cmdAceptar As New Button()
        Friend WithEvents cmdCancelar As New Button()

        Public Sub New()
            Name = "frmRecuperar"
            Text = "Recuperar forma de pago"
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(320, 300)

            lstFormasPago.Name = "lstFormasPago"
            lstFormasPago.SetBounds(10, 10, 300, 240)
            cmdAceptar.Name = "cmdAceptar"
            cmdAceptar.Text = "Recuperar"
            cmdAceptar.DialogResult = DialogResult.OK
            cmdAceptar.SetBounds(100, 260, 100, 30)
            cmdCancelar.Name = "cmdCancelar"
            cmdCancelar.Text = "Cancelar"
            cmdCancelar.DialogResult = DialogResult.Cancel
            cmdCancelar.SetBounds(210, 260, 100, 30)

            Controls.Add(lstFormasPago)
            Controls.Add(cmdAceptar)
            Controls.Add(cmdCancelar)
            AcceptButton = cmdAceptar
            CancelButton = cmdCancelar
        End Sub

        Private Sub lstFormasPago_DoubleClick(sender As Object, e As EventArgs) Handles lstFormasPago.DoubleClick
            If lstFormasPago.SelectedIndex >= 0 Then cmdAceptar.PerformClick()
        End Sub
    End Class

End Namespace
