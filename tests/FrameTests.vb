''' <summary>
''' Drives the main window through the states it takes with no ROM loaded: fresh, after a
''' ToolStripMenuItem2 click on a loaded ROM, and a save after that click. Each window comes from
''' TestRom's Open, with a temporary image from NewRom where one is loaded.
''' </summary>
Public Class FrameTests

    <Fact>
    Public Sub OpensInTheNotLoadedState()
        Using w As Window = Open()
            AssertNotLoaded(w)
            Assert.Equal(4, w.TabControl1.TabCount)
            Assert.Equal(New ToolStripItem() {w.ToolStripMenuItem1, w.ToolStripMenuItem2, w.SaveToolStripMenuItem, w.SaveAsToolStripMenuItem, w.ExitToolStripMenuItem},
                         w.FileToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem)().ToArray())
            Assert.Same(w.VersionToolStripMenuItem, w.HelpToolStripMenuItem.DropDownItems(0))
        End Using
    End Sub

    <Fact>
    Public Sub CloseReturnsToTheNotLoadedState()
        Using w As Window = Open(NewRom())
            Assert.True(w.TabControl1.Enabled)
            w.ToolStripMenuItem2.PerformClick()
            AssertNotLoaded(w)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWithNoRomFailsAndWritesNoFile()
        Dim path As String = NewRom()
        Using w As Window = Open(path)
            Assert.True(Edit(w.DataGridView1, 1, "MightyDataGridViewTextBoxColumn", "50"))
            w.ToolStripMenuItem2.PerformClick()
            w.SaveToolStripMenuItem.PerformClick()
            Assert.Equal("Feild Rom Data Saveing.", w.ToolStripStatusLabel1.Text)
        End Using
        ' The edit and the save came after the ROM was closed, so the file still matches a fresh
        ' Build() byte for byte.
        Assert.Equal(Build(), File.ReadAllBytes(path))
    End Sub
End Class
