' Loads a ROM file dropped onto the window and sets up its editing grids. The drag handlers accept
' only a single .gba file, and LoadRomData copies the whole file into romData. It then parses
' skill, level-learn, egg-skill, trainer and name tables from fixed offsets into lists that the
' form shares. Pointer values read from the file have &H08000000 subtracted before seeking. The
' view objects, which take the form itself, are rebuilt and the bindings reset only after every
' table has been parsed. Three grid validators keep edited codes numeric and below skillCount or
' dollCount.
Option Strict On
Option Infer On
Option Explicit On

Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    Private Sub MainWindow_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop

        Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())

        ' Uses the same test as DragEnter: exactly one file whose extension matches .gba in any
        ' letter case.
        If files.Length = 1 AndAlso Path.GetExtension(files(0)).ToLower = ".gba" Then
            Try
                LoadRomData(files(0))
            Catch ex As Exception
                ' Any exception raised while parsing, such as a read past the end of the stream or
                ' a duplicate key, is handed to ToolStripMenuItem2_Click with no sender or
                ' arguments.
                ToolStripMenuItem2_Click(Nothing, Nothing)
            End Try

        End If

    End Sub

    Private Sub MainWindow_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' The effect starts as None, so any drop that fails the test below is refused.
        e.Effect = DragDropEffects.None

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())

            If files.Length = 1 AndAlso Path.GetExtension(files(0)).ToLower = ".gba" Then
                e.Effect = DragDropEffects.Copy
            End If

        End If

    End Sub

    Private Sub LoadRomData(ByVal filename As String)

        ' データ読込

        Dim pmConverter As New PocketMonsterBinaryConverter

        ' The whole file is read into romData once, and every table below is parsed from that
        ' memory copy.
        Using br As New BinaryReader(New FileStream(filename, FileMode.Open))
            romData = br.ReadBytes(CInt(br.BaseStream.Length))
        End Using

        Using br As New BinaryReader(New MemoryStream(romData))

            ' スキル読込
            'スキル名読込
            br.BaseStream.Seek(skillNameOffset, SeekOrigin.Begin)
            skillNameList = New List(Of String)
            ' Each skill name is a fixed 8-byte field, so the table holds skillCount times 8
            ' bytes.
            For i As Integer = 1 To skillCount

                Dim skillName As String = pmConverter.GetString(br.ReadBytes(8), True)
                skillNameList.Add(skillName)
            Next

            'スキル情報読込
            br.BaseStream.Seek(skillInfoOffset, SeekOrigin.Begin)
            skillInfoList = New List(Of skillInfo)
            ' The range 0 To skillCount runs skillCount + 1 times, each reading three UInt32
            ' values, which is 12 bytes.
            For i As Integer = 0 To skillCount
                Dim info As New skillInfo(br.ReadUInt32, br.ReadUInt32, br.ReadUInt32)
                skillInfoList.Add(info)
            Next

            '説明文読込
            br.BaseStream.Seek(skillTextOffset, SeekOrigin.Begin)
            skillTextList = New List(Of String)
            For i As Integer = 1 To skillCount
                ' Each description takes a fixed skillTextLength bytes, so entry n starts at
                ' skillTextOffset + n * skillTextLength.
                Dim text As String = pmConverter.GetString(br.ReadBytes(CInt(skillTextLength)), True)
                skillTextList.Add(text)
            Next

            'スキルエフェクト読込
            br.BaseStream.Seek(skillEffectsOffset, SeekOrigin.Begin)
            skillEffectOffsetList = New List(Of UInteger)
            For i As Integer = 1 To skillCount
                skillEffectOffsetList.Add(br.ReadUInt32)
            Next

            'SkillTextPatternRead
            br.BaseStream.Seek(skillTextPatternOffset, SeekOrigin.Begin)
            skillTextPatternList = New SortedList(Of UShort, Byte)

            Dim currentPattern As Integer = 0
            ' A zero word starts the next pattern number, and any other code up to &H1FF is mapped
            ' to the current number. For example, 5, 7, 0, 3 maps 5 and 7 to pattern 0 and 3 to
            ' pattern 1. A code above &H1FF ends the table. A repeated code makes SortedList.Add
            ' throw.
            For i As Integer = 1 To skillCount

                Dim skillCode As UInteger = br.ReadUInt16

                If skillCode = 0 Then
                    currentPattern += 1
                Else
                    If skillCode > &H1FF Then
                        Exit For
                    End If
                    skillTextPatternList.Add(CUShort(skillCode), CByte(currentPattern))
                End If

            Next

            ' Lvスキル習得マッピング読込
            br.BaseStream.Seek(lvSkillMappingListOffset, SeekOrigin.Begin)
            lvSkillMappingOffsetList = New List(Of UInteger)
            ' The dollCount pointers are read one after another before any of them is followed,
            ' because each seek below moves the stream away from this table.
            For i As Integer = 1 To dollCount
                lvSkillMappingOffsetList.Add(br.ReadUInt32)
            Next

            lvSkillMappingList = New List(Of List(Of LvSkillSet))
            For i As Integer = 0 To dollCount - 1

                Dim mappingOffset As Long = lvSkillMappingOffsetList(i) - &H8000000

                br.BaseStream.Seek(mappingOffset, SeekOrigin.Begin)

                Dim mapping As New List(Of LvSkillSet)

                ' Each list is a run of UInt16 values ended by &HFFFF. The terminator is not
                ' added, so a list that holds only &HFFFF comes out empty.
                While True
                    Dim val As UShort = br.ReadUInt16
                    If val = &HFFFF Then
                        Exit While
                    End If

                    mapping.Add(New LvSkillSet(val))
                End While

                lvSkillMappingList.Add(mapping)

            Next

            '初期必殺技マッピング読込
            br.BaseStream.Seek(eggSkillMappingOffset, SeekOrigin.Begin)
            eggSkillMappingList = New List(Of EggSkillData)

            ' The first word is read before the loop so that it becomes the header of the first
            ' group.
            Dim entry As UInt16 = br.ReadUInt16

            Do
                'ドーブル読込
                Dim EggData As New EggSkillData(entry)
                eggSkillMappingList.Add(EggData)

                ' Words below dollNoHeader are skills of the current group. The first word at or
                ' above it ends the group and becomes the next header unless it is 65535. For
                ' example, H1, 10, 20, H2, 30, 65535 gives two groups with skills {10, 20} and
                ' {30}.
                Do
                    'スキル読込
                    entry = br.ReadUInt16
                    If entry < dollNoHeader Then
                        EggData.Skill.Add(New SkillData(entry))
                    End If
                Loop While dollNoHeader > entry 'loop while code is less than 20000
                'read until end of Maps
            Loop Until entry = 65535


            'トレーナーデータ読込
            br.BaseStream.Seek(trainerDataOffset, SeekOrigin.Begin)
            trainerDataList = New List(Of TrainerSet)
            ' Reads 32-byte trainer records while the value peeked from the next byte is below 4.
            While br.PeekChar < &H4
                trainerDataList.Add(New TrainerSet(br.ReadBytes(&H20)))
            End While

            ' trainerのdollDataをListに読込
            trainersDollList = New SortedList(Of Integer, List(Of TrainersDollSet))
            For Each trainer As TrainerSet In trainerDataList

                Dim dollsOffset As Long = trainer.DollsOffset
                ' A pointer below &H08000000 is taken as having no doll list, so that trainer gets
                ' no key in trainersDollList.
                If dollsOffset < &H08000000 Then
                    Continue For
                End If

                ' dollList準備
                Dim dollList As New List(Of TrainersDollSet)
                ' The key is the trainer's position in trainerDataList, which matches the index
                ' passed to TrainerView below.
                trainersDollList.Add(trainerDataList.IndexOf(trainer), dollList)

                dollsOffset -= &H08000000
                br.BaseStream.Seek(dollsOffset, SeekOrigin.Begin)

                For j As Integer = 1 To trainer.DollCount

                    Dim datas() As Byte = New Byte() {}
                    ' DataType 0 or 2 takes 8 bytes per doll and 1 or 3 takes 16. Any other type
                    ' leaves the bytes empty and reads nothing.
                    Select Case trainer.DataType
                        Case 0, 2
                            datas = br.ReadBytes(8)
                        Case 1, 3
                            datas = br.ReadBytes(&H10)
                    End Select

                    ' dollList準備
                    dollList.Add(New TrainersDollSet(trainer.DataType, datas))

                Next
            Next

            ' DollNameTableを読込
            br.BaseStream.Seek(namesOffset, SeekOrigin.Begin)

            dollNameDataSource.Clear()

            ' Reads dollCount + 1 six-byte names, and the loop index itself serves as each name's
            ' code.
            For i As Integer = 0 To dollCount

                Dim dollData As New DollNameData(CUShort(i), pmConverter.GetString(br.ReadBytes(6), True))

                dollNameDataSource.Add(dollData)

            Next


        End Using

        ' These views take Me, so they are built only after every list above is filled.
        ' The rows of a ROM loaded before are dropped, so that each row shows once.
        skillSetList.Clear()
        lvSkillList.Clear()
        TrainerViewBindingSource.Clear()
        ' Builds one view per skill code, from 0 to skillCount - 1.
        For i As Integer = 0 To skillCount - 1
            skillSetList.Add(New SkillSet(CUShort(i), Me))
        Next

        For i As Integer = 0 To lvSkillMappingList.Count - 1
            lvSkillList.Add(New LvSkillMapping(i, Me))
        Next
        eggSkillMappingBindingSource.DataSource = eggSkillMappingList

        For i As Integer = 0 To trainerDataList.Count - 1
            TrainerViewBindingSource.Add(New TrainerView(i, Me))
        Next

        TabControl1.Enabled = True

        ToolStripStatusLabel1.Text = "Success Load Rom Data!"


        LvMappingDataSource.ResetBindings(True)
        BindingSource1.ResetBindings(True)
        eggSkillMappingBindingSource.ResetBindings(True)

        ' The path is stored only after every step above has finished, so a load that throws
        ' leaves romDataPath unchanged.
        romDataPath = filename

    End Sub

    Private Sub DataGridView1_CellToolTipTextNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellToolTipTextNeededEventArgs) Handles DataGridView1.CellToolTipTextNeeded

        Dim dgv As DataGridView = CType(sender, DataGridView)

        ' Headers, at index -1, get no tooltip.
        If 0 <= e.ColumnIndex AndAlso 0 <= e.RowIndex Then
            ' Every cell in a column shows that column's tooltip.
            e.ToolTipText = dgv.Columns(e.ColumnIndex).ToolTipText
        End If

    End Sub

    Private Sub DataGridView3_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView3.CellValidating

        Dim dgv As DataGridView = CType(sender, DataGridView)

        If dgv.Columns(e.ColumnIndex).Name = "LvSkillCodeColumn" Then

            ' The regex allows only 1 to 3 digits, and OrElse skips Integer.Parse whenever the
            ' regex fails, so Parse never sees text that is not a number. For example, with
            ' skillCount 355, 354 is accepted and 355 is cancelled, which keeps the edit in the
            ' cell.
            If Not Regex.IsMatch(CStr(e.FormattedValue), "^\d{1,3}$") OrElse skillCount <= Integer.Parse(CStr(e.FormattedValue)) Then
                e.Cancel = True
            End If

        End If

    End Sub

    Private Sub DataGridView4_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView4.CellValidating
        Dim dgv As DataGridView = CType(sender, DataGridView)

        If dgv.Columns(e.ColumnIndex).Name = "eggSkillGridMapCodeColumn" Then

            ' Uses the same digit check as the skill columns, but the limit here is dollCount, so
            ' the largest accepted code is dollCount - 1.
            If Not Regex.IsMatch(CStr(e.FormattedValue), "^\d{1,3}$") OrElse dollCount <= Integer.Parse(CStr(e.FormattedValue)) Then
                e.Cancel = True
            End If

        End If
    End Sub

    Private Sub DataGridView5_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView5.CellValidating

        Dim dgv As DataGridView = CType(sender, DataGridView)

        If dgv.Columns(e.ColumnIndex).Name = "eggSkillGridCodeColumn" Then

            ' Egg skill codes share the skill limit: any value from 0 to skillCount - 1 with at
            ' most three digits.
            If Not Regex.IsMatch(CStr(e.FormattedValue), "^\d{1,3}$") OrElse skillCount <= Integer.Parse(CStr(e.FormattedValue)) Then
                e.Cancel = True
            End If

        End If
    End Sub
End Class
