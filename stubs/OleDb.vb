' STAND-IN for the Jet OLE DB provider (System.Data.OleDb), which Mono does not implement and
' which can't be had here. Only the members this project calls are written. The Data Source of
' a connection string names an SQLite file, and the work is handed on to Mono.Data.Sqlite.
' Lanravel.vbproj compiles this file only where the build is not on Windows.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As New SqliteConnection
        Private _connectionString As String = ""

        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
                Dim jet As New Common.DbConnectionStringBuilder With {.ConnectionString = value}
                ' Jet does not create a missing database, and the code's paths use backslashes.
                Dim builder As New SqliteConnectionStringBuilder With {.DataSource = CStr(jet("Data Source")).Replace("\", "/"), .FailIfMissing = True}
                Sqlite.ConnectionString = builder.ConnectionString
            End Set
        End Property
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Sqlite As SqliteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Sqlite = New SqliteCommand(commandText, connection.Sqlite)
            Parameters = New OleDbParameterCollection(Sqlite.Parameters)
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly _parameters As SqliteParameterCollection

        Friend Sub New(ByVal parameters As SqliteParameterCollection)
            _parameters = parameters
        End Sub

        ' OLE DB binds the ? markers by position, so the name is not handed on.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            _parameters.Add(New SqliteParameter With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly _selectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            _selectCommand = selectCommand
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return New SqliteDataAdapter(_selectCommand.Sqlite).Fill(dataTable)
        End Function
    End Class

End Namespace
