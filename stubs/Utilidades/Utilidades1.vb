' Stand-in for the suite's Utilidades library (class Utilidades1, the licence check). It finds no
' licence, ever: the type is always the demo, a table may hold fewer than 10 rows, and the demo
' ends 30 days after its first check on the data file (recorded there, table Licencia). No key,
' setting or date makes it pass.
Imports System.Data.OleDb
Imports System.Globalization

Namespace Global.Utilidades

    Public Class Utilidades1
        Private Const TipoDemo As String = "DEMO"
        Private Const LimiteItems As Integer = 10
        Private Const DiasDemo As Integer = 30
        Private Const FormatoFecha As String = "yyyy-MM-dd"

        Private ReadOnly _cn As ConexionBD

        Public Sub New(cn As ConexionBD, usuario As String, clave As String, rutaBD As String, rutaPrograma As String)
            _cn = cn
        End Sub

        ''' <summary>Always the demo type.</summary>
        Public Function ObtenerTipoLic() As String
            Return TipoDemo
        End Function

        ''' <summary>True while the table holds fewer than 10 rows.</summary>
        Public Function ComprobarLimiteItems(tabla As String) As Boolean
            Using cmd As New OleDbCommand("SELECT COUNT(*) FROM " & tabla, _cn._conexion)
                Return CInt(cmd.ExecuteScalar()) < LimiteItems
            End Using
        End Function

        ''' <summary>
        ''' True (expired) once 30 days have passed since the first check on this data file. The
        ''' first check records today's date; a recorded date that can't be read or lies ahead of
        ''' today counts as expired too.
        ''' </summary>
        Public Function ComprobarFechas(tipo As String) As Boolean
            Dim valor As Object
            Using cmd As New OleDbCommand("SELECT PrimeraComprobacion FROM Licencia", _cn._conexion)
                valor = cmd.ExecuteScalar()
            End Using
            If valor Is Nothing Then
                Using cmd As New OleDbCommand("INSERT INTO Licencia (PrimeraComprobacion) VALUES (?)", _cn._conexion)
                    cmd.Parameters.AddWithValue("PrimeraComprobacion", Date.Today.ToString(FormatoFecha, CultureInfo.InvariantCulture))
                    cmd.ExecuteNonQuery()
                End Using
                Return False
            End If
            Dim primera As Date
            If IsDBNull(valor) OrElse Not Date.TryParseExact(CStr(valor), FormatoFecha, CultureInfo.InvariantCulture, DateTimeStyles.None, primera) Then Return True
            Return primera > Date.Today OrElse Date.Today >= primera.AddDays(DiasDemo)
        End Function
    End Class

End Namespace
