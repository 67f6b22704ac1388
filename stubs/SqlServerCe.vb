' Stand-in for SQL Server Compact (System.Data.SqlServerCe), which no registry serves here and whose
' engine runs on Windows only. It holds just the members that OCBHomeDataSetTableAdapters calls and
' hands the work on to Mono.Data.Sqlite: the database is an SQLite file at the Data Source path
' (|DataDirectory| is the program's folder), and a missing file is made from the .sql file of the
' same name beside it.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Public Class SqlCeConnection
    Implements IDisposable

    Friend ReadOnly Connection As SqliteConnection
    Private ReadOnly DatabaseFile As String

    Public Sub New(ByVal connectionString As String)
        Dim builder As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
        Dim folder As String = If(TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String), AppDomain.CurrentDomain.BaseDirectory)
        DatabaseFile = CStr(builder("Data Source")).Replace("|DataDirectory|", folder & "\").Replace("\"c, Path.DirectorySeparatorChar)
        Connection = New SqliteConnection("Data Source=" & DatabaseFile)
    End Sub

    Public Sub Open()
        ' The script is read first, so a missing one leaves no empty database behind.
        Dim script As String = If(File.Exists(DatabaseFile), Nothing, File.ReadAllText(Path.ChangeExtension(DatabaseFile, ".sql")))
        Connection.Open()
        If script IsNot Nothing Then
            Using create As New SqliteCommand(script, Connection)
                create.ExecuteNonQuery()
            End Using
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Connection.Dispose()
    End Sub
End Class

Public Class SqlCeCommand
    Implements IDisposable

    Private ReadOnly Command As SqliteCommand

    Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
        Command = New SqliteCommand(commandText, connection.Connection)
        Parameters = New SqlCeParameterCollection(Command)
    End Sub

    Public ReadOnly Property Parameters As SqlCeParameterCollection

    Public Function ExecuteNonQuery() As Integer
        Return Command.ExecuteNonQuery()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Command.Dispose()
    End Sub
End Class

Public Class SqlCeParameterCollection
    Private ReadOnly Command As SqliteCommand

    Friend Sub New(ByVal command As SqliteCommand)
        Me.Command = command
    End Sub

    Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
        Command.Parameters.AddWithValue(parameterName, value)
    End Sub
End Class

Public Class SqlCeDataAdapter
    Implements IDisposable

    Private ReadOnly Adapter As SqliteDataAdapter

    Public Sub New(ByVal selectCommandText As String, ByVal connection As SqlCeConnection)
        Adapter = New SqliteDataAdapter(selectCommandText, connection.Connection)
    End Sub

    Public Function Fill(ByVal dataTable As DataTable) As Integer
        Return Adapter.Fill(dataTable)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Adapter.Dispose()
    End Sub
End Class
