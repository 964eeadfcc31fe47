''' <summary>
''' Loads the image that TestRom builds, checks what each of the four tabs shows from its bytes,
''' edits cells the way a user types, and saves. Most tests then reopen the saved file in a new
''' window through SaveAndReopen and check both the bytes on disk and the grids, so a value must
''' survive the write and the read back.
''' </summary>
Public Class RomTests

    <Fact>
    Public Sub OpeningShowsEachRowOnce()
        Dim path As String = NewRom()
        Using w As Window = Open(path)
            ' Dropping the same file again, both while it is loaded and after the
            ' ToolStripMenuItem2 click in pass 2, must give the same counts each time rather than
            ' adding rows to the old ones.
            For pass As Integer = 1 To 3
                Assert.Equal("Success Load Rom Data!", w.ToolStripStatusLabel1.Text)
                Assert.True(w.TabControl1.Enabled)
                ' 412 matches the level-up pointers Build writes for dolls 0 to 411, and the 3 egg
                ' records come from the words 20001 1 2, 20003 and 20002 3.
                Assert.Equal({512, 412, 3, 3}, {w.DataGridView1.Rows.Count, w.DataGridView2.Rows.Count, w.eggSkillMappingBindingSource.Count, w.DataGridView6.Rows.Count})
                If pass = 2 Then
                    w.ToolStripMenuItem2.PerformClick()
                End If
                w.Drop(path)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub MovesTabShowsAndEditsEachMove()
        Dim path As String = NewRom()
        Dim w As Window = Open(path)
        Dim g As DataGridView = w.DataGridView1
        Assert.Equal("Kick", Shown(g, 1, "skillGridNameColumn"))
        Assert.Equal("Kicks", Shown(g, 1, "TextDataGridViewTextBoxColumn"))
        Assert.Equal("を　つかった！", Shown(g, 1, "SkillGridTextPatternColumn"))
        Assert.Equal("！", Shown(g, 0, "SkillGridTextPatternColumn"))
        ' Move 2's type byte, at SkillInfo + 24 + 2, is 10.
        Assert.Equal("10:火", Shown(g, 2, "SkillGridTypeColumn"))
        Assert.Equal("001-不明", Shown(g, 1, "SkillGridProcessColumn"))
        Assert.Equal("敵１体", Shown(g, 1, "SkillGridTargetTypeColumn"))
        Assert.True(Edit(g, 1, "skillGridNameColumn", "Punch"))
        Assert.True(Edit(g, 1, "MightyDataGridViewTextBoxColumn", "50"))
        Assert.True(Edit(g, 1, "SkillGridTypeColumn", "02:飛行"))
        Assert.True(Edit(g, 1, "PriorityDataGridViewTextBoxColumn", "-1"))
        g.Rows(1).Cells("ProcFlag3").Value = True
        Assert.True(Edit(g, 1, "SkillGridEffectOffsetColumn", "08123456"))
        w = SaveAndReopen(w, path)
        ' Move 1's record starts at SkillInfo + 12, and priority -1 is stored at its byte 7 as the
        ' signed byte &HFF.
        Assert.Equal(CByte(&HFF), File.ReadAllBytes(path)(SkillInfo + 12 + 7))
        g = w.DataGridView1
        Assert.Equal({"Punch", "50", "02:飛行", "-1", "MagicCoat", "08123456"},
                     {"skillGridNameColumn", "MightyDataGridViewTextBoxColumn", "SkillGridTypeColumn", "PriorityDataGridViewTextBoxColumn", "ProcessFlag", "SkillGridEffectOffsetColumn"}.Select(Function(c) CStr(Shown(g, 1, c))))
        w.Dispose()
    End Sub

    <Fact>
    Public Sub LevelUpTabShowsAndEditsTheChosenDollsList()
        Dim path As String = NewRom()
        Dim w As Window = Open(path)
        Dim g As DataGridView = w.DataGridView3
        w.TabControl1.SelectedIndex = 1
        w.LvMappingDataSource.Position = 1
        ' Doll 1's pointer is &H8000000 + LvLists + 16, shown as 08300010.
        Assert.Equal({"1", "Alpha", "08300010"}, {0, 1, 2}.Select(Function(c) CStr(w.DataGridView2.Rows(1).Cells(c).FormattedValue)))
        ' The word (7 << 9) Or 3 at that address gives level 7 in the high bits and move code 3,
        ' Water, in the low nine.
        Assert.Equal({"7", "3", "Water"}, {0, 1, 2}.Select(Function(c) CStr(g.Rows(0).Cells(c).FormattedValue)))
        Assert.True(Edit(g, 0, "LvSkillCodeColumn", "2"))
        Assert.Equal("Fire", Shown(g, 0, "LvSkillGridNameColumn"))
        ' Choosing a name sets the code column to that move's code, just as a code sets the name,
        ' so the two columns stay in step.
        Assert.True(Edit(g, 0, "LvSkillGridNameColumn", "Kick"))
        Assert.Equal("1", Shown(g, 0, "LvSkillCodeColumn"))
        Assert.True(Edit(g, 0, "LvDataGridViewTextBoxColumn", "9"))
        w = SaveAndReopen(w, path)
        w.TabControl1.SelectedIndex = 1
        w.LvMappingDataSource.Position = 1
        Assert.Equal({"9", "1", "Kick"}, {0, 1, 2}.Select(Function(c) CStr(w.DataGridView3.Rows(0).Cells(c).FormattedValue)))
        w.Dispose()
    End Sub

    <Fact>
    Public Sub EggMoveTabAddsEntriesAndMoves()
        Dim path As String = NewRom()
        Dim w As Window = Open(path)
        w.TabControl1.SelectedIndex = 2
        ' Egg records are a word 20000 plus the doll code, followed by its move codes; 20001,
        ' 20003 and 20002 give Alpha, Gamma and Beta.
        Assert.Equal({"Alpha", "Gamma", "Beta"}, {0, 1, 2}.Select(Function(r) CStr(Shown(w.DataGridView4, r, "eggSkillGridNameColumn"))))
        Assert.Equal({"Kick", "Fire"}, {0, 1}.Select(Function(r) CStr(Shown(w.DataGridView5, r, "eggSkillGridListNameColumn"))))
        ' Typing in a new row adds the entry, and the new entry's moves show beside it.
        Assert.True(Edit(w.DataGridView4, 3, "eggSkillGridMapCodeColumn", "3"))
        ' The entry just added has no moves yet.
        Assert.Equal(0, w.eggSkillListBindingSource.Count)
        Assert.True(Edit(w.DataGridView5, 0, "eggSkillGridCodeColumn", "2"))
        Assert.True(Edit(w.DataGridView5, 1, "eggSkillGridListNameColumn", "Water"))
        w = SaveAndReopen(w, path)
        w.TabControl1.SelectedIndex = 2
        ' The new record 20003 2 3 is written after the three old ones, and &HFFFF follows it at
        ' once.
        Assert.Equal({20001, 1, 2, 20003, 20002, 3, 20003, 2, 3, &HFFFF}, Words(File.ReadAllBytes(path), EggMoves, 10))
        w.eggSkillMappingBindingSource.Position = 3
        Assert.Equal({"Gamma", "Fire", "Water"}, {Shown(w.DataGridView4, 3, "eggSkillGridNameColumn"), Shown(w.DataGridView5, 0, "eggSkillGridListNameColumn"), Shown(w.DataGridView5, 1, "eggSkillGridListNameColumn")})
        w.Dispose()
    End Sub

    <Fact>
    Public Sub TrainersTabShowsAndEditsTheChosenTrainersTeam()
        Dim path As String = NewRom()
        Dim w As Window = Open(path)
        Dim g As DataGridView = w.DataGridView7
        w.TabControl1.SelectedIndex = 3
        Assert.Equal({"Bob", "Ann", "Nil"}, {0, 1, 2}.Select(Function(r) CStr(Shown(w.DataGridView6, r, "DataGridViewTextBoxColumn3"))))
        Assert.Equal({"Alpha", "Beta"}, {0, 1}.Select(Function(r) CStr(Shown(g, r, "DollNoDataGridViewTextBoxColumn"))))
        w.TrainerViewBindingSource.Position = 2
        ' Nil's team pointer is 0, so the team grid is empty.
        Assert.Equal(0, g.Rows.Count)
        w.TrainerViewBindingSource.Position = 1
        ' Ann's 16-byte record at Teams + &H100 holds doll 3 in word 2 and move codes 1, 2 and 3
        ' in words 3 to 5.
        Assert.Equal({"Gamma", "可能", "1", "Kick", "2", "Fire", "3", "Water"}, Enumerable.Range(0, 8).Select(Function(c) CStr(g.Rows(0).Cells(c).FormattedValue)))
        Assert.True(Edit(g, 0, "TrainersDollsSkillCode4Column", "2"))
        Assert.True(Edit(g, 0, "TrainersDollsSkill1Column", "Water"))
        Assert.True(Edit(g, 0, "DollNoDataGridViewTextBoxColumn", "Beta"))
        w = SaveAndReopen(w, path)
        ' Only the doll word (3 to 2), skill 1 (1 to 3) and skill 4 (0 to 2) change in that
        ' record.
        Assert.Equal({0, 9, 2, 3, 2, 3, 2, 0}, Words(File.ReadAllBytes(path), Teams + &H100, 8))
        w.Dispose()
    End Sub

    <Fact>
    Public Sub SaveChangesOnlyTheEditedBytes()
        Dim path As String = NewRom()
        Using w As Window = Open(path)
            Assert.True(Edit(w.DataGridView1, 3, "HitRateDataGridViewTextBoxColumn", "77"))
            w.SaveToolStripMenuItem.PerformClick()
            Assert.Equal("Success! Rom Data Saveing.", w.ToolStripStatusLabel1.Text)
        End Using
        Dim expected As Byte() = Build()
        ' Move 3's record is at SkillInfo + 36, and its byte 3 is the one Build fills with
        ' accuracy.
        expected(SkillInfo + 36 + 3) = 77
        Assert.Equal(expected, File.ReadAllBytes(path))
    End Sub

    <Fact>
    Public Sub GridDataErrorClosesTheRom()
        Using w As Window = Open(NewRom())
            ' Text that a number column cannot take leaves the edit refused and the ROM closed,
            ' unlike the refusals checked in RuleTests.
            Assert.False(Edit(w.DataGridView1, 1, "MightyDataGridViewTextBoxColumn", "strong"))
            AssertNotLoaded(w)
        End Using
    End Sub
End Class
