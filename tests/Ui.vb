Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the windows as a user's clicks do: modal windows are answered from a timer on the test's
''' thread, and waits pump that thread's messages.
''' </summary>
Friend Module Ui

    Friend ReadOnly Property Forms As One_Click_Backup_Home.My.MyProject.MyForms
        Get
            Return One_Click_Backup_Home.My.MyProject.Forms
        End Get
    End Property

    Friend ReadOnly Property Settings As One_Click_Backup_Home.My.MySettings
        Get
            Return One_Click_Backup_Home.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Sets the saved settings as a user with nothing ticked would have them.</summary>
    Friend Sub SaveSettings(ByVal backupPath As String, ByVal custumPahts As String, Optional ByVal exceptions As String = "")
        With Settings
            .Mydocs = False : .Desktop = False : .Fav = False : .email = False : .OfficeActivation = False : .Fonts = False
            .BackupPath = backupPath : .CustumPahts = custumPahts : .Exceptions = exceptions
        End With
    End Sub

    Friend Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ocbh-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    Friend Sub WriteFile(ByVal path As String, ByVal text As String)
        Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        File.WriteAllText(path, text)
    End Sub

    ''' <summary>Pumps messages until done() holds, 30 seconds at the most.</summary>
    Friend Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim started As Integer = Environment.TickCount
        While Not done() AndAlso Environment.TickCount - started < 30000
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Assert.True(done())
    End Sub

    ''' <summary>While action runs, hands each open form that matches to answer, once.</summary>
    Friend Sub Answering(ByVal matches As Func(Of Form, Boolean), ByVal answer As Action(Of Form), ByVal action As Action)
        Dim answered As New List(Of Form)
        Using timer As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If Not answered.Contains(open) AndAlso matches(open) Then
                                               answered.Add(open)
                                               answer(open)
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
    End Sub

    ''' <summary>Clicks the button named button on each message box that action shows; gives back their texts.</summary>
    Friend Function AnsweringMessageBoxes(ByVal button As String, ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Answering(Function(open) open.GetType().Name = "MessageBoxForm",
                  Sub(box)
                      texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                      box.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                  End Sub, action)
        Return texts
    End Function
End Module
