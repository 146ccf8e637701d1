<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Principal
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Principal))
        Me.tmrIdiomas = New System.Windows.Forms.Timer(Me.components)
        Me.LblInfo_Zoom3 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom4 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom1 = New System.Windows.Forms.Label()
        Me.lblInfo_bandera = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom2 = New System.Windows.Forms.Label()
        Me.frHijo = New System.Windows.Forms.Panel()
        Me.fr_Separacion3 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.optColores = New System.Windows.Forms.RadioButton()
        Me.optImagenes = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.fr_Separacion2 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdColor = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCodigo = New System.Windows.Forms.Label()
        Me.picImagen = New System.Windows.Forms.PictureBox()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.fr_Separacion1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.panelFormasPago = New PanelTactil.PanelTactil()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.fr_botones = New System.Windows.Forms.Panel()
        Me.BotonAyuda1 = New BotonAyuda.BotonAyuda()
        Me.fm_boton = New System.Windows.Forms.Panel()
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.lblMensajeEliminar = New System.Windows.Forms.Label()
        Me.cmdEliminar = New System.Windows.Forms.Button()
        Me.cmdBuscar = New System.Windows.Forms.Button()
        Me.cmdNuevo = New System.Windows.Forms.Button()
        Me.cmdRecuperar = New System.Windows.Forms.Button()
        Me.cmdUltimo = New System.Windows.Forms.Button()
        Me.cmdSiguiente = New System.Windows.Forms.Button()
        Me.cmdAnterior = New System.Windows.Forms.Button()
        Me.cmdPrimero = New System.Windows.Forms.Button()
        Me.cmd_Ayuda = New System.Windows.Forms.Button()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.ImagenTitulo = New System.Windows.Forms.Button()
        Me.Frame4 = New System.Windows.Forms.Panel()
        Me.lbIdiomas = New System.Windows.Forms.ListBox()
        Me.fr_Zoom4 = New System.Windows.Forms.Button()
        Me.fr_Zoom3 = New System.Windows.Forms.Button()
        Me.fr_Zoom2 = New System.Windows.Forms.Button()
        Me.fr_Zoom1 = New System.Windows.Forms.Button()
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.fr_SeparacionH1 = New System.Windows.Forms.Panel()
        Me.lblDll = New System.Windows.Forms.Label()
        Me.frHijo.SuspendLayout()
        Me.fr_Separacion3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.fr_Separacion2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.picImagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fr_Separacion1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fr_botones.SuspendLayout()
        Me.fm_boton.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.fr_cabecera.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrIdiomas
        '
        Me.tmrIdiomas.Interval = 1000
        '
        'LblInfo_Zoom3
        '
        resources.ApplyResources(Me.LblInfo_Zoom3, "LblInfo_Zoom3")
        Me.LblInfo_Zoom3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom3.Name = "LblInfo_Zoom3"
        '
        'LblInfo_Zoom4
        '
        resources.ApplyResources(Me.LblInfo_Zoom4, "LblInfo_Zoom4")
        Me.LblInfo_Zoom4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom4.Name = "LblInfo_Zoom4"
        '
        'LblInfo_Zoom1
        '
        resources.ApplyResources(Me.LblInfo_Zoom1, "LblInfo_Zoom1")
        Me.LblInfo_Zoom1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom1.Name = "LblInfo_Zoom1"
        '
        'lblInfo_bandera
        '
        resources.ApplyResources(Me.lblInfo_bandera, "lblInfo_bandera")
        Me.lblInfo_bandera.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInfo_bandera.Name = "lblInfo_bandera"
        '
        'LblInfo_Zoom2
        '
        resources.ApplyResources(Me.LblInfo_Zoom2, "LblInfo_Zoom2")
        Me.LblInfo_Zoom2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom2.Name = "LblInfo_Zoom2"
        '
        'frHijo
        '
        Me.frHijo.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.frHijo.Controls.Add(Me.fr_Separacion3)
        Me.frHijo.Controls.Add(Me.fr_Separacion2)
        Me.frHijo.Controls.Add(Me.fr_Separacion1)
        resources.ApplyResources(Me.frHijo, "frHijo")
        Me.frHijo.Name = "frHijo"
        '
        'fr_Separacion3
        '
        Me.fr_Separacion3.Controls.Add(Me.Panel3)
        resources.ApplyResources(Me.fr_Separacion3, "fr_Separacion3")
        Me.fr_Separacion3.Name = "fr_Separacion3"
        Me.fr_Separacion3.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.optColores)
        Me.Panel3.Controls.Add(Me.optImagenes)
        Me.Panel3.Controls.Add(Me.Label4)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'optColores
        '
        resources.ApplyResources(Me.optColores, "optColores")
        Me.optColores.Name = "optColores"
        Me.optColores.TabStop = True
        Me.optColores.UseVisualStyleBackColor = True
        '
        'optImagenes
        '
        resources.ApplyResources(Me.optImagenes, "optImagenes")
        Me.optImagenes.Name = "optImagenes"
        Me.optImagenes.TabStop = True
        Me.optImagenes.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Name = "Label4"
        '
        'fr_Separacion2
        '
        Me.fr_Separacion2.Controls.Add(Me.Panel2)
        resources.ApplyResources(Me.fr_Separacion2, "fr_Separacion2")
        Me.fr_Separacion2.Name = "fr_Separacion2"
        Me.fr_Separacion2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel2.Controls.Add(Me.cmdColor)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lblCodigo)
        Me.Panel2.Controls.Add(Me.picImagen)
        Me.Panel2.Controls.Add(Me.txtcodigo)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.txtnombre)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'cmdColor
        '
        Me.cmdColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.cmdColor, "cmdColor")
        Me.cmdColor.Name = "cmdColor"
        Me.cmdColor.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Name = "Label3"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Name = "Label1"
        '
        'lblCodigo
        '
        resources.ApplyResources(Me.lblCodigo, "lblCodigo")
        Me.lblCodigo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblCodigo.Name = "lblCodigo"
        '
        'picImagen
        '
        Me.picImagen.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.picImagen.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.picImagen, "picImagen")
        Me.picImagen.Name = "picImagen"
        Me.picImagen.TabStop = False
        '
        'txtcodigo
        '
        Me.txtcodigo.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.txtcodigo, "txtcodigo")
        Me.txtcodigo.Name = "txtcodigo"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Name = "Label2"
        '
        'txtnombre
        '
        Me.txtnombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.txtnombre, "txtnombre")
        Me.txtnombre.Name = "txtnombre"
        '
        'fr_Separacion1
        '
        Me.fr_Separacion1.Controls.Add(Me.Panel1)
        resources.ApplyResources(Me.fr_Separacion1, "fr_Separacion1")
        Me.fr_Separacion1.Name = "fr_Separacion1"
        Me.fr_Separacion1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.panelFormasPago)
        Me.Panel1.Controls.Add(Me.Label24)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'panelFormasPago
        '
        Me.panelFormasPago.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelFormasPago.ColorActivado = True
        Me.panelFormasPago.ColorFondoPanel = System.Drawing.Color.WhiteSmoke
        Me.panelFormasPago.ColorVisible = True
        Me.panelFormasPago.FlechaDerVisible = True
        Me.panelFormasPago.FlechaIzqVisible = True
        resources.ApplyResources(Me.panelFormasPago, "panelFormasPago")
        Me.panelFormasPago.MovimientoActivado = True
        Me.panelFormasPago.MovimientoVisible = True
        Me.panelFormasPago.Name = "panelFormasPago"
        Me.panelFormasPago.NumColumnasPanelInterno = 1
        Me.panelFormasPago.NumFilasPanelInterno = 1
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'lblTitulo
        '
        resources.ApplyResources(Me.lblTitulo, "lblTitulo")
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.Name = "lblTitulo"
        '
        'Bandera
        '
        resources.ApplyResources(Me.Bandera, "Bandera")
        Me.Bandera.Name = "Bandera"
        Me.Bandera.TabStop = False
        '
        'fr_botones
        '
        Me.fr_botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.fr_botones.Controls.Add(Me.lblDll)
        Me.fr_botones.Controls.Add(Me.BotonAyuda1)
        Me.fr_botones.Controls.Add(Me.fm_boton)
        Me.fr_botones.Controls.Add(Me.cmdEliminar)
        Me.fr_botones.Controls.Add(Me.cmdBuscar)
        Me.fr_botones.Controls.Add(Me.cmdNuevo)
        Me.fr_botones.Controls.Add(Me.cmdRecuperar)
        Me.fr_botones.Controls.Add(Me.cmdUltimo)
        Me.fr_botones.Controls.Add(Me.cmdSiguiente)
        Me.fr_botones.Controls.Add(Me.cmdAnterior)
        Me.fr_botones.Controls.Add(Me.cmdPrimero)
        Me.fr_botones.Controls.Add(Me.cmd_Ayuda)
        Me.fr_botones.Controls.Add(Me.cmd_Salir)
        resources.ApplyResources(Me.fr_botones, "fr_botones")
        Me.fr_botones.Name = "fr_botones"
        '
        'BotonAyuda1
        '
        resources.ApplyResources(Me.BotonAyuda1, "BotonAyuda1")
        Me.BotonAyuda1.Name = "BotonAyuda1"
        Me.BotonAyuda1.WebAyuda = "http://help.example/software/formas-de-pago_2.htm"
        '
        'fm_boton
        '
        Me.fm_boton.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.fm_boton.Controls.Add(Me.cmdCancelar)
        Me.fm_boton.Controls.Add(Me.cmdAceptar)
        Me.fm_boton.Controls.Add(Me.lblMensajeEliminar)
        resources.ApplyResources(Me.fm_boton, "fm_boton")
        Me.fm_boton.Name = "fm_boton"
        '
        'cmdCancelar
        '
        Me.cmdCancelar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.cmdCancelar, "cmdCancelar")
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.UseVisualStyleBackColor = True
        '
        'cmdAceptar
        '
        Me.cmdAceptar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.cmdAceptar, "cmdAceptar")
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.UseVisualStyleBackColor = True
        '
        'lblMensajeEliminar
        '
        Me.lblMensajeEliminar.ForeColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.lblMensajeEliminar, "lblMensajeEliminar")
        Me.lblMensajeEliminar.Name = "lblMensajeEliminar"
        '
        'cmdEliminar
        '
        Me.cmdEliminar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.cmdEliminar, "cmdEliminar")
        Me.cmdEliminar.Name = "cmdEliminar"
        Me.cmdEliminar.UseVisualStyleBackColor = True
        '
        'cmdBuscar
        '
        Me.cmdBuscar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.cmdBuscar, "cmdBuscar")
        Me.cmdBuscar.Name = "cmdBuscar"
        Me.cmdBuscar.UseVisualStyleBackColor = True
        '
        'cmdNuevo
        '
        Me.cmdNuevo.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.cmdNuevo, "cmdNuevo")
        Me.cmdNuevo.Name = "cmdNuevo"
        Me.cmdNuevo.UseVisualStyleBackColor = True
        '
        'cmdRecuperar
        '
        Me.cmdRecuperar.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.cmdRecuperar, "cmdRecuperar")
        Me.cmdRecuperar.Name = "cmdRecuperar"
        Me.cmdRecuperar.UseVisualStyleBackColor = True
        '
        'cmdUltimo
        '
        Me.cmdUltimo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.cmdUltimo, "cmdUltimo")
        Me.cmdUltimo.Name = "cmdUltimo"
        Me.cmdUltimo.UseVisualStyleBackColor = True
        '
        'cmdSiguiente
        '
        Me.cmdSiguiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.cmdSiguiente, "cmdSiguiente")
        Me.cmdSiguiente.Name = "cmdSiguiente"
        Me.cmdSiguiente.UseVisualStyleBackColor = True
        '
        'cmdAnterior
        '
        Me.cmdAnterior.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.cmdAnterior, "cmdAnterior")
        Me.cmdAnterior.Name = "cmdAnterior"
        Me.cmdAnterior.UseVisualStyleBackColor = True
        '
        'cmdPrimero
        '
        Me.cmdPrimero.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.cmdPrimero, "cmdPrimero")
        Me.cmdPrimero.Name = "cmdPrimero"
        Me.cmdPrimero.UseVisualStyleBackColor = True
        '
        'cmd_Ayuda
        '
        Me.cmd_Ayuda.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        resources.ApplyResources(Me.cmd_Ayuda, "cmd_Ayuda")
        Me.cmd_Ayuda.Name = "cmd_Ayuda"
        Me.cmd_Ayuda.UseVisualStyleBackColor = False
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        resources.ApplyResources(Me.cmd_Salir, "cmd_Salir")
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'ImagenTitulo
        '
        Me.ImagenTitulo.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.ImagenTitulo, "ImagenTitulo")
        Me.ImagenTitulo.Name = "ImagenTitulo"
        Me.ImagenTitulo.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Frame4.Controls.Add(Me.lbIdiomas)
        Me.Frame4.Controls.Add(Me.fr_Zoom4)
        Me.Frame4.Controls.Add(Me.fr_Zoom3)
        Me.Frame4.Controls.Add(Me.fr_Zoom2)
        Me.Frame4.Controls.Add(Me.fr_Zoom1)
        resources.ApplyResources(Me.Frame4, "Frame4")
        Me.Frame4.Name = "Frame4"
        '
        'lbIdiomas
        '
        Me.lbIdiomas.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.lbIdiomas, "lbIdiomas")
        Me.lbIdiomas.FormattingEnabled = True
        Me.lbIdiomas.Items.AddRange(New Object() {resources.GetString("lbIdiomas.Items"), resources.GetString("lbIdiomas.Items1"), resources.GetString("lbIdiomas.Items2"), resources.GetString("lbIdiomas.Items3"), resources.GetString("lbIdiomas.Items4"), resources.GetString("lbIdiomas.Items5"), resources.GetString("lbIdiomas.Items6")})
        Me.lbIdiomas.Name = "lbIdiomas"
        '
        'fr_Zoom4
        '
        Me.fr_Zoom4.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.fr_Zoom4, "fr_Zoom4")
        Me.fr_Zoom4.Name = "fr_Zoom4"
        Me.fr_Zoom4.UseVisualStyleBackColor = False
        '
        'fr_Zoom3
        '
        Me.fr_Zoom3.BackColor = System.Drawing.Color.Silver
        resources.ApplyResources(Me.fr_Zoom3, "fr_Zoom3")
        Me.fr_Zoom3.Name = "fr_Zoom3"
        Me.fr_Zoom3.UseVisualStyleBackColor = False
        '
        'fr_Zoom2
        '
        Me.fr_Zoom2.BackColor = System.Drawing.Color.DarkGray
        Me.fr_Zoom2.FlatAppearance.BorderColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.fr_Zoom2, "fr_Zoom2")
        Me.fr_Zoom2.Name = "fr_Zoom2"
        Me.fr_Zoom2.UseVisualStyleBackColor = False
        '
        'fr_Zoom1
        '
        Me.fr_Zoom1.BackColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.fr_Zoom1, "fr_Zoom1")
        Me.fr_Zoom1.Name = "fr_Zoom1"
        Me.fr_Zoom1.UseVisualStyleBackColor = False
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.SystemColors.ControlText
        Me.fr_cabecera.Controls.Add(Me.fr_SeparacionH1)
        Me.fr_cabecera.Controls.Add(Me.Frame4)
        Me.fr_cabecera.Controls.Add(Me.ImagenTitulo)
        Me.fr_cabecera.Controls.Add(Me.fr_botones)
        Me.fr_cabecera.Controls.Add(Me.Bandera)
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Controls.Add(Me.frHijo)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom2)
        Me.fr_cabecera.Controls.Add(Me.lblInfo_bandera)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom1)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom4)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom3)
        resources.ApplyResources(Me.fr_cabecera, "fr_cabecera")
        Me.fr_cabecera.Name = "fr_cabecera"
        '
        'fr_SeparacionH1
        '
        Me.fr_SeparacionH1.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.fr_SeparacionH1, "fr_SeparacionH1")
        Me.fr_SeparacionH1.Name = "fr_SeparacionH1"
        '
        'lblDll
        '
        resources.ApplyResources(Me.lblDll, "lblDll")
        Me.lblDll.Name = "lblDll"
        '
        'frm_Principal
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.fr_cabecera)
        Me.Name = "frm_Principal"
        Me.frHijo.ResumeLayout(False)
        Me.fr_Separacion3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.fr_Separacion2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.picImagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fr_Separacion1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fr_botones.ResumeLayout(False)
        Me.fr_botones.PerformLayout()
        Me.fm_boton.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.fr_cabecera.ResumeLayout(False)
        Me.fr_cabecera.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmrIdiomas As System.Windows.Forms.Timer
    Friend WithEvents LblInfo_Zoom3 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom4 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom1 As System.Windows.Forms.Label
    Friend WithEvents lblInfo_bandera As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom2 As System.Windows.Forms.Label
    Friend WithEvents frHijo As System.Windows.Forms.Panel
    Friend WithEvents picImagen As System.Windows.Forms.PictureBox
    Friend WithEvents txtnombre As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtcodigo As System.Windows.Forms.TextBox
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents Bandera As System.Windows.Forms.PictureBox
    Friend WithEvents fr_botones As System.Windows.Forms.Panel
    Friend WithEvents fm_boton As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents lblMensajeEliminar As System.Windows.Forms.Label
    Friend WithEvents cmdEliminar As System.Windows.Forms.Button
    Friend WithEvents cmdBuscar As System.Windows.Forms.Button
    Friend WithEvents cmdNuevo As System.Windows.Forms.Button
    Friend WithEvents cmdRecuperar As System.Windows.Forms.Button
    Friend WithEvents cmdUltimo As System.Windows.Forms.Button
    Friend WithEvents cmdSiguiente As System.Windows.Forms.Button
    Friend WithEvents cmdAnterior As System.Windows.Forms.Button
    Friend WithEvents cmdPrimero As System.Windows.Forms.Button
    Friend WithEvents cmd_Ayuda As System.Windows.Forms.Button
    Friend WithEvents cmd_Salir As System.Windows.Forms.Button
    Friend WithEvents ImagenTitulo As System.Windows.Forms.Button
    Friend WithEvents Frame4 As System.Windows.Forms.Panel
    Friend WithEvents lbIdiomas As System.Windows.Forms.ListBox
    Friend WithEvents fr_Zoom4 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom3 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom2 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom1 As System.Windows.Forms.Button
    Friend WithEvents fr_cabecera As System.Windows.Forms.Panel
    Friend WithEvents panelFormasPago As PanelTactil.PanelTactil
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optColores As System.Windows.Forms.RadioButton
    Friend WithEvents optImagenes As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdColor As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents fr_Separacion1 As System.Windows.Forms.GroupBox
    Friend WithEvents fr_Separacion3 As System.Windows.Forms.GroupBox
    Friend WithEvents fr_Separacion2 As System.Windows.Forms.GroupBox
    Friend WithEvents fr_SeparacionH1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
    Friend WithEvents lblDll As System.Windows.Forms.Label
End Class
