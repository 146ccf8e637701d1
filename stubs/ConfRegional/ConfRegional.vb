' Stand-in for the suite's ConfRegional module (regional settings: language, currency, formats).
' That module is not here; this is a plain window titled for it, with a close button.
Imports System.Data.OleDb

Namespace Global.ConfRegional

    Public Class frm_Principal
        Inherits Form

        Friend WithEvents lblMensaje As New Label()
        Friend WithEvents cmdCerrar As New Button()

        Public Sub New(conexion As OleDbConnection, usuario As String, clave As String, redimensionar As Object, idioma As String)
            Name = "frmConfRegional"
            Text = "Configuración regional"
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(380, 130)

            lblMensaje.Name = "lblMensaje"
            lblMensaje.Text = "La configuración regional (idioma, moneda y formatos) se gestiona en su propio módulo."
            lblMensaje.TextAlign = ContentAlignment.MiddleCenter
            lblMensaje.SetBounds(15, 15, 350, 60)

            cmdCerrar.Name = "cmdCerrar"
            cmdCerrar.Text = "Cerrar"
            cmdCerrar.SetBounds(140, 85, 100, 30)

            Controls.Add(lblMensaje)
            Controls.Add(cmdCerrar)
            CancelButton = cmdCerrar
        End Sub

        Private Sub cmdCerrar_Click(sender As Object, e As EventArgs) Handles cmdCerrar.Click
            Close()
        End Sub
    End Class

End Namespace
