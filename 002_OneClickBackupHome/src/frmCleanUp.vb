Option Explicit On
Imports System.IO.Compression
Imports System.IO


Public Class frmCleanUp

    Private Sub frmCleanUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Application.DoEvents()
        ' The form is shown first so the status text is visible while the list fills.
        Me.Show()
        LoadListBox()
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Application.DoEvents()
        LoadListBox()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdCleanUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCleanUp.Click
        Dim Checked As Object
        Dim tmpVar1 As Object
        Dim CurrentFile As StreamReader
        Dim JobNumber As Object = ""
        Dim TableAdapter2 As New OCBHomeDataSetTableAdapters.tblLogsTableAdapter
        Dim TableAdapter1 As New OCBHomeDataSetTableAdapters.tblErrorsTableAdapter

        If MsgBox("Are you shore you want to delete selected backups. ", MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.No Then Exit Sub
        Try
            For Each Checked In clbBackups.CheckedItems
                ' A job number left from the set before must not delete that job's rows again.
                JobNumber = ""
                Try

                    ' Each list item is "FolderName<Tab>Size", as built in DoWork, so the first
                    ' part is the backup folder's name.
                    tmpVar1 = Split(CType(Checked, String), Chr(9))
                    'Get The Job Number
                    CurrentFile = My.Computer.FileSystem.OpenTextFileReader(My.Settings.BackupPath & "\" & tmpVar1(LBound(tmpVar1)) & "\JobNumber.txt")
                    JobNumber = CurrentFile.ReadLine
                    ' The reader must be closed before the folder is deleted, or the open file
                    ' blocks the delete.
                    CurrentFile.Close()
                    ' This removes JobNumber.txt along with the folder, which is why the job
                    ' number is read first.
                    My.Computer.FileSystem.DeleteDirectory(My.Settings.BackupPath & "\" & tmpVar1(LBound(tmpVar1)), FileIO.DeleteDirectoryOption.DeleteAllContents)
                    Application.DoEvents()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                ' This runs in its own Try, so the log and error rows are deleted even if the
                ' folder delete failed.
                Try
                    ' Val reads the leading digits, so "42" gives 42 and a non-numeric or empty
                    ' line gives 0.
                    TableAdapter2.DeleteByJobNumber(CType(Val(JobNumber.ToString), System.Nullable(Of Integer)))
                    TableAdapter1.DeleteByJobNumber(CType(Val(JobNumber.ToString), System.Nullable(Of Integer)))
                Catch ex As Exception
                End Try
            Next

        Catch ex As Exception

        End Try
        Application.DoEvents()
        LoadListBox()
    End Sub

    Private Sub LoadListBox()
        Try
            cmdCleanUp.Enabled = False
            cmdRefresh.Enabled = False
            lbStatus.Text = "Please Wait, Updating list"
            clbBackups.Items.Clear()
            ' The buttons stay disabled until RunWorkerCompleted, because RunWorkerAsync throws if
            ' the worker is already busy.
            BackgroundWorker.RunWorkerAsync()
        Catch ex As Exception
        End Try


    End Sub

    '------------------------------------------------
    '           Function Cacutales Backup File Size
    '------------------------------------------------
    Private Function CalcSpace(ByVal strPathStart As String) As Long
        Dim TmpFile As String
        Dim TmpDir As String
        Dim CalcSpace_RET As Long
        CalcSpace_RET = 0

        Try
            ' Files or folders that cannot be read are skipped and count as 0 bytes, so the total
            ' can be low.
            For Each TmpFile In My.Computer.FileSystem.GetFiles(strPathStart)
                Try
                    CalcSpace_RET = CalcSpace_RET + My.Computer.FileSystem.GetFileInfo(TmpFile).Length
                Catch ex As Exception

                End Try
                Application.DoEvents()
            Next
        Catch ex As Exception
        End Try

        Try
            For Each TmpDir In My.Computer.FileSystem.GetDirectories(strPathStart)
                Try
                    CalcSpace_RET = CalcSpace_RET + CalcSpace(TmpDir)
                Catch ex As Exception
                End Try
                Application.DoEvents()
            Next
        Catch ex As Exception
        End Try
        Return CalcSpace_RET
    End Function

    Private Function ConvetToTBGBMBKB(ByVal FileSize As Long)
        Dim tmpVar As String
        tmpVar = ""
        Dim numSwitchTmp As Long
        numSwitchTmp = FileSize
        ' The limits are powers of 1024. For example, 1610612736 bytes shows as 1.50 GB, while
        ' exactly 1048576 bytes stays in KB.
        If numSwitchTmp > 1099511627776 Then
            tmpVar = FormatNumber(FileSize / 1099511627776, 2) & " TB"
        ElseIf numSwitchTmp > 1073741824 Then
            tmpVar = FormatNumber(FileSize / 1073741824, 2) & " GB"
        ElseIf numSwitchTmp > 1048576 Then
            tmpVar = FormatNumber(FileSize / 1048576, 2) & " MB"
        Else
            tmpVar = FormatNumber(FileSize / 1024, 2) & " KB"
        End If
        Return tmpVar
    End Function

    Private Sub BackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker.DoWork
        Try
            ' Each top-level folder under BackupPath is listed as one backup.
            For Each tmpVar As Object In My.Computer.FileSystem.GetDirectories(My.Settings.BackupPath)
                Dim FolderSize As Long
                Dim FolderSizeString As Object
                Dim FolderName As Object
                FolderSize = 0
                FolderSize = CalcSpace(CType(tmpVar, String))
                FolderSizeString = ConvetToTBGBMBKB(FolderSize)
                FolderName = Split(CType(tmpVar, String), IO.Path.DirectorySeparatorChar)
                BackgroundWorker.ReportProgress(0, (FolderName(UBound(FolderName)) & Chr(9) & FolderSizeString).ToString)
                Application.DoEvents()
            Next
        Catch ex As Exception
            ' RunWorkerCompleted gets it as e.Error.
            Throw
        End Try

    End Sub

    Private Sub BackgroundWorker_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker.ProgressChanged
        ' ProgressChanged runs on the UI thread, so the list can be changed here but not in
        ' DoWork.
        clbBackups.Items.Add(e.UserState)
    End Sub

    Private Sub BackgroundWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker.RunWorkerCompleted
        Try
            cmdCleanUp.Enabled = True
            cmdRefresh.Enabled = True
            lbStatus.Text = "Update Done"
            If e.Error IsNot Nothing Then lbStatus.Text = "Done , With Error"
        Catch ex As Exception
            lbStatus.Text = "Done , With Error"
        End Try
    End Sub

End Class
