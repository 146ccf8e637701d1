Namespace PermisosUsuarios
''' <summary>
''' Cash-drawer notice that frmPermisosAutocobro shows modally when a cash machine is switched
''' off: a message and an OK button that closes it, placed exactly at the given place and size.
''' </summary>
Public Class frmAvisoCajon
    Inherits System.Windows.Forms.Form

    Public Sub New(ubicacion As Point, tamaño As Size)
        Name = "frmAvisoCajon"
        Text = "Cajón"
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.Manual
        ShowInTaskbar = False
        BackColor = Color.FromArgb(255, 250, 205)
        Location = ubicacion
        Size = tamaño

        Dim lblMensaje As New Label With {.Name = "lblMensaje", .Location = New Point(12, 8), .Size = New Size(tamaño.Width - 130, tamaño.Height - 16),
            .Font = New Font("Microsoft Sans Serif", 9.75!), .TextAlign = ContentAlignment.MiddleLeft,
            .Text = "Se ha cambiado el cajón automático de cobro. Compruebe que el cajón activo está conectado y encendido antes de cobrar."}
        Dim cmdAceptar As New Button With {.Name = "cmdAceptar", .Text = "Aceptar", .DialogResult = DialogResult.OK,
            .Location = New Point(tamaño.Width - 108, (tamaño.Height - 40) \ 2), .Size = New Size(96, 40), .Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Bold)}
        Controls.Add(lblMensaje)
        Controls.Add(cmdAceptar)
        AcceptButton = cmdAceptar
    End Sub
End Class
End Namespace
