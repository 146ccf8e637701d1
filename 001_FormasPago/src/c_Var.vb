''' <summary>
''' The constants frm_Principal reads: SQL text, table and column names of the data file (see
''' sql/datos.sql), messages, dialog titles and filters, separators and the demo licence type.
''' </summary>
Module c_Var
    Public Const Fix_True As Boolean = True
    Public Const Fix_False As Boolean = False
    Public Const Fix_DEMO As String = "DEMO"
    Public Const var_DEMO As String = Fix_DEMO

    ' Edit modes of _tipoModifiCabecera.
    Public Const var_Nuevo As String = "NUEVO"
    Public Const var_Modificar As String = "MODIFICAR"
    Public Const var_Buscar As String = "BUSCAR"

    ' Plain values.
    Public Const VarGBD_EMPTY As String = ""
    ''' <summary>
    ''' Holds an empty string, not Nothing: VB's = operator treats the two as equal, but
    ''' String.Equals and Is Nothing do not.
    ''' </summary>
    Public Const vbNullString As String = ""
    Public Const cteVbNullstring As String = ""
    Public Const nuevo_codigo As String = ""
    Public Const VarGBD_CERO As Integer = 0
    Public Const VarGBD_NUMERO As Integer = 0
    Public Const VarGBD_DATE As Integer = 1
    Public Const VarGBD_numero1 As Integer = 1
    Public Const VarGBD_blank As String = " "
    Public Const VarGBD_PUNTO As String = "."
    Public Const VarGBD_eq As String = " = "
    Public Const VarGBD_menos As String = "-"
    ''' <summary>
    ''' This is the separator Buscar.FormasPago puts between Nombre and Codigo, so "Efectivo--3"
    ''' splits on it into the name Efectivo and the code 3.
    ''' </summary>
    Public Const VarGBD_menosmenos As String = "--"
    Public Const var_sin_valores As String = ""

    ' Data files. The local reports file lies beside the program.
    Public Const cADO As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
    ''' <summary>
    ''' The leading backslash lets it follow a folder path that has no trailing separator, such as
    ''' Application.StartupPath.
    ''' </summary>
    Public Const RutaConexionBDInforms As String = "\Informes.mdb"
    Public Const rutaDatosProgram As String = ""
    Public Const bd_comparador As String = "sqloledb"
    Public Const bd_comparador2 As String = "sqlncli"
    Public Const bdRestaurante As String = "RESTAURANTE"
    Public Const bdRestauranteAyuda As String = "RESTAURANTE"
    Public Const Sql_Del_Sql_Codigo As String = "SELECT Usuario, Clave FROM Del_Sql"
    Public Const VarGBD_Usuario As String = "Usuario"
    Public Const VarGBD_ClaveDB As String = "Clave"
    ''' <summary>
    ''' This ends inside an opening quote, and SQL_DSD_WHERE_CODIGO closes it: text &amp; "X" &amp;
    ''' "'" reads WHERE Dsd_registro = 'X'.
    ''' </summary>
    Public Const Sql_Del_Sql_Dsd_Vnu_Serv As String = "SELECT Dsd_codigo FROM Dsd WHERE Dsd_registro = '"
    Public Const SQL_DSD_WHERE_CODIGO As String = "'"
    Public Const var_FM_MigrarProductos As String = "SELECT Ruta, RutaMigracion FROM LM_Migracion"
    Public Const var_LM_ruta As String = "Ruta"
    Public Const var_LM_rutaMigracion As String = "RutaMigracion"

    ' Payment methods: the FormasPago table, also the name of its table in _tabla.
    Public Const VarGBD_TFCP As String = "FormasPago"
    Public Const Tablas_TPagos As String = "FormasPago"
    Public Const TablaDelConfig As String = "FormasPago"
    Public Const VarGBD_C0 As String = "Codigo"
    Public Const VarGBD_C1 As String = "Eliminado"
    Public Const var_FM_nombre As String = "Nombre"
    Public Const var_FM_imagen As String = "Imagen"
    Public Const var_FM_color As String = "Color"
    Public Const var_FM_activo As String = "Activo"
    Public Const var_FM_codigo As String = "codigo"
    Public Const var_FM_codigoNuevo As String = "codigoNuevo"
    Public Const var_FM_codigos As String = "1"
    ''' <summary>
    ''' The columns come in the order of FormaPago's constructor parameters, and only rows with
    ''' Eliminado = 0 are returned.
    ''' </summary>
    Public Const var_FM_SelectFormasPago As String = "SELECT Codigo, Nombre, Imagen, Color, Activo FROM FormasPago WHERE Eliminado = 0 ORDER BY Codigo"
    ''' <summary>
    ''' Descending order puts the highest code first, and the alias is the field name the row is
    ''' read by: codigo here, codigoNuevo in the next two.
    ''' </summary>
    Public Const var_FM_DatosNuevos As String = "SELECT Codigo AS codigo FROM FormasPago ORDER BY Codigo DESC LIMIT 1"
    Public Const var_FM_DatosNuevos1 As String = "SELECT Codigo AS codigoNuevo FROM FormasPago ORDER BY Codigo DESC LIMIT 1"
    Public Const var_FM_DatosNuevos2 As String = "SELECT TOP 1 Codigo AS codigoNuevo FROM FormasPago ORDER BY Codigo DESC"
    ''' <summary>
    ''' This is built as this &amp; "5" &amp; var_FM_codigo_actual &amp; "3", giving "... WHERE
    ''' Codigo = '5' AND Codigo &lt;&gt; 3", which finds another row that already has the code being
    ''' typed.
    ''' </summary>
    Public Const var_FM_codigo_buscar As String = "SELECT Codigo FROM FormasPago WHERE Codigo = '"
    Public Const var_FM_codigo_actual As String = "' AND Codigo <> "
    Public Const var_FM_cierre As String = ""
    Public Const var_FM_codigo_igual As String = "SELECT Nombre FROM FormasPago WHERE Codigo = "
    ''' <summary>
    ''' OleDb binds the four ? placeholders by position: Codigo, Nombre, Imagen, Color. Activo = 1
    ''' and Eliminado = 0 are fixed, so a new row appears in var_FM_SelectFormasPago.
    ''' </summary>
    Public Const var_FM_Insertar As String = "INSERT INTO FormasPago (Codigo, Nombre, Imagen, Color, Activo, Eliminado) VALUES (?, ?, ?, ?, 1, 0)"
    ''' <summary>
    ''' The fifth parameter is the code the row had before, so an edit can also change the code
    ''' itself.
    ''' </summary>
    Public Const var_FM_Actualizar As String = "UPDATE FormasPago SET Codigo = ?, Nombre = ?, Imagen = ?, Color = ? WHERE Codigo = ?"
    Public Const cteWhere As String = " WHERE Codigo = "
    Public Const Sql_Lm_Dsd_Vnu_Serv As String = "ELIMINAR FORMASPAGO "
    ''' <summary>
    ''' Slashes on both sides let it sit between a base path and an image file name.
    ''' </summary>
    Public Const var_FM_carpetaImagenes As String = "/Imagenes/"
    Public Const var_FM_fuente As String = "Microsoft Sans Serif"

    ' Help.
    Public Const VarGBD_AS As String = "/Ayuda/"
    Public Const VarGBD_AS_CHM As String = ".chm"
    Public Const var_FM_InformeFormasPago As String = "FormasPago"

    ' Dialogs and messages.
    Public Const var_VentanaConexion As String = "Seleccione el fichero de datos"
    Public Const var_VentanaConexionmdb As String = "Fichero de datos (*.mdb)|*.mdb|Todos los ficheros (*.*)|*.*"
    Public Const var_ventana As String = "Seleccione la imagen"
    Public Const var_ventana_imagenes As String = "Todos los ficheros (*.*)|*.*|Imágenes (*.png;*.jpg;*.bmp;*.gif)|*.png;*.jpg;*.jpeg;*.bmp;*.gif"
    Public Const var_mensaje_error As String = "Error: "
    Public Const var_mensaje_nombre_vacio As String = "Escriba el nombre de la forma de pago."
    ''' <summary>
    ''' The trailing space lets the existing method's name be appended directly.
    ''' </summary>
    Public Const var_mensaje_fpago_existe As String = "Ese código ya lo tiene la forma de pago "
    Public Const var_titulo_aviso As String = "Aviso"
    Public Const var_titulo_fpago As String = "Formas de pago"
End Module
