' Stand-in for the System.Data.OleDb classes the programs call. Under Mono, System.Data.OleDb only
' throws "OleDb is not implemented" and Jet can't be had, so a data file keeps its name and .mdb
' ending but is an SQLite file, opened through Mono.Data.Sqlite. The file is found by the connection
' string's Data Source; a missing file is an error, as with Jet. Parameters are positional ("?"), as
' with OleDb: their names are not used.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Private _connectionString As String = ""
        Private _dataSource As String = ""
        Friend Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = If(value, "")
                _dataSource = ""
                For Each parte As String In _connectionString.Split(";"c)
                    Dim igual As Integer = parte.IndexOf("="c)
                    If igual > 0 AndAlso parte.Substring(0, igual).Trim().ToLowerInvariant() = "data source" Then
                        _dataSource = parte.Substring(igual + 1).Trim()
                    End If
                Next
            End Set
        End Property

        Public ReadOnly Property DataSource As String
            Get
                Return _dataSource
            End Get
        End Property

        ''' <summary>A Jet file has no database name apart from its file.</summary>
        Public ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                If Sqlite Is Nothing Then Return ConnectionState.Closed
                Return Sqlite.State
            End Get
        End Property

        ''' <summary>The path as this system writes it: a path built with "\" still finds the file.</summary>
        Friend ReadOnly Property RutaFichero As String
            Get
                Return _dataSource.Replace("\"c, Path.DirectorySeparatorChar)
            End Get
        End Property

        Public Sub Open()
            If State = ConnectionState.Open Then Return
            If Not File.Exists(RutaFichero) Then
                Throw New OleDbException("Could not find file '" & _dataSource & "'.")
            End If
            Sqlite = New SqliteConnection("Data Source=" & RutaFichero & ";Version=3;FailIfMissing=True")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        ''' <summary>Opens the file for one call when the caller left the connection closed.</summary>
        Friend Function Abierta() As SqliteConnection
            If State <> ConnectionState.Open Then Open()
            Return Sqlite
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbException
        Inherits DbException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Valores As New List(Of Object)

        Public Function AddWithValue(parameterName As String, value As Object) As Object
            Valores.Add(If(value, DBNull.Value))
            Return value
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return Valores.Count
            End Get
        End Property
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Friend Function Sqlite() As SqliteCommand
            Dim cmd As New SqliteCommand(CommandText, Connection.Abierta())
            For Each valor As Object In Parameters.Valores
                cmd.Parameters.Add(New SqliteParameter() With {.Value = valor})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Sqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = Sqlite()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly _command As OleDbCommand

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            _command = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            _command = selectCommand
        End Sub

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Using adaptador As New SqliteDataAdapter(_command.Sqlite())
                Return adaptador.Fill(dataSet, srcTable)
            End Using
        End Function

        Public Function Fill(dataTable As DataTable) As Integer
            Using adaptador As New SqliteDataAdapter(_command.Sqlite())
                Return adaptador.Fill(dataTable)
            End Using
        End Function
    End Class

End Namespace
