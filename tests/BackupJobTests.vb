Imports System.Reflection
Imports System.Xml.Linq
Imports One_Click_Backup_Home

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
        Forms.frmShowBackupJob = Nothing
        Forms.frmMain = Nothing
    End Sub

    ''' <summary>The one backup set under Location, after checking the files a backup of Source leaves.</summary>
    Private Function CheckBackupSet() As String
        Dim backupSet As String = Assert.Single(Directory.GetDirectories(Location))
        Dim copied As String = Path.Combine(backupSet, Path.GetFileName(Source))
        Assert.Equal("a", File.ReadAllText(Path.Combine(copied, "a.txt")))
        Assert.Equal("b", File.ReadAllText(Path.Combine(copied, "sub", "b.txt")))
        Assert.False(File.Exists(Path.Combine(copied, "skipme.txt")))
        Assert.Contains("a.txt" & vbTab & "OK", File.ReadAllText(Path.Combine(backupSet, "Output.txt")))
        Return backupSet
    End Function

    <Fact>
    Public Sub BackupCopiesTheChosenFolderSkipsExceptionsAndLogsEachFile()
        SaveSettings(Location, Source, "SKIPME")
        Dim job As Integer = New Random().Next(100000, 900000)
        Settings.JobNumber = CStr(job - 1)
        Dim main As frmMain = Forms.frmMain
        main.Show()

        Answering(Function(open) TypeOf open Is frmShowBackupJob AndAlso CType(open, frmShowBackupJob).cmdClose.Enabled,
                  Sub(done) CType(done, frmShowBackupJob).cmdClose.PerformClick(),
                  Sub() main.cmdRunbackup.PerformClick())

        Dim backupSet As String = CheckBackupSet()
        Assert.Equal(CStr(job), File.ReadAllLines(Path.Combine(backupSet, "JobNumber.txt")).Single())
        Assert.Equal(CStr(job), Settings.JobNumber)
        Dim logs As New OCBHomeDataSet.tblLogsDataTable
        Call New OCBHomeDataSetTableAdapters.tblLogsTableAdapter().Fill(logs)
        Assert.Equal(3, logs.Where(Function(row) row.JobNumber = job).Count())
    End Sub

    <Fact>
    Public Sub RunNowBacksUpWithTheSettingsSavedByTheLastRunAndExits()
        Dim home As String = NewFolder()
        RunNow(home)
        Dim userConfig As String = Directory.GetFiles(home, "user.config", SearchOption.AllDirectories).Single()
        Dim config As XDocument = XDocument.Load(userConfig)
        Dim saved As XElement = config.Descendants("One_Click_Backup_Home.My.MySettings").Single()
        Dim values As New Dictionary(Of String, String) From {
            {"BackupPath", Location}, {"CustumPahts", Source}, {"Exceptions", "SKIPME"},
            {"Mydocs", "False"}, {"Desktop", "False"}, {"Fav", "False"}, {"email", "False"}, {"OfficeActivation", "False"}, {"Fonts", "False"}}
        For Each pair As KeyValuePair(Of String, String) In values
            saved.Elements("setting").Where(Function(setting) setting.@name = pair.Key).Remove()
            saved.Add(<setting name=<%= pair.Key %> serializeAs="String"><value><%= pair.Value %></value></setting>)
        Next
        config.Save(userConfig)

        RunNow(home)
        CheckBackupSet()
    End Sub

    ''' <summary>Starts the program as "OneClickBackupHome.exe RunNow" for a user whose home is home, and waits for it to exit.</summary>
    Private Shared Sub RunNow(ByVal home As String)
        Dim start As New ProcessStartInfo("mono", "OneClickBackupHome.exe RunNow") With {.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory, .UseShellExecute = False}
        start.EnvironmentVariables("HOME") = home
        Using run As Process = Process.Start(start)
            Assert.True(run.WaitForExit(120000))
        End Using
    End Sub

    Private Shared Function CallPrivate(ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return GetType(frmShowBackupJob).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(New frmShowBackupJob, args)
    End Function

    <Theory>
    <InlineData(1048576L, "1,024.00 KB")>
    <InlineData(1572864L, "1.50 MB")>
    <InlineData(1073741824L, "1,024.00 MB")>
    <InlineData(1610612736L, "1.50 GB")>
    <InlineData(1649267441664L, "1.50 TB")>
    Public Sub SizesChangeUnitAbovePowersOf1024(ByVal bytes As Long, ByVal shown As String)
        Assert.Equal(shown, CallPrivate("ConvetToTBGBMBKB", bytes))
    End Sub

    <Theory>
    <InlineData(10240L, 0L, "10 KBs")>
    <InlineData(102400L, 10L, "10 KBs")>
    <InlineData(20971520L, 10L, "2.00 MBs")>
    Public Sub SpeedIsKilobytesPerSecondAndZeroSecondsCountsAsOne(ByVal bytes As Long, ByVal seconds As Long, ByVal shown As String)
        Assert.Equal(shown, CallPrivate("SpeedOfTranfer", bytes, seconds))
    End Sub

    <Theory>
    <InlineData(7000, "00:00:7")>
    <InlineData(125000, "00:2:5")>
    <InlineData(3725000, "1:2:5")>
    Public Sub ElapsedTimeShowsSecondsThenMinutesThenHours(ByVal milliseconds As Integer, ByVal shown As String)
        Dim job As New frmShowBackupJob
        GetType(frmShowBackupJob).GetField("BeginPointer", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(job, 1000)
        GetType(frmShowBackupJob).GetField("EndPointer", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(job, 1000 + milliseconds)
        Assert.Equal(shown, job.ElapsedTime())
    End Sub
End Class
