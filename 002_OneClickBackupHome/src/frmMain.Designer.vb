<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExceptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoRetryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbFonts = New System.Windows.Forms.CheckBox()
        Me.cbWindows = New System.Windows.Forms.CheckBox()
        Me.cboffice = New System.Windows.Forms.CheckBox()
        Me.ckbEmail = New System.Windows.Forms.CheckBox()
        Me.ckbFavorites = New System.Windows.Forms.CheckBox()
        Me.ckbDesktop = New System.Windows.Forms.CheckBox()
        Me.ckbMyDocs = New System.Windows.Forms.CheckBox()
        Me.cmdRunbackup = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdAddBackupolders = New System.Windows.Forms.Button()
        Me.cmdDeleteBackupolders = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdSelectBackupLoaction = New System.Windows.Forms.Button()
        Me.txbBackupLoaction = New System.Windows.Forms.TextBox()
        Me.lstBackupFolders = New System.Windows.Forms.ListBox()
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowHideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(624, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CleanUpToolStripMenuItem, Me.ExceptionsToolStripMenuItem, Me.AutoRetryToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'CleanUpToolStripMenuItem
        '
        Me.CleanUpToolStripMenuItem.Name = "CleanUpToolStripMenuItem"
        Me.CleanUpToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CleanUpToolStripMenuItem.Text = "Clean Up"
        '
        'ExceptionsToolStripMenuItem
        '
        Me.ExceptionsToolStripMenuItem.Name = "ExceptionsToolStripMenuItem"
        Me.ExceptionsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExceptionsToolStripMenuItem.Text = "Exceptions"
        '
        'AutoRetryToolStripMenuItem
        '
        Me.AutoRetryToolStripMenuItem.Name = "AutoRetryToolStripMenuItem"
        Me.AutoRetryToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AutoRetryToolStripMenuItem.Text = "Auto Retry"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbFonts)
        Me.GroupBox1.Controls.Add(Me.cbWindows)
        Me.GroupBox1.Controls.Add(Me.cboffice)
        Me.GroupBox1.Controls.Add(Me.ckbEmail)
        Me.GroupBox1.Controls.Add(Me.ckbFavorites)
        Me.GroupBox1.Controls.Add(Me.ckbDesktop)
        Me.GroupBox1.Controls.Add(Me.ckbMyDocs)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 321)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(223, 187)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'cbFonts
        '
        Me.cbFonts.AutoSize = True
        Me.cbFonts.Location = New System.Drawing.Point(7, 163)
        Me.cbFonts.Name = "cbFonts"
        Me.cbFonts.Size = New System.Drawing.Size(52, 17)
        Me.cbFonts.TabIndex = 6
        Me.cbFonts.Text = "Fonts"
        Me.cbFonts.UseVisualStyleBackColor = True
        '
        'cbWindows
        '
        Me.cbWindows.AutoSize = True
        Me.cbWindows.Location = New System.Drawing.Point(7, 139)
        Me.cbWindows.Name = "cbWindows"
        Me.cbWindows.Size = New System.Drawing.Size(120, 17)
        Me.cbWindows.TabIndex = 5
        Me.cbWindows.Text = "Windows Activation"
        Me.cbWindows.UseVisualStyleBackColor = True
        '
        'cboffice
        '
        Me.cboffice.AutoSize = True
        Me.cboffice.Location = New System.Drawing.Point(7, 115)
        Me.cboffice.Name = "cboffice"
        Me.cboffice.Size = New System.Drawing.Size(104, 17)
        Me.cboffice.TabIndex = 4
        Me.cboffice.Text = "Office Activation"
        Me.cboffice.UseVisualStyleBackColor = True
        '
        'ckbEmail
        '
        Me.ckbEmail.AutoSize = True
        Me.ckbEmail.Location = New System.Drawing.Point(7, 91)
        Me.ckbEmail.Name = "ckbEmail"
        Me.ckbEmail.Size = New System.Drawing.Size(211, 17)
        Me.ckbEmail.TabIndex = 3
        Me.ckbEmail.Text = "Outlook Email, Contacts, and Schedule"
        Me.ckbEmail.UseVisualStyleBackColor = True
        '
        'ckbFavorites
        '
        Me.ckbFavorites.AutoSize = True
        Me.ckbFavorites.Location = New System.Drawing.Point(7, 67)
        Me.ckbFavorites.Name = "ckbFavorites"
        Me.ckbFavorites.Size = New System.Drawing.Size(69, 17)
        Me.ckbFavorites.TabIndex = 2
        Me.ckbFavorites.Text = "Favorites"
        Me.ckbFavorites.UseVisualStyleBackColor = True
        '
        'ckbDesktop
        '
        Me.ckbDesktop.AutoSize = True
        Me.ckbDesktop.Location = New System.Drawing.Point(7, 43)
        Me.ckbDesktop.Name = "ckbDesktop"
        Me.ckbDesktop.Size = New System.Drawing.Size(159, 17)
        Me.ckbDesktop.TabIndex = 1
        Me.ckbDesktop.Text = "Desktop Shortcuts and Files"
        Me.ckbDesktop.UseVisualStyleBackColor = True
        '
        'ckbMyDocs
        '
        Me.ckbMyDocs.AutoSize = True
        Me.ckbMyDocs.Location = New System.Drawing.Point(7, 20)
        Me.ckbMyDocs.Name = "ckbMyDocs"
        Me.ckbMyDocs.Size = New System.Drawing.Size(97, 17)
        Me.ckbMyDocs.TabIndex = 0
        Me.ckbMyDocs.Text = "My Documents"
        Me.ckbMyDocs.UseVisualStyleBackColor = True
        '
        'cmdRunbackup
        '
        Me.cmdRunbackup.Location = New System.Drawing.Point(342, 457)
        Me.cmdRunbackup.Name = "cmdRunbackup"
        Me.cmdRunbackup.Size = New System.Drawing.Size(136, 51)
        Me.cmdRunbackup.TabIndex = 3
        Me.cmdRunbackup.Text = "Backup"
        Me.cmdRunbackup.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(484, 457)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(136, 51)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdAddBackupolders
        '
        Me.cmdAddBackupolders.Location = New System.Drawing.Point(12, 111)
        Me.cmdAddBackupolders.Name = "cmdAddBackupolders"
        Me.cmdAddBackupolders.Size = New System.Drawing.Size(75, 23)
        Me.cmdAddBackupolders.TabIndex = 5
        Me.cmdAddBackupolders.Text = "Add"
        Me.cmdAddBackupolders.UseVisualStyleBackColor = True
        '
        'cmdDeleteBackupolders
        '
        Me.cmdDeleteBackupolders.Location = New System.Drawing.Point(93, 111)
        Me.cmdDeleteBackupolders.Name = "cmdDeleteBackupolders"
        Me.cmdDeleteBackupolders.Size = New System.Drawing.Size(75, 23)
        Me.cmdDeleteBackupolders.TabIndex = 6
        Me.cmdDeleteBackupolders.Text = "Delete"
        Me.cmdDeleteBackupolders.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cmdSelectBackupLoaction)
        Me.GroupBox2.Controls.Add(Me.txbBackupLoaction)
        Me.GroupBox2.Location = New System.Drawing.Point(241, 358)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(379, 72)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Settings"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(249, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Select backup Location Ex: H:\  , D:\My Backups\"
        '
        'cmdSelectBackupLoaction
        '
        Me.cmdSelectBackupLoaction.Location = New System.Drawing.Point(223, 40)
        Me.cmdSelectBackupLoaction.Name = "cmdSelectBackupLoaction"
        Me.cmdSelectBackupLoaction.Size = New System.Drawing.Size(75, 23)
        Me.cmdSelectBackupLoaction.TabIndex = 1
        Me.cmdSelectBackupLoaction.Text = "Select"
        Me.cmdSelectBackupLoaction.UseVisualStyleBackColor = True
        '
        'txbBackupLoaction
        '
        Me.txbBackupLoaction.Location = New System.Drawing.Point(6, 40)
        Me.txbBackupLoaction.Name = "txbBackupLoaction"
        Me.txbBackupLoaction.ReadOnly = True
        Me.txbBackupLoaction.Size = New System.Drawing.Size(211, 20)
        Me.txbBackupLoaction.TabIndex = 0
        '
        'lstBackupFolders
        '
        Me.lstBackupFolders.FormattingEnabled = True
        Me.lstBackupFolders.Location = New System.Drawing.Point(12, 140)
        Me.lstBackupFolders.Name = "lstBackupFolders"
        Me.lstBackupFolders.Size = New System.Drawing.Size(608, 173)
        Me.lstBackupFolders.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(94, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(446, 42)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "One Click Backup Home"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(247, 456)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 52)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Restore"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "One Click Backup Home"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowHideToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(134, 26)
        '
        'ShowHideToolStripMenuItem
        '
        Me.ShowHideToolStripMenuItem.Name = "ShowHideToolStripMenuItem"
        Me.ShowHideToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.ShowHideToolStripMenuItem.Text = "Show/Hide"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.floppy
        Me.PictureBox1.Location = New System.Drawing.Point(12, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(76, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'LogsToolStripMenuItem
        '
        Me.LogsToolStripMenuItem.Name = "LogsToolStripMenuItem"
        Me.LogsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LogsToolStripMenuItem.Text = "Logs"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 516)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdDeleteBackupolders)
        Me.Controls.Add(Me.cmdAddBackupolders)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdRunbackup)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lstBackupFolders)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(640, 554)
        Me.MinimumSize = New System.Drawing.Size(640, 554)
        Me.Name = "frmMain"
        Me.Text = "One CLick Backup Home"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdRunbackup As System.Windows.Forms.Button
    Friend WithEvents ckbEmail As System.Windows.Forms.CheckBox
    Friend WithEvents ckbFavorites As System.Windows.Forms.CheckBox
    Friend WithEvents ckbDesktop As System.Windows.Forms.CheckBox
    Friend WithEvents ckbMyDocs As System.Windows.Forms.CheckBox
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdAddBackupolders As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteBackupolders As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdSelectBackupLoaction As System.Windows.Forms.Button
    Friend WithEvents txbBackupLoaction As System.Windows.Forms.TextBox
    Friend WithEvents lstBackupFolders As System.Windows.Forms.ListBox
    Friend WithEvents FolderBrowserDialog2 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowHideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbFonts As System.Windows.Forms.CheckBox
    Friend WithEvents cbWindows As System.Windows.Forms.CheckBox
    Friend WithEvents cboffice As System.Windows.Forms.CheckBox
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CleanUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExceptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoRetryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
