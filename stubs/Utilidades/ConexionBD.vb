' Stand-in for the suite's Utilidades library (class ConexionBD): runs queries and updates on the
' data file's OleDbConnection, and asks the user for the data file (AbrirConexion).
Imports System.Data.OleDb

Namespace Global.Utilidades

    Public Class ConexionBD
        Public _conexion As OleDbConnection

        Public Sub New(conn As OleDbConnection)
            _conexion = conn
        End Sub

        ''' <summary>The rows of the query, read into a DataTable.</summary>
        Public Function ConsultaBD_DataTableReader(sql As String) As DataTableReader
            Dim tabla As New DataTable()
            Dim adaptador As New OleDbDataAdapter(sql, _conexion)
            adaptador.Fill(tabla)
            Return tabla.CreateDataReader()
        End Function

        ''' <summary>Runs an INSERT/UPDATE/DELETE; returns the rows changed.</summary>
        Public Function GrabacionBD(sql As String) As Integer
            Using cmd As New OleDbCommand(sql, _conexion)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' Asks for the data file and opens it. Nothing when the user cancels or the file can't be
        ''' opened (the user is told why).
        ''' </summary>
        Public Shared Function AbrirConexion() As ConexionBD
            Using dialogo As New OpenFileDialog()
                dialogo.Title = "Elija el fichero de datos"
                dialogo.InitialDirectory = Application.StartupPath
                dialogo.Filter = "Ficheros de datos (*.mdb)|*.mdb|Todos los ficheros (*.*)|*.*"
                dialogo.FilterIndex = 1
                dialogo.RestoreDirectory = True
                If dialogo.ShowDialog() <> DialogResult.OK OrElse dialogo.FileName = "" Then Return Nothing

                Dim conexion As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dialogo.FileName)
                Try
                    conexion.Open()
                Catch ex As Exception
                    MsgBox("No se ha podido abrir el fichero de datos: " & ex.Message, MsgBoxStyle.Exclamation, "Fichero de datos")
                    Return Nothing
                End Try
                Return New ConexionBD(conexion)
            End Using
        End Function

        ''' <summary>
        ''' Runs UPDATE tabla SET campo = valor (1 or 0) followed by the where text; returns the rows
        ''' changed. The other arguments are not used by the stand-in.
        ''' </summary>
        Public Function Update_BD_Local(tabla As String, sql As String, ruta As String, sugerirRuta As Boolean, where As String, valor As Boolean, campo As String, x As String, y As String, codigoHijo As Long) As Integer
            Using cmd As New OleDbCommand("UPDATE " & tabla & " SET " & campo & " = ? " & where, _conexion)
                cmd.Parameters.AddWithValue(campo, If(valor, 1, 0))
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Class

End Namespace
