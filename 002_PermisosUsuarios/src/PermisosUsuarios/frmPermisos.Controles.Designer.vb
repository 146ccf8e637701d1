Namespace PermisosUsuarios
Partial Class frmPermisos
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents fr_SeparacionH2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtConfirmacion As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNueva As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtPWRecordatorio As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdRecuerdaPW As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents panelError As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents numAnyo As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMes As System.Windows.Forms.NumericUpDown
    Friend WithEvents numDia As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmdCancelar2 As System.Windows.Forms.Button
    Friend WithEvents cmdAceptarFin As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtApellidoMadre As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cmd_Ayuda As System.Windows.Forms.Button
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents BtnOnOffDescuentoLupa As btnOnOff
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BtnOnOffPrecioLupa As btnOnOff
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents LocucionVoz1 As LocucionVoz.LocucionVoz
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents BtnOnOffStockMinimo As btnOnOff
End Class
End Namespace
