' Stand-in for the suite's Avisos library: the modal notices the modules show when the demo licence
' stops them. frmAvisoLimite says that the demo limit of items of a table was reached;
' frmModCaducado says that the module is not licensed or its demo period has expired. Both close
' with their OK button (DialogResult OK).
Imports System.Data.OleDb

Namespace Global.Avisos

    ''' <summary>Base of the two notices: a fixed dialog with the message and an OK button.</summary>
    Public MustInherit Class frmAviso
        Inherits Form

        Friend WithEvents lblMensaje As New Label()
        Friend WithEvents cmdAceptar As New Button()

        Protected Sub New(nombre As String, titulo As String, mensaje As String)
            Name = nombre
            Text = titulo
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(420, 150)

            lblMensaje.Name = "lblMensaje"
            lblMensaje.Text = mensaje
            lblMensaje.TextAlign = ContentAlignment.MiddleCenter
            lblMensaje.SetBounds(15, 15, 390, 80)

            cmdAceptar.Name = "cmdAceptar"
            cmdAceptar.Text = "Aceptar"
            cmdAceptar.DialogResult = DialogResult.OK
            cmdAceptar.SetBounds(160, 105, 100, 30)

            Controls.Add(lblMensaje)
            Controls.Add(cmdAceptar)
            AcceptButton = cmdAceptar
            CancelButton = cmdAceptar
        End Sub
    End Class

    ''' <summary>The demo limit of items of table <c>tabla</c> was reached.</summary>
    Public Class frmAvisoLimite
        Inherits frmAviso

        Public Sub New(conexion As OleDbConnection, usuario As String, clave As String, redimensionar As Object, idioma As String, tabla As String)
            MyBase.New("frmAvisoLimite", "Límite de la versión de demostración",
                       "Se ha alcanzado el número máximo de elementos de «" & tabla & "» que permite la versión de demostración." &
                       vbCrLf & "Para añadir más, adquiera la licencia del programa.")
        End Sub
    End Class

    ''' <summary>The module is not licensed, or its demo period has expired.</summary>
    Public Class frmModCaducado
        Inherits frmAviso

        Public Sub New(conexion As OleDbConnection, usuario As String, clave As String, redimensionar As Object, idioma As String)
            MyBase.New("frmModCaducado", "Módulo sin licencia",
                       "Este módulo no tiene licencia o su periodo de demostración ha caducado." &
                       vbCrLf & "Para seguir usándolo, adquiera la licencia del programa.")
        End Sub
    End Class

End Namespace
