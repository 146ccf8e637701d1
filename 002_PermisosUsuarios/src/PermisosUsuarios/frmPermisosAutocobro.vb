' A settings form turns two cash-drawer switches, btnCashDro and BtnOnOffCashKeeper, on or off,
' and keeps each one as a row in Permisos1 (IdTipo 0 and 1). Both constructors set up the
' connection and session and then call lanzarPrincipal to build, colour and size the form. On
' Load, cargarPermisos sets each switch from whether its row exists, while _Cargando keeps the
' change handlers from writing back. Afterwards each switch's handler inserts or deletes its row
' through GrabarCajon. Turning one switch off turns the other on and shows a notice. One instance
' is shared through Instance until the form closes.
Imports System.Data.OleDb
Imports Utilidades
Imports Helpers
Namespace PermisosUsuarios
Public Class frmPermisosAutocobro
    Private Shared _FormInstance As frmPermisosAutocobro

    ''' <summary>
    ''' Returns the open form and brings it to the front, so the arguments are only used when no
    ''' instance exists; FormClosing clears the field so the next call builds a fresh form.
    ''' </summary>
    Public Shared ReadOnly Property Instance(conexion As OleDbConnection, disco As String, proc As String, tamaño As Redimensionar, idiomaTrad As String) As frmPermisosAutocobro
        Get
            If _FormInstance Is Nothing Then
                _FormInstance = New frmPermisosAutocobro(conexion, disco, proc, tamaño, idiomaTrad)
            Else
                _FormInstance.Activate()
            End If
            Return _FormInstance
        End Get
    End Property

    ''' <summary>
    ''' Starts True so that switch changes made before and during loading are ignored by the
    ''' CambiaValor handlers.
    ''' </summary>
    Private _Cargando As Boolean = True

    Public Sub New(conexion As OleDbConnection, disco As String, proc As String, tamaño As Redimensionar, idiomaTrad As String)
        DataConnection = conexion
        DatabaseConnection = New ConexionBD(DataConnection)
        SessionUser = disco
        SessionRole = proc
        Resizer = tamaño
        LanguageCode = idiomaTrad

        RegistrationKey = SessionUser & SessionRole
        InitializeConnection()
        DatabaseName = GetDatabaseName()

        lanzarPrincipal()
    End Sub

    ''' <summary>
    ''' Without arguments, the session, connection and resizer come from the shared helpers, and
    ''' LanguageCode comes from ConfiguracionMoneda row 0.
    ''' </summary>
    Public Sub New()
        LoadSessionUser(SessionUser, SessionRole)
        DatabaseConnection = ConexionBD.AbrirConexion
        DataConnection = DatabaseConnection._conexion
        Resizer = New Redimensionar(DataConnection, SessionUser, SessionRole)
        RegistrationKey = SessionUser & SessionRole
        InitializeConnection()
        DatabaseName = GetDatabaseName()

        LanguageCode = ""

        Dim dtr As DataTableReader = DatabaseConnection.ConsultaBD_DataTableReader("SELECT Descripcion FROM ConfiguracionMoneda WHERE Identificador = 0")
        If dtr.Read Then
            ' A NULL Descripcion, or no row at all, leaves LanguageCode as an empty string.
            LanguageCode = IIf(IsDBNull(dtr("Descripcion")), "", dtr("Descripcion"))
        End If
        lanzarPrincipal()
    End Sub

#Region "Propiedades"
    ''' <summary>
    ''' InitializeComponent has to run first, because colouring, resizing and translation all work
    ''' on the controls it creates.
    ''' </summary>
    Public Sub lanzarPrincipal()
        InitializeComponent()
        ' The colour settings are keyed by assembly name plus "Colores" plus this form's type
        ' name, so each form keeps its own scheme.
        Colorizer = New Colorear(DataConnection, SessionUser, SessionRole, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "Colores" & Me.GetType.ToString)
        Colorizer.ColorearFormulario(Me)
        Resizer.ObtenerDimensiones(BaseWidth, BaseHeight)
        Resizer.CambiarTamaño(Me, Me.Width, Me.Height, BaseWidth, BaseHeight, True)
        ' After the resize, BaseWidth and BaseHeight hold the form's new size, the baseline of the
        ' resize handlers.
        BaseWidth = Me.Width
        BaseHeight = Me.Height

        ApplyTranslation(Me)
        TextColor = Colorizer.Obtenercolorletra
        ' Captured after colouring, so it holds the border colour the scheme gave cmd_Salir.
        ButtonBorderColor = cmd_Salir.FlatAppearance.BorderColor
    End Sub

#End Region

#Region "Eventos"
    Private Sub frmPermisosAutocobro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.BackColor = Colorizer.ObtenerColor_Cabecera_Grid
        Label1.BackColor = Colorizer.ObtenerColor_Cabecera_Grid
        lblEmpresa.BackColor = Colorizer.ObtenerColor_Cabecera_Grid

        UpdatePanelVisibility(Frame4)
        _Cargando = True
        cargarPermisos()
        _Cargando = False
    End Sub
    ''' <summary>
    ''' Each switch depends only on whether a row exists for its IdTipo; the value of Probado is
    ''' never read.
    ''' </summary>
    Public Sub cargarPermisos()
        btnCashDro.Valor = False
        Dim dtr As DataTableReader = DatabaseConnection.ConsultaBD_DataTableReader("SELECT Probado FROM Permisos1 WHERE IdTipo = 0")
        If dtr.Read Then
            btnCashDro.Valor = True
        End If
        dtr.Close()

        BtnOnOffCashKeeper.Valor = False
        dtr = DatabaseConnection.ConsultaBD_DataTableReader("SELECT Probado FROM Permisos1 WHERE IdTipo = 1")
        If dtr.Read Then
            BtnOnOffCashKeeper.Valor = True
        End If
        dtr.Close()


    End Sub


    Private Sub btnCashDro_CambiaValor() Handles btnCashDro.CambiaValor
        If _Cargando = False Then
            If btnCashDro.Valor = True Then
                ' When the update reports no rows, the row is missing, so one is inserted with all
                ' flags at 0. When the row already exists, only Probado is reset.
                If DatabaseConnection.GrabacionBD("UPDATE Permisos1 SET Probado = 0 WHERE IdTipo = 0") = 0 Then GrabarCajon("INSERT INTO Permisos1 (IdTipo, Probado, Avisado, Lanzado) VALUES (?, 0, 0, 0)", 0)
            Else
                ' Switching btnCashDro off clears its flags, removes its row, turns
                ' BtnOnOffCashKeeper on and shows the cash-drawer notice.
                DatabaseConnection.GrabacionBD("UPDATE Permisos1 SET Probado = 0 WHERE IdTipo = 0")
                DatabaseConnection.GrabacionBD("UPDATE Permisos1 SET Avisado = 0 WHERE IdTipo = 0")
                GrabarCajon("DELETE FROM Permisos1 WHERE IdTipo = ?", 0)
                DatabaseConnection.GrabacionBD("UPDATE Permisos1 SET Probado = 0 WHERE IdTipo = 1")
                BtnOnOffCashKeeper.Valor = True
                MostrarMensaje()
            End If

        End If
    End Sub

    Private Sub frmPermisosAutocobro_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        _FormInstance = Nothing
    End Sub

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click, Label6.Click
        ' Starts whatever the clicked label's text holds, through late binding on sender.
        Process.Start(sender.Text)
    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub BtnOnOffCashKeeper_CambiaValor() Handles BtnOnOffCashKeeper.CambiaValor
        If _Cargando = False Then
            If BtnOnOffCashKeeper.Valor = True Then
                ' Same insert-if-missing step as btnCashDro, but for IdTipo 1.
                If DatabaseConnection.GrabacionBD("UPDATE Permisos1 SET Probado = 0 WHERE IdTipo = 1") = 0 Then GrabarCajon("INSERT INTO Permisos1 (IdTipo, Probado, Avisado, Lanzado) VALUES (?, 0, 0, 0)", 1)
            Else
                ' Switching BtnOnOffCashKeeper off clears its flags, removes its row, turns
                ' btnCashDro on and shows the notice.
                DatabaseConnection.GrabacionBD("UPDATE Permisos1 SET Probado = 0 WHERE IdTipo = 1")
                DatabaseConnection.GrabacionBD("UPDATE Permisos1 SET Lanzado = 0 WHERE IdTipo = 1")
                GrabarCajon("DELETE FROM Permisos1 WHERE IdTipo = ?", 1)
                DatabaseConnection.GrabacionBD("UPDATE Permisos1 SET Probado = 0 WHERE IdTipo = 0")
                btnCashDro.Valor = True
                MostrarMensaje()
            End If

        End If
    End Sub


#End Region

#Region "Funciones y Procedimientos"
    Private Sub Label_MouseEnter(sender As Object, e As EventArgs)
        sender.BackColor = Colorizer.ObtenercolorFondoBoton
    End Sub

    Private Sub Label_MouseLeave(sender As Object, e As EventArgs)
        sender.BackColor = Colorizer.ObtenerColor_Foco
    End Sub

    ''' <summary>
    ''' Keeps a switch as cargarPermisos reads it: a machine that is on has a row in Permisos1 for
    ''' its IdTipo, which sql gets as its parameter.
    ''' </summary>
    Private Sub GrabarCajon(sql As String, idTipo As Integer)
        ' OleDb binds parameters by position, so the "?" name is not used; the single value fills
        ' the one placeholder in sql.
        Dim cmd As New OleDbCommand(sql, DataConnection)
        cmd.Parameters.AddWithValue("?", idTipo)
        cmd.ExecuteNonQuery()
    End Sub
#End Region

    Sub MostrarMensaje()
        Dim posicion As System.Drawing.Point = GroupBox1.Location
        ' The notice always has a fixed size of 520 by 84 and is placed at GroupBox1's position.
        Dim tamaño As New System.Drawing.Size(520, 84)
        Dim ventana As New frmAvisoCajon(posicion, tamaño)
        ' Shown as a modal dialog, so the switch handler does not finish until the notice is
        ' closed.
        ventana.ShowDialog()
    End Sub
End Class
End Namespace
