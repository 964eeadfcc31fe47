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

    ''' <summary>
    ''' Declaring the controls WithEvents lets methods attach to their events with Handles clauses.
    ''' Assigning a new object to one of these fields moves those handlers from the old object to
    ''' the new one.
    ''' </summary>
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LvMappingDataSource As System.Windows.Forms.BindingSource
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LvSkillBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents NmDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dollNameDataSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LvDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LvSkillCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LvMappingSkillNameColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents eggSkillMappingBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents eggSkillListBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CodeDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LvSkillGridNameColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Offset As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eggSkillGridMapCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eggSkillGridNameColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents eggSkillGridCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eggSkillGridListNameColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView6 As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridView7 As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CodeDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrainerViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SkillListBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DollNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TrainersDollsGridTypeColumn As System.Windows.Forms.DataGridViewComboBoxColumn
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
    Friend WithEvents ProcFlag8 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProcFlag1 As System.Windows.Forms.DataGridViewCheckBoxColumn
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
    Private skillInfoOffset As Int64
    Private skillTextOffset As Int64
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
    Private skillEffectOffsetList As List(Of UInt32) = Nothing
    ''' <summary>
    ''' A SortedList keeps its keys unique and in ascending order. Adding a key that is already
    ''' present throws an ArgumentException.
    ''' </summary>
    Private skillTextPatternList As SortedList(Of UInt16, Byte) = Nothing
    Private lvSkillMappingOffsetList As List(Of UInt32) = Nothing
    Private lvSkillMappingList As List(Of List(Of LvSkillSet)) = Nothing
    Private eggSkillMappingOffsetList As List(Of EggSkillData) = Nothing
    Private trainerDataList As List(Of TrainerSet) = Nothing
    ''' <summary>
    ''' Keyed by Integer and sorted, with the same duplicate-key rule as skillTextPatternList.
    ''' </summary>
    Private trainersDollList As SortedList(Of Integer, List(Of TrainersDollSet)) = Nothing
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
