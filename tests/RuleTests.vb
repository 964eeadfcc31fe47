''' <summary>
''' Checks the rules the editor keeps on input and on the tables it writes: range checks on codes,
''' the pattern and egg-move table layouts after a save, which dropped files load, process labels
''' taken from Effects.ini, and the flag check boxes.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub ValidatorsRefuseCodesThatAreNotNumbersOrOutOfRange()
        Using w As Window = Open(NewRom())
            w.TabControl1.SelectedIndex = 1
            Assert.False(Edit(w.DataGridView3, 0, "LvSkillCodeColumn", "abc"))
            ' Move codes stop at 511, so 512 is refused and the cell keeps its old value 1.
            Assert.False(Edit(w.DataGridView3, 0, "LvSkillCodeColumn", "512"))
            Assert.Equal("1", Shown(w.DataGridView3, 0, "LvSkillCodeColumn"))
            Assert.True(Edit(w.DataGridView3, 0, "LvSkillCodeColumn", "511"))
            w.TabControl1.SelectedIndex = 2
            ' 411 is the highest doll code accepted, matching the 412 dolls.
            Assert.False(Edit(w.DataGridView4, 0, "eggSkillGridMapCodeColumn", "412"))
            Assert.True(Edit(w.DataGridView4, 0, "eggSkillGridMapCodeColumn", "411"))
            Assert.False(Edit(w.DataGridView5, 0, "eggSkillGridCodeColumn", "5x"))
            w.TabControl1.SelectedIndex = 3
            w.TrainerViewBindingSource.Position = 1
            Assert.False(Edit(w.DataGridView7, 0, "TrainersDollsSkillCode2Column", "1000"))
            Assert.Equal("2", Shown(w.DataGridView7, 0, "TrainersDollsSkillCode2Column"))
            ' Refused edits leave the ROM loaded, unlike the parse failure in
            ' GridDataErrorClosesTheRom.
            Assert.True(w.TabControl1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TextPatternTableRoundTrips()
        Dim path As String = NewRom()
        Dim w As Window = Open(path)
        Dim g As DataGridView = w.DataGridView1
        Assert.True(Edit(g, 3, "SkillGridTextPatternColumn", "を　つかった！"))
        Assert.True(Edit(g, 1, "SkillGridTextPatternColumn", "！"))
        ' Move 0 is never put in the table.
        Assert.True(Edit(g, 0, "SkillGridTextPatternColumn", "した！"))
        Assert.Equal("！", Shown(g, 0, "SkillGridTextPatternColumn"))
        Using again As Window = SaveAndReopen(w, path)
            ' Each pattern's move list ends with 0: move 3 now sits in pattern 0 and move 2 stays
            ' in pattern 1, while move 1, set to the text shown for moves in no pattern, is
            ' dropped from the table.
            Assert.Equal({3, 0, 2, 0, 0, 0}, Words(File.ReadAllBytes(path), Patterns, 6))
            Assert.Equal({"！", "！", "した！", "を　つかった！"}, {0, 1, 2, 3}.Select(Function(r) CStr(Shown(again.DataGridView1, r, "SkillGridTextPatternColumn"))))
        End Using
    End Sub

    <Fact>
    Public Sub EggMoveTableEndsRightAfterItsLastRecord()
        Dim path As String = NewRom()
        Dim w As Window = Open(path)
        ' Removing the third record drops 20002 3, so &HFFFF must follow 20003 directly.
        w.eggSkillMappingBindingSource.RemoveAt(2)
        Using again As Window = SaveAndReopen(w, path)
            Assert.Equal({20001, 1, 2, 20003, &HFFFF}, Words(File.ReadAllBytes(path), EggMoves, 5))
            Assert.Equal(2, again.eggSkillMappingBindingSource.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DropTakesOneGbaFileAndAFailedLoadLeavesTheWindowNotLoaded()
        Dim path As String = NewRom()
        Dim other As String = IO.Path.ChangeExtension(path, ".bin")
        File.Copy(path, other)
        Using w As Window = Open()
            ' A file that is not .gba and a drop of two files both give no effect; one .gba file
            ' gives Copy.
            Assert.Equal({DragDropEffects.None, DragDropEffects.None, DragDropEffects.Copy}, {w.DropEffect(other), w.DropEffect(path, path), w.DropEffect(path)})
            ' A refused drop on the fresh window leaves it not loaded.
            w.Drop(other)
            AssertNotLoaded(w)
            w.Drop(path)
            Assert.True(w.TabControl1.Enabled)
            ' An image that ends before the move tables fails to load.
            w.Drop(NewRom(Build().Take(&H100000).ToArray()))
            AssertNotLoaded(w)
        End Using
    End Sub

    <Fact>
    Public Sub ProcessLabelsComeFromEffectsIniWherePresent()
        ' Effects.ini is written in the working directory with code page 932; its two lines label
        ' processes 0 and 1, and process 2, past its end, falls back to a generated label.
        File.WriteAllLines("Effects.ini", {"なし", "こうげき"}, Text.Encoding.GetEncoding(932))
        Try
            Using w As Window = Open(NewRom())
                Assert.Equal({"なし", "こうげき", "002-未定義"}, {0, 1, 2}.Select(Function(r) CStr(Shown(w.DataGridView1, r, "SkillGridProcessColumn"))))
            End Using
        Finally
            File.Delete("Effects.ini")
        End Try
    End Sub

    <Fact>
    Public Sub FlagCheckBoxesSetAndClearOnlyTheirOwnBit()
        Using w As Window = Open(NewRom())
            Dim row As DataGridViewRow = w.DataGridView1.Rows(1)
            ' Move 1 starts with no flags set, so each box adds or removes just its own name in
            ' the joined text, and clearing both leaves None.
            row.Cells("ProcFlag8").Value = True
            row.Cells("ProcFlag1").Value = True
            Assert.Equal("DirectAttack, unknown8", row.Cells("ProcessFlag").FormattedValue)
            row.Cells("ProcFlag1").Value = False
            Assert.Equal("unknown8", row.Cells("ProcessFlag").FormattedValue)
            row.Cells("ProcFlag8").Value = False
            Assert.Equal("None", row.Cells("ProcessFlag").FormattedValue)
        End Using
    End Sub
End Class
