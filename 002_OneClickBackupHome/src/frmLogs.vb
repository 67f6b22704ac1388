''' <summary>
''' On load, fills the tblErrors and tblLogs tables of OCBHomeDataSet through their table adapters.
''' </summary>
Public Class frmLogs

    Private Sub frmLogs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TblErrorsTableAdapter.Fill(Me.OCBHomeDataSet.tblErrors)
        Me.TblLogsTableAdapter.Fill(Me.OCBHomeDataSet.tblLogs)

    End Sub

End Class
