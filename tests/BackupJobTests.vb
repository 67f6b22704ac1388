Imports System.Reflection
Imports System.Xml.Linq
Imports One_Click_Backup_Home

''' <summary>
''' Each test gets a new instance, so Source and Location are fresh temporary folders. Source holds
''' a.txt, sub\b.txt and skipme.txt, and CheckBackupSet expects the last to be kept out by a SKIPME
''' exception.
''' </summary>
Public Class BackupJobTests
    Implements IDisposable

    Private ReadOnly Source As String = NewFolder()
    Private ReadOnly Location As String = NewFolder()

    Public Sub New()
        WriteFile(Path.Combine(Source, "a.txt"), "a")
        WriteFile(Path.Combine(Source, "sub", "b.txt"), "b")
        WriteFile(Path.Combine(Source, "skipme.txt"), "s")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a default form to Nothing disposes it, so the next test's access to Forms builds
        ' new windows that load the settings afresh.
        Forms.frmShowBackupJob = Nothing
        Forms.frmMain = Nothing
        Directory.Delete(Source, True)
        Directory.Delete(Location, True)
    End Sub

    ''' <summary>The one backup set under Location, after checking the files a backup of Source leaves.</summary>
    Private Function CheckBackupSet() As String
        ' Assert.Single fails unless exactly one folder was made under Location, so a test must
        ' first remove any other folder it put there.
        Dim backupSet As String = Assert.Single(Directory.GetDirectories(Location))
        Dim copied As String = Path.Combine(backupSet, Path.GetFileName(Source))
        Assert.Equal("a", File.ReadAllText(Path.Combine(copied, "a.txt")))
        Assert.Equal("b", File.ReadAllText(Path.Combine(copied, "sub", "b.txt")))
        Assert.False(File.Exists(Path.Combine(copied, "skipme.txt")))
        ' Output.txt must hold a tab-separated line for a.txt that ends in OK.
        Assert.Contains("a.txt" & vbTab & "OK", File.ReadAllText(Path.Combine(backupSet, "Output.txt")))
        Return backupSet
    End Function

    ''' <summary>Clicks Backup on the main window and gives back the backup window's log when its job is done.</summary>
    Private Shared Function RunBackup() As List(Of String)
        Dim main As frmMain = Forms.frmMain
        main.Show()
        Dim log As List(Of String) = Nothing
        ' The match waits until cmdClose is enabled, which marks the job as done. The click in the
        ' last argument blocks while the backup window is shown, and the timer in Answering reads
        ' the log and closes the window from inside that wait.
        Answering(Function(open) TypeOf open Is frmShowBackupJob AndAlso CType(open, frmShowBackupJob).cmdClose.Enabled,
                  Sub(done)
                      log = CType(done, frmShowBackupJob).lstShowBackupLog.Items.Cast(Of String)().ToList()
                      CType(done, frmShowBackupJob).cmdClose.PerformClick()
                  End Sub,
                  Sub() main.cmdRunbackup.PerformClick())
        Return log
    End Function

    <Fact>
    Public Sub BackupCopiesTheChosenFolderAndEmailSkipsExceptionsAndLogsEachFile()
        SaveSettings(Location, Source, "SKIPME")
        Settings.email = True
        ' This is the folder the program reads mail files from for the current user. It is made
        ' here with one file and removed after the run so that no other test sees it.
        Dim outlook As String = Path.Combine("c:", "documents and settings", Environment.UserName, "Local Settings", "Application Data", "Microsoft", "Outlook")
        WriteFile(Path.Combine(outlook, "mail.pst"), "m")
        ' A random job number keeps this run's rows apart from rows of other runs in the same
        ' database. JobNumber is set one below it, and the assertions expect the backup to raise
        ' it by one.
        Dim job As Integer = New Random().Next(100000, 900000)
        Settings.JobNumber = CStr(job - 1)

        RunBackup()

        Directory.Delete(outlook, True)
        Dim backupSet As String = CheckBackupSet()
        Assert.Equal("m", File.ReadAllText(Path.Combine(backupSet, "Outlook", "mail.pst")))
        Assert.Equal(CStr(job), File.ReadAllLines(Path.Combine(backupSet, "JobNumber.txt")).Single())
        Assert.Equal(CStr(job), Settings.JobNumber)
        Dim logs As New OCBHomeDataSet.tblLogsDataTable
        Call New OCBHomeDataSetTableAdapters.tblLogsTableAdapter().Fill(logs)
        ' Four rows are expected in tblLogs under the new job number.
        Assert.Equal(4, logs.Where(Function(row) row.JobNumber = job).Count())
    End Sub

    <Fact>
    Public Sub BackupGoesOnPastAFailingStepAndCopiesAFolderGivenWithATrailingBackslash()
        ' A backup window is built directly instead of through the main window. It gets its own
        ' check boxes with only cbWindows ticked, and a folder list holding a missing folder and
        ' then Source with a trailing backslash.
        Settings.Exceptions = "SKIPME"
        Dim missing As String = Path.Combine(Source, "missing")
        Dim folders As New ListBox
        folders.Items.AddRange({missing, Source & "\"})
        Dim job As New frmShowBackupJob With {
            .ckbMyDocs = New CheckBox, .ckbDesktop = New CheckBox, .ckbEmail = New CheckBox, .ckbFavorites = New CheckBox,
            .cbOffice = New CheckBox, .cbFonts = New CheckBox, .cbWindows = New CheckBox With {.Checked = True},
            .txtBackupLocation = Location, .lstBackupLocations = folders}

        Dim left As String = Nothing
        ' Waits for cmdClose to become enabled, records the files-left count and closes the
        ' window. ShowDialog in the last argument blocks until then.
        Answering(Function(open) open Is job AndAlso job.cmdClose.Enabled,
                  Sub(done)
                      left = job.lbFilesLeftCount.Text
                      job.cmdClose.PerformClick()
                  End Sub,
                  Sub() job.ShowDialog())

        Dim backupSet As String = CheckBackupSet()
        ' The missing folder must show up in Errors.txt, while Source, listed after it, is still
        ' copied. No files may be left to copy at the end.
        Assert.Contains("Error " & missing, File.ReadAllText(Path.Combine(backupSet, "Errors.txt")))
        Assert.Equal("0", left)
    End Sub

    ''' <summary>Writes folder\big.bin, a file that claims size bytes and takes no room on the disk.</summary>
    Private Shared Sub WriteSparseFile(ByVal folder As String, ByVal size As Long)
        Directory.CreateDirectory(folder)
        Using stream As New FileStream(Path.Combine(folder, "big.bin"), FileMode.Create)
            stream.SetLength(size)
        End Using
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub WhenSpaceIsShortOnlyTheOldestBackupSetIsDeleted(ByVal hasOldSet As Boolean)
        ' Four terabytes to back up (an excepted file, so nothing is copied) is more than this disk has free.
        WriteSparseFile(Path.Combine(Source, "skipme"), 1L << 42)
        ' With hasOldSet the folder is named 0ld photos, which comes before the date-named set in
        ' a sort by name, yet the test expects it to survive. Otherwise the folder is Zebra, which
        ' is not a date-named set.
        WriteSparseFile(Path.Combine(Location, If(hasOldSet, "0ld photos", "Zebra")), 1L << 42)
        ' Only this date-named set is expected to be deleted to make room.
        If hasOldSet Then WriteSparseFile(Path.Combine(Location, "2020_01_02_03_04"), 1L << 42)
        SaveSettings(Location, Source, "SKIPME")

        Dim log As List(Of String) = RunBackup()

        ' Without an old set this folder never existed, so the assertion holds in both cases.
        Assert.False(Directory.Exists(Path.Combine(Location, "2020_01_02_03_04")))
        If hasOldSet Then
            Assert.True(Directory.Exists(Path.Combine(Location, "0ld photos")))
            Assert.Contains("Deleting oldest Backup Job, to Make room for the lastest Backup.", log)
            ' Removing 0ld photos lets CheckBackupSet find the new set as the single folder under
            ' Location.
            Directory.Delete(Path.Combine(Location, "0ld photos"), True)
            CheckBackupSet()
        Else
            ' Zebra must be left untouched and no backup set made, and the log must carry the
            ' message about free space.
            Assert.Equal({Path.Combine(Location, "Zebra")}, Directory.GetDirectories(Location))
            Assert.Contains("Your Backup job exceeds the free space on your backup drive. Please contact you system administer.", log)
        End If
    End Sub

    <Fact>
    Public Sub RunNowBacksUpWithTheSettingsSavedByTheLastRunAndExits()
        ' A new HOME folder gives the child process settings of its own. The first run writes
        ' user.config under it.
        Dim home As String = NewFolder()
        RunNow(home)
        Dim userConfig As String = Directory.GetFiles(home, "user.config", SearchOption.AllDirectories).Single()
        Dim config As XDocument = XDocument.Load(userConfig)
        Dim saved As XElement = config.Descendants("One_Click_Backup_Home.My.MySettings").Single()
        Dim values As New Dictionary(Of String, String) From {
            {"BackupPath", Location}, {"CustumPahts", Source}, {"Exceptions", "SKIPME"},
            {"Mydocs", "False"}, {"Desktop", "False"}, {"Fav", "False"}, {"email", "False"}, {"OfficeActivation", "False"}, {"Fonts", "False"}}
        For Each pair As KeyValuePair(Of String, String) In values
            ' Any existing setting with the same name is removed before the new one is added, so
            ' each name appears once. The values match what SaveSettings would set.
            saved.Elements("setting").Where(Function(setting) setting.@name = pair.Key).Remove()
            saved.Add(<setting name=<%= pair.Key %> serializeAs="String"><value><%= pair.Value %></value></setting>)
        Next
        config.Save(userConfig)

        ' The second run reads the edited file, so a backup set under Location shows that the
        ' saved settings were used.
        RunNow(home)
        CheckBackupSet()
    End Sub

    ''' <summary>Starts the program as "OneClickBackupHome.exe RunNow" for a user whose home is home, and waits for it to exit.</summary>
    Private Shared Sub RunNow(ByVal home As String)
        ' UseShellExecute must be False for EnvironmentVariables to take effect. The working
        ' directory is the test's output folder, where the executable is looked for.
        Dim start As New ProcessStartInfo("mono", "OneClickBackupHome.exe RunNow") With {.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory, .UseShellExecute = False}
        start.EnvironmentVariables("HOME") = home
        Using run As Process = Process.Start(start)
            ' Fails the test if the process has not exited within two minutes.
            Assert.True(run.WaitForExit(120000))
        End Using
    End Sub

    Private Shared Function CallPrivate(ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' Calls a private instance method by name on a new frmShowBackupJob through reflection and
        ' returns its result.
        Return GetType(frmShowBackupJob).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(New frmShowBackupJob, args)
    End Function

    ''' <summary>
    ''' Each unit holds up to 1024 of itself. For example, 1048576 bytes is exactly 1024 KB and
    ''' still shows as KB, while 1572864, one and a half times that, shows as 1.50 MB.
    ''' </summary>
    <Theory>
    <InlineData(1048576L, "1,024.00 KB")>
    <InlineData(1572864L, "1.50 MB")>
    <InlineData(1073741824L, "1,024.00 MB")>
    <InlineData(1610612736L, "1.50 GB")>
    <InlineData(1649267441664L, "1.50 TB")>
    Public Sub SizesChangeUnitAbovePowersOf1024(ByVal bytes As Long, ByVal shown As String)
        Assert.Equal(shown, CallPrivate("ConvetToTBGBMBKB", bytes))
    End Sub

    ''' <summary>
    ''' Speed is bytes divided by seconds, divided by 1024. 10240 bytes in 0 seconds counts as 1
    ''' second and gives 10. 102400 in 10 gives 10240 per second, also 10. 20971520 in 10 gives 2048
    ''' KB per second, shown as 2.00 MBs.
    ''' </summary>
    <Theory>
    <InlineData(10240L, 0L, "10 KBs")>
    <InlineData(102400L, 10L, "10 KBs")>
    <InlineData(20971520L, 10L, "2.00 MBs")>
    Public Sub SpeedIsKilobytesPerSecondAndZeroSecondsCountsAsOne(ByVal bytes As Long, ByVal seconds As Long, ByVal shown As String)
        Assert.Equal(shown, CallPrivate("SpeedOfTranfer", bytes, seconds))
    End Sub

    ''' <summary>
    ''' Zero hours or minutes show as 00, while other values and seconds are unpadded. 7000 ms is 7
    ''' seconds, 125000 ms is 2 minutes 5 seconds, and 3725000 ms is 1 hour 2 minutes 5 seconds.
    ''' </summary>
    <Theory>
    <InlineData(7000, "00:00:7")>
    <InlineData(125000, "00:2:5")>
    <InlineData(3725000, "1:2:5")>
    Public Sub ElapsedTimeShowsSecondsThenMinutesThenHours(ByVal milliseconds As Integer, ByVal shown As String)
        Dim job As New frmShowBackupJob
        ' BeginPointer and EndPointer are private fields. Setting them the case's milliseconds
        ' apart gives ElapsedTime exactly that span to format.
        GetType(frmShowBackupJob).GetField("BeginPointer", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(job, 1000)
        GetType(frmShowBackupJob).GetField("EndPointer", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(job, 1000 + milliseconds)
        Assert.Equal(shown, job.ElapsedTime())
    End Sub
End Class
