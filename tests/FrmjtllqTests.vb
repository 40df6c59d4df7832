Public Class FrmjtllqTests
    Implements IDisposable

    Private ReadOnly imgFolder As String = Path.Combine(Application.StartupPath, "IMG")
    Private ReadOnly form As New Frmjtllq()
    Private ReadOnly box As Timer = AnswerNextBox(form)

    Public Sub New()
        Directory.CreateDirectory(imgFolder)
        For Each width In {10, 20}
            Using picture As New Bitmap(width, 5)
                picture.Save(Path.Combine(imgFolder, width & ".png"), Imaging.ImageFormat.Png)
            End Using
        Next
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        box.Dispose()
        form.Dispose()
        Directory.Delete(imgFolder, True)
    End Sub

    Private Function Listed() As String()
        Return form.ListBox1.Items.Cast(Of String)().OrderBy(Function(n) n).ToArray()
    End Function

    <Fact>
    Public Sub OpenListsTheFilesOfImg()
        Assert.Equal({"10.png", "20.png"}, Listed())
    End Sub

    <Fact>
    Public Sub SelectingAnEntryShowsThatFile()
        form.ListBox1.SelectedItem = "20.png"
        Assert.Equal(20, form.PictureBox1.Image.Width)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedFileAndEntry()
        form.ListBox1.SelectedItem = "10.png"
        form.删除ToolStripMenuItem.PerformClick()

        Assert.False(File.Exists(Path.Combine(imgFolder, "10.png")))
        Assert.Equal({"20.png"}, Listed())
    End Sub

    <Fact>
    Public Sub DeleteAllAnsweredOkDeletesEveryFile()
        form.删除全部ToolStripMenuItem.PerformClick()

        Assert.False(box.Enabled)
        Assert.Empty(Directory.GetFiles(imgFolder))
        Assert.Empty(form.ListBox1.Items)
    End Sub

    <Fact>
    Public Sub ResizeFollowsTheWindow()
        form.Size = New Size(800, 500)
        ' The list box keeps a whole number of items, so its height may fall short by less than one.
        Assert.InRange(form.ListBox1.Height, form.Height - 60 - form.ListBox1.ItemHeight, form.Height - 60)
        Assert.Equal(form.ListBox1.Height, form.PictureBox1.Height)
        Assert.Equal(form.Width - form.ListBox1.Width - 50, form.PictureBox1.Width)
    End Sub
End Class
