Public Class FrameTests

    <Fact>
    Public Sub OpensInTheNotLoadedState()
        Using w As Window = Open()
            Assert.False(w.TabControl1.Enabled)
            Assert.Equal(4, w.TabControl1.TabCount)
            Assert.Equal("Rom Data Not Loaded.", w.ToolStripStatusLabel1.Text)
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
            Assert.False(w.TabControl1.Enabled)
            Assert.Equal("Rom Data Not Loaded.", w.ToolStripStatusLabel1.Text)
            Assert.Equal(0, w.DataGridView1.Rows.Count)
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
        Assert.Equal(Build(), File.ReadAllBytes(path))
    End Sub
End Class
