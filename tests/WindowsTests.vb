Imports System.Threading
Imports One_Click_Backup_Home
Imports One_Click_Backup_Home.OCBHomeDataSetTableAdapters

Public Class WindowsTests
    ''' <summary>
    ''' Each test instance makes its own backup folder and draws a job number from 100000 to 899999.
    ''' This keeps its rows apart from other tests' rows in the shared database.
    ''' </summary>
    Private ReadOnly BackupPath As String = NewFolder()
    Private ReadOnly Job As Integer = New Random().Next(100000, 900000)

    Private Shared Function JobRows(ByVal table As DataTable, ByVal jobNumber As Integer) As Integer
        ' Uses a DataTable.Select filter expression and returns how many rows carry jobNumber.
        Return table.Select("JobNumber = " & jobNumber).Length
    End Function

    <Fact>
    Public Sub LogsShowTheInsertedRowsAndDeleteByJobNumberRemovesOnlyThatJob()
        Dim logs As New tblLogsTableAdapter
        Dim errors As New tblErrorsTableAdapter
        ' Two jobs get one log row and one error row each. The later checks can then tell a delete
        ' that hits only Job from one that hits both.
        For Each jobNumber As Integer In {Job, Job + 1}
            logs.InsertLog(jobNumber, Date.Now, "/src/a.txt", "/dest/a.txt")
            errors.InsertError(jobNumber, "/src/b.txt", "failed")
        Next

        Using window As New frmLogs
            window.Show()
            Assert.Equal(1, JobRows(window.OCBHomeDataSet.tblLogs, Job))
            Assert.Equal("/src/a.txt", window.OCBHomeDataSet.tblLogs.Single(Function(row) row.JobNumber = Job).SourcePath)
            Assert.Equal("failed", window.OCBHomeDataSet.tblErrors.Single(Function(row) row.JobNumber = Job)._Error)
            ' The grid must show exactly the rows loaded into tblLogs.
            Assert.Equal(window.OCBHomeDataSet.tblLogs.Count, window.DataGridView1.Rows.Count)
        End Using

        ' After Job is deleted from both tables, a fresh load must find none of its rows while Job
        ' + 1 keeps one row in each.
        logs.DeleteByJobNumber(Job)
        errors.DeleteByJobNumber(Job)
        Dim data As New OCBHomeDataSet
        logs.Fill(data.tblLogs)
        errors.Fill(data.tblErrors)
        Assert.Equal(0, JobRows(data.tblLogs, Job) + JobRows(data.tblErrors, Job))
        Assert.Equal(1, JobRows(data.tblLogs, Job + 1))
        Assert.Equal(1, JobRows(data.tblErrors, Job + 1))
    End Sub

    <Fact>
    Public Sub RestoreEnablesTheCategoriesASetHoldsAndCopiesTheTickedFoldersBack()
        Dim other As String = "Restored" & Job
        ' A date-named set holding My_Documents, an empty Desktop folder, a mail file under
        ' Outlook, and one other folder with a nested file.
        Dim backupSet As String = Path.Combine(BackupPath, "2026_01_02_03_04")
        WriteFile(Path.Combine(backupSet, "My_Documents", "doc.txt"), "d")
        Directory.CreateDirectory(Path.Combine(backupSet, "Desktop"))
        WriteFile(Path.Combine(backupSet, "Outlook", "mail.pst"), "m")
        WriteFile(Path.Combine(backupSet, other, "sub", "p.txt"), "p")
        ' The mail folder the restore writes to must exist before the restore, and it is removed
        ' afterwards.
        Dim outlook As String = Path.Combine("c:", "documents and settings", Environment.UserName, "Local Settings", "Application Data", "Microsoft", "Outlook")
        Directory.CreateDirectory(outlook)
        Settings.BackupPath = BackupPath

        Using restore As New frmRestoreold
            restore.Show()
            Assert.Equal({"2026_01_02_03_04"}, restore.cbBackups.Items.Cast(Of String)())
            restore.cbBackups.SelectedIndex = 0
            ' A category is expected to be enabled when its folder exists in the set, even an
            ' empty one like Desktop. It is disabled otherwise, as Fonts is.
            Assert.True(restore.cbMyDocs.Enabled)
            Assert.True(restore.cbDesktop.Enabled)
            Assert.False(restore.cbFonts.Enabled)
            ' Folders the set holds beyond the known categories are listed for choosing.
            Assert.Equal({other}, restore.clbOtherFolders.Items.Cast(Of String)())

            restore.cbEmail.Checked = True
            restore.clbOtherFolders.SetItemChecked(0, True)
            ' With email and the other folder ticked, the restore ends with one Restore Done box,
            ' answered with OK.
            Dim messages As List(Of String) = AnsweringMessageBoxes("OK", Sub() restore.StartRestoreToolStripMenuItem.PerformClick())
            Assert.Equal({"Restore Done"}, messages)
        End Using

        Assert.Equal("m", File.ReadAllText(Path.Combine(outlook, "mail.pst")))
        Directory.Delete(outlook, True)
        ' Other folders are restored under c:\OtherBackedFiles, keeping their names and inner
        ' structure.
        Dim restored As String = "c:\OtherBackedFiles\" & other
        Assert.Equal("p", File.ReadAllText(restored & "\sub\p.txt"))
        Directory.Delete(restored, True)
    End Sub

    <Fact>
    Public Sub ARestoreKeepsItsWindowOpenUntilDoneAndLogsAFolderItCannotMake()
        Dim other As String = "Blocked" & Job
        Dim backupSet As String = Path.Combine(BackupPath, "2026_01_02_03_04")
        ' Puts a 64 KB file at the top of the folder, with sub\p.txt below it.
        File.WriteAllBytes(Path.Combine(Directory.CreateDirectory(Path.Combine(backupSet, other)).FullName, "big.bin"), New Byte(65535) {})
        WriteFile(Path.Combine(backupSet, other, "sub", "p.txt"), "p")
        Dim restored As String = Path.Combine("c:", "OtherBackedFiles", other)
        ' A file where the subfolder should go.
        WriteFile(Path.Combine(restored, "sub"), "")
        Settings.BackupPath = BackupPath

        Using restore As New frmRestoreold
            restore.Show()
            restore.cbBackups.SelectedIndex = 0
            restore.clbOtherFolders.SetItemChecked(0, True)
            Dim messages As List(Of String) = Nothing
            ' While the restore runs, its start item is disabled, and the timer tries to close the
            ' window at that point. The window must still not be disposed afterwards, so closing
            ' is held off until the restore is done.
            Answering(Function(open) open Is restore AndAlso Not restore.StartRestoreToolStripMenuItem.Enabled,
                      Sub(running) running.Close(),
                      Sub() messages = AnsweringMessageBoxes("OK", Sub() restore.StartRestoreToolStripMenuItem.PerformClick()))

            Assert.False(restore.IsDisposed)
            Assert.Equal({"Restore Done"}, messages)
            ' Making the folder sub fails because a file holds that name, so the folder's log line
            ' ends with a tab and the skip message. big.bin is still restored in full.
            Assert.Contains(restore.lbLogs.Items.Cast(Of String)(), Function(line) line.EndsWith(other & vbTab & "Error: Folder Will Be skipped"))
        End Using

        Assert.Equal(65536, New FileInfo(Path.Combine(restored, "big.bin")).Length)
        Directory.Delete(restored, True)
    End Sub

    <Fact>
    Public Sub CleanUpDeletesTheCheckedSetAndOnlyItsRows()
        For Each jobNumber As Integer In {Job, Job + 1}
            ' Each set holds JobNumber.txt with six digits and a line break (8 bytes) and a.txt
            ' with 2040 bytes. A set's size is therefore 2048 bytes, shown as 2.00 KB.
            WriteFile(Path.Combine(BackupPath, "set" & jobNumber, "JobNumber.txt"), jobNumber & vbCrLf)
            WriteFile(Path.Combine(BackupPath, "set" & jobNumber, "a.txt"), New String("x"c, 2040))
            Call New tblLogsTableAdapter().InsertLog(jobNumber, Date.Now, "/src/a.txt", "/dest/a.txt")
            Call New tblErrorsTableAdapter().InsertError(jobNumber, "/src/b.txt", "failed")
        Next
        Settings.BackupPath = BackupPath
        ' A Windows Forms synchronization context on this thread lets work that the window posts
        ' back through the current context run while PumpUntil pumps messages.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)

        Using cleanUp As New frmCleanUp
            cleanUp.Show()
            ' Waits until the list of sets has been filled.
            PumpUntil(Function() cleanUp.lbStatus.Text = "Update Done")
            Dim items As List(Of String) = cleanUp.clbBackups.Items.Cast(Of String)().ToList()
            Assert.Contains("set" & Job & vbTab & "2.00 KB", items)
            cleanUp.clbBackups.SetItemChecked(items.IndexOf("set" & Job & vbTab & "2.00 KB"), True)

            ' Cleaning up asks one question, answered Yes. The list is then refilled and must hold
            ' only the other set.
            Dim messages As List(Of String) = AnsweringMessageBoxes("Yes", Sub() cleanUp.cmdCleanUp.PerformClick())
            Assert.Single(messages)
            PumpUntil(Function() cleanUp.lbStatus.Text = "Update Done")
            Assert.Equal({"set" & (Job + 1) & vbTab & "2.00 KB"}, cleanUp.clbBackups.Items.Cast(Of String)())
        End Using

        Assert.False(Directory.Exists(Path.Combine(BackupPath, "set" & Job)))
        Dim data As New OCBHomeDataSet
        Call New tblLogsTableAdapter().Fill(data.tblLogs)
        Call New tblErrorsTableAdapter().Fill(data.tblErrors)
        ' The cleaned job's rows are gone from both tables, while the other job keeps its log row
        ' and error row.
        Assert.Equal(0, JobRows(data.tblLogs, Job) + JobRows(data.tblErrors, Job))
        Assert.Equal(2, JobRows(data.tblLogs, Job + 1) + JobRows(data.tblErrors, Job + 1))
    End Sub

    <Fact>
    Public Sub ExceptionsAreUpperCasedWithoutDuplicatesOrBlanksAndSavedOnClose()
        Settings.Exceptions = "OLD"
        Using exceptions As New FrmException
            exceptions.Show()
            ' temp and Temp become a single TEMP entry, and the empty text adds nothing.
            For Each typed As String In {"temp", "Temp", ""}
                exceptions.tbImportException.Text = typed
                exceptions.cmdAddException.PerformClick()
            Next
            exceptions.lbExceptions.SelectedItem = "OLD"
            exceptions.cmdRemove.PerformClick()
            exceptions.tbImportException.Text = "other"
            exceptions.cmdAddException.PerformClick()
            exceptions.CmdClose.PerformClick()
        End Using
        ' OLD was removed, and the list is saved in order, joined by |.
        Assert.Equal("TEMP|OTHER", Settings.Exceptions)

        Using again As New FrmException
            again.Show()
            ' A new window loads the saved list back in the same order.
            Assert.Equal({"TEMP", "OTHER"}, again.lbExceptions.Items.Cast(Of String)())
        End Using
    End Sub
End Class
