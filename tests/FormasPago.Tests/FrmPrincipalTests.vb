Imports System.IO
Imports FormasPago

''' <summary>
''' The jobs of frm_Principal, each through the window as the program opens it on a fresh sample data
''' file (codes 1, 2, 3 and 5), then the rules they rest on.
''' </summary>
Public Class FrmPrincipalTests

    ''' <summary>
    ''' Counts FormasPago rows that match donde, which is pasted into the SQL; the default 1 = 1
    ''' counts every row, deleted ones included.
    ''' </summary>
    Private Shared Function Filas(ruta As String, Optional donde As String = "1 = 1") As Long
        Return Ejecutar(ruta, "SELECT COUNT(*) FROM FormasPago WHERE " & donde)
    End Function

    <Fact>
    Sub F1_Inicio_LeeElUsuarioLocalYPideElFicheroDeDatos()
        Dim ruta As String = NuevoFichero()
        Dim informes As String = Application.StartupPath & "/Informes.mdb"
        ' The reports file in the program folder is deleted and rebuilt from informes.sql, so the
        ' script always runs on an empty file.
        File.Delete(informes)
        Ejecutar(informes, File.ReadAllText(Application.StartupPath & "/informes.sql"))
        Dim f As frm_Principal = Nothing
        ' Building the window with no arguments opens the file dialog from inside the constructor;
        ' Ventana types the sample path into it, and the dialog's text must hold the connection
        ' window title.
        Dim dialogo As String = Ventana(Sub() f = New frm_Principal(), Sub(d) ElegirFichero(d, ruta))
        f.Show()
        Application.DoEvents()
        Assert.Contains(c_Var.var_VentanaConexion, dialogo)
        Assert.Equal("1", f.txtcodigo.Text)
        Assert.Equal("EFECTIVO", f.txtnombre.Text)
        Assert.Equal(4, Botones(f).Count)
        Cerrar(f)
        ' Cancelling the open dialog ends the program.
        Dim programa As Process = Process.Start(New ProcessStartInfo("mono", Application.StartupPath & "/FormasPago.exe") With {.UseShellExecute = False})
        ' xdotool waits up to 30 seconds for a window with that title, focuses it and presses
        ' Escape; the program must then end by itself with exit code 0.
        Process.Start("timeout", "30 xdotool search --sync --name """ & c_Var.var_VentanaConexion & """ windowfocus --sync key Escape").WaitForExit()
        Assert.True(programa.WaitForExit(30000))
        Assert.Equal(0, programa.ExitCode)
    End Sub

    <Fact>
    Sub F2_Instance_UnaVentanaYTraducidaDesdeElFichero()
        Dim ruta As String = NuevoFichero()
        Ejecutar(ruta, "INSERT INTO Idiomas VALUES ('ES', 'frm_Principal', 'cmdNuevo', 'Alta')")
        Dim f As frm_Principal = Abrir(ruta, "ES")
        ' While the window is open, Instance returns that same window even when called with
        ' Nothing and empty arguments.
        Assert.Same(f, frm_Principal.Instance(Nothing, "", "", Nothing, ""))
        Assert.Equal("Alta", f.cmdNuevo.Text)
        Cerrar(f)
    End Sub

    <Fact>
    Sub F3_Navegar_SeDetieneEnLosExtremos()
        Dim f As frm_Principal = Abrir(NuevoFichero())
        f.cmdAnterior.PerformClick()
        Assert.Equal("1", f.txtcodigo.Text)
        f.cmdSiguiente.PerformClick()
        Assert.Equal("TARJETA", f.txtnombre.Text)
        f.cmdUltimo.PerformClick()
        ' On the last code, 5, Siguiente stays put, as Anterior did on the first; browsing never
        ' shows the edit buttons.
        f.cmdSiguiente.PerformClick()
        Assert.Equal("5", f.txtcodigo.Text)
        f.cmdPrimero.PerformClick()
        Assert.Equal("1", f.txtcodigo.Text)
        Assert.False(f.fm_boton.Visible)
        Cerrar(f)
    End Sub

    <Fact>
    Sub F4_Elegir_UnBotonDelPanelMuestraSuFormaDePago()
        Dim f As frm_Principal = Abrir(NuevoFichero())
        Botones(f).First(Function(b) b.Valor.codigo = "3").cmdBoton.PerformClick()
        Assert.Equal("CHEQUE", f.txtnombre.Text)
        Assert.Equal("3", f.txtcodigo.Text)
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Sample codes are 1, 2, 3 and 5, so the proposed code is the highest plus one, 6, not the
    ''' free gap 4 nor the count plus one, 5.
    ''' </summary>
    <Fact>
    Sub F5_Nuevo_ProponeElSiguienteAlMayorYLoGuarda()
        Dim ruta As String = NuevoFichero()
        Dim f As frm_Principal = Abrir(ruta)
        f.cmdNuevo.PerformClick()
        Assert.True(f.fm_boton.Visible)
        Assert.Equal("6", f.txtcodigo.Text)
        Assert.Equal("", f.txtnombre.Text)
        f.txtnombre.Text = "BIZUM"
        f.cmdAceptar.PerformClick()
        Assert.Equal(1, Filas(ruta, "Codigo = 6 AND Nombre = 'BIZUM'"))
        Assert.Equal(5, Botones(f).Count)
        Assert.Equal("BIZUM", f.txtnombre.Text)
        Assert.False(f.fm_boton.Visible)
        Cerrar(f)
    End Sub

    <Fact>
    Sub F5_Nuevo_NombreVacioOCodigoEnUsoNoGuardan()
        Dim ruta As String = NuevoFichero()
        Dim f As frm_Principal = Abrir(ruta)
        f.cmdNuevo.PerformClick()
        Assert.Contains(c_Var.var_mensaje_nombre_vacio, Ventana(Sub() f.cmdAceptar.PerformClick()))
        f.txtnombre.Text = "BIZUM"
        f.txtcodigo.Text = "2"
        ' A code in use is refused with the message followed by the name already holding it, code
        ' 2 being TARJETA; neither attempt adds a row and the window stays in edit mode.
        Assert.Contains(c_Var.var_mensaje_fpago_existe & "TARJETA", Ventana(Sub() f.cmdAceptar.PerformClick()))
        Assert.Equal(4, Filas(ruta))
        Assert.True(f.fm_boton.Visible)
        Cerrar(f)
    End Sub

    <Fact>
    Sub F5_Nuevo_ConElLimiteDeLaDemoMuestraElAviso()
        Dim ruta As String = NuevoFichero()
        ' Six rows bring the table to 4 + 6 = 10; ComprobarLimiteItems is true only below 10, so
        ' Nuevo shows the limit window and stays out of edit mode.
        Ejecutar(ruta, "INSERT INTO FormasPago (Codigo, Nombre) VALUES (6, 'A'), (7, 'B'), (8, 'C'), (9, 'D'), (10, 'E'), (11, 'F')")
        Dim f As frm_Principal = Abrir(ruta)
        Assert.StartsWith("frmAvisoLimite|", Ventana(Sub() f.cmdNuevo.PerformClick()))
        Assert.False(f.fm_boton.Visible)
        Cerrar(f)
    End Sub

    <Fact>
    Sub F6_Modificar_LoEscritoSeGuardaOSeDeshace()
        Dim ruta As String = NuevoFichero()
        Dim f As frm_Principal = Abrir(ruta)
        ' Typing in the name alone enters edit mode; Cancelar restores the stored name and Aceptar
        ' writes the new one for code 1.
        f.txtnombre.Text = "METALICO"
        Assert.True(f.fm_boton.Visible)
        f.cmdCancelar.PerformClick()
        Assert.Equal("EFECTIVO", f.txtnombre.Text)
        f.txtnombre.Text = "METALICO"
        f.cmdAceptar.PerformClick()
        Assert.Equal(1, Filas(ruta, "Codigo = 1 AND Nombre = 'METALICO'"))
        Assert.Equal("METALICO", f.txtnombre.Text)
        Cerrar(f)
    End Sub

    <Fact>
    Sub F7_Eliminar_LaDemoMuestraElAvisoYDetrasLaQuitaDeLaLista()
        Dim ruta As String = NuevoFichero()
        Dim f As frm_Principal = Abrir(ruta)
        ' The licence type is always the demo, so Eliminar only shows this window and enters no
        ' mode.
        Assert.StartsWith("frmModCaducado|", Ventana(Sub() f.cmdEliminar.PerformClick()))
        Assert.False(f.fm_boton.Visible)
        ' Behind the licence check: the delete mode cmdEliminar sets for a licensed user.
        f.cmdSiguiente.PerformClick()
        Dim eliminar As Action = Sub()
                                     GetType(frm_Principal).GetMethod("ModoCambios").Invoke(f, Nothing)
                                     GetType(frm_Principal).GetField("_tipoModifiCabecera", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, c_Var.var_Buscar)
                                     f.cmdAceptar.PerformClick()
                                 End Sub
        ' Deleting code 2 marks it Eliminado = 1 rather than removing the row, drops its button, 4
        ' to 3, and shows the next code, 3.
        eliminar()
        Assert.Equal(1, Filas(ruta, "Codigo = 2 AND Eliminado = 1"))
        Assert.Equal(3, Botones(f).Count)
        Assert.Equal("3", f.txtcodigo.Text)
        ' The last of the list: the one before it is shown.
        f.cmdUltimo.PerformClick()
        ' With 5 deleted, the buttons go from 3 to 2 and the window falls back to the one before
        ' it, 3.
        eliminar()
        Assert.Equal(1, Filas(ruta, "Codigo = 5 AND Eliminado = 1"))
        Assert.Equal(2, Botones(f).Count)
        Assert.Equal("3", f.txtcodigo.Text)
        Cerrar(f)
    End Sub

    <Fact>
    Sub F8_Recuperar_LaDemoMuestraElAviso()
        Dim ruta As String = NuevoFichero()
        Ejecutar(ruta, "UPDATE FormasPago SET Eliminado = 1 WHERE Codigo = 3")
        Dim f As frm_Principal = Abrir(ruta)
        Assert.StartsWith("frmModCaducado|", Ventana(Sub() f.cmdRecuperar.PerformClick()))
        ' Only code 3, marked before opening, is still deleted: the demo window stops the
        ' recovery.
        Assert.Equal(1, Filas(ruta, "Eliminado = 1"))
        Cerrar(f)
    End Sub

    <Fact>
    Sub F9_Buscar_MuestraLaElegidaYCancelarNoCambiaNada()
        Dim f As frm_Principal = Abrir(NuevoFichero())
        ' Search lines read name, two dashes, code; Responder picks the line by its text, and a
        ' cancelled search leaves the window on VALE, code 5.
        Ventana(Sub() f.cmdBuscar.PerformClick(), Sub(b) Responder(b, "VALE--5"))
        Assert.Equal("5", f.txtcodigo.Text)
        Ventana(Sub() f.cmdBuscar.PerformClick(), Sub(b) Responder(b, Nothing))
        Assert.Equal("VALE", f.txtnombre.Text)
        Cerrar(f)
    End Sub

    <Fact>
    Sub F10_ColoresOImagenes_CambiaLosBotonesDelPanel()
        Dim f As frm_Principal = Abrir(NuevoFichero())
        ' With the sample settings the window starts on colours, and each option switches the
        ' panel's colour mode at once.
        Assert.True(f.optColores.Checked)
        f.optImagenes.Checked = True
        Assert.False(f.panelFormasPago.ColorActivado)
        f.optColores.Checked = True
        Assert.True(f.panelFormasPago.ColorActivado)
        Cerrar(f)
        ' A start with RestriccionAcceso = 0 ticks Imágenes and shows images.
        Dim ruta As String = NuevoFichero()
        Ejecutar(ruta, "UPDATE Del_config SET RestriccionAcceso = 0")
        f = Abrir(ruta)
        Assert.True(f.optImagenes.Checked)
        Assert.False(f.panelFormasPago.ColorActivado)
        Cerrar(f)
    End Sub

    <Fact>
    Sub F11_Ayuda_BuscaElFicheroConElNombreDelTitulo()
        Dim f As frm_Principal = Abrir(NuevoFichero())
        ' With no help file present, AbrirAyuda's message shows the path it was given, which here
        ' ends in the Ayuda folder and the file name.
        Assert.Contains("/Ayuda/formasdepago.chm", Ventana(Sub() f.cmd_Ayuda.PerformClick()))
        Cerrar(f)
    End Sub

    <Fact>
    Sub F12_Bandera_AbreLaConfiguracionRegional()
        Dim f As frm_Principal = Abrir(NuevoFichero())
        ' PicBandera_Click is private, so it is called by reflection with Bandera as sender;
        ' DoEvents lets the new window show before the check.
        GetType(frm_Principal).GetMethod("PicBandera_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {f.Bandera, EventArgs.Empty})
        Application.DoEvents()
        Assert.Contains(Application.OpenForms.Cast(Of Form), Function(x) TypeOf x Is ConfRegional.frm_Principal)
        Cerrar(f)
    End Sub

    <Fact>
    Sub F13_Vista_ReduceCambiaColoresYMuestraLaBiblioteca()
        Dim f As frm_Principal = Abrir(NuevoFichero())
        Dim ancho As Integer = f.Width
        Dim fondo As Color = f.frHijo.BackColor
        f.fr_Zoom1.PerformClick()
        Assert.True(f.Width < ancho)
        f.fr_Zoom2.PerformClick()
        Assert.NotEqual(fondo, f.frHijo.BackColor)
        f.ImagenTitulo.PerformClick()
        Assert.Equal("FormasPago", f.lblDll.Text)
        Cerrar(f)
    End Sub

    <Fact>
    Sub F14_DemoCaducada_AvisaYCierraLaVentana()
        Dim ruta As String = NuevoFichero()
        ' A first check dated 31 days ago, in the yyyy-MM-dd form ComprobarFechas parses: today is
        ' at or past that date plus 30, so the demo counts as expired, the window warns and is
        ' disposed before Abrir returns.
        Ejecutar(ruta, "INSERT INTO Licencia VALUES ('" & Date.Today.AddDays(-31).ToString("yyyy-MM-dd") & "')")
        Dim f As frm_Principal = Nothing
        Assert.StartsWith("frmModCaducado|", Ventana(Sub() f = Abrir(ruta)))
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Sub F15_Salir_CierraYLaSiguienteEsNueva()
        Dim ruta As String = NuevoFichero()
        Dim f As frm_Principal = Abrir(ruta)
        f.cmd_Salir.PerformClick()
        Application.DoEvents()
        ' Salir disposes the window, so the next Abrir builds another through Instance.
        Assert.True(f.IsDisposed)
        Dim otra As frm_Principal = Abrir(ruta)
        Assert.NotSame(f, otra)
        Cerrar(otra)
    End Sub

    <Fact>
    Sub Color_SeLeeComoArgbNegativoOComoColorOle()
        Dim f As frm_Principal = Abrir(NuevoFichero())
        ' Code 1 holds the negative ARGB number -16744448, read as that colour; codes 2 and 3 come
        ' out red and Transparent. Colours are compared through ToArgb because Color equality also
        ' weighs the colour's name.
        Assert.Equal(Color.FromArgb(-16744448).ToArgb(), f.cmdColor.BackColor.ToArgb())
        f.cmdSiguiente.PerformClick()
        Assert.Equal(Color.Red.ToArgb(), f.cmdColor.BackColor.ToArgb())
        f.cmdSiguiente.PerformClick()
        Assert.Equal(Color.Transparent.ToArgb(), f.cmdColor.BackColor.ToArgb())
        Cerrar(f)
    End Sub
End Class
