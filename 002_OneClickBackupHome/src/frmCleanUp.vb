' Lists each subfolder of the backup path with its total size in a checked list, and deletes the
' checked backups together with their log and error rows. LoadListBox disables the buttons, clears
' the list and starts the BackgroundWorker. DoWork sizes each folder with CalcSpace, formats the
' size with ConvetToTBGBMBKB and reports a "name<tab>size" string, which ProgressChanged adds to
' the list. RunWorkerCompleted re-enables the buttons and sets the status text. A cleanup reads
' each checked folder's JobNumber.txt, deletes the folder, removes the rows for that job number
' and then reloads the list.
Option Explicit On
Imports System.IO


Public Class frmCleanUp

    Private Sub frmCleanUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Application.DoEvents()
        ' The form is shown before the list is loaded, so the window appears while the sizes are
        ' still being counted.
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
        Dim Checked As String
        Dim ItemParts() As String
        Dim CurrentFile As StreamReader
        Dim JobNumber As Object = ""
        Dim LogsTableAdapter As New OCBHomeDataSetTableAdapters.tblLogsTableAdapter
        Dim ErrorsTableAdapter As New OCBHomeDataSetTableAdapters.tblErrorsTableAdapter

        ' Answering No leaves every backup untouched.
        If MsgBox("Are you shore you want to delete selected backups. ", MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.No Then Exit Sub
        Try
            For Each Checked In clbBackups.CheckedItems
                ' A job number left from the set before must not delete that job's rows again.
                JobNumber = ""
                Try

                    ' List items have the form "name<tab>size", so the first part is the folder
                    ' name under BackupPath.
                    ItemParts = Split(Checked, vbTab)
                    'Get The Job Number
                    CurrentFile = My.Computer.FileSystem.OpenTextFileReader(My.Settings.BackupPath & "\" & ItemParts(LBound(ItemParts)) & "\JobNumber.txt")
                    JobNumber = CurrentFile.ReadLine
                    ' The reader is closed first so the file is released before its folder is
                    ' deleted.
                    CurrentFile.Close()
                    ' DeleteAllContents removes the folder with all of its files and subfolders.
                    My.Computer.FileSystem.DeleteDirectory(My.Settings.BackupPath & "\" & ItemParts(LBound(ItemParts)), FileIO.DeleteDirectoryOption.DeleteAllContents)
                    Application.DoEvents()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                Try
                    ' Val turns the text read from the file into a number, so "17" removes the
                    ' rows for job 17. This runs in its own Try, so a failure here does not stop
                    ' the loop.
                    LogsTableAdapter.DeleteByJobNumber(Val(JobNumber.ToString))
                    ErrorsTableAdapter.DeleteByJobNumber(Val(JobNumber.ToString))
                Catch ex As Exception
                End Try
            Next

        Catch ex As Exception

        End Try
        Application.DoEvents()
        ' The list is rebuilt from disk, so deleted folders drop out of it.
        LoadListBox()
    End Sub

    Private Sub LoadListBox()
        Try
            ' The buttons stay disabled until RunWorkerCompleted, so RunWorkerAsync is not started
            ' again while the worker is busy.
            cmdCleanUp.Enabled = False
            cmdRefresh.Enabled = False
            lbStatus.Text = "Please Wait, Updating list"
            clbBackups.Items.Clear()
            BackgroundWorker.RunWorkerAsync()
        Catch ex As Exception
        End Try


    End Sub

    '------------------------------------------------
    '           Function Cacutales Backup File Size
    '------------------------------------------------
    Private Function CalcSpace(ByVal strPathStart As String) As Long
        ' Adds up the sizes of the files in the folder and then recurses into each subfolder. A
        ' file or folder that cannot be read adds 0 instead of ending the count. For example,
        ' files of 100 and 200 bytes plus a subfolder holding a 50-byte file give 350.
        Dim TmpFile As String
        Dim TmpDir As String
        Dim TotalSize As Long = 0

        Try
            For Each TmpFile In My.Computer.FileSystem.GetFiles(strPathStart)
                Try
                    TotalSize = TotalSize + My.Computer.FileSystem.GetFileInfo(TmpFile).Length
                Catch ex As Exception

                End Try
                Application.DoEvents()
            Next
        Catch ex As Exception
        End Try

        Try
            For Each TmpDir In My.Computer.FileSystem.GetDirectories(strPathStart)
                Try
                    TotalSize = TotalSize + CalcSpace(TmpDir)
                Catch ex As Exception
                End Try
                Application.DoEvents()
            Next
        Catch ex As Exception
        End Try
        Return TotalSize
    End Function

    Private Function ConvetToTBGBMBKB(ByVal FileSize As Long)
        Dim Size As String = ""
        ' The tests use strictly greater than, so exactly 1048576 bytes falls to the KB branch and
        ' shows "1,024.00 KB". 5368709120 bytes shows "5.00 GB".
        If FileSize > 1099511627776 Then
            Size = FormatNumber(FileSize / 1099511627776, 2) & " TB"
        ElseIf FileSize > 1073741824 Then
            Size = FormatNumber(FileSize / 1073741824, 2) & " GB"
        ElseIf FileSize > 1048576 Then
            Size = FormatNumber(FileSize / 1048576, 2) & " MB"
        Else
            Size = FormatNumber(FileSize / 1024, 2) & " KB"
        End If
        Return Size
    End Function

    Private Sub BackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker.DoWork
        Try
            For Each Folder As String In My.Computer.FileSystem.GetDirectories(My.Settings.BackupPath)
                Dim FolderSize As Long
                Dim FolderSizeString As String
                Dim FolderName() As String
                FolderSize = CalcSpace(Folder)
                FolderSizeString = ConvetToTBGBMBKB(FolderSize)
                ' The last part of the split path is the folder's own name.
                FolderName = Split(Folder, IO.Path.DirectorySeparatorChar)
                BackgroundWorker.ReportProgress(0, FolderName(UBound(FolderName)) & vbTab & FolderSizeString)
                Application.DoEvents()
            Next
        Catch ex As Exception
            ' RunWorkerCompleted gets it as e.Error.
            Throw
        End Try

    End Sub

    Private Sub BackgroundWorker_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker.ProgressChanged
        ' This handler adds each reported string to the list as it arrives.
        clbBackups.Items.Add(e.UserState)
    End Sub

    Private Sub BackgroundWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker.RunWorkerCompleted
        Try
            cmdCleanUp.Enabled = True
            cmdRefresh.Enabled = True
            lbStatus.Text = "Update Done"
            ' An exception rethrown in DoWork arrives here as e.Error and changes the status text.
            If e.Error IsNot Nothing Then lbStatus.Text = "Done , With Error"
        Catch ex As Exception
            lbStatus.Text = "Done , With Error"
        End Try
    End Sub

End Class
