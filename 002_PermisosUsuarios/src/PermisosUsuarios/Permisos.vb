' Represents one permission entry keyed by library, form and button names, and treats two entries
' as equal when all three names match.
Option Explicit On

Namespace PermisosUsuarios
Public Class Permisos
    Implements IEquatable(Of Permisos)

    Public LibraryName As String
    Public formulario As String
    Public boton As String

    Sub New(_dll As String, _formulario As String, _boton As String)
        LibraryName = _dll
        boton = _boton
        formulario = _formulario
    End Sub

    Public Overloads Function Equals(other As Permisos) As Boolean Implements IEquatable(Of Permisos).Equals
        ' And evaluates all three comparisons without short-circuiting, so the result is True only
        ' when every name matches.
        Return Me.LibraryName = other.LibraryName And Me.formulario = other.formulario And Me.boton = other.boton
    End Function
End Class
End Namespace
