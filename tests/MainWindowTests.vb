Imports One_Click_Backup_Home

Public Class MainWindowTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the default main window makes the next test's Forms.frmMain a new one that
        ' loads the settings again.
        Forms.frmMain = Nothing
    End Sub

    <Fact>
    Public Sub LoadShowsTheSavedSettingsAndClosingSavesThemBack()
        ' The empty pieces in /a||/b| are expected to be dropped when the list loads, giving /a
        ' and /b.
        SaveSettings("/backups", "/a||/b|")
        Settings.Mydocs = True
        Settings.email = True
        Dim main As frmMain = Forms.frmMain
        main.Show()

        Assert.True(main.ckbMyDocs.Checked)
        Assert.True(main.ckbEmail.Checked)
        Assert.False(main.ckbDesktop.Checked)
        Assert.False(main.cbFonts.Checked)
        Assert.Equal("/backups", main.txbBackupLoaction.Text)
        Assert.Equal({"/a", "/b"}, main.lstBackupFolders.Items.Cast(Of String)())

        main.ckbDesktop.Checked = True
        main.ckbEmail.Checked = False
        main.txbBackupLoaction.Text = "/elsewhere"
        main.lstBackupFolders.Items.Add("/c")
        ' Closing must write the check boxes, location and folder list back to the settings. The
        ' list is joined by | with no empty pieces.
        main.Close()

        Assert.True(Settings.Desktop)
        Assert.False(Settings.email)
        Assert.Equal("/elsewhere", Settings.BackupPath)
        Assert.Equal("/a|/b|/c", Settings.CustumPahts)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedFolderAndTheExitButtonSavesTheList()
        SaveSettings("/backups", "/a|/b")
        Dim main As frmMain = Forms.frmMain
        main.Show()

        main.lstBackupFolders.SelectedItem = "/a"
        ' Only the selected folder is removed. Exit then disposes the window, hides the tray icon
        ' and saves the shortened list.
        main.cmdDeleteBackupolders.PerformClick()
        Assert.Equal({"/b"}, main.lstBackupFolders.Items.Cast(Of String)())

        main.cmdExit.PerformClick()
        Assert.True(main.IsDisposed)
        Assert.False(main.NotifyIcon1.Visible)
        Assert.Equal("/b", Settings.CustumPahts)
    End Sub

    <Fact>
    Public Sub AutoRetryFlipsItsCheckMarkAndExitSavesIt()
        Settings.AutoRetry = False
        Dim main As frmMain = Forms.frmMain
        main.Show()

        ' Each click flips Checked, and the value reaches the settings when the program exits.
        main.AutoRetryToolStripMenuItem.PerformClick()
        Assert.True(main.AutoRetryToolStripMenuItem.Checked)

        main.cmdExit.PerformClick()
        Assert.True(Settings.AutoRetry)
    End Sub

    <Fact>
    Public Sub TheTrayItemShowsTheWindowFirstAndThenHidesItAndShowsItAgain()
        Dim main As frmMain = Forms.frmMain
        main.Show()

        ' The window is already visible after Show, and the first click still leaves it shown.
        ' Each later click toggles it.
        main.ShowHideToolStripMenuItem.PerformClick()
        Assert.True(main.Visible)
        main.ShowHideToolStripMenuItem.PerformClick()
        Assert.False(main.Visible)
        main.ShowHideToolStripMenuItem.PerformClick()
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Public Sub BackupStartsNothingWithoutALocationAndAsksForAnItemWhenNothingIsChosen()
        ' Empty location and empty folder list, with nothing ticked.
        SaveSettings("", "")
        Dim main As frmMain = Forms.frmMain
        main.Show()
        Dim started As Boolean = False
        Dim withoutLocation As List(Of String) = Nothing, withNothingChosen As List(Of String) = Nothing

        ' The outer Answering watches for a backup window so the test can tell whether one starts.
        ' The inner calls answer message boxes with OK.
        Answering(Function(open) TypeOf open Is frmShowBackupJob,
                  Sub(job)
                      started = True
                      job.Close()
                  End Sub,
                  Sub()
                      ' With no location set, clicking Backup is expected to show no message box
                      ' and start no job.
                      withoutLocation = AnsweringMessageBoxes("OK", Sub() main.cmdRunbackup.PerformClick())
                      ' Once a location exists but nothing is chosen, a single message asks for an
                      ' item.
                      main.txbBackupLoaction.Text = NewFolder()
                      withNothingChosen = AnsweringMessageBoxes("OK", Sub() main.cmdRunbackup.PerformClick())
                  End Sub)

        Assert.False(started)
        Assert.Empty(withoutLocation)
        Assert.Equal({"You Must Enter At least one Idem To Backup"}, withNothingChosen)
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTheVersionAndOkClosesIt()
        Dim main As frmMain = Forms.frmMain
        main.Show()
        Dim version As String = Nothing

        ' The about box is modal, so the click blocks until the timer reads the version label and
        ' clicks OK.
        Answering(Function(open) TypeOf open Is frmAbout,
                  Sub(about)
                      version = CType(about, frmAbout).lbVersion.Text
                      CType(about, frmAbout).cmdOK.PerformClick()
                  End Sub,
                  Sub() main.AboutToolStripMenuItem.PerformClick())

        Assert.StartsWith("Version ", version)
    End Sub
End Class
