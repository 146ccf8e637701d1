Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite
Imports PermisosUsuarios
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test opens the App part as Programa does (frmPermisosAutocobro.Instance, then
''' frmPermisos) on a fresh data file made from sql/datos.sql, whose user is demo, role admin.
''' </summary>
Public Class PruebasApp
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a new instance and so its own temporary file name, so nothing one test writes
    ''' is seen by another; Dispose deletes the file.
    ''' </summary>
    Private ReadOnly _ruta As String = Path.Combine(Path.GetTempPath(), "app_" & Guid.NewGuid.ToString("N") & ".mdb")
    ''' <summary>
    ''' Declared as Object because the program's own OleDbConnection type is only reached by
    ''' reflection; Open and Close on it are late-bound calls.
    ''' </summary>
    Private ReadOnly _conexion As Object
    Private ReadOnly _modales As New List(Of Form)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, and a modal window's own message loop keeps
    ''' pumping, so a tick can close the window while ShowDialog is still waiting inside the click.
    ''' </summary>
    Private ReadOnly _reloj As New Timer With {.Interval = 100}

    Public Sub New()
        ' The script builds the tables and sample rows through SQLite before the program's
        ' connection opens the same file.
        Ejecutar(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "datos.sql")))
        ' The program's own OleDbConnection (stubs/OleDb), by reflection: naming it here would be
        ' ambiguous with System.Data's.
        Dim tipo As Type = GetType(frmPermisos).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        _conexion = Activator.CreateInstance(tipo, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _ruta)
        _conexion.Open()
        AddHandler _reloj.Tick, AddressOf CerrarModales
    End Sub

    ''' <summary>
    ''' The timer stops first so it closes nothing during teardown; OpenForms is copied with ToList
    ''' because closing a form removes it from that collection; the file is deleted only after its
    ''' connection is closed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _reloj.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Close()
        Next
        _conexion.Close()
        File.Delete(_ruta)
    End Sub

    Private Function Autocobro() As frmPermisosAutocobro
        Dim f = frmPermisosAutocobro.Instance(_conexion, "demo", "admin", New Utilidades.Redimensionar(_conexion, "demo", "admin"), "ES")
        f.Show()
        Return f
    End Function

    Private Function AbrirPermisos() As frmPermisos
        Autocobro().Close()
        Dim f As New frmPermisos
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Writes straight to the file through SQLite, outside the program's connection, so tests can
    ''' set up rows the program then reads; the text may hold a whole script.
    ''' </summary>
    Private Sub Ejecutar(sql As String)
        Using c As New SqliteConnection("Data Source=" & _ruta), cmd As New SqliteCommand(sql, c)
            c.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Gives the first column of the first row, or Nothing when no row matches; SQLite returns
    ''' COUNT as a 64-bit integer, hence Long literals such as 0L in the asserts.
    ''' </summary>
    Private Function Valor(sql As String) As Object
        Using c As New SqliteConnection("Data Source=" & _ruta), cmd As New SqliteCommand(sql, c)
            c.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Closes, from the timer, each modal window that shows, keeping it in _modales.</summary>
    Private Sub CerrarModales(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList
            _modales.Add(f)
            f.Close()
        Next
    End Sub

    ''' <summary>A user's click on a switch.</summary>
    Private Shared Sub Pulsar(c As Control)
        ' Calls the protected Control.OnClick by reflection, which raises Click as a user click
        ' does and works on any control, not only on buttons.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Joins the three columns with SQLite's || into one string, e.g. a row holding 1, 1, 1 gives
    ''' "111"; with no row for idTipo it gives Nothing, which A2 and A3 check with Assert.Null.
    ''' </summary>
    Private Function Permisos1(idTipo As Integer) As String
        Return Valor("SELECT Probado || Avisado || Lanzado FROM Permisos1 WHERE IdTipo = " & idTipo)
    End Function

    <Fact>
    Public Sub A1_AlAbrirMuestraLosCajonesTraducidoYNoEscribe()
        Dim f = Autocobro()
        Assert.True(f.btnCashDro.Valor)
        Assert.False(f.BtnOnOffCashKeeper.Valor)
        Assert.Equal("Permisos de autocobro", f.lblTitulo.Text)
        Assert.Equal("111", Permisos1(0))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM Permisos1 WHERE IdTipo = 1"))
    End Sub

    <Fact>
    Public Sub A2_ApagarCashDroEnciendeCashKeeperYAvisa()
        Dim f = Autocobro()
        ' Started just before the click so the warning window the click opens is closed and
        ' recorded instead of blocking the test.
        _reloj.Start()
        Pulsar(f.btnCashDro)
        Assert.False(f.btnCashDro.Valor)
        Assert.True(f.BtnOnOffCashKeeper.Valor)
        Assert.Null(Permisos1(0))
        Assert.Equal("000", Permisos1(1))
        Dim aviso As Form = Assert.Single(_modales)
        Assert.Equal("frmAvisoCajon", aviso.Name)
        Assert.Equal(New Rectangle(f.GroupBox1.Location, New Size(520, 84)), aviso.Bounds)
        f.Close()
        f = Autocobro()
        Assert.False(f.btnCashDro.Valor)
        Assert.True(f.BtnOnOffCashKeeper.Valor)
    End Sub

    <Fact>
    Public Sub A3_ApagarCashKeeperEnciendeCashDroYAvisa()
        ' Gives IdTipo 1 a row of ones so that CashKeeper opens switched on; the test then expects
        ' the reverse of A2, with IdTipo 0 back as "011".
        Ejecutar("INSERT INTO Permisos1 VALUES (1, 1, 1, 1)")
        Dim f = Autocobro()
        Assert.True(f.BtnOnOffCashKeeper.Valor)
        _reloj.Start()
        Pulsar(f.BtnOnOffCashKeeper)
        Assert.True(f.btnCashDro.Valor)
        Assert.Null(Permisos1(1))
        Assert.Equal("011", Permisos1(0))
        Assert.Equal("frmAvisoCajon", Assert.Single(_modales).Name)
    End Sub

    <Fact>
    Public Sub A4_SalirYVolverAAbrirHaceOtraVentana()
        Dim f = Autocobro()
        f.cmd_Salir.PerformClick()
        Assert.False(f.Visible)
        Assert.NotSame(f, Autocobro())
    End Sub

    <Fact>
    Public Sub P1_AlAbrirMuestraLosPermisosYOpcionesGuardadosDelRol()
        Dim f = AbrirPermisos()
        Assert.Equal({True, False}, f.trvPermisos.Nodes.Cast(Of TreeNode).Select(Function(n) n.Checked))
        Assert.Equal({True, False, True}, {f.BtnOnOffPrecioLupa.Valor, f.BtnOnOffDescuentoLupa.Valor, f.BtnOnOffStockMinimo.Valor})
        Assert.Equal(2L, Valor("SELECT COUNT(*) FROM OpcionesRol"))
    End Sub

    <Fact>
    Public Sub P2_AplicarGuardaLasMarcasYDeshacerVuelveALasGuardadas()
        Dim f = AbrirPermisos()
        f.trvPermisos.Nodes(1).Checked = True
        f.cmdAplicarCambios.PerformClick()
        ' group_concat over a subquery ordered by Libreria gives a fixed order, FormasPago before
        ' PermisosUsuarios; an empty Boton shows as the trailing slash.
        Assert.Equal("FormasPago/frm_Principal/,PermisosUsuarios/frmPermisos/",
                     Valor("SELECT group_concat(Libreria || '/' || Formulario || '/' || Boton) FROM (SELECT * FROM Permisos WHERE Rol = 'admin' ORDER BY Libreria)"))
        Assert.NotEqual("", f.lblCambios.Text)
        f.trvPermisos.Nodes(0).Checked = False
        f.Button2.PerformClick()
        Assert.True(f.trvPermisos.Nodes(0).Checked)
    End Sub

    <Fact>
    Public Sub P3_UnInterruptorSeGuardaParaElRolYSalirCierra()
        Dim f = AbrirPermisos()
        Pulsar(f.BtnOnOffDescuentoLupa)
        Assert.Equal(1L, Valor("SELECT Valor FROM OpcionesRol WHERE Rol = 'admin' AND Opcion = 'BtnOnOffDescuentoLupa'"))
        f.cmd_Salir.PerformClick()
        Assert.False(f.Visible)
        Assert.True(AbrirPermisos().BtnOnOffDescuentoLupa.Valor)
    End Sub

    ''' <summary>
    ''' Only the first case changes the stored key from 1234 to abcd; a wrong old key, an empty new
    ''' key or a confirmation that differs each leave 1234, open one modal window and keep the
    ''' change-key frame visible.
    ''' </summary>
    <Theory>
    <InlineData("1234", "abcd", "abcd", "abcd", False)>
    <InlineData("9999", "abcd", "abcd", "1234", True)>
    <InlineData("1234", "", "", "1234", True)>
    <InlineData("1234", "abcd", "abce", "1234", True)>
    Public Sub P4_CambioDeContraseña(antigua As String, nueva As String, confirmacion As String, guardada As String, rechazada As Boolean)
        Dim f = AbrirPermisos()
        f.cmdCambiarContraseña.PerformClick()
        f.txtAntigua.Text = antigua
        f.txtNueva.Text = nueva
        f.txtConfirmacion.Text = confirmacion
        _reloj.Start()
        f.cmdAceptar.PerformClick()
        Assert.Equal(guardada, Valor("SELECT Clave FROM Empleados WHERE Usuario = 'demo'"))
        Assert.Equal(If(rechazada, 1, 0), _modales.Count)
        Assert.Equal(rechazada, f.frCambioContraseñas.Visible)
    End Sub

    <Fact>
    Public Sub P5_RecordatorioSoloConLasRespuestasGuardadas()
        Dim f = AbrirPermisos()
        f.cmdCambiarContraseña.PerformClick()
        f.cmdRecuerdaPW.PerformClick()
        f.txtApellidoMadre.Text = "Pérez"
        ' A wrong answer shows the error panel and no reminder, and Button3 hides the error; the
        ' stored answers, accepted here with garcia in lower case, day 17 and month 5, show the
        ' reminder.
        f.cmdAceptarFin.PerformClick()
        Assert.True(f.panelError.Visible)
        Assert.False(f.Panel3.Visible)
        f.Button3.PerformClick()
        Assert.False(f.panelError.Visible)
        f.txtApellidoMadre.Text = "garcia"
        f.numDia.Value = 17
        f.numMes.Value = 5
        f.cmdAceptarFin.PerformClick()
        Assert.False(f.Panel8.Visible)
        Assert.True(f.Panel3.Visible)
        Assert.Equal("Los cuatro primeros números", f.txtPWRecordatorio.Text)
    End Sub

    <Fact>
    Public Sub P6_AyudaBuscaElFicheroConElNombreDelTitulo()
        Dim f = AbrirPermisos()
        f.cmdCambiarContraseña.PerformClick()
        _reloj.Start()
        f.cmd_Ayuda.PerformClick()
        Dim aviso As Form = Assert.Single(_modales)
        ' When the help file does not exist, Redimensionar.AbrirAyuda shows a message holding the
        ' path it was given; the test reads that text from the private msgbox_text field of Mono's
        ' message box form.
        Assert.Contains("permisosdeusuarios.chm", aviso.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(aviso))
    End Sub

    <Fact>
    Public Sub P7_LaBanderaAbreLaConfiguracionRegional()
        Dim f = AbrirPermisos()
        Pulsar(f.Bandera)
        Assert.Contains(Application.OpenForms.Cast(Of Form), Function(x) TypeOf x Is ConfRegional.frm_Principal)
    End Sub

    <Fact>
    Public Sub P9_ReducirColoresYArrastrarElBorde()
        Dim f = AbrirPermisos()
        Dim ancho As Integer = f.Width
        Dim fondo As Color = f.frHijo.BackColor
        f.fr_Zoom1.PerformClick()
        Assert.True(f.Width < ancho)
        f.fr_Zoom2.PerformClick()
        Assert.NotEqual(fondo, f.frHijo.BackColor)
        Dim arbol As Integer = f.trvPermisos.Width
        ' OnResizeBegin and OnResizeEnd are protected, so reflection raises them around the width
        ' change as a border drag would; the tree must grow by more than half rather than double,
        ' leaving room for rounding and fixed borders.
        Evento(f, "OnResizeBegin")
        f.Width *= 2
        Evento(f, "OnResizeEnd")
        Assert.True(f.trvPermisos.Width > arbol * 1.5)
    End Sub

    Private Shared Sub Evento(f As Form, metodo As String)
        GetType(Form).GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub L1_PermisosIgualesSoloSiCoincidenLibreriaFormularioYBoton()
        Dim p As New Permisos("FormasPago", "frm_Principal", "")
        Assert.True(p.Equals(New Permisos("FormasPago", "frm_Principal", Nothing)))
        Assert.False(p.Equals(New Permisos("FormasPago", "frm_Principal", "cmdNuevo")))
        Assert.False(p.Equals(New Permisos("FormasPago", "frmPermisos", "")))
    End Sub
End Class
