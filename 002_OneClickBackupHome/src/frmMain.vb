''' <summary>
''' Main window that holds the backup choices (standard locations, extra folders, destination) and
''' keeps them in My.Settings, restoring them on load and saving them on close and before each run.
''' A run saves the settings, checks that a destination and at least one source are set, disables
''' the editing controls, and shows frmShowBackupJob modally with the checkboxes, the folder list
''' and the destination. When that window closes, the run re-enables the controls and reapplies the
''' OS limits. When the first command-line argument is "RunNow", the form hides, runs one backup and
''' closes. The tray icon and a menu item toggle visibility through the shared showorhide flag, and
''' also hide or show the job window while IsBackupRunning is True.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Set only when the program is launched with the "RunNow" argument, just before the unattended
    ''' run starts.
    ''' </summary>
    Public RunNow As Boolean = False
    ''' <summary>
    ''' showorhide starts False and is flipped by ShowOrHideSub; cmdRunbackup_Click closes the form
    ''' after a run only while it is True. RunNowStartup sets Autoshoworhide to False.
    ''' </summary>
    Public showorhide, Autoshoworhide As Boolean
    ''' <summary>
    ''' Read by ShowOrHideSub to decide whether the job window is hidden or shown along with this
    ''' form.
    ''' </summary>
    Public IsBackupRunning As Boolean

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saving all settings
    ''' </summary>
    Private Sub SaveSettings()
        Dim item As String = ""
        Dim addeditem As String = ""
        With My.Settings
            .Desktop = ckbDesktop.Checked
            .email = ckbEmail.Checked
            .Fav = ckbFavorites.Checked
            .Mydocs = ckbMyDocs.Checked
            .BackupPath = txbBackupLoaction.Text
            .OfficeActivation = cboffice.Checked
            .windowsActivation = cbWindows.Checked
            .Fonts = cbFonts.Checked
            .AutoRetry = AutoRetryToolStripMenuItem.Checked
        End With
        ' Folders are joined with "|", which Windows paths cannot contain, so frmMain_Load can split
        ' them back apart. With an empty list the saved value is "".
        For Each item In lstBackupFolders.Items
            ' A separator goes before every item except the first, so "C:\a" and "D:\b" are saved
            ' as "C:\a|D:\b".
            If Not addeditem.Length = 0 Then
                addeditem = addeditem & "|"
            End If

            addeditem = addeditem & item

        Next
        My.Settings.CustumPahts = addeditem
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Settings are copied while the controls still hold the user's values, then the tray icon
        ' is hidden as the form goes away.
        SaveSettings()
        NotifyIcon1.Visible = False
    End Sub


    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ckbDesktop.Checked = My.Settings.Desktop
        ckbEmail.Checked = My.Settings.email
        ckbMyDocs.Checked = My.Settings.Mydocs
        ckbFavorites.Checked = My.Settings.Fav
        cboffice.Checked = My.Settings.OfficeActivation
        cbWindows.Checked = My.Settings.windowsActivation
        cbFonts.Checked = My.Settings.Fonts
        AutoRetryToolStripMenuItem.Checked = My.Settings.AutoRetry
        txbBackupLoaction.Text = My.Settings.BackupPath

        Dim items As String = My.Settings.CustumPahts
        ' Splitting "" gives one empty element, which the length test below skips, so an empty
        ' setting adds no folders; empty pieces such as the middle of "a||b" are skipped too.
        Dim arr() As String = items.Split("|"c)
        Dim s As Long

        For s = 0 To UBound(arr)
            If Not arr(s).Length = 0 Then
                lstBackupFolders.Items.Add(arr(s))
            End If
        Next
        ' Runs after the saved values are restored, so on any OS other than "5.1.2600" it
        ' overrides a saved True for Windows activation.
        OSOptions()

        Try
            ' With no arguments, indexing CommandLineArgs throws ArgumentOutOfRangeException,
            ' which the empty Catch swallows, so a normal start just shows the form.
            If My.Application.CommandLineArgs(0) = "RunNow" Then

                RunNow = True
                RunNowStartup()
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Matches the exact version string: only "5.1.2600" leaves the Windows activation box as the
    ''' user set it, and every other value, "6.1.7600" included, unchecks and disables it.
    ''' </summary>
    Private Sub OSOptions()
        Dim OSVersion As String = My.Computer.Info.OSVersion
        Select Case OSVersion
            Case "5.1.2600" 'XP options go here

            Case "6.1.7600" ' Windows 7 options go here
                cbWindows.Checked = False
                cbWindows.Enabled = False
            Case Else ' Windows Vista and unknown don't get windows activation
                cbWindows.Checked = False
                cbWindows.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Runs inside Load before the form is ever shown; runbackup blocks on the modal job window,
    ''' and Close then fires FormClosing, which saves the settings again.
    ''' </summary>
    Private Sub RunNowStartup()
        Me.Hide()
        Autoshoworhide = False
        runbackup()


        Me.Close()
    End Sub

    Private Sub runbackup()
        SaveSettings()
        ' Checks run after saving, so a failed check still persists the screen values and returns
        ' before any control is disabled.
        If Not ReadyToBackup() Then Exit Sub
        ckbMyDocs.Enabled = False
        ckbDesktop.Enabled = False
        ckbFavorites.Enabled = False
        ckbEmail.Enabled = False
        cbFonts.Enabled = False
        cboffice.Enabled = False
        cbWindows.Enabled = False
        cmdAddBackupolders.Enabled = False
        cmdDeleteBackupolders.Enabled = False
        cmdExit.Enabled = False
        cmdSelectBackupLoaction.Enabled = False
        cmdRunbackup.Enabled = False
        ExitToolStripMenuItem.Enabled = False

        ' The checkboxes and the list are passed as the control objects themselves, while the
        ' destination is passed as its text.
        With frmShowBackupJob
            .ckbMyDocs = ckbMyDocs
            .ckbFavorites = ckbFavorites
            .ckbEmail = ckbEmail
            .ckbDesktop = ckbDesktop
            .txtBackupLocation = txbBackupLoaction.Text
            .lstBackupLocations = lstBackupFolders
            .cbFonts = cbFonts
            .cbOffice = cboffice
            .cbWindows = cbWindows
            .ShowDialog()
        End With

        ' ShowDialog blocks, so these lines run only after the job window closes.
        ckbMyDocs.Enabled = True
        ckbDesktop.Enabled = True
        ckbFavorites.Enabled = True
        ckbEmail.Enabled = True
        cbFonts.Enabled = True
        cboffice.Enabled = True
        cbWindows.Enabled = True
        cmdAddBackupolders.Enabled = True
        cmdDeleteBackupolders.Enabled = True
        cmdExit.Enabled = True
        cmdSelectBackupLoaction.Enabled = True
        cmdRunbackup.Enabled = True
        ExitToolStripMenuItem.Enabled = True
        ' The line above re-enabled cbWindows on every OS, so OSOptions is applied again to
        ' uncheck and disable it where it is not offered.
        OSOptions()
    End Sub

    Private Sub cmdAddBackupolders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddBackupolders.Click

        FolderBrowserDialog2.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowserDialog2.Description = "Select the Root OF the Home Folder."
        FolderBrowserDialog2.ShowNewFolderButton = False
        If FolderBrowserDialog2.ShowDialog() = DialogResult.OK Then
            ' The chosen path is added without comparing it to existing entries, so the same
            ' folder can appear twice.
            lstBackupFolders.Items.Add(FolderBrowserDialog2.SelectedPath)
        End If
    End Sub

    Private Sub cmdSelectBackupLoaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectBackupLoaction.Click

        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowserDialog1.Description = "Select the Root OF the Home Folder."
        FolderBrowserDialog1.ShowNewFolderButton = True
        If Not txbBackupLoaction.Text = "" Then
            FolderBrowserDialog1.SelectedPath = txbBackupLoaction.Text
        End If

        ' The dialog result is not checked. When the box already held a path, SelectedPath was
        ' preset to it above, so a cancel keeps that path.
        FolderBrowserDialog1.ShowDialog()


        ' The path is lowercased both in the box and in the saved setting.
        txbBackupLoaction.Text = LCase(FolderBrowserDialog1.SelectedPath)
        My.Settings.BackupPath = LCase(FolderBrowserDialog1.SelectedPath)
    End Sub

    Private Sub cmdDeleteBackupolders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteBackupolders.Click

        lstBackupFolders.Items.Remove(lstBackupFolders.SelectedItem)
    End Sub

    Private Sub cmdRunbackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRunbackup.Click
        runbackup()
        ' Closes only if showorhide is True, which happens once the tray or menu toggle has shown
        ' the form; after a fresh start it is False and the form stays open.
        If showorhide = True Then
            Me.Close()

        End If
    End Sub


    Private Function ReadyToBackup() As Boolean
        ' The destination is checked first, and its failure returns silently, with no message to
        ' the user.
        If Not DestCheck() = True Then Return False
        If Not SourceCheck() = True Then Return False
        Return True
    End Function

    Private Function DestCheck() As Boolean
        ' Any non-empty text passes; the folder's existence is not checked here.
        If Not txbBackupLoaction.Text = "" Then

            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns True at the first checked option or when the folder list has entries; only when
    ''' nothing at all is chosen does it show the message.
    ''' </summary>
    Private Function SourceCheck() As Boolean
        If ckbDesktop.Checked = True Then Return True
        If ckbEmail.Checked = True Then Return True
        If ckbFavorites.Checked = True Then Return True
        If ckbMyDocs.Checked = True Then Return True
        If cbFonts.Checked = True Then Return True
        If cboffice.Checked = True Then Return True
        If cbWindows.Checked = True Then Return True
        If Not lstBackupFolders.Items.Count = 0 Then Return True
        MsgBox("You Must Enter At least one Idem To Backup")
        Return False
    End Function

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        frmRestoreold.Show()
    End Sub

    Private Sub ShowHideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowHideToolStripMenuItem.Click
        ShowOrHideSub()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        ShowOrHideSub()
    End Sub
    Private Sub ShowOrHideSub()
        If showorhide = True Then
            Me.Hide()
            If IsBackupRunning = True Then
                frmShowBackupJob.Hide()
            End If


            showorhide = False
        ElseIf showorhide = False Then
            Me.Show()
            If IsBackupRunning = True Then
                frmShowBackupJob.Show()

            End If

            showorhide = True
        Else

        End If
    End Sub

    Private Sub CleanUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CleanUpToolStripMenuItem.Click
        frmCleanUp.ShowDialog()
    End Sub

    Private Sub ExceptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExceptionsToolStripMenuItem.Click
        FrmException.ShowDialog()
    End Sub

    Private Sub AutoRetryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoRetryToolStripMenuItem.Click
        ' The menu item does not toggle itself, so the check is flipped by hand; SaveSettings
        ' stores it in AutoRetry.
        AutoRetryToolStripMenuItem.Checked = Not AutoRetryToolStripMenuItem.Checked
    End Sub

    Private Sub LogsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogsToolStripMenuItem.Click
        frmLogs.ShowDialog()
    End Sub
End Class
