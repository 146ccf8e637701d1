''' <summary>
''' App.exe &lt;user&gt; &lt;role&gt;: does the host's part. It asks for the data file, opens
''' frmPermisosAutocobro for that user and role in the data file's language, and then frmPermisos,
''' which uses the globals that frmPermisosAutocobro set.
''' </summary>
Module Programa
    Sub Main(args As String())
        Application.EnableVisualStyles()
        Dim conexion As Utilidades.ConexionBD = Utilidades.ConexionBD.AbrirConexion
        If conexion Is Nothing Then Return
        Dim usuario As String = If(args.Length > 0, args(0), "")
        Dim rol As String = If(args.Length > 1, args(1), "")
        Dim idioma As String = ""
        Dim dtr As DataTableReader = conexion.ConsultaBD_DataTableReader("SELECT Descripcion FROM ConfiguracionMoneda WHERE Identificador = 0")
        If dtr.Read AndAlso Not IsDBNull(dtr("Descripcion")) Then idioma = dtr("Descripcion")
        Dim redimensionar As New Utilidades.Redimensionar(conexion._conexion, usuario, rol)
        PermisosUsuarios.frmPermisosAutocobro.Instance(conexion._conexion, usuario, rol, redimensionar, idioma).ShowDialog()
        Application.Run(New PermisosUsuarios.frmPermisos)
    End Sub
End Module
