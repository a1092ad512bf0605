' Stand-in for the Jet OLE DB provider, which can't be had off Windows (Mono's own System.Data.OleDb
' throws NotImplementedException). It holds only the members that DalraVio calls and hands the work
' on to SQLite through Mono.Data.Sqlite. The Data Source of the connection string names the database
' file; where it does not exist, it is made from banddata.sql beside the program.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal strConnectionString As String)
            Dim oBouwer As New DbConnectionStringBuilder With {.ConnectionString = strConnectionString}
            Dim strBestand As String = oBouwer("Data Source")
            Dim blnNieuw As Boolean = Not IO.File.Exists(strBestand)
            Sqlite = New SqliteConnection("Data Source=" & strBestand)
            If blnNieuw Then
                Sqlite.Open()
                Using oSchema As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "banddata.sql")), Sqlite)
                    oSchema.ExecuteNonQuery()
                End Using
                Sqlite.Close()
            End If
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub
    End Class

    ''' <summary>
    ''' The "?" placeholders of the SQL are bound to the parameters by position.
    ''' </summary>
    Public Class OleDbCommand
        Implements IDisposable
        Private ReadOnly oSqlite As SqliteCommand

        Public Sub New(ByVal strSql As String, ByVal oConnection As OleDbConnection)
            oSqlite = New SqliteCommand(strSql, oConnection.Sqlite)
        End Sub

        Public ReadOnly Property Parameters() As SqliteParameterCollection
            Get
                Return oSqlite.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return oSqlite.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            oSqlite.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Fill, FillSchema, MissingSchemaAction and FillLoadOption come from DbDataAdapter, which
    ''' opens and closes a connection that is not open yet.
    ''' </summary>
    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New(ByVal strSql As String, ByVal oConnection As OleDbConnection)
            MyBase.SelectCommand = New SqliteCommand(strSql, oConnection.Sqlite)
        End Sub

        Public Sub New(ByVal strSql As String, ByVal strConnectionString As String)
            Me.New(strSql, New OleDbConnection(strConnectionString))
        End Sub

        Public Shadows ReadOnly Property SelectCommand() As SqliteCommand
            Get
                Return MyBase.SelectCommand
            End Get
        End Property
    End Class

End Namespace
