Imports System.Data.SqlServerCe

Namespace OCBHomeDataSetTableAdapters

    ''' <summary>
    ''' Reads and writes tblLogs in the database of My.Settings.OCBHomeConnectionString.
    ''' </summary>
    Public Class tblLogsTableAdapter
        ''' <summary>
        ''' When True, Fill empties the table before loading, so it holds only what the database has
        ''' now. When False, the loaded rows are added to those already there.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As OCBHomeDataSet.tblLogsDataTable) As Integer
            ' Returns the number of rows that FillTable added.
            Return FillTable(dataTable, ClearBeforeFill, "SELECT [key], JobNumber, [DateTime], SourcePath, Despath FROM tblLogs")
        End Function

        Public Function InsertLog(ByVal JobNumber As Global.System.Nullable(Of Integer), ByVal DateTime As Global.System.Nullable(Of Date), ByVal SourcePath As String, ByVal Despath As String) As Integer
            ' The four values bind in order to @p0 through @p3. A JobNumber or DateTime without a
            ' value is stored as NULL. Returns the number of rows inserted.
            Return Execute("INSERT INTO tblLogs (JobNumber, [DateTime], SourcePath, Despath) VALUES (@p0, @p1, @p2, @p3)", JobNumber, DateTime, SourcePath, Despath)
        End Function

        Public Function DeleteByJobNumber(ByVal JobNumber As Global.System.Nullable(Of Integer)) As Integer
            ' A JobNumber without a value binds as NULL. An equality test with NULL is never true
            ' in SQL, so the delete then removes no rows.
            Return Execute("DELETE FROM tblLogs WHERE JobNumber = @p0", JobNumber)
        End Function
    End Class

    ''' <summary>
    ''' Reads and writes tblErrors in the database of My.Settings.OCBHomeConnectionString.
    ''' </summary>
    Public Class tblErrorsTableAdapter
        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As OCBHomeDataSet.tblErrorsDataTable) As Integer
            Return FillTable(dataTable, ClearBeforeFill, "SELECT [Key], JobNumber, Sourcepath, [Error] FROM tblErrors")
        End Function

        Public Function InsertError(ByVal JobNumber As Global.System.Nullable(Of Integer), ByVal Sourcepath As String, ByVal [Error] As String) As Integer
            Return Execute("INSERT INTO tblErrors (JobNumber, Sourcepath, [Error]) VALUES (@p0, @p1, @p2)", JobNumber, Sourcepath, [Error])
        End Function

        Public Function DeleteByJobNumber(ByVal JobNumber As Global.System.Nullable(Of Integer)) As Integer
            Return Execute("DELETE FROM tblErrors WHERE JobNumber = @p0", JobNumber)
        End Function
    End Class

    Friend Module OCBHomeDatabase

        ''' <summary>
        ''' Runs sql with the values bound in order to @p0, @p1, ...; Nothing is stored as NULL.
        ''' </summary>
        Friend Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            ' Each call opens and closes its own connection, so no connection stays open between
            ' adapter calls.
            Using connection As New SqlCeConnection(My.Settings.OCBHomeConnectionString), command As New SqlCeCommand(sql, connection)
                For i As Integer = 0 To values.Length - 1
                    ' A Nullable without a value boxes to Nothing, which If turns into
                    ' DBNull.Value so the database gets NULL. Names follow position, so a caller's
                    ' values must come in the order of the @p markers in its SQL.
                    command.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
                Next
                connection.Open()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Friend Function FillTable(ByVal table As DataTable, ByVal clearBeforeFill As Boolean, ByVal sql As String) As Integer
            ' Clearing happens before the connection opens, so the table is emptied even when
            ' opening or reading then fails.
            If clearBeforeFill Then table.Clear()
            Using connection As New SqlCeConnection(My.Settings.OCBHomeConnectionString), adapter As New SqlCeDataAdapter(sql, connection)
                connection.Open()
                ' Returns the number of rows added to the table.
                Return adapter.Fill(table)
            End Using
        End Function
    End Module

End Namespace
