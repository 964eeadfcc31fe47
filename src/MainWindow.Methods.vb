' Edits tables inside a loaded ROM image through a form. On startup the form reads table offsets
' and counts from application settings, fills the drop-down columns of the move grid, and binds
' the grids to lists the form owns. SkillSet objects read and write those shared lists by move
' code, so a grid edit changes the same data that SaveRomData later writes out. Saving copies the
' whole loaded image into the output file, then seeks to each table's offset and overwrites that
' table from the lists. A failed load or any grid data error falls back to the close handler,
' which empties the grid and clears the loaded image and path.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Globalization

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Method"

#Region "DataGridView value validator"
    ''' <summary>
    ''' Only the four skill code columns are checked; cells in any other column always pass. A value
    ''' must be one to three digits and below skillCount, or the edit is cancelled and focus stays
    ''' in the cell. With skillCount 355, "354" passes, while "355", "1234" and "12a" fail. OrElse
    ''' stops at the regex test, so Int32.Parse only ever sees one to three digits and cannot throw
    ''' or overflow.
    ''' </summary>
    Private Sub DataGridView7_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView7.CellValidating
        Dim gridView As DataGridView = DirectCast(sender, DataGridView)
        If gridView.Columns( e.ColumnIndex ).Name = "TrainersDollsSkillCode1Column" _
         OrElse gridView.Columns( e.ColumnIndex ).Name = "TrainersDollsSkillCode2Column" _
         OrElse gridView.Columns( e.ColumnIndex ).Name = "TrainersDollsSkillCode3Column" _
         OrElse gridView.Columns( e.ColumnIndex ).Name = "TrainersDollsSkillCode4Column" Then
            If (Not Regex.IsMatch( CStr(e.FormattedValue), "^\d{1,3}$")) _
             OrElse skillCount <= Int32.Parse( CStr( e.FormattedValue)) Then
                e.Cancel = True
            End If
        End If
    End Sub
#End Region

#Region "Window Event"
    'First Load Program
    Private Sub MainWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Application Setting Load
        skillNameOffset = Int64.Parse(My.Settings.skillNameOffset, NumberStyles.HexNumber)
        ' Each offset setting is a hexadecimal string with no prefix, which NumberStyles.HexNumber
        ' turns into an Int64, so "1F0" gives 496. A "0x" prefix or a non-hex digit makes Parse
        ' throw inside Load.
        skillInfoOffset = Int64.Parse(My.Settings.skillInfoOffset, NumberStyles.HexNumber)
        skillTextOffset = Int64.Parse(My.Settings.skillTextOffset, NumberStyles.HexNumber)
        skillEffectsOffset = Int64.Parse(My.Settings.skillEffectsOffset, NumberStyles.HexNumber)
        skillTextPatternOffset = Int64.Parse(My.Settings.skillTextPatternOffset, NumberStyles.HexNumber)
        ' skillCount is the upper bound the skill code validator checks against, and dollCount
        ' bounds the per-doll loop when the level-up lists are saved.
        skillCount = My.Settings.skillCount
        lvSkillMappingListOffset = Int64.Parse(My.Settings.lvSkillMappingListOffset, NumberStyles.HexNumber)
        dollCount = My.Settings.dollCount
        eggSkillMappingOffset = Int64.Parse(My.Settings.eggSkillMappingOffset, NumberStyles.HexNumber)
        trainerDataOffset = Int64.Parse( My.Settings.trainerDataOffset, NumberStyles.HexNumber)
        namesOffset = Int64.Parse(My.Settings.namesOffset, NumberStyles.HexNumber)
        ' skillTextLength is the length argument given to the converter for every move text on
        ' save.
        skillTextLength = My.Settings.skillTextLength

        'Init Skill Edit DataGridView
        initSkillGridComboBoxList()

        ' The trainers' dolls grid gets its drop-down list here, next to the move grid's lists.
        initTrainersDollsTypeList()

        'DataGridView DataSource Generate
        skillSetList = New List(Of MainWindow.SkillSet)()
        ' The move grid is bound to an empty list before any ROM is open; the close handler
        ' empties this same list instance and rebinds it.
        BindingSource1.DataSource = skillSetList

        lvSkillList = New List(Of LvSkillMapping)()
        LvMappingDataSource.DataSource = lvSkillList

    End Sub

    'init Skill Edit
    Private Sub initSkillGridComboBoxList()
        ' Every drop-down column gets a DataTable with a Display and a Value column, so the grid
        ' stores the Value in the bound property and shows the matching Display text.
        initTargetTypeList()

        initTypeList()

        initDependList()

        initTextPatternList()

        initSkillPatternList()
    End Sub

    Private Sub initTargetTypeList()
        Dim dt As New DataTable("TargetTable")

        With dt
            dt.Columns.Add("Display", GetType(System.String))
            ' The Value column has the enum type so that table entries compare equal to the
            ' skillInfo.Target values held in the bound TargetType property.
            dt.Columns.Add("Value", GetType(skillInfo.Target))

            dt.Rows.Add(New Object() {"敵１体", skillInfo.Target.enemyOne})
            dt.Rows.Add(New Object() {"選択不可", skillInfo.Target.noSelect})
            dt.Rows.Add(New Object() {"誰か１体", skillInfo.Target.anyOne})
            dt.Rows.Add(New Object() {"相手どちらか", skillInfo.Target.enemySumeOne})
            dt.Rows.Add(New Object() {"相手２体", skillInfo.Target.enemyDual})
            dt.Rows.Add(New Object() {"自分自身", skillInfo.Target.self})
            dt.Rows.Add(New Object() {"全体", skillInfo.Target.all})
            dt.Rows.Add(New Object() {"相手の場", skillInfo.Target.field})
            dt.Rows.Add(New Object() {"不明", skillInfo.Target.unknown})
        End With

        SkillGridTargetTypeColumn.DataSource = dt
        SkillGridTargetTypeColumn.ValueMember = "Value"
        SkillGridTargetTypeColumn.DisplayMember = "Display"
    End Sub

    Private Sub initTypeList()
        Dim dt As New DataTable("TypeTable")

        With dt
            dt.Columns.Add("Display", GetType(System.String))
            ' The Integer literals below are converted to Byte by the DataTable when rows are
            ' added. The number in front of each label equals its Value, 0 to 17.
            dt.Columns.Add("Value", GetType(System.Byte))

            dt.Rows.Add(New Object() {"00:ノーマル", 0})
            dt.Rows.Add(New Object() {"01:格闘", 1})
            dt.Rows.Add(New Object() {"02:飛行", 2})
            dt.Rows.Add(New Object() {"03:毒", 3})
            dt.Rows.Add(New Object() {"04:地面", 4})
            dt.Rows.Add(New Object() {"05:岩", 5})
            dt.Rows.Add(New Object() {"06:虫", 6})
            dt.Rows.Add(New Object() {"07:ゴースト", 7})
            dt.Rows.Add(New Object() {"08:鋼", 8})
            dt.Rows.Add(New Object() {"09:不明", 9})
            dt.Rows.Add(New Object() {"10:火", 10})
            dt.Rows.Add(New Object() {"11:水", 11})
            dt.Rows.Add(New Object() {"12:草", 12})
            dt.Rows.Add(New Object() {"13:電気", 13})
            dt.Rows.Add(New Object() {"14:エスパー", 14})
            dt.Rows.Add(New Object() {"15:氷", 15})
            dt.Rows.Add(New Object() {"16:ドラゴン", 16})
            dt.Rows.Add(New Object() {"17:悪", 17})
        End With

        SkillGridTypeColumn.DataSource = dt
        SkillGridTypeColumn.ValueMember = "Value"
        SkillGridTypeColumn.DisplayMember = "Display"
    End Sub

    Private Sub initDependList()
        Dim dt As New DataTable("DependTable")

        With dt
            dt.Columns.Add("Display", GetType(System.String))
            ' Value is typed as skillInfo.Depend, so the four entries match the enum values
            ' directly.
            dt.Columns.Add("Value", GetType(skillInfo.Depend))

            dt.Rows.Add(New Object() {"0:物理", skillInfo.Depend.Physics})
            dt.Rows.Add(New Object() {"1:特殊", skillInfo.Depend.Special})
            dt.Rows.Add(New Object() {"2:変化", skillInfo.Depend.Change})
            dt.Rows.Add(New Object() {"3:不明", skillInfo.Depend.Unkown})
        End With

        SkillGridDependColumn.DataSource = dt
        SkillGridDependColumn.ValueMember = "Value"
        SkillGridDependColumn.DisplayMember = "Display"
    End Sub

    Private Sub initTextPatternList()
        Dim dt As New DataTable("TextPatternTable")

        With dt
            .Columns.Add("Display", GetType(System.String))
            ' Five text patterns, values 0 to 4; any other byte in a cell has no matching entry.
            .Columns.Add("Value", GetType(System.Byte))

            .Rows.Add(New Object() {"を　つかった！", 0})
            .Rows.Add(New Object() {"した！", 1})
            .Rows.Add(New Object() {"を　した！", 2})
            .Rows.Add(New Object() {"こうげき！", 3})
            .Rows.Add(New Object() {"！", 4})
        End With

        SkillGridTextPatternColumn.DataSource = dt
        SkillGridTextPatternColumn.ValueMember = "Value"
        SkillGridTextPatternColumn.DisplayMember = "Display"
    End Sub

    Private Sub initSkillPatternList()
        Dim dt As New DataTable("TextPatternTable")

        dt.Columns.Add("Display", GetType(System.String))
        dt.Columns.Add("Value", GetType(System.Byte))
        ' The path is relative, so Effects.ini is looked up in the process's current directory,
        ' not beside the executable.
        If IO.File.Exists("Effects.ini") Then
            ' Code page 932 is Shift-JIS, so the file must be saved in that encoding for the
            ' Japanese labels to read correctly.
            Using sr As StreamReader = New StreamReader("Effects.ini", Encoding.GetEncoding(932))
                ' Exactly 256 rows are always built, one per possible byte value, so any Process
                ' byte read from the ROM has an entry to show.
                For i As Integer = 0 To 255
                    ' Peek returning a negative number means the file has no more lines. From
                    ' there on, each value gets its zero-padded number as a label, so 7 becomes
                    ' "007-" plus the undefined suffix.
                    If sr.Peek() < 0 Then
                        dt.Rows.Add(New Object() {i.ToString("000") & "-未定義", CByte(i)})
                    Else
                        ' Line n of the file is used as is for value n; lines past the 256th are
                        ' never read.
                        dt.Rows.Add(New Object() {sr.ReadLine(), CByte(i)})
                    End If
                Next
            End Using
        Else
            ' Without the file, every value is labelled only by its zero-padded number and the
            ' unknown suffix.
            For i As Integer = 0 To 255
                dt.Rows.Add(New Object() {i.ToString("000") & "-不明", CByte(i)})
            Next
        End If
        SkillGridProcessColumn.DataSource = dt
        SkillGridProcessColumn.ValueMember = "Value"
        SkillGridProcessColumn.DisplayMember = "Display"
    End Sub

    ''' <summary>
    ''' Four values carry two labels in turn: 0 and 2 share the first label, and 1 and 3 share the
    ''' second. Because the Values stay distinct, all four bytes can still be chosen and kept.
    ''' </summary>
    Private Sub initTrainersDollsTypeList()
        Dim dt As New DataTable("TrainerTypeTable")

        With dt
            .Columns.Add("Display", GetType(System.String))
            .Columns.Add("Value", GetType(System.Byte))

            .Rows.Add(New Object() {"不可能", 0})
            .Rows.Add(New Object() {"可能", 1})
            .Rows.Add(New Object() {"不可能", 2})
            .Rows.Add(New Object() {"可能", 3})
        End With

        TrainersDollsGridTypeColumn.DataSource = dt
        TrainersDollsGridTypeColumn.ValueMember = "Value"
        TrainersDollsGridTypeColumn.DisplayMember = "Display"
    End Sub

    'About information
    Private Sub VersionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles VersionToolStripMenuItem.Click
        MessageBox.Show("Version:" + My.Application.Info.Version.ToString + Chr(13) + Chr(10) + _
         My.Application.Info.Copyright, "Version Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    'Exit Application
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    'Close Rom Data
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' The moves grid is emptied, and its tab shown, before the tabs are disabled and repainted:
        ' after a failed load its rows would read move lists that are only partly filled.
        skillSetList.Clear()
        ' ResetBindings(False) makes the grid re-read the now empty list; False says the list's
        ' properties themselves have not changed.
        BindingSource1.ResetBindings(False)
        Me.TabControl1.SelectTab(0)
        Me.TabControl1.Enabled = False
        ' Once romData is Nothing, any save throws in SaveRomData, and the save handlers then show
        ' the failure status.
        romData = Nothing
        romDataPath = String.Empty
        ToolStripStatusLabel1.Text = "Rom Data Not Loaded."
    End Sub

    'Load Rom Data
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' After a load, the dialog opens on the last file used.
        If 0 < romDataPath.Length Then
            OpenFileDialog1.FileName = romDataPath
        End If

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                LoadRomData(OpenFileDialog1.FileName)
            Catch ex As Exception
                ' Any exception from loading runs the close handler with the same sender and
                ' arguments, which leaves the form in the not-loaded state; the exception is not
                ' shown to the user.
                ToolStripMenuItem2_Click(sender, e)
            End Try
        End If
    End Sub

    'Save As Rom Data
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                SaveRomData(SaveFileDialog1.FileName)
                ' Success is reported only when SaveRomData returns without throwing; any
                ' exception shows the failure text instead.
                ToolStripStatusLabel1.Text = "Success! Rom Data Saveing."
            Catch ex As Exception
                ToolStripStatusLabel1.Text = "Feild Rom Data Saveing."
            End Try
        End If
    End Sub

    'Save Rom Data
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Try
            ' Saving writes back to the path of the last load. With nothing loaded, romData is
            ' Nothing and SaveRomData throws before it opens any file.
            SaveRomData(romDataPath)
            ToolStripStatusLabel1.Text = "Success! Rom Data Saveing."
        Catch ex As Exception
            ToolStripStatusLabel1.Text = "Feild Rom Data Saveing."
        End Try
    End Sub

    ''' <summary>
    ''' Requires a loaded image. Tables are written in a fixed order, each starting at its own
    ''' configured offset, so where two regions overlap the later write wins.
    ''' </summary>
    Private Sub SaveRomData(ByVal filename As String)
        If romData Is Nothing Then
            Throw New ApplicationException("No Load Rom Data.")
        End If

        ' FileMode.Create truncates an existing file. Disposing the writer at the end of the Using
        ' block also closes the FileStream it wraps.
        Using bw As BinaryWriter = New BinaryWriter(New FileStream(filename, FileMode.Create, FileAccess.Write))
            ' The full image goes first, so every byte outside the tables below keeps its loaded
            ' value. The file is as long as the image unless a table write runs past its end.
            bw.Write(romData)
            bw.Seek(0, SeekOrigin.Begin)

            Dim pmbc As PocketMonsterBinaryConverter = New PocketMonsterBinaryConverter

#Region "SkillName"
            bw.Seek(skillNameOffset, SeekOrigin.Begin)
            ' Names are written in list order, so a name's index in skillNameList is its move
            ' code; each is encoded with a length argument of 8.
            For Each name As String In skillNameList
                bw.Write(pmbc.GetBytes(name, 8))
            Next
#End Region

#Region "Skill Info"
            bw.Seek(skillInfoOffset, SeekOrigin.Begin)
            ' The three fields of each entry are written back to back, and entries follow one
            ' another with nothing between them.
            For Each info In skillInfoList
                bw.Write(info.i)
                bw.Write(info.ii)
                bw.Write(info.iii)
            Next
#End Region

#Region "Skill Text"
            bw.Seek(skillTextOffset, SeekOrigin.Begin)
            For Each text As String In skillTextList
                bw.Write(pmbc.GetBytes(text, skillTextLength))
            Next
#End Region

#Region "Skill Effect"
            bw.Seek(skillEffectsOffset, SeekOrigin.Begin)
            ' The effect offsets are written as one contiguous run in list order.
            For Each EffectOffset In skillEffectOffsetList
                bw.Write(EffectOffset)
            Next
#End Region

#Region "Skill Text Pattern"
            bw.Seek(skillTextPatternOffset, SeekOrigin.Begin)
            ' Four groups are written, 0 to 3. For group i, every key whose value is i is written
            ' in list order, followed by the 2-byte zero. With keys A→0, B→1, C→0 the output is A,
            ' C, 0, then B, 0, then 0 and 0 for the two empty groups.
            For i As Byte = 0 To 3
                For Counter As Integer = 0 To skillTextPatternList.Count - 1
                    If skillTextPatternList.Values(Counter) = i Then
                        bw.Write(skillTextPatternList.Keys(Counter))
                    End If
                Next
                ' The US suffix selects the 2-byte overload, because a bare literal 0 is Integer
                ' and would write 4 bytes.
                bw.Write(0US)
            Next
#End Region

#Region "LvupSkil Mapping"
            ' The pointer table is written first; each doll's list is then written at the address
            ' its pointer holds.
            bw.Seek(lvSkillMappingListOffset, SeekOrigin.Begin)
            For Each lvSkilloffset In lvSkillMappingOffsetList
                bw.Write(lvSkilloffset)
            Next
            Dim offset As Int64, dollID As Integer
            For dollID = 0 To dollCount - 1
                ' Stored pointers carry a base of &H8000000, which is removed to get the file
                ' position, so &H8201000 becomes &H201000. Both lists need at least dollCount
                ' entries, or Item throws partway through the save.
                offset = lvSkillMappingOffsetList.Item(dollID) - &H8000000L
                bw.Seek(offset, SeekOrigin.Begin)
                ' Each entry's Data is written in order from that position; no end marker is added
                ' here.
                For Each lvSkill In lvSkillMappingList.Item(dollID)
                    bw.Write(lvSkill.Data)
                Next
            Next
#End Region

#Region "Egg Move Mapping"
            bw.Seek(eggSkillMappingOffset, SeekOrigin.Begin)
            ' Each record is its Data followed by the Code of every skill it holds. Records are
            ' packed one after another, and the 2-byte &HFFFF written after the last record ends
            ' the run.
            For Each eggSkill In eggSkillMappingList
                bw.Write(eggSkill.Data)
                For Each skill In eggSkill.Skill
                    bw.Write(skill.Code)
                Next
            Next

            ' The US suffix gives a 2-byte &HFFFF, since the bare literal is Integer.
            bw.Write(&HFFFFUS)
#End Region

#Region "Trainers' Dolls"
            Dim dollsoffset As Long

            ' A trainer is written only if its DollsOffset is at least &H8000000 and
            ' trainersDollList has an entry keyed by its index. IndexOf returns the first equal
            ' item, so two equal trainers share the index of the first one.
            For Each Trainer In trainerDataList
                dollsoffset = Trainer.DollsOffset
                ' A pointer of &H8123456 is written at file position &H123456; lower values are
                ' left as they are in the copied image.
                If &H8000000L <= dollsoffset Then
                    dollsoffset = dollsoffset - &H8000000L
                    If trainersDollList.ContainsKey(trainerDataList.IndexOf(Trainer)) Then
                        bw.Seek(dollsoffset, SeekOrigin.Begin)
                        For Each Doll In trainersDollList(trainerDataList.IndexOf(Trainer))
                            bw.Write(Doll.Data)
                        Next
                    End If
                End If
            Next
#End Region

        End Using
    End Sub

    'Grid Error Wormholes
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError, DataGridView2.DataError, _
                                        DataGridView3.DataError, DataGridView4.DataError, DataGridView5.DataError, DataGridView6.DataError, DataGridView7.DataError
        ' One handler serves all seven grids, so a data error in any grid cancels the failed
        ' operation and then closes the loaded ROM.
        e.Cancel = True
        ' The failed edit is dropped first, or emptying the grid would end it again and raise the same
        ' error without end.
        CType(sender, DataGridView).CancelEdit()
        ' The close handler is passed its own menu item as sender, the same way a menu click would
        ' call it.
        ToolStripMenuItem2_Click(ToolStripMenuItem2, EventArgs.Empty)
    End Sub

#End Region

#Region "SkillSet ViewClass"
    Partial Public Class SkillSet

        ''' <summary>
        ''' The form whose lists hold the real data; a SkillSet keeps no copy of its own.
        ''' </summary>
        Dim source As MainWindow

        ''' <summary>
        ''' A SkillSet is just a move code and the form. Every property below reads or writes index
        ''' Code of the form's lists, so Code must lie within those lists.
        ''' </summary>
        Sub New(ByVal code As UShort, ByVal source As MainWindow)
            Me._code = code
            Me.source = source
        End Sub

        Private _code As UShort
        Public ReadOnly Property Code() As UShort
            Get
                Return _code
            End Get
        End Property

        ''' <summary>
        ''' Edits to Name replace the string in skillNameList, which the save writes out in list
        ''' order.
        ''' </summary>
        Public Property Name() As String
            Get
                Return source.skillNameList(Code)
            End Get
            Set(ByVal value As String)
                source.skillNameList(Code) = value
            End Set
        End Property

        ''' <summary>
        ''' Process and the other skill info properties each pass straight through to the same-named
        ''' member of skillInfoList(Code), so a grid edit goes into the list the save writes as
        ''' three fields per entry.
        ''' </summary>
        Public Property Process() As Byte
            Get
                Return source.skillInfoList(Code).Process
            End Get
            Set(ByVal value As Byte)
                source.skillInfoList(Code).Process = value
            End Set
        End Property

        Public Property Mighty() As Byte
            Get
                Return source.skillInfoList(Code).Mighty
            End Get
            Set(ByVal value As Byte)
                source.skillInfoList(Code).Mighty = value
            End Set
        End Property

        Public Property Type() As Byte
            Get
                Return source.skillInfoList(Code).Type
            End Get
            Set(ByVal value As Byte)
                source.skillInfoList(Code).Type = value
            End Set
        End Property

        Public Property HitRate() As Byte
            Get
                Return source.skillInfoList(Code).HitRate
            End Get
            Set(ByVal value As Byte)
                source.skillInfoList(Code).HitRate = value
            End Set
        End Property

        Public Property PP() As Byte
            Get
                Return source.skillInfoList(Code).PP
            End Get
            Set(ByVal value As Byte)
                source.skillInfoList(Code).PP = value
            End Set
        End Property

        Public Property InvokeRate() As Byte
            Get
                Return source.skillInfoList(Code).InvokeRate
            End Get
            Set(ByVal value As Byte)
                source.skillInfoList(Code).InvokeRate = value
            End Set
        End Property

        Public Property TargetType() As skillInfo.Target
            Get
                Return source.skillInfoList(Code).TargetType
            End Get
            Set(ByVal value As skillInfo.Target)
                source.skillInfoList(Code).TargetType = value
            End Set
        End Property

        Public Property Priority() As SByte
            Get
                Return source.skillInfoList(Code).Priority
            End Get
            Set(ByVal value As SByte)
                source.skillInfoList(Code).Priority = value
            End Set
        End Property

        ''' <summary>
        ''' ProcessFlag exposes the whole flag value, and ProcFlag1 to ProcFlag7 each expose one bit
        ''' of it as a check box.
        ''' </summary>
        Public Property ProcessFlag() As skillInfo.ProcessFlags
            Get
                Return source.skillInfoList(Code).ProcessFlag
            End Get
            Set(ByVal value As skillInfo.ProcessFlags)
                source.skillInfoList(Code).ProcessFlag = value
            End Set
        End Property

        ''' <summary>
        ''' Reading tests the DirectAttack bit. Setting True ORs the bit in. Setting False ANDs with
        ''' the seven other named flags, which clears this bit and any bit outside the eight named
        ''' flags.
        ''' </summary>
        Public Property ProcFlag1() As Boolean
            Get
                Return ((ProcessFlag And skillInfo.ProcessFlags.DirectAttack) = skillInfo.ProcessFlags.DirectAttack)
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    ProcessFlag = ProcessFlag Or skillInfo.ProcessFlags.DirectAttack
                Else
                    ProcessFlag = ProcessFlag And ( _
                     skillInfo.ProcessFlags.MamoruOrMikiri Or _
                     skillInfo.ProcessFlags.MagicCoat Or _
                     skillInfo.ProcessFlags.Yokodori Or _
                     skillInfo.ProcessFlags.Oumugaesi Or _
                     skillInfo.ProcessFlags.Oujanosirusi Or _
                     skillInfo.ProcessFlags.unknown7 Or _
                     skillInfo.ProcessFlags.unknown8)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same scheme for MamoruOrMikiri: the clearing mask holds every named flag except this
        ''' one.
        ''' </summary>
        Public Property ProcFlag2() As Boolean
            Get
                Return ((ProcessFlag And skillInfo.ProcessFlags.MamoruOrMikiri) = skillInfo.ProcessFlags.MamoruOrMikiri)
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    ProcessFlag = ProcessFlag Or skillInfo.ProcessFlags.MamoruOrMikiri
                Else
                    ProcessFlag = ProcessFlag And ( _
                     skillInfo.ProcessFlags.DirectAttack Or _
                     skillInfo.ProcessFlags.MagicCoat Or _
                     skillInfo.ProcessFlags.Yokodori Or _
                     skillInfo.ProcessFlags.Oumugaesi Or _
                     skillInfo.ProcessFlags.Oujanosirusi Or _
                     skillInfo.ProcessFlags.unknown7 Or _
                     skillInfo.ProcessFlags.unknown8)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same scheme for MagicCoat, and its clearing mask leaves out only MagicCoat.
        ''' </summary>
        Public Property ProcFlag3() As Boolean
            Get
                Return ((ProcessFlag And skillInfo.ProcessFlags.MagicCoat) = skillInfo.ProcessFlags.MagicCoat)
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    ProcessFlag = ProcessFlag Or skillInfo.ProcessFlags.MagicCoat
                Else
                    ProcessFlag = ProcessFlag And ( _
                     skillInfo.ProcessFlags.DirectAttack Or _
                     skillInfo.ProcessFlags.MamoruOrMikiri Or _
                     skillInfo.ProcessFlags.Yokodori Or _
                     skillInfo.ProcessFlags.Oumugaesi Or _
                     skillInfo.ProcessFlags.Oujanosirusi Or _
                     skillInfo.ProcessFlags.unknown7 Or _
                     skillInfo.ProcessFlags.unknown8)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same scheme for Yokodori; setting False keeps only the seven other named flags.
        ''' </summary>
        Public Property ProcFlag4() As Boolean
            Get
                Return ((ProcessFlag And skillInfo.ProcessFlags.Yokodori) = skillInfo.ProcessFlags.Yokodori)
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    ProcessFlag = ProcessFlag Or skillInfo.ProcessFlags.Yokodori
                Else
                    ProcessFlag = ProcessFlag And ( _
                     skillInfo.ProcessFlags.DirectAttack Or _
                     skillInfo.ProcessFlags.MamoruOrMikiri Or _
                     skillInfo.ProcessFlags.MagicCoat Or _
                     skillInfo.ProcessFlags.Oumugaesi Or _
                     skillInfo.ProcessFlags.Oujanosirusi Or _
                     skillInfo.ProcessFlags.unknown7 Or _
                     skillInfo.ProcessFlags.unknown8)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same scheme for Oumugaesi; its mask lists every named flag but Oumugaesi.
        ''' </summary>
        Public Property ProcFlag5() As Boolean
            Get
                Return ((ProcessFlag And skillInfo.ProcessFlags.Oumugaesi) = skillInfo.ProcessFlags.Oumugaesi)
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    ProcessFlag = ProcessFlag Or skillInfo.ProcessFlags.Oumugaesi
                Else
                    ProcessFlag = ProcessFlag And ( _
                     skillInfo.ProcessFlags.DirectAttack Or _
                     skillInfo.ProcessFlags.MamoruOrMikiri Or _
                     skillInfo.ProcessFlags.MagicCoat Or _
                     skillInfo.ProcessFlags.Yokodori Or _
                     skillInfo.ProcessFlags.Oujanosirusi Or _
                     skillInfo.ProcessFlags.unknown7 Or _
                     skillInfo.ProcessFlags.unknown8)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same scheme for Oujanosirusi; clearing keeps the seven other named flags.
        ''' </summary>
        Public Property ProcFlag6() As Boolean
            Get
                Return ((ProcessFlag And skillInfo.ProcessFlags.Oujanosirusi) = skillInfo.ProcessFlags.Oujanosirusi)
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    ProcessFlag = ProcessFlag Or skillInfo.ProcessFlags.Oujanosirusi
                Else
                    ProcessFlag = ProcessFlag And ( _
                     skillInfo.ProcessFlags.DirectAttack Or _
                     skillInfo.ProcessFlags.MamoruOrMikiri Or _
                     skillInfo.ProcessFlags.MagicCoat Or _
                     skillInfo.ProcessFlags.Yokodori Or _
                     skillInfo.ProcessFlags.Oumugaesi Or _
                     skillInfo.ProcessFlags.unknown7 Or _
                     skillInfo.ProcessFlags.unknown8)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same scheme for unknown7. Its clearing mask keeps unknown8, so clearing this bit leaves
        ''' unknown8 as it was.
        ''' </summary>
        Public Property ProcFlag7() As Boolean
            Get
                Return ((ProcessFlag And skillInfo.ProcessFlags.unknown7) = skillInfo.ProcessFlags.unknown7)
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    ProcessFlag = ProcessFlag Or skillInfo.ProcessFlags.unknown7
                Else
                    ProcessFlag = ProcessFlag And ( _
                     skillInfo.ProcessFlags.DirectAttack Or _
                     skillInfo.ProcessFlags.MamoruOrMikiri Or _
                     skillInfo.ProcessFlags.MagicCoat Or _
                     skillInfo.ProcessFlags.Yokodori Or _
                     skillInfo.ProcessFlags.Oumugaesi Or _
                     skillInfo.ProcessFlags.Oujanosirusi Or _
                     skillInfo.ProcessFlags.unknown8)
                End If
            End Set
        End Property

    End Class
#End Region

#End Region

End Class
