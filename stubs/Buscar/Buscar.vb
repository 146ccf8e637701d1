' Stand-in for the suite's Buscar module (search windows). Buscar.FormasPago lists the payment
' methods that are not deleted (FormasPago.Eliminado = 0) in a modal window and returns the chosen
' one as "Nombre--Codigo", or "" when cancelled or nothing chosen.
Imports System.Data.OleDb

Namespace Global.Buscar

    Public Class FormasPago

        ''' <summary>Shows the list modally; the chosen "Nombre--Codigo" line, or "".</summary>
        Public Function Buscar(conexion As OleDbConnection) As String
            Dim fila As DataRow = frmBuscar.Elegir(conexion, 0, "Buscar forma de pago", "Aceptar")
            Return If(fila Is Nothing, "", fila("Nombre").ToString() & "--" & fila("Codigo").ToString())
        End Function
    End Class

    ''' <summary>
    ''' The modal list window of payment methods: lstFormasPago, cmdAceptar (OK), cmdCancelar
    ''' (Cancel). The Recuperar stand-in shows the deleted ones in it too.
    ''' </summary>
    Public Class frmBuscar
        Inherits Form

        Friend WithEvents lstFormasPago As New ListBox()
        Friend WithEvents cmdAceptar As New Button()
        Friend WithEvents cmdCancelar As New Button()

        ''' <summary>The row chosen among those with that Eliminado value, or Nothing.</summary>
        Public Shared Function Elegir(conexion As OleDbConnection, eliminado As Integer, titulo As String, textoAceptar As String) As DataRow
            Dim tabla As New DataTable()
            Dim cmd As New OleDbCommand("SELECT Codigo, Nombre FROM FormasPago WHERE Eliminado = ? ORDER BY Codigo", conexion)
            cmd.Parameters.AddWithValue("@eliminado", eliminado)
            Dim adaptador As New OleDbDataAdapter(cmd)
            adaptador.Fill(tabla)
            Using ventana As New frmBuscar()
                ventana.Text = titulo
                ventana.cmdAceptar.Text = textoAceptar
                For Each fila As DataRow In tabla.Rows
                    ventana.lstFormasPago.Items.Add(fila("Nombre").ToString() & "--" & fila("Codigo").ToString())
                Next
                If ventana.ShowDialog() = DialogResult.OK AndAlso ventana.lstFormasPago.SelectedIndex >= 0 Then
                    Return tabla.Rows(ventana.lstFormasPago.SelectedIndex)
                End If
            End Using
            Return Nothing
        End Function

        Public Sub New()
            Name = "frmBuscar"
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(320, 300)

            lstFormasPago.Name = "lstFormasPago"
            lstFormasPago.SetBounds(10, 10, 300, 240)
            cmdAceptar.Name = "cmdAceptar"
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
