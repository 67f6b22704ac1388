<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowBackupJob
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.prsBar = New System.Windows.Forms.ProgressBar
        Me.lstShowBackupLog = New System.Windows.Forms.ListBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.ctlCancel = New System.Windows.Forms.Button
        Me.lbFileName = New System.Windows.Forms.Label
        Me.lbFileSize = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbErrorCount = New System.Windows.Forms.Label
        Me.lbDoneCount = New System.Windows.Forms.Label
        Me.lbTotalCount = New System.Windows.Forms.Label
        Me.lbFilesLeftCount = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbTotalSize = New System.Windows.Forms.Label
        Me.lbProssed = New System.Windows.Forms.Label
        Me.cmdHide = New System.Windows.Forms.Button
        Me.ProFileCopy = New vb_heaven_FileCopyProgressBar.VB_Heaven_Com_FileCopyProgressBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimEslapsted = New System.Windows.Forms.Label
        Me.lbSpeed = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'prsBar
        '
        Me.prsBar.Location = New System.Drawing.Point(12, 17)
        Me.prsBar.Name = "prsBar"
        Me.prsBar.Size = New System.Drawing.Size(410, 23)
        Me.prsBar.Step = 1
        Me.prsBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.prsBar.TabIndex = 4
        '
        'lstShowBackupLog
        '
        Me.lstShowBackupLog.FormattingEnabled = True
        Me.lstShowBackupLog.HorizontalScrollbar = True
        Me.lstShowBackupLog.Location = New System.Drawing.Point(14, 90)
        Me.lstShowBackupLog.Name = "lstShowBackupLog"
        Me.lstShowBackupLog.Size = New System.Drawing.Size(410, 199)
        Me.lstShowBackupLog.TabIndex = 3
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(192, 361)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.Text = "OK"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'ctlCancel
        '
        Me.ctlCancel.Location = New System.Drawing.Point(275, 361)
        Me.ctlCancel.Name = "ctlCancel"
        Me.ctlCancel.Size = New System.Drawing.Size(75, 23)
        Me.ctlCancel.TabIndex = 6
        Me.ctlCancel.Text = "Cancel"
        Me.ctlCancel.UseVisualStyleBackColor = True
        '
        'lbFileName
        '
        Me.lbFileName.AutoSize = True
        Me.lbFileName.Location = New System.Drawing.Point(11, 74)
        Me.lbFileName.Name = "lbFileName"
        Me.lbFileName.Size = New System.Drawing.Size(0, 13)
        Me.lbFileName.TabIndex = 7
        '
        'lbFileSize
        '
        Me.lbFileSize.AutoSize = True
        Me.lbFileSize.Location = New System.Drawing.Point(350, 74)
        Me.lbFileSize.Name = "lbFileSize"
        Me.lbFileSize.Size = New System.Drawing.Size(0, 13)
        Me.lbFileSize.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 322)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Done ="
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(14, 309)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Errors ="
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 335)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Total ="
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 348)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Left  ="
        '
        'lbErrorCount
        '
        Me.lbErrorCount.AutoSize = True
        Me.lbErrorCount.Location = New System.Drawing.Point(64, 309)
        Me.lbErrorCount.Name = "lbErrorCount"
        Me.lbErrorCount.Size = New System.Drawing.Size(13, 13)
        Me.lbErrorCount.TabIndex = 13
        Me.lbErrorCount.Text = "0"
        '
        'lbDoneCount
        '
        Me.lbDoneCount.AutoSize = True
        Me.lbDoneCount.Location = New System.Drawing.Point(64, 322)
        Me.lbDoneCount.Name = "lbDoneCount"
        Me.lbDoneCount.Size = New System.Drawing.Size(13, 13)
        Me.lbDoneCount.TabIndex = 14
        Me.lbDoneCount.Text = "0"
        '
        'lbTotalCount
        '
        Me.lbTotalCount.AutoSize = True
        Me.lbTotalCount.Location = New System.Drawing.Point(64, 335)
        Me.lbTotalCount.Name = "lbTotalCount"
        Me.lbTotalCount.Size = New System.Drawing.Size(13, 13)
        Me.lbTotalCount.TabIndex = 15
        Me.lbTotalCount.Text = "0"
        '
        'lbFilesLeftCount
        '
        Me.lbFilesLeftCount.AutoSize = True
        Me.lbFilesLeftCount.Location = New System.Drawing.Point(64, 348)
        Me.lbFilesLeftCount.Name = "lbFilesLeftCount"
        Me.lbFilesLeftCount.Size = New System.Drawing.Size(13, 13)
        Me.lbFilesLeftCount.TabIndex = 16
        Me.lbFilesLeftCount.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(295, 309)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Total Size ="
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(295, 322)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "MB Prossed ="
        '
        'lbTotalSize
        '
        Me.lbTotalSize.AutoSize = True
        Me.lbTotalSize.Location = New System.Drawing.Point(374, 309)
        Me.lbTotalSize.Name = "lbTotalSize"
        Me.lbTotalSize.Size = New System.Drawing.Size(13, 13)
        Me.lbTotalSize.TabIndex = 19
        Me.lbTotalSize.Text = "0"
        '
        'lbProssed
        '
        Me.lbProssed.AutoSize = True
        Me.lbProssed.Location = New System.Drawing.Point(374, 322)
        Me.lbProssed.Name = "lbProssed"
        Me.lbProssed.Size = New System.Drawing.Size(13, 13)
        Me.lbProssed.TabIndex = 20
        Me.lbProssed.Text = "0"
        '
        'cmdHide
        '
        Me.cmdHide.Location = New System.Drawing.Point(111, 361)
        Me.cmdHide.Name = "cmdHide"
        Me.cmdHide.Size = New System.Drawing.Size(75, 23)
        Me.cmdHide.TabIndex = 21
        Me.cmdHide.Text = "Hide"
        Me.cmdHide.UseVisualStyleBackColor = True
        '
        'ProFileCopy
        '
        Me.ProFileCopy.Location = New System.Drawing.Point(12, 47)
        Me.ProFileCopy.Message = ""
        Me.ProFileCopy.Name = "ProFileCopy"
        Me.ProFileCopy.Size = New System.Drawing.Size(410, 23)
        Me.ProFileCopy.TabIndex = 22
        Me.ProFileCopy.WarnExistsCopy = True
        '
        'TimEslapsted
        '
        Me.TimEslapsted.AutoSize = True
        Me.TimEslapsted.Location = New System.Drawing.Point(14, 296)
        Me.TimEslapsted.Name = "TimEslapsted"
        Me.TimEslapsted.Size = New System.Drawing.Size(122, 13)
        Me.TimEslapsted.TabIndex = 23
        Me.TimEslapsted.Text = "Time Elapsed:  00:00:00"
        '
        'lbSpeed
        '
        Me.lbSpeed.AutoSize = True
        Me.lbSpeed.Location = New System.Drawing.Point(374, 296)
        Me.lbSpeed.Name = "lbSpeed"
        Me.lbSpeed.Size = New System.Drawing.Size(13, 13)
        Me.lbSpeed.TabIndex = 24
        Me.lbSpeed.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(276, 296)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Transfer Speed = "
        '
        'frmShowBackupJob
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 397)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbSpeed)
        Me.Controls.Add(Me.TimEslapsted)
        Me.Controls.Add(Me.ProFileCopy)
        Me.Controls.Add(Me.cmdHide)
        Me.Controls.Add(Me.lbProssed)
        Me.Controls.Add(Me.lbTotalSize)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lbFilesLeftCount)
        Me.Controls.Add(Me.lbTotalCount)
        Me.Controls.Add(Me.lbDoneCount)
        Me.Controls.Add(Me.lbErrorCount)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbFileSize)
        Me.Controls.Add(Me.lbFileName)
        Me.Controls.Add(Me.ctlCancel)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.prsBar)
        Me.Controls.Add(Me.lstShowBackupLog)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(441, 403)
        Me.Name = "frmShowBackupJob"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Status"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents prsBar As System.Windows.Forms.ProgressBar
    Friend WithEvents lstShowBackupLog As System.Windows.Forms.ListBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents ctlCancel As System.Windows.Forms.Button
    Friend WithEvents lbFileName As System.Windows.Forms.Label
    Friend WithEvents lbFileSize As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbErrorCount As System.Windows.Forms.Label
    Friend WithEvents lbDoneCount As System.Windows.Forms.Label
    Friend WithEvents lbTotalCount As System.Windows.Forms.Label
    Friend WithEvents lbFilesLeftCount As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbTotalSize As System.Windows.Forms.Label
    Friend WithEvents lbProssed As System.Windows.Forms.Label
    Friend WithEvents cmdHide As System.Windows.Forms.Button
    Friend WithEvents ProFileCopy As vb_heaven_FileCopyProgressBar.VB_Heaven_Com_FileCopyProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TimEslapsted As System.Windows.Forms.Label
    Friend WithEvents lbSpeed As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
