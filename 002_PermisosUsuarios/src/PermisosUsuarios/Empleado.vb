Namespace PermisosUsuarios
''' <summary>
''' The session user's row of Empleados, as frmPermisos' password and reminder handlers read it.
''' </summary>
Public Class Empleado
    Public Contraseña As String
    Public Recordatorio As String
    Public ApellidoMadre As String
    Public FechaNacimiento As Date
End Class
End Namespace
