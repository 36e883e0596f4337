'==========================================================================================
' Stand-in for System.Data.OracleClient (the Oracle data provider). No Oracle server or
' client library can be had here, so each call is handed on to SQLite through Mono's
' Mono.Data.Sqlite. The connection string names the SQLite file ("Data Source=...").
' Only the members the form and the other stand-ins call are here.
'==========================================================================================
Imports Mono.Data.Sqlite

Namespace System.Data.OracleClient

    Public Class OracleConnection
        Friend mcnnSqlite As New SqliteConnection

        Public Property ConnectionString As String
            Get
                Return mcnnSqlite.ConnectionString
            End Get
            Set(ByVal value As String)
                mcnnSqlite.ConnectionString = value
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return mcnnSqlite.State
            End Get
        End Property

        Public Sub Open()
            mcnnSqlite.Open()
        End Sub

        Public Sub Close()
            mcnnSqlite.Close()
        End Sub
    End Class

    Public Class OracleCommand
        Friend mcmdSqlite As SqliteCommand

        Public Sub New(ByVal strSQL As String, ByVal cnn As OracleConnection)
            mcmdSqlite = New SqliteCommand(strSQL, cnn.mcnnSqlite)
        End Sub

        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return mcmdSqlite.Parameters
            End Get
        End Property
    End Class

    Public Class OracleDataAdapter
        Private mdaSqlite As SqliteDataAdapter

        Public Sub New(ByVal cmd As OracleCommand)
            mdaSqlite = New SqliteDataAdapter(cmd.mcmdSqlite)
        End Sub

        Public Function Fill(ByVal dt As DataTable) As Integer
            Return mdaSqlite.Fill(dt)
        End Function
    End Class

End Namespace
