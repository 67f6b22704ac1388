''' <summary>
''' Runs one backup job as soon as the form loads: it sizes the chosen sources, deletes the oldest
''' date-stamped backup folder when the drive lacks space, then copies each source into a new folder
''' named by the current date and time. Load drives it all synchronously through PreBackup, which
''' calls CalcBackupSpace and the recursive CalcSpace, then RunBackupJob and the recursive
''' CopyFoldersFiles. DoEvents calls keep the window painting and let Timer1 and the buttons
''' respond. Field counters are filled by the sizing pass and advanced by the copy pass.
''' UpdateCounters shows those counters on screen.
''' </summary>
Public Class frmShowBackupJob
#Region "Tick counter for timing a backup job"
    ' *********************************************
    ' *     PUT THIS IN A MODULE OR CLASS         *
    ' *     (CALL ... FUNCTION GetTickCount       *
    ' *     RETURNS Long                          *
    ' *********************************************
    Private Function GetTickCount() As Long
        ' Milliseconds since the system started. StartTimer and StopTimer store two readings, and
        ' ElapsedTime divides their difference by 1000 to get whole seconds.
        Return Environment.TickCount
    End Function
#End Region
    ''' <summary>
    ''' These public fields are read but never assigned in this class, so the caller must set them
    ''' before the form is shown; Load starts the job at once and every later step reads them.
    ''' </summary>
    Public ckbMyDocs As CheckBox
    Public ckbDesktop As CheckBox
    Public ckbEmail As CheckBox
    Public ckbFavorites As CheckBox
    Public cbWindows As CheckBox
    Public cbOffice As CheckBox
    Public cbFonts As CheckBox
    ''' <summary>
    ''' Despite its prefix this is a plain path string. PreBackup takes the text before its first
    ''' backslash as the drive to check, so it must start with a drive such as E:.
    ''' </summary>
    Public txtBackupLocation As String
    Public lstBackupLocations As ListBox
    Dim blnRequestCancel As Boolean
    ''' <summary>
    ''' Bytes the job needs, set once by PreBackup; it is the divisor for the byte-based progress
    ''' value set when a file fails.
    ''' </summary>
    Dim objEndcount As Long = 0
    ''' <summary>
    ''' Bytes handled so far, copied or failed, measured against objEndcount.
    ''' </summary>
    Dim objdonecount As Long = 0
    Dim ErrorCount As Long = 0
    ''' <summary>
    ''' Files found by the sizing pass in CalcSpace; UpdateCounters uses it for files left and as
    ''' the progress denominator.
    ''' </summary>
    Dim TotalFileCount As Long = 0
    Dim FilesDoneCount As Long = 0
    ''' <summary>
    ''' Bytes of files reported OK, including files skipped by the exception list; it feeds the
    ''' processed label and the transfer speed.
    ''' </summary>
    Dim SizeProssed As Long = 0
    Dim AutoRetryList As ListBox
    Dim dbAddError As New OCBHomeDataSetTableAdapters.tblErrorsTableAdapter
    Dim dbAddlog As New OCBHomeDataSetTableAdapters.tblLogsTableAdapter
    Dim DateTimeStamp
    Dim UserName As String = My.User.Name
    ''' <summary>
    ''' Read from the settings in Load; it goes into JobNumber.txt and into every database log and
    ''' error row, tying them to this run.
    ''' </summary>
    Dim JobNumber As Integer
    ''' <summary>
    ''' Whole seconds elapsed, written as a side effect of ElapsedTime and used as the divisor for
    ''' the transfer speed.
    ''' </summary>
    Dim FinishedTimeStamp As Long
    ''' <summary>
    ''' Untyped tick readings. An EndPointer of 0 means the job is still running, so ElapsedTime
    ''' measures up to the current tick.
    ''' </summary>
    Dim BeginPointer, EndPointer

    Private Sub frmShowBackupJob_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Load sets this flag before the job starts; clearing it here tells the main form no job
        ' is running, however this form is closed.
        frmMain.IsBackupRunning = False
    End Sub

    Private Sub frmShowBackupJob_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The timer starts before sizing, so the reported time covers the free-space check as well
        ' as the copy.
        Call StartTimer()
        ' Each run takes the next number. Val turns the stored setting into a number, so a value
        ' it cannot read counts as 0 and the job becomes number 1.
        My.Settings.JobNumber = Val(My.Settings.JobNumber) + 1
        JobNumber = My.Settings.JobNumber
        frmMain.IsBackupRunning = True
        ctlCancel.Enabled = True
        ' Close stays off until PreBackup returns, so the button cannot close the window while the
        ' copy loops run inside Load.
        cmdClose.Enabled = False
        blnRequestCancel = False
        ' The whole job runs inside Load. Showing the form first makes it visible before the long
        ' synchronous work starts. DoEvents calls keep it repainting and let the Cancel click
        ' through. Under Mono, Show alone does nothing while Load runs inside ShowDialog; hiding
        ' first lets Show put the window on screen.
        Me.Hide()
        Me.Show()
        lstShowBackupLog.Items.Clear()

        lstShowBackupLog.Items.Add("Checking Free Space. This May Take a Minite Or Two.")
        ' The counters are fields, so they are zeroed here before the sizing pass starts adding to
        ' them.
        objEndcount = 0
        objdonecount = 0
        ErrorCount = 0
        TotalFileCount = 0
        FilesDoneCount = 0
        SizeProssed = 0
        Application.DoEvents()
        ' When frmMain.RunNow is set the job runs with the form hidden, and the form closes itself
        ' once PreBackup returns.
        If frmMain.RunNow = True Then
            Me.Hide()
        End If
        ' PreBackup does all the work, sizing, housekeeping and copying, and returns only when the
        ' job is done or has stopped for lack of space.
        PreBackup()
        cmdClose.Enabled = True
        If frmMain.RunNow = True Then
            Me.Close()
        End If
        If frmMain.Autoshoworhide = True Then
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Adds up the bytes of every file under strPathStart, depth first, and counts each one in
    ''' TotalFileCount. A file that cannot be read is logged and left out; a subfolder that fails is
    ''' logged and the rest are still summed. If listing strPathStart itself fails, the exception
    ''' goes to the caller.
    ''' </summary>
    Private Function CalcSpace(ByVal strPathStart As String) As Long
        Dim s As String
        Dim t As String
        Dim TotalSize As Long = 0
        For Each s In My.Computer.FileSystem.GetFiles(strPathStart)
            Try
                TotalSize += My.Computer.FileSystem.GetFileInfo(s).Length
                TotalFileCount = TotalFileCount + 1
                Application.DoEvents()
            Catch ex As Exception
                lstShowBackupLog.Items.Add(ex.ToString)
            End Try
        Next
        ' If there are child directories
        ' Oh, lets start looking for subdirectories... recurse into each of those...

        For Each t In My.Computer.FileSystem.GetDirectories(strPathStart)
            Try
                TotalSize += CalcSpace(t)
                Application.DoEvents()
            Catch ex As Exception
                lstShowBackupLog.Items.Add(ex.ToString)
            End Try
        Next
        Return TotalSize
    End Function
    ''' <summary>
    ''' Sums the sizes of the sources RunBackupJob will copy, following the same checkboxes, OS
    ''' branches and paths. Each source sits in its own Try with an empty Catch, so a missing folder
    ''' only leaves its size out and the others are still counted.
    ''' </summary>
    Private Function CalcBackupSpace() As Long
        Dim TotalSize As Long = 0
        Try
            Dim OS As String
            OS = My.Computer.Info.OSVersion
            ' Version 5.1.2600 counts only My Documents; every other version also adds Pictures
            ' and Music, matching the folders RunBackupJob creates.
            If OS = "5.1.2600" Then
                Try
                    If ckbMyDocs.Checked = True Then
                        TotalSize += CalcSpace(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
                        Application.DoEvents()
                    End If
                Catch ex As Exception

                End Try
            ElseIf OS = "6.1.7600.0" Then
                Try
                    If ckbMyDocs.Checked = True Then
                        TotalSize += CalcSpace(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
                        TotalSize += CalcSpace(My.Computer.FileSystem.SpecialDirectories.MyPictures)
                        TotalSize += CalcSpace(My.Computer.FileSystem.SpecialDirectories.MyMusic)
                        Application.DoEvents()
                    End If
                Catch ex As Exception

                End Try
            Else
                Try
                    If ckbMyDocs.Checked = True Then
                        TotalSize += CalcSpace(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
                        TotalSize += CalcSpace(My.Computer.FileSystem.SpecialDirectories.MyPictures)
                        TotalSize += CalcSpace(My.Computer.FileSystem.SpecialDirectories.MyMusic)
                        Application.DoEvents()
                    End If
                Catch ex As Exception

                End Try

            End If
        Catch ex As Exception

        End Try
        Try
            If ckbDesktop.Checked = True Then
                TotalSize += CalcSpace(My.Computer.FileSystem.SpecialDirectories.Desktop)
                Application.DoEvents()
            End If
        Catch ex As Exception

        End Try
        Try
            If ckbFavorites.Checked = True Then
                Dim FavFolder As String
                FavFolder = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\User Shell Folders", "Favorites", Nothing)
                TotalSize += CalcSpace(FavFolder)
                Application.DoEvents()
            End If
        Catch ex As Exception

        End Try
        Try
            If ckbEmail.Checked = True Then
                TotalSize += CalcSpace("c:\documents and settings\" & Environment.UserName & "\Local Settings\Application Data\Microsoft\Outlook")
                Application.DoEvents()
            End If
        Catch ex As Exception

        End Try

        Try
            If cbFonts.Checked = True Then
                TotalSize += CalcSpace("C:\WINDOWS\Fonts")
                Application.DoEvents()
            End If
        Catch ex As Exception

        End Try
        Try
            If cbOffice.Checked = True Then
                TotalSize += CalcSpace("C:\Documents and Settings\All Users\Application Data\Microsoft\OFFICE\DATA")
                Application.DoEvents()
            End If
        Catch ex As Exception

        End Try
        Try
            If cbWindows.Checked = True Then
                ' Only this single file's size is added. It is not counted in TotalFileCount, and
                ' its later copy is not counted in FilesDoneCount either.
                TotalSize += My.Computer.FileSystem.GetFileInfo("C:\WINDOWS\System32\wpa.dbl").Length
                Application.DoEvents()
            End If
        Catch ex As Exception

        End Try
        If lstBackupLocations.Items.Count > 0 Then
            Try
                Dim Location As String

                For Each Location In lstBackupLocations.Items
                    ' A location that cannot be read adds nothing, and the later ones are still counted.
                    Try
                        ' The trailing backslash is added only for this count; RunBackupJob reads
                        ' the list again and handles drive roots and folders itself.
                        If Location.EndsWith("\") = False Then Location = Location & "\"
                        TotalSize += CalcSpace(Location)
                        Application.DoEvents()
                    Catch ex As Exception

                    End Try
                Next
            Catch ex As Exception

            End Try
        End If
        Return TotalSize
    End Function

    Private Sub PreBackup()
        Dim SizeNeed As Long = 0

        Dim FreeSpace As Long = 0
        ' The sizing pass also fills TotalFileCount, which UpdateCounters needs for progress
        ' during the copy.
        SizeNeed = CalcBackupSpace()
        objEndcount = SizeNeed
        Dim OldestArray As String()
        Dim OldestDate As String
        Dim OldestFolder As String
        ' Backup folders are named with this same pattern, so the current time is the upper bound
        ' for the oldest-folder search below.
        OldestDate = Date.Now.ToString("yyyy_MM_dd_HH_mm")
        DateTimeStamp = OldestDate
        OldestFolder = ""

        ' Example: E:\Backups\Home splits into E:, Backups and Home, so drive is E: and
        ' GetDriveInfo reports that drive's free bytes.
        Dim LocationParts As String() = Split(txtBackupLocation, "\")
        Dim drive As String = LocationParts(LBound(LocationParts))


        FreeSpace = My.Computer.FileSystem.GetDriveInfo(drive).AvailableFreeSpace
        Dim Fount As Boolean = False
        If SizeNeed > FreeSpace Then
            'Delete Old Backups

            For Each folder As String In My.Computer.FileSystem.GetDirectories(txtBackupLocation)
                OldestArray = Split(folder, IO.Path.DirectorySeparatorChar)
                ' Folder names are compared as strings. A "yyyy_MM_dd_HH_mm" stamp is fixed-width
                ' and zero-padded, so string order is the same as time order. Only backup folders,
                ' named by such a stamp, that sort below the current stamp can become the oldest.
                If OldestArray(UBound(OldestArray)) < OldestDate AndAlso OldestArray(UBound(OldestArray)) Like "####_##_##_##_##" Then
                    Fount = True
                    OldestDate = OldestArray(UBound(OldestArray))
                    OldestFolder = folder

                End If
            Next
            ' Fount stays False when the backup location holds no older backup folder. The job then
            ' stops without copying anything.
            If Fount = False Then
                lstShowBackupLog.Items.Add("Your Backup job exceeds the free space on your backup drive. Please contact you system administer.")
                Exit Sub
            End If
            Dim newsize As Long
            ' This assumes that deleting the single oldest folder frees its full size. At most one
            ' backup is deleted per run.
            ' CalcSpace also counts the old backup's files, which are not part of this job.
            Dim FileCount As Long = TotalFileCount
            ' Example: 10 GB needed, 4 GB free and a 7 GB oldest backup give 11 GB, so that backup
            ' is deleted; with a 5 GB oldest backup the total is 9 GB and the job stops.
            newsize = FreeSpace + CalcSpace(OldestFolder)
            TotalFileCount = FileCount

            If newsize < SizeNeed Then
                lstShowBackupLog.Items.Add("Your Backup job exceeds the free space on your backup drive, even with house keeping.. Please contact you system administer.")
                Exit Sub
            End If
            lstShowBackupLog.Items.Add("Deleting oldest Backup Job, to Make room for the lastest Backup.")

            ' The whole folder and all its contents are removed before any new file is written.
            My.Computer.FileSystem.DeleteDirectory(OldestFolder, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)

        End If
        lbTotalSize.Text = ConvetToTBGBMBKB(SizeNeed)
        Call RunBackupJob()
    End Sub
    ''' <summary>
    ''' Creates the stamped output folder and its text files, then copies each selected source in a
    ''' fixed order: documents, desktop, favorites, Outlook, fonts, Office data, the activation
    ''' file, then the extra locations. The cancel flag is checked before each source, so after a
    ''' confirmed cancel the rest are skipped and the summary is still written.
    ''' </summary>
    Private Sub RunBackupJob()
        'Process Backup once complete

        lstShowBackupLog.Items.Add("Runing Backup Job. This May Take a Minite Or Two.")
        Dim CopyFrom() As String
        Dim SourceFolder As String
        Dim DestFolder As String
        Dim DriveParts As String()
        ' One start entry goes through this log object with its own source name, another through
        ' the static WriteEntry with a different source name.
        Dim myLog As System.Diagnostics.EventLog = New System.Diagnostics.EventLog("Application", _
                    ".", "One Click Backup")
        ' Write a new entry to the event log. 
        System.Diagnostics.EventLog.WriteEntry("One Click Backup Home", _
                    "The Backup Job has Started", System.Diagnostics.EventLogEntryType.Information)

        myLog.WriteEntry("Application start.", System.Diagnostics.EventLogEntryType.Information)
        Dim sCurDir As String, OutputFolder As String
        Dim FileFolder As String
        ' The folder name uses the pattern PreBackup searches for, so a later run can find and
        ' delete it as the oldest backup.
        sCurDir = Date.Now.ToString("yyyy_MM_dd_HH_mm")
        OutputFolder = txtBackupLocation & "\" & sCurDir & "\"
        Dim DestDocument As String
        Dim DestMyPictures As String
        Dim DestMyMusic As String
        Dim DestDesktop As String
        Dim DestFavorites As String
        Dim DestOutlook As String
        Dim DestFonts As String
        Dim DestOffice As String
        Dim DestWindows As String
        DestDocument = OutputFolder & "My_Documents\"
        DestMyPictures = OutputFolder & "My_Documents\Pictures\"
        DestMyMusic = OutputFolder & "My_Documents\Music\"
        DestDesktop = OutputFolder & "Desktop\"
        DestFavorites = OutputFolder & "Favorites\"
        DestOutlook = OutputFolder & "Outlook\"
        DestFonts = OutputFolder & "Fonts\"
        DestOffice = OutputFolder & "Office\"
        DestWindows = OutputFolder & "Windows\"
        My.Computer.FileSystem.CreateDirectory(OutputFolder)

        Dim ssSummaryName As System.IO.StreamWriter
        Dim ssErrorName As System.IO.StreamWriter
        Dim ssJobNumberName As System.IO.StreamWriter

        ' False means each file is created or overwritten, not appended. The summary and error
        ' writers stay open for the whole job and are passed into every CopyFoldersFiles call.
        ssSummaryName = My.Computer.FileSystem.OpenTextFileWriter(OutputFolder & "\Output.txt", False)
        ssErrorName = My.Computer.FileSystem.OpenTextFileWriter(OutputFolder & "\Errors.txt", False)
        ssJobNumberName = My.Computer.FileSystem.OpenTextFileWriter(OutputFolder & "\JobNumber.txt", False)
        ' JobNumber.txt holds only the number, matching the JobNumber in this run's database rows.
        ssJobNumberName.WriteLine(JobNumber)
        ssJobNumberName.Close()

        ' Every source has its own Try with an empty Catch, so a failure in one, such as a missing
        ' folder, leaves that copy partial and moves on to the next source.
        Try
            If ckbMyDocs.Checked = True Then
                If blnRequestCancel = True Then
                    Exit Try
                End If
                Dim OS As String
                OS = My.Computer.Info.OSVersion
                If OS = "5.1.2600" Then
                    My.Computer.FileSystem.CreateDirectory(DestDocument)
                    CopyFoldersFiles(My.Computer.FileSystem.SpecialDirectories.MyDocuments, DestDocument, ssSummaryName, ssErrorName)
                    Application.DoEvents()
                ElseIf OS = "6.1.7600.0" Then
                    My.Computer.FileSystem.CreateDirectory(DestDocument)
                    My.Computer.FileSystem.CreateDirectory(DestMyPictures)
                    My.Computer.FileSystem.CreateDirectory(DestMyMusic)
                    CopyFoldersFiles(My.Computer.FileSystem.SpecialDirectories.MyDocuments, DestDocument, ssSummaryName, ssErrorName)
                    CopyFoldersFiles(My.Computer.FileSystem.SpecialDirectories.MyPictures, DestMyPictures, ssSummaryName, ssErrorName)
                    CopyFoldersFiles(My.Computer.FileSystem.SpecialDirectories.MyMusic, DestMyMusic, ssSummaryName, ssErrorName)
                    Application.DoEvents()
                Else
                    My.Computer.FileSystem.CreateDirectory(DestDocument)
                    My.Computer.FileSystem.CreateDirectory(DestMyPictures)
                    My.Computer.FileSystem.CreateDirectory(DestMyMusic)
                    CopyFoldersFiles(My.Computer.FileSystem.SpecialDirectories.MyDocuments, DestDocument, ssSummaryName, ssErrorName)
                    CopyFoldersFiles(My.Computer.FileSystem.SpecialDirectories.MyPictures, DestMyPictures, ssSummaryName, ssErrorName)
                    CopyFoldersFiles(My.Computer.FileSystem.SpecialDirectories.MyMusic, DestMyMusic, ssSummaryName, ssErrorName)
                    Application.DoEvents()
                End If

            End If
        Catch ex As Exception

        End Try
        Try
            If ckbDesktop.Checked = True Then
                If blnRequestCancel = False Then
                    My.Computer.FileSystem.CreateDirectory(DestDesktop)
                    CopyFoldersFiles(My.Computer.FileSystem.SpecialDirectories.Desktop, DestDesktop, ssSummaryName, ssErrorName)
                    Application.DoEvents()
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            If ckbFavorites.Checked = True Then
                If blnRequestCancel = True Then
                    Exit Try
                End If
                Dim FavFolder As String
                FavFolder = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\User Shell Folders", "Favorites", Nothing)
                My.Computer.FileSystem.CreateDirectory(DestFavorites)
                CopyFoldersFiles(FavFolder, DestFavorites, ssSummaryName, ssErrorName)
                Application.DoEvents()
            End If
        Catch ex As Exception

        End Try

        Try
            If ckbEmail.Checked = True Then
                If blnRequestCancel = True Then
                    Exit Try
                End If
                My.Computer.FileSystem.CreateDirectory(DestOutlook)
                CopyFoldersFiles("c:\documents and settings\" & Environment.UserName & "\Local Settings\Application Data\Microsoft\Outlook", DestOutlook, ssSummaryName, ssErrorName)
                Application.DoEvents()
            End If
        Catch ex As Exception

        End Try


        Try
            If cbFonts.Checked = True Then
                If blnRequestCancel = True Then
                    Exit Try
                End If
                My.Computer.FileSystem.CreateDirectory(DestFonts)
                CopyFoldersFiles("C:\WINDOWS\Fonts", DestFonts, ssSummaryName, ssErrorName)
                Application.DoEvents()
            End If
        Catch ex As Exception

        End Try
        Try
            If cbOffice.Checked = True Then
                If blnRequestCancel = True Then
                    Exit Try
                End If
                My.Computer.FileSystem.CreateDirectory(DestOffice)
                CopyFoldersFiles("C:\Documents and Settings\All Users\Application Data\Microsoft\OFFICE\DATA", DestOffice, ssSummaryName, ssErrorName)
                Application.DoEvents()
            End If
        Catch ex As Exception

        End Try
        Try
            If cbWindows.Checked = True Then
                If blnRequestCancel = False Then
                    My.Computer.FileSystem.CreateDirectory(DestWindows)
                    ' This file is copied directly and only logged as ok; it is not added to the
                    ' file or byte counters.
                    My.Computer.FileSystem.CopyFile("C:\WINDOWS\System32\wpa.dbl", DestWindows & "wpa.dbl")
                    lstShowBackupLog.Items.Add("Windows Activation" & vbTab & "ok")
                    ssSummaryName.WriteLine("Windows Activation" & vbTab & "ok")
                    Application.DoEvents()
                End If
            End If
        Catch ex As Exception

        End Try
        Dim SingleLocation As String
        Try
            ' After a cancel the loop still runs, but Continue For skips every remaining location.
            For Each SingleLocation In lstBackupLocations.Items
                If blnRequestCancel = True Then
                    Continue For
                End If
                Try
                    ' Only a drive root, such as "D:\", ends in ":\"; the whole drive goes to D_Drive.
                    If SingleLocation.EndsWith(":\") Then
                        ' Example: D:\ becomes D:\D:\\, whose first backslash part is D:, so
                        ' DriveParts(0) is D, the target is OutputFolder plus D_Drive and the
                        ' source is D:\.
                        SingleLocation = SingleLocation & SingleLocation & "\"
                        CopyFrom = Split(SingleLocation, "\")
                        DriveParts = Split(CopyFrom(0), ":")
                        DestFolder = OutputFolder & DriveParts(0) & "_Drive"
                        My.Computer.FileSystem.CreateDirectory(DestFolder)
                        SourceFolder = CopyFrom(0) & "\"
                    Else
                        ' Example: C:\Data\Projects\ trims to C:\Data\Projects, whose last part is
                        ' Projects, so it is copied into OutputFolder plus Projects\. Two
                        ' locations with the same last folder name share one target folder.
                        CopyFrom = Split(SingleLocation.TrimEnd("\"c), IO.Path.DirectorySeparatorChar)
                        DestFolder = OutputFolder & CopyFrom(UBound(CopyFrom)) & "\"
                        My.Computer.FileSystem.CreateDirectory(DestFolder)
                        SourceFolder = SingleLocation
                    End If
                    CopyFoldersFiles(SourceFolder, DestFolder, ssSummaryName, ssErrorName)
                Catch ex As Exception
                    ' A location that cannot be read is logged and skipped, and the later ones go on.
                    lstShowBackupLog.Items.Add(SingleLocation & vbTab & "Error: Folder Will Be skipped")
                    ssErrorName.WriteLine("Error " & SingleLocation & ex.ToString)
                    dbAddError.InsertError(JobNumber, SingleLocation, ex.Message)
                End Try
            Next
        Catch ex As Exception

        End Try
        ' StopTimer freezes EndPointer, so every ElapsedTime call below reports the final
        ' duration.
        Me.StopTimer()

        lstShowBackupLog.Items.Add("The Backup Job has Finished.")
        lstShowBackupLog.SelectedIndex = lstShowBackupLog.Items.Count - 1
        FileFolder = vbCrLf & vbCrLf
        ' ElapsedTime is evaluated before SpeedOfTranfer on the next line and refreshes
        ' FinishedTimeStamp, the divisor for the average speed.
        FileFolder = FileFolder + "Time Elapsed: " & Me.ElapsedTime() & vbTab
        FileFolder = FileFolder + "Average Transfer Speed: " & SpeedOfTranfer(SizeProssed, FinishedTimeStamp) & vbCrLf
        ' These counts come from the labels UpdateCounters last set, not from the fields.
        FileFolder = FileFolder + "Errors: " & lbErrorCount.Text & vbTab & "Total Size: " & lbTotalSize.Text & vbCrLf
        FileFolder = FileFolder + "Done: " & lbDoneCount.Text & vbTab & "MB Prossed: " & lbProssed.Text & vbCrLf
        FileFolder = FileFolder + "Total: " & lbTotalCount.Text & vbCrLf
        ' The same totals go to both files, which are closed only here, after every source has
        ' been handled.
        ssSummaryName.WriteLine(FileFolder)
        ssErrorName.WriteLine(FileFolder)

        ssSummaryName.Close()
        ssErrorName.Close()
    End Sub
    ''' <summary>
    ''' Copies every file in SourcePath to DestPath under the same name, then recreates each
    ''' subfolder and recurses into it, so the tree is mirrored depth first. Each file goes to the
    ''' summary and a database log row, or on failure to the error file and an error row, and the
    ''' shared counters advance after each file.
    ''' </summary>
    Private Sub CopyFoldersFiles(ByVal SourcePath As String, ByVal DestPath As String, ByRef swOutput As System.IO.StreamWriter, ByRef swErrors As System.IO.StreamWriter)
        ' Exclusion patterns are |-separated text from the settings, reread for every folder. Each
        ' is matched against the upper-cased full path, so only patterns written in capitals or
        ' without letters can match. Example: .TMP skips C:\Work\a.tmp.
        Dim exceptionsQ() = My.Settings.Exceptions.Split("|")
        Dim SkipCopy As Boolean = False

        Dim CopyFileSize
        Dim f As String
        Dim FileName() As String
        For Each f In My.Computer.FileSystem.GetFiles(SourcePath)
            ' Cancel only sets a flag; it is acted on here, before the next file. Yes leaves this
            ' folder's file loop with the flag still set, so the subfolder loop below and every
            ' caller skip what remains; No clears the flag and copying goes on.
            If blnRequestCancel = True Then
                If MsgBox("Cancel Backup Job?", vbYesNo Or vbDefaultButton2, "Cancel") = vbYes Then
                    ctlCancel.Enabled = False
                    lstShowBackupLog.Items.Add("Backup job canceled my user")
                    swOutput.WriteLine("Backup job canceled my user")
                    Exit For
                Else
                    blnRequestCancel = False
                End If
            End If

            FileName = Split(f, IO.Path.DirectorySeparatorChar)
            Try
                lbFileName.Text = FileName(UBound(FileName))
                CopyFileSize = My.Computer.FileSystem.GetFileInfo(f).Length
                lbFileSize.Text = ConvetToTBGBMBKB(CopyFileSize)
                Application.DoEvents()
                Try
                    For i As Int64 = 0 To UBound(exceptionsQ)
                        ' Empty entries, such as one left by a trailing |, are ignored, since
                        ' every path contains the empty string.
                        If exceptionsQ(i).Length <> 0 Then
                            If UCase(f).Contains(exceptionsQ(i)) Then
                                SkipCopy = True
                            End If
                        End If
                    Next
                Catch ex As Exception
                    swErrors.WriteLine("Error " & ex.ToString)
                End Try
                If SkipCopy = False Then
                    ProFileCopy.FileCopy(f, DestPath & "\" & FileName(UBound(FileName)))
                End If
                ' SkipCopy is declared once per call, not per file. Without this reset, one
                ' excluded file would also skip every later file in the same folder.
                SkipCopy = False
                ' A file skipped by the exception list still gets a log row, an OK line and its
                ' size in the counters, so progress reaches the total CalcSpace counted.
                dbAddlog.InsertLog(JobNumber, Date.Now, f, DestPath & "\" & FileName(UBound(FileName)))
                objdonecount += CopyFileSize

                SizeProssed += CopyFileSize
                FilesDoneCount += 1
                lstShowBackupLog.Items.Add(f & vbTab & "ok")
                swOutput.WriteLine(f & vbTab & "OK")
                Application.DoEvents()
            Catch ex As Exception
                Try
                    lstShowBackupLog.Items.Add(f & vbTab & "Error: File Will Be skipped")


                    ' The failed file's size is still added so the byte count keeps pace with
                    ' objEndcount. This inner Try has its own Catch because the file that just
                    ' failed may fail again here.
                    objdonecount += My.Computer.FileSystem.GetFileInfo(f).Length


                    ' Example: 3 GB handled of 12 GB needed sets 25. UpdateCounters, called just
                    ' after, sets the bar again from file counts.
                    prsBar.Value = objdonecount / objEndcount * 100

                    ErrorCount = ErrorCount + 1
                    dbAddError.InsertError(JobNumber, f, ex.ToString)
                Catch zx As Exception
                    swErrors.WriteLine("Error " & f & zx.ToString)
                End Try
                swErrors.WriteLine("Error " & f & ex.ToString)
                Application.DoEvents()

            End Try

            ' Label and progress updates sit in their own Try, so a failing update never stops the
            ' copy.
            Try
                lstShowBackupLog.SelectedIndex = lstShowBackupLog.Items.Count - 1
                UpdateCounters()
            Catch ex As Exception

            End Try

        Next

        Dim folder As String

        For Each folder In My.Computer.FileSystem.GetDirectories(SourcePath)
            Try
                ' Once a cancel is confirmed, no further subfolder is created or entered.
                If blnRequestCancel = False Then
                    FileName = Split(folder, IO.Path.DirectorySeparatorChar)
                    My.Computer.FileSystem.CreateDirectory(DestPath & "\" & FileName(UBound(FileName)))
                    CopyFoldersFiles(folder, DestPath & "\" & FileName(UBound(FileName)), swOutput, swErrors)
                End If

            Catch ex As Exception
                ' A subfolder whose listing or copy throws is noted in the summary file and as an
                ' error row, and the remaining subfolders still run.
                swOutput.WriteLine("Error " & SourcePath & "folder Will Be skipped")
                dbAddError.InsertError(JobNumber, folder, ex.ToString)

                Application.DoEvents()
            End Try
        Next


    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub ctlCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlCancel.Click
        blnRequestCancel = True
    End Sub
    ''' <summary>
    ''' Rebuilds every counter label and the progress bar from the shared fields; CopyFoldersFiles
    ''' calls it after each file.
    ''' </summary>
    Private Sub UpdateCounters()

        lbErrorCount.Text = ErrorCount
        lbDoneCount.Text = FilesDoneCount
        Dim TotalProssed As Long
        Dim TotalLeft As Long

        TotalProssed = FilesDoneCount + ErrorCount
        lbTotalCount.Text = TotalProssed
        ' Files left is the sizing count minus the files handled, copied or failed.
        TotalLeft = TotalFileCount - TotalProssed

        lbFilesLeftCount.Text = TotalLeft
        lbProssed.Text = ConvetToTBGBMBKB(SizeProssed)

        ' Example: 250 copied and 10 failed of 1000 counted gives 26. When TotalFileCount is 0 or
        ' the result falls outside the bar's range the assignment throws, and the caller's Try
        ' catches it.
        prsBar.Value = (FilesDoneCount + ErrorCount) / (TotalFileCount) * 100
        ' FinishedTimeStamp changes only when ElapsedTime runs, from Timer1_Tick or StopTimer, so
        ' the live speed uses the seconds measured at the last tick.
        lbSpeed.Text = SpeedOfTranfer(SizeProssed, FinishedTimeStamp)
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Picks the largest binary unit the size exceeds and shows two decimals. Example: 1572864
    ''' bytes is over 1048576, giving 1.50 MB; exactly 1048576 is not over it, so it falls to the KB
    ''' case and shows 1024 KB.
    ''' </summary>
    Private Function ConvetToTBGBMBKB(ByVal FileSize As Long)
        Dim Size As String = ""
        Select Case FileSize
            Case Is > 1099511627776

                Size = FormatNumber(FileSize / 1099511627776, 2) & " TB"
            Case Is > 1073741824
                Size = FormatNumber(FileSize / 1073741824, 2) & " GB"
            Case Is > 1048576
                Size = FormatNumber(FileSize / 1048576, 2) & " MB"
            Case Else
                Size = FormatNumber(FileSize / 1024, 2) & " KB"
        End Select
        Return Size
    End Function
    ''' <summary>
    ''' Bytes become KB, then KB per second. Both are Long, so each result is rounded to a whole
    ''' number. Example: 20971520 bytes over 10 s gives 20480 KB, then 2048 KB/s, shown as
    ''' "2.00 MBs".
    ''' </summary>
    Private Function SpeedOfTranfer(ByVal BytesProcessed As Long, ByVal TimeInSecents As Long)
        Dim KBProcessed As Long
        Dim KBPerSecond As Long
        Dim formatName As String
        ' A zero or negative time counts as one second; FinishedTimeStamp stays 0 until
        ' ElapsedTime has measured a full second.
        If TimeInSecents <= 0 Then TimeInSecents = 1
        KBProcessed = FormatNumber(BytesProcessed / 1024, 2)
        KBPerSecond = FormatNumber(KBProcessed / TimeInSecents, 2)

        Select Case KBPerSecond
            ' Thresholds are in KB per second: over 1048576 is shown in GB, over 1024 in MB.
            Case Is > 1048576
                formatName = FormatNumber(KBPerSecond / 1048576, 2) & " GBs"
            Case Is > 1024
                formatName = FormatNumber(KBPerSecond / 1024, 2) & " MBs"
            Case Else
                formatName = KBPerSecond & " KBs"
        End Select
        Return formatName
    End Function

    ''' <summary>
    ''' Hides this form and the main form without stopping the job. The copy loops keep running
    ''' inside Load, and this click is itself handled during one of their DoEvents calls.
    ''' </summary>
    Private Sub cmdHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHide.Click
        frmMain.showorhide = False
        Me.Hide()
        frmMain.Hide()
    End Sub

    ''' <summary>
    ''' Turns the tick difference into whole seconds and formats it as hours, minutes and seconds.
    ''' It also stores those seconds in FinishedTimeStamp, which the speed figures read.
    ''' </summary>
    Function ElapsedTime() As String
        Dim intElapsed As Long, intMinutes As Integer, intSeconds As Integer
        If EndPointer = 0 Then
            intElapsed = GetTickCount() - BeginPointer
        Else
            intElapsed = EndPointer - BeginPointer
        End If
        intElapsed = intElapsed \ 1000
        FinishedTimeStamp = intElapsed
        If intElapsed < 60 Then
            ' Example: 7 s shows as 00:00:7, since the parts are not zero padded.
            ElapsedTime = Format("00:00:" & intElapsed, "")
        Else
            ' Example: 3725 s gives 62 minutes and 5 seconds, then 1 hour and 2 minutes, shown as
            ' "1:2:5" with no zero padding.
            intMinutes = CInt(intElapsed \ 60)
            intSeconds = CInt(intElapsed Mod 60)
            If intMinutes >= 60 Then
                Dim intHours As Integer
                intHours = intMinutes \ 60
                intMinutes = intMinutes Mod 60
                ElapsedTime = Format(intHours & ":" & intMinutes & ":" & intSeconds, "")
            Else
                ElapsedTime = Format("00:" & intMinutes & ":" & intSeconds, "")
            End If
        End If
    End Function
    ''' <summary>
    ''' Called first in Load. The timer's Tick runs only when the long job pumps messages with
    ''' DoEvents.
    ''' </summary>
    Sub StartTimer()
        BeginPointer = GetTickCount()
        EndPointer = 0
        Timer1.Enabled = True
    End Sub
    Sub StopTimer()
        EndPointer = GetTickCount()
        Timer1.Enabled = False

        TimEslapsted.Text = "Time Elapsed: " & ElapsedTime()

    End Sub

    ''' <summary>
    ''' Refreshes the elapsed-time label, and through ElapsedTime the FinishedTimeStamp that
    ''' UpdateCounters uses for the live speed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        My.Application.DoEvents()
        TimEslapsted.Text = "Time Elapsed: " & ElapsedTime()
    End Sub
End Class
