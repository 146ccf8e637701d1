' Holds state shared across the program: two OleDb connections, the session user and role, sizing
' values, colors, language code and database name. Connection strings are built by placing the
' application startup path between two strings read from ResourceStringTable. GetDatabaseName and
' ApplyTranslation read DataConnection, which InitializeConnection does not assign, so it must be
' set elsewhere before they run; UpdatePanelVisibility needs DatabaseName set.
Imports System.Data.OleDb, System.IO

Namespace Helpers
Module AppGlobals
    'Objetivo Variables globales usadas en todo el proyecto

    'CONEXION A LA BASE DE DATOS
    Friend DataConnection As OleDbConnection
    Friend AppConnection As OleDbConnection

    Sub InitializeConnection()
        'Objetivo Conexion con la ruta rutaBD
        Dim cadenabd As String = ResourceStringTable.ReadString(22868) & Application.StartupPath & ResourceStringTable.ReadString(22961)
        AppConnection = New OleDbConnection(cadenabd)
    End Sub

    Function GetDatabaseName() As String
        'Objetivo Nombre de la base de datos con el que estamos trabajando
        Dim basedatos As String = ""
        ' Keeps the part of the data source's file name before the first occurrence of the
        ' separator, ignoring case; if the separator is absent, the whole file name is kept.
        basedatos = Split(System.IO.Path.GetFileName(DataConnection.DataSource), ResourceStringTable.ReadString(21534), , CompareMethod.Text)(0)
        ' When the lowercased connection string contains either marker, the connection's Database
        ' property replaces the file-derived name.
        If LCase(DataConnection.ConnectionString).Contains(ResourceStringTable.ReadString(22992)) = True Or LCase(DataConnection.ConnectionString).Contains(ResourceStringTable.ReadString(23001)) = True Then
            basedatos = DataConnection.Database
        End If
        Return UCase(basedatos)
    End Function

    Sub LoadSessionUser(ByRef usuario As String, ByRef rol As String)
        ' The outputs are cleared first, so callers get empty strings when the query returns no
        ' row.
        usuario = ""
        rol = ""
        Dim cadenabd As String = ResourceStringTable.ReadString(22868) & Application.StartupPath & ResourceStringTable.ReadString(22961)
        Dim conexion As New OleDb.OleDbConnection(cadenabd)
        ' Opens before the Try, so a failed open leaves nothing to close; a failed query still
        ' closes the connection in Finally.
        conexion.Open()
        Try
            Dim con As New Utilidades.ConexionBD(conexion)
            Dim dr As DataTableReader
            dr = con.ConsultaBD_DataTableReader(ResourceStringTable.ReadString(23016))
            ' Only the first row is read.
            If dr.Read Then
                usuario = dr.Item(ResourceStringTable.ReadString(23077))
                rol = dr.Item(ResourceStringTable.ReadString(23088))
            End If
        Finally
            conexion.Close()
        End Try
    End Sub

    Friend Translator As Utilidades.Idiomas

    Sub ApplyTranslation(ByVal formulario As Form)
        'Objetivo Traducir las etiquetas del formulario
        If Not LanguageCode = ResourceStringTable.ReadString(264) Then
            Translator = New Utilidades.Idiomas
            Translator.TraducirFormulario(DataConnection, formulario)
        End If
    End Sub

    Public Sub UpdatePanelVisibility(ByVal panelControl As Panel)
        'Objetivo Control de resolucion del panel
        If DatabaseName.Contains(ResourceStringTable.ReadString(5661)) Then panelControl.Visible = False
    End Sub
    Friend Resizer As Utilidades.Redimensionar
    Friend Colorizer As Utilidades.Colorear
    Friend SessionUser As String
    Friend SessionRole As String
    Friend BaseWidth As Double
    Friend BaseHeight As Double
    Friend LanguageCode As String
    Friend RegistrationKey As String
    Friend DatabaseName As String
    Friend DatabaseConnection As Utilidades.ConexionBD
    Friend InitialVariables As New Utilidades.VariablesIniciales
    Friend ButtonBorderColor As Drawing.Color
    Friend TextColor As Drawing.Color
End Module
End Namespace
