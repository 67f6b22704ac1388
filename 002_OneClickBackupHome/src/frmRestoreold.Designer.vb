<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRestoreold
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRestoreold))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.cbBackups = New System.Windows.Forms.ToolStripComboBox
        Me.StartRestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.cbMyDocs = New System.Windows.Forms.CheckBox
        Me.cbOffice = New System.Windows.Forms.CheckBox
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.cbDesktop = New System.Windows.Forms.CheckBox
        Me.cbWindows = New System.Windows.Forms.CheckBox
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.cbFavorites = New System.Windows.Forms.CheckBox
        Me.cbFonts = New System.Windows.Forms.CheckBox
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer
        Me.cbEmail = New System.Windows.Forms.CheckBox
        Me.clbOtherFolders = New System.Windows.Forms.CheckedListBox
        Me.SplitContainer9 = New System.Windows.Forms.SplitContainer
        Me.pbOverAll = New System.Windows.Forms.ProgressBar
        Me.ProFileCopy1 = New vb_heaven_FileCopyProgressBar.VB_Heaven_Com_FileCopyProgressBar
        Me.lbLogs = New System.Windows.Forms.ListBox
        Me.MenuStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.Panel2.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        Me.SplitContainer9.Panel1.SuspendLayout()
        Me.SplitContainer9.Panel2.SuspendLayout()
        Me.SplitContainer9.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cbBackups, Me.StartRestoreToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(554, 27)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cbBackups
        '
        Me.cbBackups.DropDownWidth = 150
        Me.cbBackups.Name = "cbBackups"
        Me.cbBackups.Size = New System.Drawing.Size(150, 23)
        '
        'StartRestoreToolStripMenuItem
        '
        Me.StartRestoreToolStripMenuItem.Name = "StartRestoreToolStripMenuItem"
        Me.StartRestoreToolStripMenuItem.Size = New System.Drawing.Size(85, 23)
        Me.StartRestoreToolStripMenuItem.Text = "Start Restore"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(37, 23)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 27)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(554, 482)
        Me.SplitContainer1.SplitterDistance = 35
        Me.SplitContainer1.TabIndex = 2
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.cbMyDocs)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.cbOffice)
        Me.SplitContainer2.Size = New System.Drawing.Size(554, 35)
        Me.SplitContainer2.SplitterDistance = 261
        Me.SplitContainer2.TabIndex = 0
        '
        'cbMyDocs
        '
        Me.cbMyDocs.AutoSize = True
        Me.cbMyDocs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbMyDocs.Location = New System.Drawing.Point(0, 0)
        Me.cbMyDocs.Name = "cbMyDocs"
        Me.cbMyDocs.Size = New System.Drawing.Size(261, 35)
        Me.cbMyDocs.TabIndex = 0
        Me.cbMyDocs.Text = "My Documentts"
        Me.cbMyDocs.UseVisualStyleBackColor = True
        '
        'cbOffice
        '
        Me.cbOffice.AutoSize = True
        Me.cbOffice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbOffice.Location = New System.Drawing.Point(0, 0)
        Me.cbOffice.Name = "cbOffice"
        Me.cbOffice.Size = New System.Drawing.Size(289, 35)
        Me.cbOffice.TabIndex = 0
        Me.cbOffice.Text = "Office Activation"
        Me.cbOffice.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer3.Size = New System.Drawing.Size(554, 443)
        Me.SplitContainer3.SplitterDistance = 31
        Me.SplitContainer3.TabIndex = 0
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.cbDesktop)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.cbWindows)
        Me.SplitContainer4.Size = New System.Drawing.Size(554, 31)
        Me.SplitContainer4.SplitterDistance = 263
        Me.SplitContainer4.TabIndex = 0
        '
        'cbDesktop
        '
        Me.cbDesktop.AutoSize = True
        Me.cbDesktop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbDesktop.Location = New System.Drawing.Point(0, 0)
        Me.cbDesktop.Name = "cbDesktop"
        Me.cbDesktop.Size = New System.Drawing.Size(263, 31)
        Me.cbDesktop.TabIndex = 0
        Me.cbDesktop.Text = "Desktop Shortcuts and Files"
        Me.cbDesktop.UseVisualStyleBackColor = True
        '
        'cbWindows
        '
        Me.cbWindows.AutoSize = True
        Me.cbWindows.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbWindows.Location = New System.Drawing.Point(0, 0)
        Me.cbWindows.Name = "cbWindows"
        Me.cbWindows.Size = New System.Drawing.Size(287, 31)
        Me.cbWindows.TabIndex = 0
        Me.cbWindows.Text = "Windows Activation"
        Me.cbWindows.UseVisualStyleBackColor = True
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.SplitContainer6)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer7)
        Me.SplitContainer5.Size = New System.Drawing.Size(554, 408)
        Me.SplitContainer5.SplitterDistance = 36
        Me.SplitContainer5.TabIndex = 0
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.cbFavorites)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.cbFonts)
        Me.SplitContainer6.Size = New System.Drawing.Size(554, 36)
        Me.SplitContainer6.SplitterDistance = 263
        Me.SplitContainer6.TabIndex = 0
        '
        'cbFavorites
        '
        Me.cbFavorites.AutoSize = True
        Me.cbFavorites.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbFavorites.Location = New System.Drawing.Point(0, 0)
        Me.cbFavorites.Name = "cbFavorites"
        Me.cbFavorites.Size = New System.Drawing.Size(263, 36)
        Me.cbFavorites.TabIndex = 0
        Me.cbFavorites.Text = "Favorites"
        Me.cbFavorites.UseVisualStyleBackColor = True
        '
        'cbFonts
        '
        Me.cbFonts.AutoSize = True
        Me.cbFonts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbFonts.Location = New System.Drawing.Point(0, 0)
        Me.cbFonts.Name = "cbFonts"
        Me.cbFonts.Size = New System.Drawing.Size(287, 36)
        Me.cbFonts.TabIndex = 0
        Me.cbFonts.Text = "Fonts"
        Me.cbFonts.UseVisualStyleBackColor = True
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer7.Name = "SplitContainer7"
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.SplitContainer8)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.SplitContainer9)
        Me.SplitContainer7.Size = New System.Drawing.Size(554, 368)
        Me.SplitContainer7.SplitterDistance = 262
        Me.SplitContainer7.TabIndex = 0
        '
        'SplitContainer8
        '
        Me.SplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer8.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.Controls.Add(Me.cbEmail)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.Controls.Add(Me.clbOtherFolders)
        Me.SplitContainer8.Size = New System.Drawing.Size(262, 368)
        Me.SplitContainer8.SplitterDistance = 35
        Me.SplitContainer8.TabIndex = 0
        '
        'cbEmail
        '
        Me.cbEmail.AutoSize = True
        Me.cbEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbEmail.Location = New System.Drawing.Point(0, 0)
        Me.cbEmail.Name = "cbEmail"
        Me.cbEmail.Size = New System.Drawing.Size(262, 35)
        Me.cbEmail.TabIndex = 0
        Me.cbEmail.Text = "Outlook Email, Contacts, and Schedule"
        Me.cbEmail.UseVisualStyleBackColor = True
        '
        'clbOtherFolders
        '
        Me.clbOtherFolders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.clbOtherFolders.FormattingEnabled = True
        Me.clbOtherFolders.Location = New System.Drawing.Point(0, 0)
        Me.clbOtherFolders.Name = "clbOtherFolders"
        Me.clbOtherFolders.Size = New System.Drawing.Size(262, 319)
        Me.clbOtherFolders.TabIndex = 0
        '
        'SplitContainer9
        '
        Me.SplitContainer9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer9.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer9.Name = "SplitContainer9"
        Me.SplitContainer9.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer9.Panel1
        '
        Me.SplitContainer9.Panel1.Controls.Add(Me.pbOverAll)
        Me.SplitContainer9.Panel1.Controls.Add(Me.ProFileCopy1)
        '
        'SplitContainer9.Panel2
        '
        Me.SplitContainer9.Panel2.Controls.Add(Me.lbLogs)
        Me.SplitContainer9.Size = New System.Drawing.Size(288, 368)
        Me.SplitContainer9.SplitterDistance = 47
        Me.SplitContainer9.TabIndex = 1
        '
        'pbOverAll
        '
        Me.pbOverAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.pbOverAll.Location = New System.Drawing.Point(0, 0)
        Me.pbOverAll.Name = "pbOverAll"
        Me.pbOverAll.Size = New System.Drawing.Size(288, 23)
        Me.pbOverAll.TabIndex = 1
        '
        'ProFileCopy1
        '
        Me.ProFileCopy1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProFileCopy1.Location = New System.Drawing.Point(0, 24)
        Me.ProFileCopy1.Message = ""
        Me.ProFileCopy1.Name = "ProFileCopy1"
        Me.ProFileCopy1.Size = New System.Drawing.Size(288, 23)
        Me.ProFileCopy1.TabIndex = 0
        Me.ProFileCopy1.WarnExistsCopy = True
        '
        'lbLogs
        '
        Me.lbLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbLogs.FormattingEnabled = True
        Me.lbLogs.Location = New System.Drawing.Point(0, 0)
        Me.lbLogs.Name = "lbLogs"
        Me.lbLogs.Size = New System.Drawing.Size(288, 316)
        Me.lbLogs.TabIndex = 0
        '
        'frmRestoreold
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 509)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmRestoreold"
        Me.Text = "Restore Manager"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        Me.SplitContainer4.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel1.PerformLayout()
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.Panel2.PerformLayout()
        Me.SplitContainer6.ResumeLayout(False)
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.ResumeLayout(False)
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.Panel1.PerformLayout()
        Me.SplitContainer8.Panel2.ResumeLayout(False)
        Me.SplitContainer8.ResumeLayout(False)
        Me.SplitContainer9.Panel1.ResumeLayout(False)
        Me.SplitContainer9.Panel2.ResumeLayout(False)
        Me.SplitContainer9.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StartRestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer8 As System.Windows.Forms.SplitContainer
    Friend WithEvents cbMyDocs As System.Windows.Forms.CheckBox
    Friend WithEvents cbOffice As System.Windows.Forms.CheckBox
    Friend WithEvents cbDesktop As System.Windows.Forms.CheckBox
    Friend WithEvents cbWindows As System.Windows.Forms.CheckBox
    Friend WithEvents cbFavorites As System.Windows.Forms.CheckBox
    Friend WithEvents cbFonts As System.Windows.Forms.CheckBox
    Friend WithEvents cbEmail As System.Windows.Forms.CheckBox
    Friend WithEvents clbOtherFolders As System.Windows.Forms.CheckedListBox
    Friend WithEvents lbLogs As System.Windows.Forms.ListBox
    Friend WithEvents cbBackups As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents SplitContainer9 As System.Windows.Forms.SplitContainer
    Friend WithEvents pbOverAll As System.Windows.Forms.ProgressBar
    Friend WithEvents ProFileCopy1 As vb_heaven_FileCopyProgressBar.VB_Heaven_Com_FileCopyProgressBar

End Class
