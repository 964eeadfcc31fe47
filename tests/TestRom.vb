<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Builds a small ROM image at the default offsets of My.Settings: moves named in the ROM's own
''' character table, dolls with level-up lists behind 0x08000000 pointers, egg-move records ended by
''' 0xFFFF, trainers with an 8-byte team, a 16-byte team and none, and the names table.
''' </summary>
Module TestRom
    Public Const SkillNames As Integer = &HEF5000, SkillInfo As Integer = &HEF6000, SkillText As Integer = &HEF7800
    Public Const Patterns As Integer = &HEFF800, LvPointers As Integer = &H21A1BC, EggMoves As Integer = &H21B918
    Public Const Trainers As Integer = &H1FDFD8, DollNames As Integer = &H203CB8, LvLists As Integer = &H300000, Teams As Integer = &H310000

    ''' <summary>A and a stand at 187 and 213 of the character table.</summary>
    Private Sub Put(ByVal rom As Byte(), ByVal offset As Integer, ByVal text As String, ByVal length As Integer)
        For i As Integer = 0 To length - 1
            rom(offset + i) = If(i < text.Length, CByte(If(Char.IsUpper(text(i)), 187 + AscW(text(i)) - 65, 213 + AscW(text(i)) - 97)), CByte(&HFF))
        Next
    End Sub

    Public Sub PutWords(ByVal rom As Byte(), ByVal offset As Integer, ByVal ParamArray words As Integer())
        For i As Integer = 0 To words.Length - 1
            BitConverter.GetBytes(CUShort(words(i))).CopyTo(rom, offset + 2 * i)
        Next
    End Sub

    Public Function Words(ByVal rom As Byte(), ByVal offset As Integer, ByVal count As Integer) As Integer()
        Return Enumerable.Range(0, count).Select(Function(i) CInt(BitConverter.ToUInt16(rom, offset + 2 * i))).ToArray()
    End Function

    Public Function Build() As Byte()
        Dim rom(&HF00000 - 1) As Byte
        Dim names As String() = {"Pound", "Kick", "Fire", "Water"}
        For i As Integer = 0 To 3
            Put(rom, SkillNames + 8 * i, names(i), 8)
        Next
        ' Move 1: process 1, power 40, type 0, accuracy 100, PP 35; move 2: type 10.
        Array.Copy(New Byte() {1, 40, 0, 100, 35}, 0, rom, SkillInfo + 12, 5)
        Array.Copy(New Byte() {2, 90, 10, 100, 15}, 0, rom, SkillInfo + 24, 5)
        Put(rom, SkillText + 60, "Kicks", 60)
        ' Move 1 in pattern 0, move 2 in pattern 1, move 3 in pattern 3.
        PutWords(rom, Patterns, 1, 0, 2, 0, 0, 3, 0, 0, &HFFFF)
        For doll As Integer = 0 To 411
            BitConverter.GetBytes(&H8000000 + LvLists + If(doll = 0, 0, If(doll = 1, 16, 8))).CopyTo(rom, LvPointers + 4 * doll)
        Next
        PutWords(rom, LvLists, (1 << 9) Or 1, (5 << 9) Or 2, &HFFFF)
        PutWords(rom, LvLists + 8, &HFFFF)
        PutWords(rom, LvLists + 16, (7 << 9) Or 3, &HFFFF)
        PutWords(rom, EggMoves, 20001, 1, 2, 20003, 20002, 3, &HFFFF)
        Dim trainerNames As String() = {"Bob", "Ann", "Nil"}
        Dim types As Byte() = {0, 1, 0}
        Dim teamAt As Integer() = {Teams, Teams + &H100, 0}
        For t As Integer = 0 To 2
            rom(Trainers + 32 * t) = types(t)
            Put(rom, Trainers + 32 * t + 4, trainerNames(t), 6)
            rom(Trainers + 32 * t + &H18) = CByte(2 - t)
            BitConverter.GetBytes(If(teamAt(t) = 0, 0, &H8000000 + teamAt(t))).CopyTo(rom, Trainers + 32 * t + &H1C)
        Next
        rom(Trainers + 96) = &H10
        PutWords(rom, Teams, 0, 5, 1, 0)
        PutWords(rom, Teams + 8, 0, 7, 2, 0)
        PutWords(rom, Teams + &H100, 0, 9, 3, 1, 2, 3, 0, 0)
        Dim dolls As String() = {"None", "Alpha", "Beta", "Gamma"}
        For i As Integer = 0 To 3
            Put(rom, DollNames + 6 * i, dolls(i), 6)
        Next
        Return rom
    End Function

    Public Function NewRom(Optional ByVal rom As Byte() = Nothing) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".gba")
        File.WriteAllBytes(path, If(rom, Build()))
        Return path
    End Function

    ''' <summary>The main window, shown, with a ROM dropped on it when a path is given.</summary>
    Public Function Open(Optional ByVal path As String = Nothing) As Window
        Dim w As New Window()
        w.Show()
        If path IsNot Nothing Then
            w.Drop(path)
        End If
        Return w
    End Function

    ''' <summary>
    ''' Types text into a cell's editor and ends the edit, as a user does; False when the edit is refused.
    ''' The new row is reached from the row above it, as with the arrow key.
    ''' </summary>
    Public Function Edit(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As String, ByVal text As String) As Boolean
        If row = grid.NewRowIndex AndAlso row > 0 Then
            grid.CurrentCell = grid.Rows(row - 1).Cells(column)
        End If
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        If grid.EndEdit() Then
            Return True
        End If
        grid.CancelEdit()
        Return False
    End Function

    ''' <summary>Saves the window's ROM, and opens the saved file in a new window.</summary>
    Public Function SaveAndReopen(ByVal w As Window, ByVal path As String) As Window
        w.SaveToolStripMenuItem.PerformClick()
        Assert.Equal("Success! Rom Data Saveing.", w.ToolStripStatusLabel1.Text)
        w.Dispose()
        Return Open(path)
    End Function

    Public Sub AssertNotLoaded(ByVal w As Window)
        Assert.False(w.TabControl1.Enabled)
        Assert.Equal("Rom Data Not Loaded.", w.ToolStripStatusLabel1.Text)
        Assert.Equal(0, w.DataGridView1.Rows.Count)
    End Sub

    Public Function Shown(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As String) As Object
        Return grid.Rows(row).Cells(column).FormattedValue
    End Function

    Public Class Window
        Inherits MainWindow

        Private Function Files(ByVal paths As String()) As DragEventArgs
            Return New DragEventArgs(New DataObject(DataFormats.FileDrop, paths), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
        End Function

        Public Sub Drop(ByVal ParamArray paths As String())
            OnDragDrop(Files(paths))
        End Sub

        Public Function DropEffect(ByVal ParamArray paths As String()) As DragDropEffects
            Dim e As DragEventArgs = Files(paths)
            OnDragEnter(e)
            Return e.Effect
        End Function
    End Class
End Module
