<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogs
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
        Me.components = New System.ComponentModel.Container()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TblLogsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OCBHomeDataSet = New One_Click_Backup_Home.OCBHomeDataSet()
        Me.TblLogsTableAdapter = New One_Click_Backup_Home.OCBHomeDataSetTableAdapters.tblLogsTableAdapter()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.TblErrorsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblErrorsTableAdapter = New One_Click_Backup_Home.OCBHomeDataSetTableAdapters.tblErrorsTableAdapter()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.JobNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SourcePathDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DespathDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobNumberDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SourcepathDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ErrorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblLogsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OCBHomeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblErrorsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.JobNumberDataGridViewTextBoxColumn, Me.DateTimeDataGridViewTextBoxColumn, Me.SourcePathDataGridViewTextBoxColumn, Me.DespathDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.TblLogsBindingSource
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(410, 213)
        Me.DataGridView1.TabIndex = 1
        '
        'TblLogsBindingSource
        '
        Me.TblLogsBindingSource.DataMember = "tblLogs"
        Me.TblLogsBindingSource.DataSource = Me.OCBHomeDataSet
        '
        'OCBHomeDataSet
        '
        Me.OCBHomeDataSet.DataSetName = "OCBHomeDataSet"
        Me.OCBHomeDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblLogsTableAdapter
        '
        Me.TblLogsTableAdapter.ClearBeforeFill = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.JobNumberDataGridViewTextBoxColumn1, Me.SourcepathDataGridViewTextBoxColumn1, Me.ErrorDataGridViewTextBoxColumn})
        Me.DataGridView2.DataSource = Me.TblErrorsBindingSource
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(410, 209)
        Me.DataGridView2.TabIndex = 2
        '
        'TblErrorsBindingSource
        '
        Me.TblErrorsBindingSource.DataMember = "tblErrors"
        Me.TblErrorsBindingSource.DataSource = Me.OCBHomeDataSet
        '
        'TblErrorsTableAdapter
        '
        Me.TblErrorsTableAdapter.ClearBeforeFill = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView2)
        Me.SplitContainer1.Size = New System.Drawing.Size(410, 426)
        Me.SplitContainer1.SplitterDistance = 213
        Me.SplitContainer1.TabIndex = 3
        '
        'JobNumberDataGridViewTextBoxColumn
        '
        Me.JobNumberDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.JobNumberDataGridViewTextBoxColumn.DataPropertyName = "JobNumber"
        Me.JobNumberDataGridViewTextBoxColumn.HeaderText = "JobNumber"
        Me.JobNumberDataGridViewTextBoxColumn.Name = "JobNumberDataGridViewTextBoxColumn"
        Me.JobNumberDataGridViewTextBoxColumn.Width = 86
        '
        'DateTimeDataGridViewTextBoxColumn
        '
        Me.DateTimeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DateTimeDataGridViewTextBoxColumn.DataPropertyName = "DateTime"
        Me.DateTimeDataGridViewTextBoxColumn.HeaderText = "DateTime"
        Me.DateTimeDataGridViewTextBoxColumn.Name = "DateTimeDataGridViewTextBoxColumn"
        Me.DateTimeDataGridViewTextBoxColumn.Width = 78
        '
        'SourcePathDataGridViewTextBoxColumn
        '
        Me.SourcePathDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.SourcePathDataGridViewTextBoxColumn.DataPropertyName = "SourcePath"
        Me.SourcePathDataGridViewTextBoxColumn.HeaderText = "SourcePath"
        Me.SourcePathDataGridViewTextBoxColumn.Name = "SourcePathDataGridViewTextBoxColumn"
        Me.SourcePathDataGridViewTextBoxColumn.Width = 88
        '
        'DespathDataGridViewTextBoxColumn
        '
        Me.DespathDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DespathDataGridViewTextBoxColumn.DataPropertyName = "Despath"
        Me.DespathDataGridViewTextBoxColumn.HeaderText = "Despath"
        Me.DespathDataGridViewTextBoxColumn.Name = "DespathDataGridViewTextBoxColumn"
        Me.DespathDataGridViewTextBoxColumn.Width = 72
        '
        'JobNumberDataGridViewTextBoxColumn1
        '
        Me.JobNumberDataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.JobNumberDataGridViewTextBoxColumn1.DataPropertyName = "JobNumber"
        Me.JobNumberDataGridViewTextBoxColumn1.HeaderText = "JobNumber"
        Me.JobNumberDataGridViewTextBoxColumn1.Name = "JobNumberDataGridViewTextBoxColumn1"
        Me.JobNumberDataGridViewTextBoxColumn1.Width = 86
        '
        'SourcepathDataGridViewTextBoxColumn1
        '
        Me.SourcepathDataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.SourcepathDataGridViewTextBoxColumn1.DataPropertyName = "Sourcepath"
        Me.SourcepathDataGridViewTextBoxColumn1.HeaderText = "Sourcepath"
        Me.SourcepathDataGridViewTextBoxColumn1.Name = "SourcepathDataGridViewTextBoxColumn1"
        Me.SourcepathDataGridViewTextBoxColumn1.Width = 87
        '
        'ErrorDataGridViewTextBoxColumn
        '
        Me.ErrorDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.ErrorDataGridViewTextBoxColumn.DataPropertyName = "Error"
        Me.ErrorDataGridViewTextBoxColumn.HeaderText = "Error"
        Me.ErrorDataGridViewTextBoxColumn.Name = "ErrorDataGridViewTextBoxColumn"
        Me.ErrorDataGridViewTextBoxColumn.Width = 54
        '
        'frmLogs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 426)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmLogs"
        Me.Text = "frmLogs"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblLogsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OCBHomeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblErrorsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents OCBHomeDataSet As One_Click_Backup_Home.OCBHomeDataSet
    Friend WithEvents TblLogsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblLogsTableAdapter As One_Click_Backup_Home.OCBHomeDataSetTableAdapters.tblLogsTableAdapter
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents TblErrorsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblErrorsTableAdapter As One_Click_Backup_Home.OCBHomeDataSetTableAdapters.tblErrorsTableAdapter
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents JobNumberDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateTimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SourcePathDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DespathDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JobNumberDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SourcepathDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ErrorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
