''' <summary>
''' Restores a chosen backup set. On load, the form lists each subfolder of the configured backup
''' path as a backup set. Selecting a set enables a checkbox for each of the seven known category
''' folders it contains, and lists any other folders in the checked list. Starting a restore locks
''' the controls and first walks every checked folder to count its files into TotalFileCount. It
''' then copies each checked folder recursively to its destination, logging each file and setting
''' the progress bar from objdonecount over that total. The counting pass must run before copying
''' because the progress percentage divides by its total.
''' </summary>
Public Class frmRestoreold
    ''' <summary>
    ''' Number of files attempted in the current restore, including ones whose copy failed. It is
    ''' reset to zero when a restore starts.
    ''' </summary>
    Private objdonecount As Integer
    ''' <summary>
    ''' Filled only as a side effect of CalcSpace during the counting pass, and used as the
    ''' denominator of the progress bar.
    ''' </summary>
    Private TotalFileCount As Integer
    Private Sub frmRestoreold_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbBackups.Items.Clear()
        UncheckAndDisableAll()
        Try
            ' If BackupPath does not exist or cannot be read, the exception is swallowed and the
            ' list simply stays empty.
            For Each foundFile As String In My.Computer.FileSystem.GetDirectories(My.Settings.BackupPath)
                Dim FoundPath() As String
                ' Only the last path segment is kept, so a folder like "D:\Backups\Set1" shows as
                ' "Set1" and later paths are rebuilt from BackupPath plus this name.
                FoundPath = Split(foundFile, IO.Path.DirectorySeparatorChar)
                cbBackups.Items.Add(FoundPath(UBound(FoundPath)))
            Next
        Catch ex As Exception
            'do nothing
        End Try
    End Sub
    Private Sub cbBackups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBackups.SelectedIndexChanged
        ' Resetting first keeps checkboxes from a previously selected set from staying enabled,
        ' and stops the other-folders list from accumulating entries.
        UncheckAndDisableAll()
        ' Unlike the Load handler, this has no Try, so a selected set folder that has since
        ' vanished raises an exception here.
        For Each foundFile As String In My.Computer.FileSystem.GetDirectories(My.Settings.BackupPath & "\" & cbBackups.SelectedItem)
            Dim FoundPath() As String
            FoundPath = Split(foundFile, IO.Path.DirectorySeparatorChar)
            If FoundPath(UBound(FoundPath)) = "My_Documents" Then
                cbMyDocs.Enabled = True
            ElseIf FoundPath(UBound(FoundPath)) = "Desktop" Then
                cbDesktop.Enabled = True
            ElseIf FoundPath(UBound(FoundPath)) = "Outlook" Then
                cbEmail.Enabled = True
            ElseIf FoundPath(UBound(FoundPath)) = "Favorites" Then
                cbFavorites.Enabled = True
            ElseIf FoundPath(UBound(FoundPath)) = "Fonts" Then
                cbFonts.Enabled = True
            ElseIf FoundPath(UBound(FoundPath)) = "Office" Then
                cbOffice.Enabled = True
            ElseIf FoundPath(UBound(FoundPath)) = "Windows" Then
                cbWindows.Enabled = True
            Else
                ' Any folder that matches none of the seven category names ends up here and will
                ' be restored under c:\OtherBackedFiles.
                clbOtherFolders.Items.Add(FoundPath(UBound(FoundPath)))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Checkboxes are enabled only by the selection handler, so after this call a category can be
    ''' checked only if its folder exists in the selected set.
    ''' </summary>
    Private Sub UncheckAndDisableAll()
        cbMyDocs.Enabled = False
        cbMyDocs.Checked = False
        cbFonts.Enabled = False
        cbFonts.Checked = False
        cbDesktop.Enabled = False
        cbDesktop.Checked = False
        cbEmail.Enabled = False
        cbEmail.Checked = False
        cbFavorites.Enabled = False
        cbFavorites.Checked = False
        cbOffice.Enabled = False
        cbOffice.Checked = False
        cbWindows.Enabled = False
        cbWindows.Checked = False
        clbOtherFolders.Items.Clear()

    End Sub
    ''' <summary>
    ''' UnLock re-enables the list, menu items and combo box but not the seven category checkboxes.
    ''' They become usable again only when a backup set is reselected.
    ''' </summary>
    Private Sub LockAll()
        cbMyDocs.Enabled = False
        cbFonts.Enabled = False
        cbDesktop.Enabled = False
        cbEmail.Enabled = False
        cbFavorites.Enabled = False
        cbOffice.Enabled = False
        cbWindows.Enabled = False
        clbOtherFolders.Enabled = False
        ' Disabling Exit also makes FormClosing cancel any close from the title bar.
        ExitToolStripMenuItem.Enabled = False
        StartRestoreToolStripMenuItem.Enabled = False
        cbBackups.Enabled = False
    End Sub
    Private Sub UnLock()
        clbOtherFolders.Enabled = True
        ExitToolStripMenuItem.Enabled = True
        StartRestoreToolStripMenuItem.Enabled = True
        cbBackups.Enabled = True
    End Sub
    ''' <summary>
    ''' Exit is disabled while a restore runs; a close from the title bar waits for it the same way.
    ''' </summary>
    Private Sub frmRestoreold_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = Not ExitToolStripMenuItem.Enabled
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Recursively sums file lengths under a path and adds one to TotalFileCount per file. For
    ''' example, two files of 100 and 50 bytes plus a subfolder holding one 10-byte file returns 160
    ''' and adds 3. An exception inside the walk propagates to the caller, so files already counted
    ''' stay in TotalFileCount.
    ''' </summary>
    Private Function CalcSpace(ByVal strPathStart As String) As Long
        Dim TotalSize As Long = 0
        'Look for files in the first path
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(strPathStart)
            TotalSize += My.Computer.FileSystem.GetFileInfo(foundFile).Length
            TotalFileCount += 1
            ' Everything runs on the UI thread, so DoEvents lets the form repaint during a long
            ' walk.
            Application.DoEvents()
        Next

        'Now look for directories and run recursively
        For Each foundFile As String In My.Computer.FileSystem.GetDirectories(strPathStart)
            TotalSize += CalcSpace(foundFile)
            Application.DoEvents()
        Next

        Return TotalSize
    End Function
    ''' <summary>
    ''' Each category has its own Try, so a missing or unreadable folder stops counting only for
    ''' that category and the others are still counted.
    ''' </summary>
    Private Function CalcBackupSpace() As Long
        Dim TotalSpace As Long = 0
        Try
            If cbMyDocs.Checked Then
                TotalSpace += CalcSpace(My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "My_Documents")
                Application.DoEvents()
            End If
        Catch ex As Exception
            'do nothing
        End Try
        Try
            If cbDesktop.Checked Then
                TotalSpace += CalcSpace(My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "Desktop")
                Application.DoEvents()
            End If
        Catch ex As Exception
            'do nothing
        End Try
        Try
            If cbFavorites.Checked Then
                TotalSpace += CalcSpace(My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "Favorites")
                Application.DoEvents()
            End If
        Catch ex As Exception
            'do nothing
        End Try
        Try
            If cbEmail.Checked Then
                TotalSpace += CalcSpace(My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "Outlook")
                Application.DoEvents()
            End If
        Catch ex As Exception
            'do nothing
        End Try
        Try
            If cbFonts.Checked Then
                TotalSpace += CalcSpace(My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "Fonts")
                Application.DoEvents()
            End If
        Catch ex As Exception
            'do nothing
        End Try
        Try
            If cbOffice.Checked Then
                TotalSpace += CalcSpace(My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "Office")
                Application.DoEvents()
            End If
        Catch ex As Exception
            'do nothing
        End Try
        Try
            If cbWindows.Checked Then
                TotalSpace += CalcSpace(My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "Windows")
                Application.DoEvents()
            End If
        Catch ex As Exception
            'do nothing
        End Try
        ' A single Try wraps the whole loop, so an error in one of the other folders skips
        ' counting all the checked folders after it.
        If clbOtherFolders.CheckedItems.Count > 0 Then
            Try
                For Each item As String In clbOtherFolders.CheckedItems

                    TotalSpace += CalcSpace(My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & item)
                    Application.DoEvents()
                Next
            Catch ex As Exception
                'do nothing
            End Try
        End If

        Return TotalSpace
    End Function

    ''' <summary>
    ''' Copies the files of SourcePath first, then recreates each subfolder under DestPath and
    ''' recurses into it. The outer Catch logs the folder as skipped when listing or recursion
    ''' fails.
    ''' </summary>
    Private Sub CopyFoldersFiles(ByVal SourcePath As String, ByVal DestPath As String)
        Try
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(SourcePath)
                Dim srcPath() As String
                srcPath = Split(foundFile, IO.Path.DirectorySeparatorChar)
                Try
                    Application.DoEvents()
                    Try
                        ProFileCopy1.WarnExistsCopy = False
                        ProFileCopy1.FileCopy(foundFile, DestPath & "\" & srcPath(UBound(srcPath)))
                        lbLogs.Items.Add(foundFile & vbTab & "ok")
                    Catch ex As Exception
                        ' A failed copy is logged but still counted below, so progress can reach
                        ' 100 even with skipped files.
                        lbLogs.Items.Add(foundFile & vbTab & "Error: File Will Be skipped")
                    End Try
                    objdonecount += 1
                    ' With 37 of 50 files done, this gives CInt(0.74 * 100) = 74. A zero total
                    ' makes CInt throw on the infinite quotient, and a count above the total gives
                    ' a value outside the bar's range. Both cases land in the Catch below, which
                    ' leaves the bar unchanged.
                    pbOverAll.Value = CInt((objdonecount / TotalFileCount) * 100)
                    Application.DoEvents()

                Catch ex As Exception
                    Application.DoEvents()
                End Try
                ' Selecting the last entry scrolls the log so the newest line stays visible.
                lbLogs.SelectedIndex = lbLogs.Items.Count - 1
            Next

            'Now look for directories and run recursively
            For Each foundFile As String In My.Computer.FileSystem.GetDirectories(SourcePath)
                Dim sdirPath() As String
                sdirPath = Split(foundFile, IO.Path.DirectorySeparatorChar)
                ' The destination subfolder is created before recursing, because the files are
                ' copied into it by name.
                My.Computer.FileSystem.CreateDirectory(DestPath & "\" & sdirPath(UBound(sdirPath)))
                CopyFoldersFiles(foundFile, DestPath & "\" & sdirPath(UBound(sdirPath)))
            Next
        Catch ex As Exception
            ' The rest of this folder is skipped, and the log says so.
            lbLogs.Items.Add(SourcePath & vbTab & "Error: Folder Will Be skipped")
            Application.DoEvents()
        End Try
    End Sub
    ''' <summary>
    ''' Restores each checked category in a fixed order to its own destination. Most categories go
    ''' to fixed paths, Favorites to a registry-supplied folder, and other folders to
    ''' c:\OtherBackedFiles.
    ''' </summary>
    Private Sub RunRestore()
        Try
            If cbMyDocs.Checked Then
                CopyFoldersFiles((My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "My_Documents"), My.Computer.FileSystem.SpecialDirectories.MyDocuments)
                Application.DoEvents()
            End If
        Catch ex As Exception
            'nothing
        End Try

        If cbDesktop.Checked Then
            CopyFoldersFiles((My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "Desktop"), My.Computer.FileSystem.SpecialDirectories.Desktop)
            Application.DoEvents()
        End If
        Try
            If cbFavorites.Checked Then
                Dim FavoriteFolder As String
                ' The Favorites destination is read from the current user's shell folders key
                ' instead of a fixed path.
                FavoriteFolder = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\User Shell Folders", "Favorites", Nothing)
                CopyFoldersFiles((My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "Favorites"), FavoriteFolder)
                Application.DoEvents()
            End If
        Catch ex As Exception
            'nothing
        End Try

        Try
            If cbEmail.Checked Then
                CopyFoldersFiles((My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "Outlook"), "c:\documents and settings\" & Environment.UserName & "\" & "Local Settings\Application Data\Microsoft\Outlook")
                Application.DoEvents()
            End If
        Catch ex As Exception
            'nothing
        End Try

        Try
            If cbFonts.Checked Then
                CopyFoldersFiles((My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "Fonts"), "C:\WINDOWS\Fonts")
                Application.DoEvents()
            End If
        Catch ex As Exception
            'nothing
        End Try
        Try
            If cbOffice.Checked Then
                CopyFoldersFiles((My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "Office"), "C:\Documents and Settings\All Users\Application Data\Microsoft\OFFICE\DATA")
                Application.DoEvents()
            End If
        Catch ex As Exception
            'nothing
        End Try

        If cbWindows.Checked Then
            CopyFoldersFiles((My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & "Windows"), "C:\WINDOWS\System32")
            Application.DoEvents()
        End If
        Try
            ' Other folders are restored beneath c:\OtherBackedFiles by folder name rather than to
            ' their original locations. CreateDirectory does nothing if the folder already exists.
            My.Computer.FileSystem.CreateDirectory("c:\OtherBackedFiles")
            ' An error for one folder exits this loop, so the checked folders after it are not
            ' restored.
            For Each SrcFolder As String In clbOtherFolders.CheckedItems
                My.Computer.FileSystem.CreateDirectory("c:\OtherBackedFiles\" & SrcFolder)
                CopyFoldersFiles((My.Settings.BackupPath & "\" & cbBackups.SelectedItem & "\" & SrcFolder), "c:\OtherBackedFiles\" & SrcFolder)
                Application.DoEvents()
            Next
        Catch ex As Exception
            'nothing
        End Try

    End Sub


    Private Sub StartRestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartRestoreToolStripMenuItem.Click
        ' Both counters are reset so a previous restore's totals do not skew this run's progress.
        objdonecount = 0
        TotalFileCount = 0
        ' Locking the controls prevents a second Start click, a change of backup set, or a close
        ' while DoEvents is pumping messages mid-restore.
        LockAll()
        ' Called only for its side effect on TotalFileCount, and its returned size is discarded.
        ' It must run before RunRestore, which divides by that count.
        CalcBackupSpace()
        RunRestore()
        UnLock()
        MsgBox("Restore Done")
    End Sub
End Class
