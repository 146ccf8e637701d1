' Windows form for maintaining the payment methods held in an OLE DB database: it loads them into
' a DataSet table, shows one row at a time in text fields, shows all rows as buttons in a touch
' panel, and inserts, updates, deletes or recovers rows. The shared field and the Instance
' property keep a single open form. Rows pass as FormaPago objects through CrearObjetoPanel into
' both views, and navigation buttons and panel clicks move _lista_items and then call
' MostrarFormaPago. Editing is a small state machine: ModoCambios shows the confirm frame and sets
' _tipoModifiCabecera, cmdAceptar_Click acts on that mode, and MostrarFormaPago clears it. The
' constructors build the controls and colours, and Load then creates the query helper that most
' other methods use.
Imports System.Data.OleDb
Imports System.IO
Imports Avisos
Imports PanelTactil
Imports Utilidades
Imports System.ComponentModel

Public Class frm_Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built in Load together with _cn, so the licence and item-limit checks only work once the
    ''' form has loaded.
    ''' </summary>
    Dim _Utilidades As Utilidades1
    Dim _FormatoFecha As Boolean = False
    Dim _codigo_barras As Boolean = False
    ''' <summary>
    ''' Read from Del_config in CargarDatosIniciales; a stored zero gives False and any other value
    ''' gives True.
    ''' </summary>
    Dim _leer_codigo_barras As Boolean = False
    Dim _bUsarRatonTactil As Boolean
    Dim _PasarAMayusculas As String
    ''' <summary>
    ''' Taken from Del_config, or 0 when that column is DBNull.
    ''' </summary>
    Dim _Modificar As Integer = 0
    ''' <summary>
    ''' Query helper wrapping _Connection; it is created in frm_Principal_Load, not in a
    ''' constructor, so any method that calls it must run after Load.
    ''' </summary>
    Private _cn As ConexionBD
    ''' <summary>
    ''' Its VarGBD_TFCP table holds every payment method loaded by CargarFormasPago and is the
    ''' source for both the panel and the detail fields.
    ''' </summary>
    Private _tabla As DataSet = New DataSet
    ''' <summary>
    ''' _bSugerirRuta and _ruta are set by CargarDatosMigracion and are passed unchanged to
    ''' Update_BD_Local when a row is deleted.
    ''' </summary>
    Dim _bSugerirRuta As Boolean = False
    Dim _ruta As String = ""
    ''' <summary>
    ''' Dsd_codigo of the row matched by _registro in CargarDatosIniciales; it stays 0 when no row
    ''' matches, and it is also passed to Update_BD_Local.
    ''' </summary>
    Dim _codigohijo As Long = 0
    Dim _TipoProcesador As String = ""
    ''' <summary>
    ''' Permission from _colorear.ObtenerRestriccionModificar; while it is False, typing, picking an
    ''' image or picking a colour never calls ModoCambios.
    ''' </summary>
    Dim _bModificado As Boolean = False
    ''' <summary>
    ''' Guards the change handlers so that fields filled by code, rather than by the user, do not
    ''' count as edits.
    ''' </summary>
    Dim _primera_carga As Boolean = False
    Dim _codigo_actual As Long
    ''' <summary>
    ''' Edit mode: empty when idle, or one of var_Nuevo, var_Modificar or var_Buscar, the last being
    ''' the delete confirmation.
    ''' </summary>
    Dim _tipoModifiCabecera As String
    Dim _Codigo As String = ""
    Dim _Nuevo As String = 0
    ''' <summary>
    ''' Index of the shown row in the VarGBD_TFCP table; the navigation handlers clamp it, and so
    ''' does MostrarFormaPago.
    ''' </summary>
    Dim _lista_items As Long = 0

    'Variables en los que se va a guardar la imagen y el color
    Friend WithEvents objpanel_FormaPago As ObjetoPanel
    Dim _bRestriccionAcceso As Boolean
    Dim _color_boton As Drawing.Color
    Dim _dtsInsert As BindingSource = New BindingSource
    Dim _Connection As OleDbConnection

    Dim _ConexionInformes As OleDbConnection
    Dim _Redimension As Redimensionar
    Private _colorear As Colorear
    Private _Iniciales As VariablesIniciales = New VariablesIniciales
    Dim _usuario As String
    Dim _clave As String
    Dim _ancho As Double
    Dim _alto As Double
    Dim _idioma As String
    Dim _registro As String
    Dim _RutaBD As String
    Private _idiomas As Idiomas
    ''' <summary>
    ''' Single open instance, handed out by Instance and cleared on exit and on FormClosing, so that
    ''' the next Instance call builds a new form.
    ''' </summary>
    Private Shared _frm_Principal As frm_Principal

    ''' <summary>
    ''' Used by a host that already has an open connection; _Connection must be set before
    ''' obtenerNombreBD reads it. lanzarPrincipal creates the controls, so it must run before
    ''' Traducir touches them.
    ''' </summary>
    Public Sub New(conexion As OleDbConnection, disco As String, proc As String, tamaño As Redimensionar, idiomaTrad As String)

        MyBase.New()

        Me._Connection = conexion
        _usuario = disco
        _clave = proc
        _Redimension = tamaño
        _idioma = idiomaTrad
        _registro = _usuario & _clave
        AbroConexionInformes()
        _RutaBD = obtenerNombreBD()
        lanzarPrincipal()
        Call Traducir()

    End Sub
    ''' <summary>
    ''' Standalone start: it reads the two identity values from the report database, asks the user
    ''' for the database file, and only then builds _Redimension, because lanzarPrincipal calls into
    ''' it.
    ''' </summary>
    Public Sub New()

        MyBase.New()
        ObtenerDisco_Procesador(_usuario, _clave)
        _registro = _usuario & _clave
        AbroConexionInformes()
        AbrirConexion()
        _RutaBD = obtenerNombreBD()
        _Redimension = New Redimensionar(_Connection, _usuario, _clave)
        lanzarPrincipal()
        Call Traducir()

    End Sub

    ''' <summary>
    ''' Reads the first row of the migration settings. A DBNull or empty route leaves the suggestion
    ''' off. A route equal to either of the two compared constants turns it on and takes the path
    ''' from the rutaMigracion column. Any other value keeps the defaults set at the start.
    ''' </summary>
    Sub CargarDatosMigracion()

        _ruta = ""
        _bSugerirRuta = False

        Dim dtsLocal As DataTableReader = _cn.ConsultaBD_DataTableReader(c_Var.var_FM_MigrarProductos)
        If dtsLocal.Read Then
            If IsDBNull(dtsLocal.Item(c_Var.var_LM_ruta)) Then
                _bSugerirRuta = False
                _ruta = ""

            Else

                If dtsLocal.Item(c_Var.var_LM_ruta) = c_Var.cteVbNullstring Then
                    _bSugerirRuta = False
                    _ruta = ""

                End If


                If dtsLocal.Item(c_Var.var_LM_ruta) = c_Var.VarGBD_NUMERO Then
                    _bSugerirRuta = True
                    _ruta = dtsLocal.Item(c_Var.var_LM_rutaMigracion)
                End If
                If dtsLocal.Item(c_Var.var_LM_ruta) = c_Var.VarGBD_DATE Then

                    _bSugerirRuta = True
                    _ruta = dtsLocal.Item(c_Var.var_LM_rutaMigracion)

                End If
            End If
        End If
    End Sub

    Private Sub Salir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_Salir.Click
        ' Cleared before closing so that Instance will create a new form next time.
        _frm_Principal = Nothing
        Me.Close()
    End Sub
    Private Sub frm_Principal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The helpers are created here because the constructor has only a raw connection; every
        ' later query goes through _cn.
        _cn = New ConexionBD(_Connection)
        _Utilidades = New Utilidades1(_cn, _usuario, _clave, _RutaBD, Application.StartupPath)
        PantallaInicial()

    End Sub
    ''' <summary>
    ''' Order matters: the button border colour must be known before CargarFormasPago builds the
    ''' panel buttons, and the configuration reads set the radio buttons and the deletion parameters
    ''' before any row is shown.
    ''' </summary>
    Sub PantallaInicial()

        _color_boton = _colorear.ObtenerColor_MarcoBoton

        CargarDatosMigracion()


        CargarDatosIniciales()
        CargarFormasPago()
        MostrarFormaPago()
        ' Contains, not equality, so any database name that includes bdRestaurante hides Frame4.
        If _RutaBD.Contains(c_Var.bdRestaurante) Then
            Frame4.Visible = c_Var.Fix_False
        End If


        ' The three panels are stacked at the same origin inside their containers.
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)

    End Sub
    ''' <summary>
    ''' Each read takes only the first row of its query; when a query returns no rows, the related
    ''' fields keep their defaults.
    ''' </summary>
    Sub CargarDatosIniciales()
        Dim Reader As DataTableReader = Me._cn.ConsultaBD_DataTableReader("select * from Del_config")
        If Reader.Read Then
            _leer_codigo_barras = IIf(Reader.Item("LeerCodigoBarras") = 0, False, True)
            'Código de barras
            _codigo_barras = IIf(Reader.Item("CodigoBarras") = 0, False, True)
            _Modificar = IIf(IsDBNull(Reader.Item("Modificar")), 0, Reader.Item("Modificar"))
            _bRestriccionAcceso = Reader.Item("RestriccionAcceso")
            ' Setting the radio buttons raises optColores_CheckedChanged, which copies the choice
            ' into panelFormasPago.ColorActivado.
            Me.optColores.Checked = _bRestriccionAcceso
            Me.optImagenes.Checked = (_bRestriccionAcceso = False)
        End If
        Reader = Me._cn.ConsultaBD_DataTableReader("select * from Del_Personalizar")

        If Reader.Read Then
            _bUsarRatonTactil = Reader.Item("UsarRatonTactil")
            _PasarAMayusculas = IIf(IsDBNull(Reader.Item("PasarAMayusculas")), "", Reader.Item("PasarAMayusculas"))
        End If

        ' The machine identity in _registro is concatenated into the SQL text to find the
        ' Dsd_codigo used when deleting.
        Reader = Me._cn.ConsultaBD_DataTableReader(c_Var.Sql_Del_Sql_Dsd_Vnu_Serv + _registro + c_Var.SQL_DSD_WHERE_CODIGO)
        If Reader.Read Then
            _codigohijo = Reader.Item("Dsd_codigo")
        End If
    End Sub
    ''' <summary>
    ''' The help topic is given only when the database name equals bdRestauranteAyuda. The file name
    ''' is the window title in lower case with its VarGBD_blank characters removed, placed between
    ''' VarGBD_AS and VarGBD_AS_CHM under the program folder.
    ''' </summary>
    Private Sub CmdAyuda_Click(eventSender As Object, eventArgs As EventArgs) Handles cmd_Ayuda.Click
        Dim buscar As String = ""
        If _RutaBD = c_Var.bdRestauranteAyuda Then
            buscar = c_Var.var_FM_InformeFormasPago
        End If
        _Redimension.AbrirAyuda(buscar, Application.StartupPath + c_Var.VarGBD_AS + LCase(Replace(Me.lblTitulo.Text, c_Var.VarGBD_blank, c_Var.vbNullString)) + c_Var.VarGBD_AS_CHM)
    End Sub

    Private Sub PicBandera_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Bandera.Click
        ' Opens the regional settings form without a modal wait, sharing this form's connection,
        ' identity, scaling and language.
        Dim cRegional As New ConfRegional.frm_Principal(_Connection, _usuario, _clave, _Redimension, _idioma)

        cRegional.Show()
    End Sub

    ''' <summary>
    ''' Moves forward one row but stops at the last. With an empty table the index becomes -1, and
    ''' MostrarFormaPago then just clears the fields.
    ''' </summary>
    Private Sub Down_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSiguiente.Click

        _lista_items += 1

        If _lista_items >= _tabla.Tables(c_Var.VarGBD_TFCP).Rows.Count Then
            _lista_items = _tabla.Tables(c_Var.VarGBD_TFCP).Rows.Count - 1
        End If

        MostrarFormaPago()
    End Sub

    Private Sub Ult_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUltimo.Click
        _lista_items = _tabla.Tables(c_Var.VarGBD_TFCP).Rows.Count - 1
        MostrarFormaPago()
    End Sub

    Private Sub Up_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAnterior.Click
        _lista_items -= 1
        ' Clamps at the first row so that the index can never go negative here.
        If _lista_items <= 0 Then _lista_items = 0
        MostrarFormaPago()
    End Sub

    Private Sub Top_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrimero.Click
        _lista_items = 0
        MostrarFormaPago()
    End Sub

    ''' <summary>
    ''' Starts a new entry only while ComprobarLimiteItems allows another TPagos row; otherwise it
    ''' shows the limit notice.
    ''' </summary>
    Private Sub cmdNuevo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNuevo.Click

        If _Utilidades.ComprobarLimiteItems(c_Var.Tablas_TPagos) Then
            Me.lblMensajeEliminar.Visible = c_Var.Fix_True
            ' Clearing and proposing a code change txtcodigo, which can raise Text_Change and set
            ' the mode to var_Modificar; the mode is therefore set to var_Nuevo only after these
            ' calls.
            LimpiarCampos()
            DatosNuevos()
            Call txtnombre.Focus()
            _tipoModifiCabecera = c_Var.var_Nuevo
            Me.txtnombre.ReadOnly = c_Var.Fix_False
            Me.txtcodigo.ReadOnly = c_Var.Fix_False
            Me.cmdColor.Enabled = c_Var.Fix_True
            Me.picImagen.Enabled = c_Var.Fix_True

        Else
            Dim f As New Avisos.frmAvisoLimite(_Connection, _usuario, _clave, _Redimension, _idioma, c_Var.Tablas_TPagos)
            f.ShowDialog()

        End If
    End Sub

    ''' <summary>
    ''' _codigo_actual becomes the value read plus c_Var.VarGBD_numero1, or 1 when the query returns no
    ''' row. The second query depends on whether the connection string contains c_Var.bd_comparador
    ''' or c_Var.bd_comparador2.
    ''' </summary>
    Private Sub DatosNuevos()

        Dim cSqlVnu As String = c_Var.var_FM_DatosNuevos

        Dim Snapvnu As DataTableReader = _cn.ConsultaBD_DataTableReader(cSqlVnu)
        Dim lCodigo As Long
        If Snapvnu.Read Then
            ' The value read is converted with Long.Parse, so it must be numeric text.
            _codigo_actual = Long.Parse(Snapvnu.Item(c_Var.var_FM_codigo)) + c_Var.VarGBD_numero1
        Else
            _codigo_actual = 1
        End If

        cSqlVnu = c_Var.var_FM_DatosNuevos1
        ' The connection string, in lower case, decides which query is used for the next visible
        ' code.
        If LCase(_Connection.ConnectionString).Contains(c_Var.bd_comparador) Or LCase(_Connection.ConnectionString).Contains(c_Var.bd_comparador2) Then
            cSqlVnu = c_Var.var_FM_DatosNuevos2
        End If
        Snapvnu = _cn.ConsultaBD_DataTableReader(cSqlVnu)
        Dim esNumericocodigo As Boolean

        If Snapvnu.Read Then
            ' A non-numeric or missing value falls back to var_FM_codigos; a numeric one is
            ' incremented by VarGBD_numero1.
            esNumericocodigo = IsNumeric(Snapvnu.Item(c_Var.var_FM_codigoNuevo))

            If esNumericocodigo = c_Var.Fix_False Then
                txtcodigo.Text = c_Var.var_FM_codigos
            Else
                txtcodigo.Text = (Snapvnu.Item(c_Var.var_FM_codigoNuevo) + c_Var.VarGBD_numero1)
            End If
        Else
            txtcodigo.Text = c_Var.var_FM_codigos
        End If

        ' If the proposed code is already taken, the text is set to the taken code, and the loop
        ' below moves up one at a time until no other row holds it. For example, if 7 and 8 are
        ' taken, the text goes 7, then 8, then 9.
        lCodigo = BuscarCodigoEnUso(txtcodigo.Text)
        If lCodigo > c_Var.VarGBD_CERO Then
            txtcodigo.Text = CStr(lCodigo)


            If BuscarCodigoEnUso(txtcodigo.Text) > c_Var.VarGBD_CERO Then


                Dim lSiguiente As Long = lCodigo + c_Var.VarGBD_numero1


                txtcodigo.Text = CStr(lSiguiente)

                Do While BuscarCodigoEnUso(txtcodigo.Text) > c_Var.VarGBD_CERO


                    lSiguiente = lSiguiente + c_Var.VarGBD_numero1
                    txtcodigo.Text = CStr(lSiguiente)

                Loop
            End If
        End If

    End Sub


    ''' <summary>
    ''' Single quotes are doubled so the code stays inside the SQL string literal. Returns the code
    ''' when a row other than the one of _codigo_actual already holds it, or zero when none does.
    ''' </summary>
    Private Function BuscarCodigoEnUso(ByVal codigo As String) As Long

        Dim reader As DataTableReader
        Dim lCodigo As Long
        Dim sql As String
        ' The SQL text is built from the pieces var_FM_codigo_buscar, the escaped code,
        ' var_FM_codigo_actual, _codigo_actual and var_FM_cierre, so the constants must form a
        ' complete statement around those values.
        sql = c_Var.var_FM_codigo_buscar & Replace(codigo, "'", "''") & c_Var.var_FM_codigo_actual & CStr(_codigo_actual) & c_Var.var_FM_cierre
        reader = _cn.ConsultaBD_DataTableReader(sql)
        lCodigo = c_Var.VarGBD_CERO
        If reader.Read Then
            ' The C0 column of the first row returned is the result; when the query returns no
            ' rows, the result keeps VarGBD_CERO.
            lCodigo = reader.Item(c_Var.VarGBD_C0)

        End If

        BuscarCodigoEnUso = lCodigo


    End Function

    ''' <summary>
    ''' Empties both inputs and removes any image and colour, including their Tags, which
    ''' guardar_datos reads as the values to store.
    ''' </summary>
    Private Sub LimpiarCampos()

        txtnombre.Text = c_Var.VarGBD_EMPTY
        txtcodigo.Text = c_Var.nuevo_codigo
        picImagen.BackColor = Drawing.Color.Transparent
        picImagen.Tag = c_Var.VarGBD_EMPTY
        picImagen.Image = Nothing
        cmdColor.BackColor = Drawing.Color.Transparent
        cmdColor.Tag = c_Var.VarGBD_EMPTY

    End Sub

    Private Sub txtnombre_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtnombre.GotFocus, txtcodigo.GotFocus


        ' eventSender is late-bound, so any control wired here must have a BackColor property.
        eventSender.BackColor = Me._colorear.ObtenerColor_Foco

    End Sub

    Private Sub txtnombre_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtnombre.LostFocus, txtcodigo.LostFocus

        eventSender.BackColor = Me._colorear.ObtenercolorTextBox

    End Sub

    ''' <summary>
    ''' Shared by both text boxes; it enters edit mode only when modifying is allowed and the change
    ''' did not come from code filling the fields.
    ''' </summary>
    Private Sub Text_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtnombre.TextChanged, txtcodigo.TextChanged

        If Me._bModificado Then
            If _primera_carga Then
                ModoCambios()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Overlays fm_boton on the normal button frame at the same size. The mode becomes
    ''' var_Modificar only when no mode is set, so an active var_Nuevo or var_Buscar survives later
    ''' typing.
    ''' </summary>
    Sub ModoCambios()


        Me.fm_boton.Top = 0
        Me.fm_boton.Left = 0
        Me.fm_boton.Size = Me.fr_botones.Size
        fm_boton.Visible = c_Var.Fix_True
        Me.lblMensajeEliminar.Visible = c_Var.Fix_True

        If _tipoModifiCabecera = c_Var.VarGBD_EMPTY Then
            _tipoModifiCabecera = c_Var.var_Modificar
        End If

    End Sub

    Private Sub cmdCancelar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelar.Click
        Cancelar()

    End Sub

    ''' <summary>
    ''' Reshowing the current row discards typed values and also resets the edit mode and
    ''' _primera_carga.
    ''' </summary>
    Private Sub Cancelar()

        'Primero mostramos el marco de los botones
        fm_boton.Visible = c_Var.Fix_False
        'Segundo cargamos los datos del registro a modificar. 
        MostrarFormaPago()
    End Sub

    Private Sub cboNombre_Text(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        If Me._bModificado Then

            If _primera_carga Then
                ModoCambios()
            End If
        End If
    End Sub


    Private Sub chktotalizar_clicked(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


        If Me._bModificado Then

            If _primera_carga Then
                ModoCambios()
            End If
        End If

    End Sub

    Private Sub Check1_PerderFoco(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        If Me._bModificado Then

            If _primera_carga Then
                ModoCambios()
            End If
        End If

    End Sub

    Private Sub cmdAceptar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAceptar.Click
        ' The code lookup runs before the mode is checked, so both the new and the modify cases
        ' compare the same lBuscar against VarGBD_NUMERO before saving.
        Dim lBuscar As Long = BuscarCodigoEnUso(Me.txtcodigo.Text)
        Select Case _tipoModifiCabecera

            Case c_Var.var_Nuevo

                If lBuscar = c_Var.VarGBD_NUMERO Then
                    If guardar_datos() Then

                        Cancelar()

                    End If

                Else
                    ' The warning names the payment method that already holds the code; the number
                    ' is converted with Str before the name lookup.
                    MsgBox(c_Var.var_mensaje_fpago_existe + obtenernomformapagoXCodigo(Str(lBuscar)), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, c_Var.var_titulo_fpago)
                End If
            Case c_Var.var_Modificar

                If lBuscar = c_Var.VarGBD_NUMERO Then
                    If guardar_datos() Then
                        Cancelar()
                    End If
                Else
                    MsgBox(c_Var.var_mensaje_fpago_existe + obtenernomformapagoXCodigo(Str(lBuscar)), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, c_Var.var_titulo_fpago)

                End If

            ' var_Buscar is the mode set by cmdEliminar_Click, so accepting here performs the
            ' delete.
            Case c_Var.var_Buscar
                GuardarCMD_Hijo()
                Cancelar()
        End Select
    End Sub

    ''' <summary>
    ''' Demo licences get the expiry window. Otherwise ModoCambios runs first, and its var_Modificar
    ''' choice is then replaced with var_Buscar, so that Accept deletes.
    ''' </summary>
    Private Sub cmdEliminar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEliminar.Click
        Dim mensaje As String

        mensaje = _Utilidades.ObtenerTipoLic()

        If mensaje = c_Var.var_DEMO Then

            Dim f As New frmModCaducado(_Connection, _usuario, _clave, _Redimension, _idioma)
            f.ShowDialog()


        Else

            ModoCambios()
            _tipoModifiCabecera = c_Var.var_Buscar
            Me.lblMensajeEliminar.Visible = c_Var.Fix_False

        End If
    End Sub

    ''' <summary>
    ''' Only moves _lista_items to the first row whose C0 matches the filter built by appending
    ''' codigo after VarGBD_eq; an empty code or an empty table leaves the index at 0, and callers
    ''' ignore the returned value.
    ''' </summary>
    Public Function BuscarEnTabla(ByVal codigo As String) As Boolean
        BuscarEnTabla = False
        _lista_items = 0

        If codigo = String.Empty Then
            Return False
        ElseIf _tabla.Tables(c_Var.VarGBD_TFCP).Rows.Count() = c_Var.VarGBD_CERO Then
            Return False
        Else
            _lista_items = _tabla.Tables(c_Var.VarGBD_TFCP).Rows.IndexOf(_tabla.Tables(c_Var.VarGBD_TFCP).Select(c_Var.VarGBD_C0 + c_Var.VarGBD_eq + codigo)(0))

        End If
    End Function

    Private Sub picImagen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picImagen.Click
        CargoImagen()
    End Sub
    ''' <summary>
    ''' The second entry of the var_ventana_imagenes filter is selected first. The chosen full path
    ''' goes into the Tag, and guardar_datos later copies that file into the images folder.
    ''' </summary>
    Sub CargoImagen()

        Dim ventana As New OpenFileDialog()

        ventana.Title = c_Var.var_ventana
        ventana.InitialDirectory = Application.StartupPath
        ventana.Filter = c_Var.var_ventana_imagenes
        ventana.FilterIndex = 2
        ventana.RestoreDirectory = True

        If ventana.ShowDialog() = DialogResult.OK Then

            Dim file_name As String
            file_name = ventana.FileName
            If file_name.Length > c_Var.VarGBD_CERO Then
                picImagen.Tag = file_name
                picImagen.Load(file_name)
                If Me._bModificado Then

                    If _primera_carga Then
                        ModoCambios()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The WHERE clause uses _codigo_actual, and the migration route, flag and _codigohijo come
    ''' from the loads done in PantallaInicial. After the list is reloaded, MostrarFormaPago clamps
    ''' _lista_items if the deleted row was the last one.
    ''' </summary>
    Private Sub GuardarCMD_Hijo()

        Dim cSql1 As String

        cSql1 = c_Var.Sql_Lm_Dsd_Vnu_Serv + CStr(c_Var.VarGBD_numero1) + c_Var.VarGBD_menosmenos

        _cn.Update_BD_Local(c_Var.TablaDelConfig, cSql1, _ruta, _bSugerirRuta, c_Var.cteWhere + CStr(_codigo_actual), c_Var.Fix_True, CStr(c_Var.VarGBD_C1), c_Var.VarGBD_EMPTY, c_Var.VarGBD_EMPTY, _codigohijo)
        CargarFormasPago()

        MostrarFormaPago()

    End Sub

    Private Sub Buscar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBuscar.Click
        Dim codigoB As String
        Dim f As New Buscar.FormasPago
        codigoB = f.Buscar(_Connection)
        ' The search result is split on VarGBD_menosmenos, and element 1, the text between the
        ' first and second separators, is taken as the code to locate.
        If codigoB <> c_Var.var_sin_valores Then
            Dim codigosinespacio As String = Split(codigoB, c_Var.VarGBD_menosmenos)(1)
            BuscarEnTabla(codigosinespacio)
            MostrarFormaPago()
        End If

    End Sub

    Private Sub CargarFormasPago()
        Dim i As Integer = 0
        Dim lista As New List(Of Object)
        Dim cSql As String = c_Var.var_FM_SelectFormasPago
        Dim adaptador As New OleDbDataAdapter(cSql, _Connection)
        ' Reset drops the previous tables so that Fill rebuilds VarGBD_TFCP from scratch rather
        ' than adding the rows again.
        _tabla.Reset()
        adaptador.Fill(_tabla, c_Var.VarGBD_TFCP)
        Dim fila As DataRow
        For Each fila In _tabla.Tables(c_Var.VarGBD_TFCP).Rows
            Dim forma As New FormaPago(fila(c_Var.VarGBD_C0).ToString(), fila(c_Var.var_FM_nombre).ToString(), fila(c_Var.var_FM_imagen).ToString(), fila(c_Var.var_FM_color).ToString(), fila(c_Var.var_FM_activo).ToString())
            ' Each row becomes a panel button with a font size of 10 and its position i. A handler
            ' is attached to each button, and the WithEvents field is only a working variable that
            ' ends up holding the last button.
            objpanel_FormaPago = CrearObjetoPanel(forma, i, 10)
            objpanel_FormaPago.ColorMarcoBoton = _color_boton
            AddHandler objpanel_FormaPago.ClickBoton, AddressOf objpanel_FormaPago_ClickBoton
            lista.Add(objpanel_FormaPago)
            i += 1
        Next
        ' The panel receives every button at once, in the table's row order.
        panelFormasPago.MostrarLista(lista)
    End Sub

    ''' <summary>
    ''' Shows row _lista_items of the VarGBD_TFCP table (the last row when _lista_items is past the end,
    ''' as after deleting the last), or empty fields when it has no rows, and ends
    ''' any edit mode. _codigo_actual becomes the shown code, which the code lookup leaves out and
    ''' GuardarCMD_Hijo deletes. _primera_carga is False while the fields are filled, so Text_Change
    ''' takes this for no edit; a user's typing afterwards is one.
    ''' </summary>
    Sub MostrarFormaPago()
        _primera_carga = c_Var.Fix_False
        fm_boton.Visible = c_Var.Fix_False
        _tipoModifiCabecera = c_Var.VarGBD_EMPTY
        If _tabla.Tables(c_Var.VarGBD_TFCP).Rows.Count = c_Var.VarGBD_CERO Then
            LimpiarCampos()
        Else
            ' Clamps an index past the end, for example after the last row was deleted.
            If _lista_items >= _tabla.Tables(c_Var.VarGBD_TFCP).Rows.Count Then _lista_items = _tabla.Tables(c_Var.VarGBD_TFCP).Rows.Count - 1
            Dim fila As DataRow = _tabla.Tables(c_Var.VarGBD_TFCP).Rows(CInt(_lista_items))
            Dim forma As New FormaPago(fila(c_Var.VarGBD_C0).ToString(), fila(c_Var.var_FM_nombre).ToString(), fila(c_Var.var_FM_imagen).ToString(), fila(c_Var.var_FM_color).ToString(), fila(c_Var.var_FM_activo).ToString())
            ' A panel object is built only to turn the stored colour and image file name into a
            ' Color and an Image for the detail controls.
            Dim objeto As PanelTactil.ObjetoPanel = CrearObjetoPanel(forma, 0, 10)
            _codigo_actual = fila(c_Var.VarGBD_C0)
            txtcodigo.Text = forma.codigo
            txtnombre.Text = forma.nombre
            cmdColor.BackColor = objeto.ColorBoton
            cmdColor.Tag = forma.color
            picImagen.Image = objeto.ImagenPictureBox
            picImagen.Tag = forma.imagen
        End If
        _primera_carga = c_Var.Fix_True
    End Sub

    ''' <summary>
    ''' Stores the shown payment method: a new row in mode Nuevo, else the row of code _codigo_actual.
    ''' An image picked outside the images folder is copied into it, so the row keeps only its file
    ''' name. The list is then reloaded and the stored row shown. False when ComprobarDatos refuses.
    ''' </summary>
    Function guardar_datos() As Boolean
        If Not ComprobarDatos() Then Return False
        Dim imagen As String = IIf(picImagen.Tag Is Nothing, c_Var.VarGBD_EMPTY, picImagen.Tag)
        ' Only a rooted path is copied; a plain file name is already relative to the images folder
        ' and is stored as it is.
        If Path.IsPathRooted(imagen) Then
            Dim carpeta As String = Application.StartupPath & c_Var.var_FM_carpetaImagenes
            Directory.CreateDirectory(carpeta)
            ' Comparing full paths keeps File.Copy from copying an image that is already in the
            ' folder onto itself; an existing file with the same name is overwritten.
            If Path.GetFullPath(carpeta & Path.GetFileName(imagen)) <> Path.GetFullPath(imagen) Then
                File.Copy(imagen, carpeta & Path.GetFileName(imagen), True)
            End If
            imagen = Path.GetFileName(imagen)
        End If
        ' OLE DB binds parameters by position, not by name, so the order of the AddWithValue calls
        ' must match the placeholders in var_FM_Insertar and var_FM_Actualizar; @anterior comes
        ' last and lets an update change the code itself.
        Dim cmd As New OleDbCommand(IIf(_tipoModifiCabecera = c_Var.var_Nuevo, c_Var.var_FM_Insertar, c_Var.var_FM_Actualizar), _Connection)
        cmd.Parameters.AddWithValue("@codigo", Trim(txtcodigo.Text))
        cmd.Parameters.AddWithValue("@nombre", Trim(txtnombre.Text))
        cmd.Parameters.AddWithValue("@imagen", imagen)
        cmd.Parameters.AddWithValue("@color", IIf(cmdColor.Tag Is Nothing, c_Var.VarGBD_EMPTY, cmdColor.Tag))
        If _tipoModifiCabecera <> c_Var.var_Nuevo Then cmd.Parameters.AddWithValue("@anterior", _codigo_actual)
        cmd.ExecuteNonQuery()
        ' After reloading, the row is located by the trimmed code it was saved with, so the saved
        ' row is the one shown.
        CargarFormasPago()
        BuscarEnTabla(Trim(txtcodigo.Text))
        MostrarFormaPago()
        Return True
    End Function

    ''' <summary>
    ''' valor must be a FormaPago, or CType fails. The image is loaded only when the file exists in
    ''' the images folder under the program path.
    ''' </summary>
    Public Function CrearObjetoPanel(valor As Object, i As Integer, tamLetra As Integer) As PanelTactil.ObjetoPanel
        Dim objeto As New PanelTactil.ObjetoPanel()
        Dim forma As FormaPago = CType(valor, FormaPago)
        objeto.VisibleLabel = True
        objeto.AlineacionTextoLabel = ContentAlignment.MiddleCenter
        objeto.ColorLetraLabel = lblTitulo.ForeColor
        objeto.ModoTamañoImagenPictureBox = PictureBoxSizeMode.Zoom
        objeto.FuenteTextoBoton = New Font(c_Var.var_FM_fuente, tamLetra, FontStyle.Regular)
        If IsDBNull(forma.imagen) = False Then
            If forma.imagen.Length > 0 Then
                If File.Exists(Application.StartupPath & c_Var.var_FM_carpetaImagenes & forma.imagen) Then
                    objeto.ImagenPictureBox = Image.FromFile(Application.StartupPath & c_Var.var_FM_carpetaImagenes & forma.imagen)
                End If
            End If
        End If
        ' A colour starting with VarGBD_menos is read as ARGB, matching the ToArgb text saved by
        ' SeleccionarColor, where an opaque red is -65536. Any other colour is read as an OLE
        ' value, where 255 gives red. An empty colour gives Transparent.
        If forma.color.Length > 0 Then
            If forma.color.Substring(0, 1) = c_Var.VarGBD_menos Then
                objeto.ColorBoton = Color.FromArgb(CInt(forma.color))
            Else
                objeto.ColorBoton = ColorTranslator.FromOle(CInt(forma.color))
            End If
        Else
            objeto.ColorBoton = Color.Transparent
        End If
        objeto.TextoLabel = forma.nombre
        objeto.TextoBoton = ""
        objeto.MostrarImagen = True
        objeto.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        ' Valor carries the FormaPago back to objpanel_FormaPago_ClickBoton when the button is
        ' pressed.
        objeto.Valor = forma
        Return objeto
    End Function

    ''' <summary>
    ''' The second argument is the pressed ObjetoPanel; its FormaPago code selects and shows that
    ''' row.
    ''' </summary>
    Private Sub objpanel_FormaPago_ClickBoton(sender As Object, valor As Object)
        Dim objeto As PanelTactil.ObjetoPanel = CType(valor, PanelTactil.ObjetoPanel)
        If objeto.Valor IsNot Nothing Then
            Dim forma As FormaPago = CType(objeto.Valor, FormaPago)
            BuscarEnTabla(forma.codigo)
            MostrarFormaPago()
        End If
    End Sub

    ''' <summary>
    ''' Demo licences get the expiry window. Otherwise a recovered row changes the table, so the
    ''' list is reloaded before the returned code is located.
    ''' </summary>
    Private Sub cmdRecuperar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRecuperar.Click

        Dim mensaje As String
        mensaje = _Utilidades.ObtenerTipoLic()
        If mensaje = c_Var.var_DEMO Then

            Dim f As New frmModCaducado(_Connection, _usuario, _clave, _Redimension, _idioma)
            f.ShowDialog()


        Else

            Dim codigoB As String
            Dim f As New Recuperar.FormasPago
            codigoB = f.Recuperar(_Connection)
            If codigoB <> c_Var.var_sin_valores Then
                CargarFormasPago()
                Dim codigosinespacio As String = Split(codigoB, c_Var.VarGBD_menosmenos)(1)
                BuscarEnTabla(codigosinespacio)
                MostrarFormaPago()
            End If
        End If
    End Sub


    ''' <summary>
    ''' The code is appended to var_FM_codigo_igual as it stands; the result is an empty string when
    ''' no row matches.
    ''' </summary>
    Function obtenernomformapagoXCodigo(ByVal codigo As String) As String

        Dim Rs_Nom As DataTableReader
        Dim Sql As String
        Dim nombre As String = c_Var.VarGBD_EMPTY
        Sql = c_Var.var_FM_codigo_igual & codigo
        Rs_Nom = _cn.ConsultaBD_DataTableReader(Sql)
        If Rs_Nom.Read Then
            nombre = Rs_Nom.Item(c_Var.var_FM_nombre)
        End If

        Return nombre
    End Function

    ''' <summary>
    ''' Only the trimmed name is required here; the uniqueness of the code is checked in
    ''' cmdAceptar_Click.
    ''' </summary>
    Private Function ComprobarDatos() As Boolean
        If Trim(txtnombre.Text).Length > 0 Then
            Return True
        Else
            MsgBox(c_Var.var_mensaje_nombre_vacio, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, c_Var.var_titulo_aviso)
            txtnombre.Focus()
            Return False
        End If
    End Function

    ''' <summary>
    ''' Both radio buttons share this handler, so either change sets ColorActivado from optColores.
    ''' </summary>
    Private Sub optColores_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optColores.CheckedChanged, optImagenes.CheckedChanged
        If optColores.Checked Then
            Me.panelFormasPago.ColorActivado = c_Var.Fix_True

        Else
            Me.panelFormasPago.ColorActivado = c_Var.Fix_False
        End If
    End Sub
    Private Sub cmdColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdColor.Click
        SeleccionarColor()
    End Sub

    Private Sub SeleccionarColor()
        Dim CMD_COLOR As New ColorDialog
        Dim lcolor As String

        If CMD_COLOR.ShowDialog() = DialogResult.OK Then
            ' The ARGB integer is stored as its decimal text, which CrearObjetoPanel and
            ' guardar_datos read back from the Tag.
            lcolor = CMD_COLOR.Color.ToArgb()

            If lcolor.Length > c_Var.VarGBD_CERO Then
                cmdColor.Tag = lcolor
                cmdColor.BackColor = CMD_COLOR.Color
                If Me._bModificado Then

                    If _primera_carga Then
                        ModoCambios()
                    End If
                End If

            End If
        End If

    End Sub


    ''' <summary>
    ''' Runs after the form is visible; an expired demo licence shows the expiry window, then clears
    ''' the instance and closes the form.
    ''' </summary>
    Private Sub frm_Principal_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If ComprobarFecha() Then
            Dim f As New frmModCaducado(_Connection, _usuario, _clave, _Redimension, _idioma)
            f.ShowDialog()
            _frm_Principal = Nothing
            Me.Close()
        End If

    End Sub


    ''' <summary>
    ''' Only a licence type equal to Fix_DEMO has its dates checked; every other type returns False.
    ''' </summary>
    Private Function ComprobarFecha() As Boolean
        Dim tipoLic As String = _Utilidades.ObtenerTipoLic()
        ComprobarFecha = c_Var.Fix_False
        If tipoLic = c_Var.Fix_DEMO Then
            ComprobarFecha = _Utilidades.ComprobarFechas(tipoLic)

        End If
        Return ComprobarFecha
    End Function

    Private Sub frm_Principal_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        _frm_Principal = Nothing
    End Sub

    Private Sub ImagenTitulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImagenTitulo.Click
        Me.lblDll.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name
        lblDll.Visible = c_Var.Fix_True
    End Sub

    ''' <summary>
    ''' Creates the form on first use. Later calls bring the open form forward and return it,
    ''' ignoring the arguments passed.
    ''' </summary>
    Public Shared ReadOnly Property Instance(conexion As OleDbConnection, disco As String, proc As String, tamaño As Redimensionar, idiomaTrad As String) As frm_Principal
        Get
            If _frm_Principal Is Nothing Then
                _frm_Principal = New frm_Principal(conexion, disco, proc, tamaño, idiomaTrad)
            Else
                _frm_Principal.Activate()
            End If
            Return _frm_Principal
        End Get
    End Property
    ''' <summary>
    ''' Only builds the report database connection string from cADO, the program folder and
    ''' RutaConexionBDInforms; it does not open the connection.
    ''' </summary>
    Public Sub AbroConexionInformes()
        Dim cConex As String
        cConex = c_Var.cADO + Application.StartupPath + c_Var.RutaConexionBDInforms
        _ConexionInformes = New OleDbConnection(cConex)
    End Sub
    ''' <summary>
    ''' If the user cancels, the program ends. If the file can't be opened, the error is shown and
    ''' the program ends.
    ''' </summary>
    Private Sub AbrirConexion()
        Dim objOpenDialog As New OpenFileDialog
        Dim strNomDB As String

        objOpenDialog.Title = c_Var.var_VentanaConexion
        objOpenDialog.InitialDirectory = c_Var.rutaDatosProgram
        objOpenDialog.Filter = c_Var.var_VentanaConexionmdb
        objOpenDialog.FilterIndex = 1
        objOpenDialog.RestoreDirectory = True

        If objOpenDialog.ShowDialog() = DialogResult.OK Then
            Try
                strNomDB = objOpenDialog.FileName
                If strNomDB.Length > c_Var.VarGBD_CERO Then

                    Dim c As String = c_Var.cADO + strNomDB
                    _Connection = New OleDbConnection(c)
                    Try
                        _Connection.Open()
                    Catch ex As Exception
                        ' Rethrown so that the outer Catch shows the message and ends the program.
                        Throw
                    End Try
                End If

            Catch ex As Exception
                MessageBox.Show(c_Var.var_mensaje_error + ex.Message)
                End

            End Try
        Else
            End

        End If

    End Sub
    ''' <summary>
    ''' _primera_carga is True while InitializeComponent runs and again once MostrarFormaPago has
    ''' filled the fields; the change handlers check it together with _bModificado before entering
    ''' edit mode. Colours are applied before scaling, and the scaled size becomes the baseline the
    ''' resize handlers start from.
    ''' </summary>
    Sub lanzarPrincipal()
        _primera_carga = True
        InitializeComponent()
        _primera_carga = c_Var.Fix_False
        ' The colour settings are keyed by the assembly name, VarGBD_menos and the form's type
        ' name.
        _colorear = New Colorear(_Connection, _usuario, _clave, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & c_Var.VarGBD_menos & Me.GetType.ToString)
        _colorear.ColorearFormulario(Me)

        Call _Redimension.ObtenerDimensiones(_ancho, _alto)
        Call _Redimension.CambiarTamaño(Me, Me.Width, Me.Height, _ancho, _alto, False)
        _ancho = Me.Width
        _alto = Me.Height
        _bModificado = _colorear.ObtenerRestriccionModificar(Me.Name)

    End Sub

    ''' <summary>
    ''' Takes the data file name before its first VarGBD_PUNTO, so a source of ventas.mdb gives
    ''' VENTAS. When the connection string matches either comparator, Database is used instead. The
    ''' result is upper-cased.
    ''' </summary>
    Function obtenerNombreBD() As String

        Dim sRutaDB As String
        Dim sNombreDB As String
        sRutaDB = Split(System.IO.Path.GetFileName(_Connection.DataSource), c_Var.VarGBD_PUNTO)(0)

        If LCase(_Connection.ConnectionString).Contains(c_Var.bd_comparador) Or LCase(_Connection.ConnectionString).Contains(c_Var.bd_comparador2) Then
            sRutaDB = _Connection.Database
        End If
        sNombreDB = UCase(sRutaDB)
        Return sNombreDB

    End Function

    ''' <summary>
    ''' Records the size before a drag so that ResizeEnd can scale from it.
    ''' </summary>
    Private Sub frm_Principal_ResizeBegin(sender As Object, e As EventArgs) Handles MyBase.ResizeBegin
        _ancho = Me.Width
        _alto = Me.Height
    End Sub

    ''' <summary>
    ''' The form is set back to the recorded size, and CambiarTamaño is given both the old and new
    ''' sizes. Dragging from 800x600 to 1000x750 passes 800, 600, 1000 and 750, and the result
    ''' becomes the new baseline.
    ''' </summary>
    Private Sub frm_Principal_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd
        Dim ancho As Double = Me.Width
        Dim alto As Double = Me.Height
        Me.Width = CInt(_ancho)
        Me.Height = CInt(_alto)
        _Redimension.CambiarTamaño(Me, _ancho, _alto, ancho, alto, False)
        _ancho = Me.Width
        _alto = Me.Height
    End Sub

    ''' <summary>
    ''' Maximizing does not go through ResizeBegin and ResizeEnd, so the same scaling from the
    ''' recorded baseline is done here.
    ''' </summary>
    Private Sub frm_Principal_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Maximized Then
            Dim ancho As Double = Me.Width
            Dim alto As Double = Me.Height
            Me.Width = CInt(_ancho)
            Me.Height = CInt(_alto)
            _Redimension.CambiarTamaño(Me, _ancho, _alto, ancho, alto, False)
            _ancho = Me.Width
            _alto = Me.Height
        End If
    End Sub

    Private Sub fr_Zoom1_Click(sender As Object, e As EventArgs) Handles fr_Zoom1.Click
        _Redimension.ReducirResolucion(Me)
    End Sub

    ''' <summary>
    ''' The fr_Zoom and Bandera mouse handlers below show a caption label while the pointer is over
    ''' their control and hide it when the pointer leaves.
    ''' </summary>
    Private Sub fr_Zoom1_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom1.MouseMove
        LblInfo_Zoom1.Visible = True
    End Sub

    Private Sub fr_Zoom1_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom1.MouseLeave
        LblInfo_Zoom1.Visible = False
    End Sub

    Private Sub fr_Zoom2_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom2.MouseMove
        LblInfo_Zoom2.Visible = True
    End Sub

    Private Sub fr_Zoom2_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom2.MouseLeave
        LblInfo_Zoom2.Visible = False
    End Sub

    Private Sub fr_Zoom3_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom3.MouseMove
        LblInfo_Zoom3.Visible = True
    End Sub

    Private Sub fr_Zoom3_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom3.MouseLeave
        LblInfo_Zoom3.Visible = False
    End Sub

    Private Sub fr_Zoom4_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom4.MouseMove
        LblInfo_Zoom4.Visible = True
    End Sub

    Private Sub fr_Zoom4_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom4.MouseLeave
        LblInfo_Zoom4.Visible = False
    End Sub

    Private Sub Bandera_MouseMove(sender As Object, e As MouseEventArgs) Handles Bandera.MouseMove
        lblInfo_bandera.Visible = True
    End Sub

    Private Sub Bandera_MouseLeave(sender As Object, e As EventArgs) Handles Bandera.MouseLeave
        lblInfo_bandera.Visible = False
    End Sub

    ''' <summary>
    ''' Moves to the next colour index and repaints the whole form with it.
    ''' </summary>
    Private Sub fr_Zoom2_Click(sender As Object, e As EventArgs) Handles fr_Zoom2.Click
        _colorear.AumentarIndicecol()
        _colorear.ColorearFormulario(Me)
    End Sub

    Private Sub fr_Zoom3_Click(sender As Object, e As EventArgs) Handles fr_Zoom3.Click
    End Sub

#Region "Traduccion"
    ''' <summary>
    ''' Only translates when a language was given; the parameterless constructor never sets _idioma,
    ''' so that path is never translated.
    ''' </summary>
    Private Sub Traducir()

        If _idioma <> "" Then
            _idiomas = New Idiomas
            _idiomas.TraducirFormulario(_Connection, Me)
        End If
    End Sub

    ''' <summary>
    ''' One-shot: it disables itself first, then sets Frame4 to end 10 pixels above lbIdiomas.
    ''' </summary>
    Private Sub tmrIdiomas_Tick(sender As Object, e As EventArgs) Handles tmrIdiomas.Tick
        tmrIdiomas.Enabled = c_Var.Fix_False
        Frame4.Height = lbIdiomas.Top - 10
    End Sub

    ''' <summary>
    ''' Opens a separate connection to the report database just for this read and closes it
    ''' afterwards. Both outputs stay empty when the query returns no rows, and the caller joins
    ''' them into _registro.
    ''' </summary>
    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        disco = ""
        procesador = ""

        Dim cConex As String
        cConex = c_Var.cADO + Application.StartupPath + c_Var.RutaConexionBDInforms

        Dim cnLocal As New OleDbConnection(cConex)
        cnLocal.Open()
        Dim Conn As New ConexionBD(cnLocal)
        Dim dt As DataTableReader = Conn.ConsultaBD_DataTableReader(c_Var.Sql_Del_Sql_Codigo)

        If dt.Read Then
            disco = dt.Item(c_Var.VarGBD_Usuario)
            procesador = dt.Item(c_Var.VarGBD_ClaveDB)
        End If
        cnLocal.Close()
    End Sub
#End Region
End Class
