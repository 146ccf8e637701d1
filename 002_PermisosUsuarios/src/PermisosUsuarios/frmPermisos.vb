Imports Utilidades.Traductor
Imports Utilidades
Imports Avisos
Imports Utilidades.Miscelanea
Imports Utilidades.ExportarImportar

Namespace PermisosUsuarios
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPermisos
    Inherits System.Windows.Forms.Form

#Region "DECLARACIONES"

    ''' <summary>
    ''' Class-level Dim declares Private fields that every part of this partial class can use but
    ''' nothing outside it can, and a reference-typed field such as this connection starts as
    ''' Nothing until some member assigns it.
    ''' </summary>
    Dim _conexionBD As ConexionBD
    ''' <summary>
    ''' Each Boolean flag in this region starts as False when the form is created and keeps that
    ''' value until a member of the class sets it.
    ''' </summary>
    Dim _cambiosGuardados As Boolean
    Dim _valorAnterior As String
    Dim _permisoCambiado As Boolean
    Dim _modoEdicion As Boolean
    Dim _idiomaCargado As Boolean
    Dim _zoomActivo As Boolean
    Dim _empleadoActual As Empleado
#End Region

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets members of this class attach handlers to these controls through Handles
    ''' clauses, and assigning a new control to one of these fields moves those handlers from the
    ''' old instance to the new one; a Windows Forms Timer raises Tick on the UI thread, so its
    ''' handlers can touch controls directly.
    ''' </summary>
    Friend WithEvents tmrIdiomas As System.Windows.Forms.Timer
    Friend WithEvents LblInfo_Zoom3 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom4 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom1 As System.Windows.Forms.Label
    Friend WithEvents lblInfo_bandera As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom2 As System.Windows.Forms.Label
    Friend WithEvents frHijo As System.Windows.Forms.Panel
    Friend WithEvents fr_SeparacionH1 As System.Windows.Forms.Panel
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents Bandera As System.Windows.Forms.PictureBox
    Friend WithEvents fr_botones As System.Windows.Forms.Panel
    Friend WithEvents cmd_Salir As System.Windows.Forms.Button
    Friend WithEvents ImagenTitulo As System.Windows.Forms.Button
    Friend WithEvents Frame4 As System.Windows.Forms.Panel
    Friend WithEvents lbIdiomas As System.Windows.Forms.ListBox
    Friend WithEvents fr_Zoom4 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom3 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom2 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom1 As System.Windows.Forms.Button
    Friend WithEvents fr_cabecera As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend makes every control field reachable from any code in the same assembly, not only from
    ''' this form.
    ''' </summary>
    Friend WithEvents trvPermisos As System.Windows.Forms.TreeView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmdAplicarCambios As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblCambios As System.Windows.Forms.Label
    Friend WithEvents cmdCambiarContraseña As System.Windows.Forms.Button
    ''' <summary>
    ''' Each control here is a separate WithEvents reference, so each one needs its own Handles
    ''' clause before its events reach the form.
    ''' </summary>
    Friend WithEvents frCambioContraseñas As System.Windows.Forms.Panel
    Friend WithEvents txtAntigua As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button
End Class
End Namespace
