<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed when disposing the
        ' component container throws.
        Try
            ' disposing is False when the call comes from the finalizer, and then managed objects
            ' such as the container must not be touched. The container can also be Nothing when
            ' the form holds no components.
            If disposing AndAlso components IsNot Nothing Then
                ' Only components placed in this container are released here. The
                ' MasterBindingSource objects receive it in their constructors in
                ' InitializeComponent, while the grids, menus and other controls are disposed
                ' through the form's control tree by MyBase.Dispose.
                components.Dispose()
            End If
        Finally
            ' This runs on every path and passes on the same flag, so the base class can release
            ' its own resources.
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
        Me.BindingSource1 = New MasterBindingSource(Me.components)
        Me.SkillListBindingSource = New MasterBindingSource(Me.components)
        Me.LvMappingDataSource = New MasterBindingSource(Me.components)
        Me.LvSkillBindingSource = New MasterBindingSource(Me.components)
        Me.eggSkillMappingBindingSource = New MasterBindingSource(Me.components)
        Me.eggSkillListBindingSource = New MasterBindingSource(Me.components)
        Me.TrainerViewBindingSource = New MasterBindingSource(Me.components)
        Me.dollNameDataSource = New MasterBindingSource(Me.components)
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.CodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.skillGridNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SkillGridTextPatternColumn = New LookupComboBoxColumn()
        Me.TextDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SkillGridProcessColumn = New LookupComboBoxColumn()
        Me.MightyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SkillGridTypeColumn = New LookupComboBoxColumn()
        Me.HitRateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PPDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvokeRateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SkillGridTargetTypeColumn = New LookupComboBoxColumn()
        Me.PriorityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProcFlag1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProcFlag2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProcFlag3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProcFlag4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProcFlag5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProcFlag6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProcFlag7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProcFlag8 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ProcessFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SkillGridDependColumn = New LookupComboBoxColumn()
        Me.Unknown12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SkillGridEffectOffsetColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.CodeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LvMappingSkillNameColumn = New LookupComboBoxColumn()
        Me.Offset = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.LvDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LvSkillCodeColumn = New CheckedTextBoxColumn()
        Me.LvSkillGridNameColumn = New LookupComboBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView4 = New AddingDataGridView()
        Me.eggSkillGridMapCodeColumn = New CheckedTextBoxColumn()
        Me.eggSkillGridNameColumn = New LookupComboBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridView5 = New AddingDataGridView()
        Me.eggSkillGridCodeColumn = New CheckedTextBoxColumn()
        Me.eggSkillGridListNameColumn = New LookupComboBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView6 = New System.Windows.Forms.DataGridView()
        Me.CodeDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DataGridView7 = New System.Windows.Forms.DataGridView()
        Me.DollNoDataGridViewTextBoxColumn = New LookupComboBoxColumn()
        Me.TrainersDollsGridTypeColumn = New LookupComboBoxColumn()
        Me.TrainersDollsSkillCode1Column = New CheckedTextBoxColumn()
        Me.TrainersDollsSkill1Column = New LookupComboBoxColumn()
        Me.TrainersDollsSkillCode2Column = New CheckedTextBoxColumn()
        Me.TrainersDollsSkill2Column = New LookupComboBoxColumn()
        Me.TrainersDollsSkillCode3Column = New CheckedTextBoxColumn()
        Me.TrainersDollsSkill3Column = New LookupComboBoxColumn()
        Me.TrainersDollsSkillCode4Column = New CheckedTextBoxColumn()
        Me.TrainersDollsSkill4Column = New LookupComboBoxColumn()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolStripContainer1.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BindingSource1
        '
        Me.BindingSource1.DataSource = GetType(MainWindow.SkillSet)
        '
        'SkillListBindingSource
        '
        Me.SkillListBindingSource.DataSource = Me.BindingSource1
        '
        'LvMappingDataSource
        '
        Me.LvMappingDataSource.DataSource = GetType(MainWindow.LvSkillMapping)
        '
        'LvSkillBindingSource
        '
        Me.LvSkillBindingSource.DataMember = "Skill"
        Me.LvSkillBindingSource.DataSource = Me.LvMappingDataSource
        '
        'eggSkillMappingBindingSource
        '
        Me.eggSkillMappingBindingSource.DataSource = GetType(MainWindow.EggSkillData)
        '
        'eggSkillListBindingSource
        '
        Me.eggSkillListBindingSource.DataMember = "Skill"
        Me.eggSkillListBindingSource.DataSource = Me.eggSkillMappingBindingSource
        '
        'TrainerViewBindingSource
        '
        Me.TrainerViewBindingSource.DataSource = GetType(MainWindow.TrainerView)
        '
        'dollNameDataSource
        '
        Me.dollNameDataSource.DataSource = GetType(MainWindow.DollNameData)
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.BottomToolStripPanel
        '
        Me.ToolStripContainer1.BottomToolStripPanel.Controls.Add(Me.StatusStrip1)
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.TabControl1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(784, 515)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(784, 561)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.MenuStrip1)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(784, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(139, 17)
        Me.ToolStripStatusLabel1.Text = "Rom Data Not Loaded."
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Enabled = False
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(784, 515)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(776, 489)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Skill"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodeDataGridViewTextBoxColumn, Me.skillGridNameColumn, Me.SkillGridTextPatternColumn, Me.TextDataGridViewTextBoxColumn, Me.SkillGridProcessColumn, Me.MightyDataGridViewTextBoxColumn, Me.SkillGridTypeColumn, Me.HitRateDataGridViewTextBoxColumn, Me.PPDataGridViewTextBoxColumn, Me.InvokeRateDataGridViewTextBoxColumn, Me.SkillGridTargetTypeColumn, Me.PriorityDataGridViewTextBoxColumn, Me.ProcFlag1, Me.ProcFlag2, Me.ProcFlag3, Me.ProcFlag4, Me.ProcFlag5, Me.ProcFlag6, Me.ProcFlag7, Me.ProcFlag8, Me.ProcessFlag, Me.Unknown10, Me.SkillGridDependColumn, Me.Unknown12, Me.SkillGridEffectOffsetColumn})
        Me.DataGridView1.DataSource = Me.BindingSource1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(770, 483)
        Me.DataGridView1.TabIndex = 0
        '
        'CodeDataGridViewTextBoxColumn
        '
        Me.CodeDataGridViewTextBoxColumn.DataPropertyName = "Code"
        Me.CodeDataGridViewTextBoxColumn.HeaderText = "Code"
        Me.CodeDataGridViewTextBoxColumn.Name = "CodeDataGridViewTextBoxColumn"
        Me.CodeDataGridViewTextBoxColumn.ReadOnly = True
        Me.CodeDataGridViewTextBoxColumn.Width = 40
        '
        'skillGridNameColumn
        '
        Me.skillGridNameColumn.DataPropertyName = "Name"
        Me.skillGridNameColumn.HeaderText = "Name"
        Me.skillGridNameColumn.Name = "skillGridNameColumn"
        '
        'SkillGridTextPatternColumn
        '
        Me.SkillGridTextPatternColumn.DataPropertyName = "TextPattern"
        Me.SkillGridTextPatternColumn.HeaderText = "TextPattern"
        Me.SkillGridTextPatternColumn.Name = "SkillGridTextPatternColumn"
        '
        'TextDataGridViewTextBoxColumn
        '
        Me.TextDataGridViewTextBoxColumn.DataPropertyName = "Text"
        Me.TextDataGridViewTextBoxColumn.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TextDataGridViewTextBoxColumn.HeaderText = "Text"
        Me.TextDataGridViewTextBoxColumn.Name = "TextDataGridViewTextBoxColumn"
        Me.TextDataGridViewTextBoxColumn.Width = 200
        '
        'SkillGridProcessColumn
        '
        Me.SkillGridProcessColumn.DataPropertyName = "Process"
        Me.SkillGridProcessColumn.HeaderText = "Process"
        Me.SkillGridProcessColumn.Name = "SkillGridProcessColumn"
        Me.SkillGridProcessColumn.Width = 150
        '
        'MightyDataGridViewTextBoxColumn
        '
        Me.MightyDataGridViewTextBoxColumn.DataPropertyName = "Mighty"
        Me.MightyDataGridViewTextBoxColumn.HeaderText = "Mighty"
        Me.MightyDataGridViewTextBoxColumn.Name = "MightyDataGridViewTextBoxColumn"
        Me.MightyDataGridViewTextBoxColumn.Width = 50
        '
        'SkillGridTypeColumn
        '
        Me.SkillGridTypeColumn.DataPropertyName = "Type"
        Me.SkillGridTypeColumn.HeaderText = "Type"
        Me.SkillGridTypeColumn.Name = "SkillGridTypeColumn"
        '
        'HitRateDataGridViewTextBoxColumn
        '
        Me.HitRateDataGridViewTextBoxColumn.DataPropertyName = "HitRate"
        Me.HitRateDataGridViewTextBoxColumn.HeaderText = "HitRate"
        Me.HitRateDataGridViewTextBoxColumn.Name = "HitRateDataGridViewTextBoxColumn"
        Me.HitRateDataGridViewTextBoxColumn.Width = 50
        '
        'PPDataGridViewTextBoxColumn
        '
        Me.PPDataGridViewTextBoxColumn.DataPropertyName = "PP"
        Me.PPDataGridViewTextBoxColumn.HeaderText = "PP"
        Me.PPDataGridViewTextBoxColumn.Name = "PPDataGridViewTextBoxColumn"
        Me.PPDataGridViewTextBoxColumn.Width = 40
        '
        'InvokeRateDataGridViewTextBoxColumn
        '
        Me.InvokeRateDataGridViewTextBoxColumn.DataPropertyName = "InvokeRate"
        Me.InvokeRateDataGridViewTextBoxColumn.HeaderText = "InvokeRate"
        Me.InvokeRateDataGridViewTextBoxColumn.Name = "InvokeRateDataGridViewTextBoxColumn"
        Me.InvokeRateDataGridViewTextBoxColumn.Width = 50
        '
        'SkillGridTargetTypeColumn
        '
        Me.SkillGridTargetTypeColumn.DataPropertyName = "TargetType"
        Me.SkillGridTargetTypeColumn.HeaderText = "TargetType"
        Me.SkillGridTargetTypeColumn.Name = "SkillGridTargetTypeColumn"
        '
        'PriorityDataGridViewTextBoxColumn
        '
        Me.PriorityDataGridViewTextBoxColumn.DataPropertyName = "Priority"
        Me.PriorityDataGridViewTextBoxColumn.HeaderText = "Priority"
        Me.PriorityDataGridViewTextBoxColumn.Name = "PriorityDataGridViewTextBoxColumn"
        Me.PriorityDataGridViewTextBoxColumn.Width = 50
        '
        'ProcFlag1
        '
        Me.ProcFlag1.DataPropertyName = "ProcFlag1"
        Me.ProcFlag1.HeaderText = "DirectAttack"
        Me.ProcFlag1.Name = "ProcFlag1"
        Me.ProcFlag1.ToolTipText = "DirectAttack"
        '
        'ProcFlag2
        '
        Me.ProcFlag2.DataPropertyName = "ProcFlag2"
        Me.ProcFlag2.HeaderText = "MamoruOrMikiri"
        Me.ProcFlag2.Name = "ProcFlag2"
        Me.ProcFlag2.ToolTipText = "MamoruOrMikiri"
        '
        'ProcFlag3
        '
        Me.ProcFlag3.DataPropertyName = "ProcFlag3"
        Me.ProcFlag3.HeaderText = "MagicCoat"
        Me.ProcFlag3.Name = "ProcFlag3"
        Me.ProcFlag3.ToolTipText = "MagicCoat"
        '
        'ProcFlag4
        '
        Me.ProcFlag4.DataPropertyName = "ProcFlag4"
        Me.ProcFlag4.HeaderText = "Yokodori"
        Me.ProcFlag4.Name = "ProcFlag4"
        Me.ProcFlag4.ToolTipText = "Yokodori"
        '
        'ProcFlag5
        '
        Me.ProcFlag5.DataPropertyName = "ProcFlag5"
        Me.ProcFlag5.HeaderText = "Oumugaesi"
        Me.ProcFlag5.Name = "ProcFlag5"
        Me.ProcFlag5.ToolTipText = "Oumugaesi"
        '
        'ProcFlag6
        '
        Me.ProcFlag6.DataPropertyName = "ProcFlag6"
        Me.ProcFlag6.HeaderText = "Oujanosirusi"
        Me.ProcFlag6.Name = "ProcFlag6"
        Me.ProcFlag6.ToolTipText = "Oujanosirusi"
        '
        'ProcFlag7
        '
        Me.ProcFlag7.DataPropertyName = "ProcFlag7"
        Me.ProcFlag7.HeaderText = "unknown7"
        Me.ProcFlag7.Name = "ProcFlag7"
        Me.ProcFlag7.ToolTipText = "unknown7"
        '
        'ProcFlag8
        '
        Me.ProcFlag8.DataPropertyName = "ProcFlag8"
        Me.ProcFlag8.HeaderText = "unknown8"
        Me.ProcFlag8.Name = "ProcFlag8"
        Me.ProcFlag8.ToolTipText = "unknown8"
        '
        'ProcessFlag
        '
        Me.ProcessFlag.DataPropertyName = "ProcessFlag"
        Me.ProcessFlag.HeaderText = "ProcessFlag"
        Me.ProcessFlag.Name = "ProcessFlag"
        '
        'Unknown10
        '
        Me.Unknown10.DataPropertyName = "Unknown10"
        Me.Unknown10.HeaderText = "Unknown10"
        Me.Unknown10.Name = "Unknown10"
        Me.Unknown10.Width = 50
        '
        'SkillGridDependColumn
        '
        Me.SkillGridDependColumn.DataPropertyName = "DependType"
        Me.SkillGridDependColumn.HeaderText = "DependType"
        Me.SkillGridDependColumn.Name = "SkillGridDependColumn"
        '
        'Unknown12
        '
        Me.Unknown12.DataPropertyName = "Unknown12"
        Me.Unknown12.HeaderText = "Unknown12"
        Me.Unknown12.Name = "Unknown12"
        Me.Unknown12.Width = 50
        '
        'SkillGridEffectOffsetColumn
        '
        Me.SkillGridEffectOffsetColumn.DataPropertyName = "EffectOffset"
        Me.SkillGridEffectOffsetColumn.HeaderText = "EffectOffset"
        Me.SkillGridEffectOffsetColumn.Name = "SkillGridEffectOffsetColumn"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(776, 489)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "LvUp Skill"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Size = New System.Drawing.Size(770, 483)
        Me.SplitContainer1.SplitterDistance = 380
        Me.SplitContainer1.TabIndex = 0
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodeDataGridViewTextBoxColumn1, Me.LvMappingSkillNameColumn, Me.Offset})
        Me.DataGridView2.DataSource = Me.LvMappingDataSource
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(0, 12)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowTemplate.Height = 21
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(380, 471)
        Me.DataGridView2.TabIndex = 1
        '
        'CodeDataGridViewTextBoxColumn1
        '
        Me.CodeDataGridViewTextBoxColumn1.DataPropertyName = "Code"
        Me.CodeDataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.CodeDataGridViewTextBoxColumn1.Name = "CodeDataGridViewTextBoxColumn1"
        Me.CodeDataGridViewTextBoxColumn1.ReadOnly = True
        Me.CodeDataGridViewTextBoxColumn1.Width = 50
        '
        'LvMappingSkillNameColumn
        '
        Me.LvMappingSkillNameColumn.DataPropertyName = "Code"
        Me.LvMappingSkillNameColumn.DataSource = Me.dollNameDataSource
        Me.LvMappingSkillNameColumn.DisplayMember = "Name"
        Me.LvMappingSkillNameColumn.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.LvMappingSkillNameColumn.HeaderText = "Name"
        Me.LvMappingSkillNameColumn.Name = "LvMappingSkillNameColumn"
        Me.LvMappingSkillNameColumn.ReadOnly = True
        Me.LvMappingSkillNameColumn.ValueMember = "Code"
        '
        'Offset
        '
        Me.Offset.DataPropertyName = "Offset"
        Me.Offset.HeaderText = "Offset"
        Me.Offset.Name = "Offset"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Doll"
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AutoGenerateColumns = False
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LvDataGridViewTextBoxColumn, Me.LvSkillCodeColumn, Me.LvSkillGridNameColumn})
        Me.DataGridView3.DataSource = Me.LvSkillBindingSource
        Me.DataGridView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView3.Location = New System.Drawing.Point(0, 12)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowTemplate.Height = 21
        Me.DataGridView3.Size = New System.Drawing.Size(386, 471)
        Me.DataGridView3.TabIndex = 1
        '
        'LvDataGridViewTextBoxColumn
        '
        Me.LvDataGridViewTextBoxColumn.DataPropertyName = "Lv"
        Me.LvDataGridViewTextBoxColumn.HeaderText = "Lv"
        Me.LvDataGridViewTextBoxColumn.Name = "LvDataGridViewTextBoxColumn"
        Me.LvDataGridViewTextBoxColumn.Width = 40
        '
        'LvSkillCodeColumn
        '
        Me.LvSkillCodeColumn.DataPropertyName = "SkillCode"
        Me.LvSkillCodeColumn.HeaderText = "Code"
        Me.LvSkillCodeColumn.Name = "LvSkillCodeColumn"
        Me.LvSkillCodeColumn.Width = 50
        '
        'LvSkillGridNameColumn
        '
        Me.LvSkillGridNameColumn.DataPropertyName = "SkillCode"
        Me.LvSkillGridNameColumn.DataSource = Me.SkillListBindingSource
        Me.LvSkillGridNameColumn.DisplayMember = "Name"
        Me.LvSkillGridNameColumn.HeaderText = "Skill"
        Me.LvSkillGridNameColumn.Name = "LvSkillGridNameColumn"
        Me.LvSkillGridNameColumn.ValueMember = "Code"
        Me.LvSkillGridNameColumn.Width = 150
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "LvUp Skill List"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(776, 489)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Egg Skill"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.DataGridView4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridView5)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer2.Size = New System.Drawing.Size(770, 483)
        Me.SplitContainer2.SplitterDistance = 380
        Me.SplitContainer2.TabIndex = 0
        '
        'DataGridView4
        '
        Me.DataGridView4.AutoGenerateColumns = False
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.eggSkillGridMapCodeColumn, Me.eggSkillGridNameColumn})
        Me.DataGridView4.DataSource = Me.eggSkillMappingBindingSource
        Me.DataGridView4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView4.Location = New System.Drawing.Point(0, 12)
        Me.DataGridView4.MultiSelect = False
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.RowTemplate.Height = 21
        Me.DataGridView4.Size = New System.Drawing.Size(380, 471)
        Me.DataGridView4.TabIndex = 1
        '
        'eggSkillGridMapCodeColumn
        '
        Me.eggSkillGridMapCodeColumn.DataPropertyName = "Code"
        Me.eggSkillGridMapCodeColumn.HeaderText = "Code"
        Me.eggSkillGridMapCodeColumn.Name = "eggSkillGridMapCodeColumn"
        Me.eggSkillGridMapCodeColumn.Width = 50
        '
        'eggSkillGridNameColumn
        '
        Me.eggSkillGridNameColumn.DataPropertyName = "Code"
        Me.eggSkillGridNameColumn.DataSource = Me.dollNameDataSource
        Me.eggSkillGridNameColumn.DisplayMember = "Name"
        Me.eggSkillGridNameColumn.HeaderText = "Name"
        Me.eggSkillGridNameColumn.Name = "eggSkillGridNameColumn"
        Me.eggSkillGridNameColumn.ValueMember = "Code"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Doll"
        '
        'DataGridView5
        '
        Me.DataGridView5.AutoGenerateColumns = False
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.eggSkillGridCodeColumn, Me.eggSkillGridListNameColumn})
        Me.DataGridView5.DataSource = Me.eggSkillListBindingSource
        Me.DataGridView5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView5.Location = New System.Drawing.Point(0, 12)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.RowTemplate.Height = 21
        Me.DataGridView5.Size = New System.Drawing.Size(386, 471)
        Me.DataGridView5.TabIndex = 1
        '
        'eggSkillGridCodeColumn
        '
        Me.eggSkillGridCodeColumn.DataPropertyName = "Code"
        Me.eggSkillGridCodeColumn.HeaderText = "Code"
        Me.eggSkillGridCodeColumn.Name = "eggSkillGridCodeColumn"
        Me.eggSkillGridCodeColumn.Width = 50
        '
        'eggSkillGridListNameColumn
        '
        Me.eggSkillGridListNameColumn.DataPropertyName = "Code"
        Me.eggSkillGridListNameColumn.DataSource = Me.SkillListBindingSource
        Me.eggSkillGridListNameColumn.DisplayMember = "Name"
        Me.eggSkillGridListNameColumn.HeaderText = "Skill"
        Me.eggSkillGridListNameColumn.Name = "eggSkillGridListNameColumn"
        Me.eggSkillGridListNameColumn.ValueMember = "Code"
        Me.eggSkillGridListNameColumn.Width = 150
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Egg Skill List"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.SplitContainer3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(776, 489)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Trainers"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.DataGridView6)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label5)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.DataGridView7)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer3.Size = New System.Drawing.Size(770, 483)
        Me.SplitContainer3.SplitterDistance = 200
        Me.SplitContainer3.TabIndex = 0
        '
        'DataGridView6
        '
        Me.DataGridView6.AllowUserToAddRows = False
        Me.DataGridView6.AllowUserToDeleteRows = False
        Me.DataGridView6.AutoGenerateColumns = False
        Me.DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodeDataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.DataGridView6.DataSource = Me.TrainerViewBindingSource
        Me.DataGridView6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView6.Location = New System.Drawing.Point(0, 12)
        Me.DataGridView6.MultiSelect = False
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.ReadOnly = True
        Me.DataGridView6.RowTemplate.Height = 21
        Me.DataGridView6.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView6.Size = New System.Drawing.Size(200, 471)
        Me.DataGridView6.TabIndex = 1
        '
        'CodeDataGridViewTextBoxColumn2
        '
        Me.CodeDataGridViewTextBoxColumn2.DataPropertyName = "Code"
        Me.CodeDataGridViewTextBoxColumn2.HeaderText = "Code"
        Me.CodeDataGridViewTextBoxColumn2.Name = "CodeDataGridViewTextBoxColumn2"
        Me.CodeDataGridViewTextBoxColumn2.ReadOnly = True
        Me.CodeDataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Trainers"
        '
        'DataGridView7
        '
        Me.DataGridView7.AllowUserToAddRows = False
        Me.DataGridView7.AllowUserToDeleteRows = False
        Me.DataGridView7.AutoGenerateColumns = False
        Me.DataGridView7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView7.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DollNoDataGridViewTextBoxColumn, Me.TrainersDollsGridTypeColumn, Me.TrainersDollsSkillCode1Column, Me.TrainersDollsSkill1Column, Me.TrainersDollsSkillCode2Column, Me.TrainersDollsSkill2Column, Me.TrainersDollsSkillCode3Column, Me.TrainersDollsSkill3Column, Me.TrainersDollsSkillCode4Column, Me.TrainersDollsSkill4Column})
        Me.DataGridView7.DataMember = "SkillList"
        Me.DataGridView7.DataSource = Me.TrainerViewBindingSource
        Me.DataGridView7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView7.Location = New System.Drawing.Point(0, 12)
        Me.DataGridView7.Name = "DataGridView7"
        Me.DataGridView7.RowTemplate.Height = 21
        Me.DataGridView7.Size = New System.Drawing.Size(566, 471)
        Me.DataGridView7.TabIndex = 1
        '
        'DollNoDataGridViewTextBoxColumn
        '
        Me.DollNoDataGridViewTextBoxColumn.DataPropertyName = "DollNo"
        Me.DollNoDataGridViewTextBoxColumn.DataSource = Me.dollNameDataSource
        Me.DollNoDataGridViewTextBoxColumn.DisplayMember = "Name"
        Me.DollNoDataGridViewTextBoxColumn.HeaderText = "Doll"
        Me.DollNoDataGridViewTextBoxColumn.Name = "DollNoDataGridViewTextBoxColumn"
        Me.DollNoDataGridViewTextBoxColumn.ValueMember = "Code"
        '
        'TrainersDollsGridTypeColumn
        '
        Me.TrainersDollsGridTypeColumn.DataPropertyName = "Type"
        Me.TrainersDollsGridTypeColumn.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.TrainersDollsGridTypeColumn.HeaderText = "Type"
        Me.TrainersDollsGridTypeColumn.Name = "TrainersDollsGridTypeColumn"
        Me.TrainersDollsGridTypeColumn.ReadOnly = True
        Me.TrainersDollsGridTypeColumn.Width = 60
        '
        'TrainersDollsSkillCode1Column
        '
        Me.TrainersDollsSkillCode1Column.DataPropertyName = "Skill1"
        Me.TrainersDollsSkillCode1Column.HeaderText = "Code1"
        Me.TrainersDollsSkillCode1Column.Name = "TrainersDollsSkillCode1Column"
        Me.TrainersDollsSkillCode1Column.Width = 45
        '
        'TrainersDollsSkill1Column
        '
        Me.TrainersDollsSkill1Column.DataPropertyName = "Skill1"
        Me.TrainersDollsSkill1Column.DataSource = Me.SkillListBindingSource
        Me.TrainersDollsSkill1Column.DisplayMember = "Name"
        Me.TrainersDollsSkill1Column.HeaderText = "Skill1"
        Me.TrainersDollsSkill1Column.Name = "TrainersDollsSkill1Column"
        Me.TrainersDollsSkill1Column.ValueMember = "Code"
        '
        'TrainersDollsSkillCode2Column
        '
        Me.TrainersDollsSkillCode2Column.DataPropertyName = "Skill2"
        Me.TrainersDollsSkillCode2Column.HeaderText = "Code2"
        Me.TrainersDollsSkillCode2Column.Name = "TrainersDollsSkillCode2Column"
        Me.TrainersDollsSkillCode2Column.Width = 45
        '
        'TrainersDollsSkill2Column
        '
        Me.TrainersDollsSkill2Column.DataPropertyName = "Skill2"
        Me.TrainersDollsSkill2Column.DataSource = Me.SkillListBindingSource
        Me.TrainersDollsSkill2Column.DisplayMember = "Name"
        Me.TrainersDollsSkill2Column.HeaderText = "Skill2"
        Me.TrainersDollsSkill2Column.Name = "TrainersDollsSkill2Column"
        Me.TrainersDollsSkill2Column.ValueMember = "Code"
        '
        'TrainersDollsSkillCode3Column
        '
        Me.TrainersDollsSkillCode3Column.DataPropertyName = "Skill3"
        Me.TrainersDollsSkillCode3Column.HeaderText = "Code3"
        Me.TrainersDollsSkillCode3Column.Name = "TrainersDollsSkillCode3Column"
        Me.TrainersDollsSkillCode3Column.Width = 45
        '
        'TrainersDollsSkill3Column
        '
        Me.TrainersDollsSkill3Column.DataPropertyName = "Skill3"
        Me.TrainersDollsSkill3Column.DataSource = Me.SkillListBindingSource
        Me.TrainersDollsSkill3Column.DisplayMember = "Name"
        Me.TrainersDollsSkill3Column.HeaderText = "Skill3"
        Me.TrainersDollsSkill3Column.Name = "TrainersDollsSkill3Column"
        Me.TrainersDollsSkill3Column.ValueMember = "Code"
        '
        'TrainersDollsSkillCode4Column
        '
        Me.TrainersDollsSkillCode4Column.DataPropertyName = "Skill4"
        Me.TrainersDollsSkillCode4Column.HeaderText = "Code4"
        Me.TrainersDollsSkillCode4Column.Name = "TrainersDollsSkillCode4Column"
        Me.TrainersDollsSkillCode4Column.Width = 45
        '
        'TrainersDollsSkill4Column
        '
        Me.TrainersDollsSkill4Column.DataPropertyName = "Skill4"
        Me.TrainersDollsSkill4Column.DataSource = Me.SkillListBindingSource
        Me.TrainersDollsSkill4Column.DisplayMember = "Name"
        Me.TrainersDollsSkill4Column.HeaderText = "Skill4"
        Me.TrainersDollsSkill4Column.Name = "TrainersDollsSkill4Column"
        Me.TrainersDollsSkill4Column.ValueMember = "Code"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Dolls"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripSeparator1, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem1.Text = "&Open Rom..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem2.Text = "&Close Rom"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(177, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersionToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'VersionToolStripMenuItem
        '
        Me.VersionToolStripMenuItem.Name = "VersionToolStripMenuItem"
        Me.VersionToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VersionToolStripMenuItem.Text = "&Version"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "GBA Rom (*.gba)|*.gba"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "GBA Rom (*.gba)|*.gba"
        '
        'MainWindow
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainWindow"
        Me.Text = "SkillEditor"
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.BottomToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Declaring the controls WithEvents lets methods attach to their events with Handles clauses.
    ''' Assigning a new object to one of these fields moves those handlers from the old object to
    ''' the new one.
    ''' </summary>
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Bound to BindingSource1 with AutoGenerateColumns off, so it shows exactly the 25 columns
    ''' passed to AddRange, in that order. A new SkillSet property stays hidden until a column with
    ''' a matching DataPropertyName is added. Users cannot add or delete rows here.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Starts with Enabled set to False, so none of the four tabs (Skill, LvUp Skill, Egg Skill,
    ''' Trainers) accepts input until code sets it to True.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Docked Fill over the 784 by 561 client area, with the menu in its top panel, the status
    ''' strip in its bottom panel and the tab control in its 515-high content panel. 561 minus 515
    ''' leaves 46 pixels, the 24-high menu plus the 22-high status strip.
    ''' </summary>
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The Open Rom item, reachable with Ctrl+O. The Close Rom item, ToolStripMenuItem2, has no
    ''' shortcut.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Ctrl+S reaches this item even while the File menu is closed, because the shortcut is
    ''' registered on the item itself.
    ''' </summary>
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Typed at design time as LvSkillMapping. LvSkillBindingSource uses it as its DataSource with
    ''' DataMember Skill, so DataGridView3 lists the Skill member of whichever row is current here.
    ''' DataGridView2 allows only a single full-row selection, so one doll row at a time drives that
    ''' list.
    ''' </summary>
    Friend WithEvents LvMappingDataSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' SplitterDistance 380 gives the left panel 380 of the 770 pixels. With the default 4-pixel
    ''' splitter the right panel gets 770 - 380 - 4 = 386, which is the width DataGridView3 is
    ''' given.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' Added to its panel after DataGridView2, so it is docked first and takes the top 12 pixels.
    ''' The grid, docked Fill, gets the rest, which is why it starts at y = 12. Reversing the Add
    ''' order would let the grid cover the label.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Re-reads its list whenever the parent's current item changes. With no current item in the
    ''' parent, the detail grid shows no rows.
    ''' </summary>
    Friend WithEvents LvSkillBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents NmDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Typed as DollNameData and used as the Code-to-Name lookup by LvMappingSkillNameColumn,
    ''' eggSkillGridNameColumn and DollNoDataGridViewTextBoxColumn. A bound Code with no matching
    ''' entry here makes the grid raise its DataError event.
    ''' </summary>
    Friend WithEvents dollNameDataSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LvDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Declared as a text box column but created as CheckedTextBoxColumn. It binds the same
    ''' SkillCode property as LvSkillGridNameColumn, so the numeric code and the skill name are two
    ''' views of one value.
    ''' </summary>
    Friend WithEvents LvSkillCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Created as LookupComboBoxColumn, so that type has to derive from DataGridViewComboBoxColumn
    ''' for the assignment in InitializeComponent to work. It is ReadOnly with DisplayStyle Nothing,
    ''' so the doll name appears as plain text and no drop-down is offered.
    ''' </summary>
    Friend WithEvents LvMappingSkillNameColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    ''' <summary>
    ''' Uses the same master-detail chaining as the LvUp pair, through DataMember Skill on
    ''' eggSkillListBindingSource. Both egg grids are AddingDataGridView and keep the default add
    ''' and delete settings, so rows can be added and removed on this tab, unlike on the LvUp tab.
    ''' </summary>
    Friend WithEvents eggSkillMappingBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents eggSkillListBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CodeDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Its DataSource, SkillListBindingSource, is chained to BindingSource1, so the names offered
    ''' come from the same SkillSet items that DataGridView1 edits.
    ''' </summary>
    Friend WithEvents LvSkillGridNameColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Offset As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eggSkillGridMapCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eggSkillGridNameColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents eggSkillGridCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eggSkillGridListNameColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    ''' <summary>
    ''' SplitterDistance 200 leaves 770 - 200 - 4 = 566 pixels for the right panel, which matches
    ''' DataGridView7's width.
    ''' </summary>
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView6 As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Shares TrainerViewBindingSource with DataGridView6 but sets DataMember to SkillList, so it
    ''' shows the list belonging to the trainer row currently selected in DataGridView6.
    ''' </summary>
    Friend WithEvents DataGridView7 As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CodeDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrainerViewBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Chained to BindingSource1 with no DataMember, so it exposes the same SkillSet list. It
    ''' serves only as the lookup list for the skill-name combo columns on the other tabs.
    ''' </summary>
    Friend WithEvents SkillListBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DollNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    ''' <summary>
    ''' InitializeComponent gives this column no DataSource, DisplayMember or ValueMember. Being
    ''' ReadOnly with DisplayStyle Nothing, it shows its value as text only.
    ''' </summary>
    Friend WithEvents TrainersDollsGridTypeColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    ''' <summary>
    ''' Each of Skill1 to Skill4 is bound twice, once by an editable code column and once by the
    ''' name lookup column that follows it in the grid.
    ''' </summary>
    Friend WithEvents TrainersDollsSkillCode1Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrainersDollsSkill1Column As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TrainersDollsSkillCode2Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrainersDollsSkill2Column As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TrainersDollsSkillCode3Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrainersDollsSkill3Column As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TrainersDollsSkillCode4Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrainersDollsSkill4Column As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Both file dialogs filter on *.gba only.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents CodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents skillGridNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SkillGridTextPatternColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TextDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SkillGridProcessColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents MightyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SkillGridTypeColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents HitRateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PPDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvokeRateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SkillGridTargetTypeColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents PriorityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The checkbox columns are declared here in reverse order. What sets their on-screen order is
    ''' the AddRange call, which places ProcFlag1 through ProcFlag8 just after Priority.
    ''' </summary>
    Friend WithEvents ProcFlag8 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' A text column bound to ProcessFlag that sits after the eight ProcFlag checkboxes.
    ''' </summary>
    Friend WithEvents ProcessFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SkillGridDependColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Unknown12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SkillGridEffectOffsetColumn As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Compile-time constant. 20000 fits because a UInt16 holds values from 0 to 65535.
    ''' </summary>
    Private Const dollNoHeader As UInt16 = 20000

    ''' <summary>
    ''' These positions default to zero and only mean something once a ROM image has been read into
    ''' romData.
    ''' </summary>
    Private skillNameOffset As Int64
    ''' <summary>
    ''' Offsets are held as Int64, while skillCount and dollCount are Integer.
    ''' </summary>
    Private skillInfoOffset As Int64
    Private skillTextOffset As Int64
    ''' <summary>
    ''' Holds a length, not a position, even though it shares the Int64 type of the offsets around
    ''' it.
    ''' </summary>
    Private skillTextLength As Int64
    Private skillEffectsOffset As Int64
    Private skillTextPatternOffset As Int64
    Private skillCount As Integer
    Private lvSkillMappingListOffset As Int64
    Private dollCount As Integer
    Private eggSkillMappingOffset As Int64
    Private trainerDataOffset As Int64
    Private namesOffset As Int64

    ''' <summary>
    ''' Every list starts as Nothing, so code that reads one before a ROM has been loaded would
    ''' raise a NullReferenceException.
    ''' </summary>
    Private skillNameList As List(Of String) = Nothing
    Private skillInfoList As List(Of skillInfo) = Nothing
    Private skillTextList As List(Of String) = Nothing
    ''' <summary>
    ''' Holds UInt32 values. Each one converts to Int64 without loss when compared with or assigned
    ''' to the offset fields.
    ''' </summary>
    Private skillEffectOffsetList As List(Of UInt32) = Nothing
    ''' <summary>
    ''' A SortedList keeps its keys unique and in ascending order. Adding a key that is already
    ''' present throws an ArgumentException.
    ''' </summary>
    Private skillTextPatternList As SortedList(Of UInt16, Byte) = Nothing
    Private lvSkillMappingOffsetList As List(Of UInt32) = Nothing
    ''' <summary>
    ''' Nested lists: each outer entry is its own List(Of LvSkillSet), so reaching a single
    ''' LvSkillSet takes two indexes.
    ''' </summary>
    Private lvSkillMappingList As List(Of List(Of LvSkillSet)) = Nothing
    ''' <summary>
    ''' Its element type EggSkillData is the design-time type of eggSkillMappingBindingSource.
    ''' </summary>
    Private eggSkillMappingList As List(Of EggSkillData) = Nothing
    Private trainerDataList As List(Of TrainerSet) = Nothing
    ''' <summary>
    ''' Keyed by Integer and sorted, with the same duplicate-key rule as skillTextPatternList.
    ''' </summary>
    Private trainersDollList As SortedList(Of Integer, List(Of TrainersDollSet)) = Nothing
    ''' <summary>
    ''' SkillSet and LvSkillMapping are the design-time types of BindingSource1 and
    ''' LvMappingDataSource, so these two lists have the shape those grids are bound to.
    ''' </summary>
    Private skillSetList As List(Of SkillSet) = Nothing
    Private lvSkillList As List(Of LvSkillMapping) = Nothing

    ''' <summary>
    ''' Stays Nothing until a file is read, while romDataPath starts as an empty string rather than
    ''' Nothing.
    ''' </summary>
    Private romData As Byte() = Nothing
    Private romDataPath As String = String.Empty


    ''' <summary>
    ''' InitializeComponent has to stay first so the controls exist before anything else in the
    ''' constructor uses them.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


End Class
