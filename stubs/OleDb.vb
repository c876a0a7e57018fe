' Stand-in for the System.Data.OleDb members that the program calls: Mono's OleDbConnection throws
' NotImplementedException, so these classes hand the same SQL to SQLite through Mono.Data.Sqlite.
' Parameters are positional, as in OLE DB: each ? takes the next value added.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly _connectionString As String

        Public Sub New(connectionString As String)
            _connectionString = connectionString
            ' Only Data Source is read from the string: any Provider, such as the ACE one a test
            ' passes, is ignored and the file opens through SQLite, whereas a real OleDbConnection
            ' loads the named provider.
            Sqlite = New SqliteConnection("Data Source=" & DataSource)
        End Sub

        Public ReadOnly Property ConnectionString As String
            Get
                Return _connectionString
            End Get
        End Property

        Public ReadOnly Property DataSource As String
            Get
                Dim partes As New DbConnectionStringBuilder()
                partes.ConnectionString = _connectionString
                Return If(partes.ContainsKey("Data Source"), CStr(partes("Data Source")), "")
            End Get
        End Property

        Public ReadOnly Property Database As String
            Get
                Return IO.Path.GetFileNameWithoutExtension(DataSource)
            End Get
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Sqlite As SqliteCommand

        Public Sub New(sql As String, conexion As OleDbConnection)
            Sqlite = New SqliteCommand(sql, conexion.Sqlite)
            Parameters = New OleDbParameterCollection(Sqlite)
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Return Sqlite.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly _comando As SqliteCommand

        Friend Sub New(comando As SqliteCommand)
            _comando = comando
        End Sub

        Public Sub AddWithValue(nombre As String, valor As Object)
            _comando.Parameters.Add(New SqliteParameter() With {.Value = valor})
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly _comando As OleDbCommand

        Public Sub New(sql As String, conexion As OleDbConnection)
            Me.New(New OleDbCommand(sql, conexion))
        End Sub

        Public Sub New(comando As OleDbCommand)
            _comando = comando
        End Sub

        Public Function Fill(tabla As DataTable) As Integer
            Return New SqliteDataAdapter(_comando.Sqlite).Fill(tabla)
        End Function
    End Class
End Namespace
