''' <summary>
''' Lists the files in the IMG folder beside the executable and shows the selected one.
''' </summary>
Public Class Frmjtllq

    Private Sub Frmjtllq_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler
        ' If the IMG folder is missing, GetFiles raises and the error is shown instead of a list.
        Dim dir As New System.IO.DirectoryInfo(Application.StartupPath & "\IMG")
        ListBox1.Items.Clear()
        For Each file As System.IO.FileInfo In dir.GetFiles()
            ListBox1.Items.Add(file.Name)
        Next
        Exit Sub
ErrorHandler: MessageBox.Show(Err.Description, "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub ListBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The right click only opens the menu at the cursor, so the menu items act on
            ' whichever entry is already selected.
            ContextMenuStrip1.Show(Control.MousePosition)
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        On Error GoTo ErrorHandler
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        ' Items hold bare file names, and the full path is rebuilt from the startup folder.
        PictureBox1.Load(System.IO.Path.Combine(Application.StartupPath, "IMG", ListBox1.Items.Item(ListBox1.SelectedIndex)))
        Exit Sub
ErrorHandler: MessageBox.Show(Err.Description, "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        On Error GoTo ErrorHandler
        ' The file is deleted before the entry is removed, so a failed delete leaves the entry
        ' listed.
        Kill(Application.StartupPath & "\IMG\" & ListBox1.Items.Item(ListBox1.SelectedIndex))
        ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        Exit Sub
ErrorHandler: MessageBox.Show(Err.Description, "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub 删除全部ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除全部ToolStripMenuItem.Click
        On Error GoTo ErrorHandler
        If MessageBox.Show("您确定要删除全部截图文件吗？", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            Dim i As Integer
            For i = 0 To ListBox1.Items.Count - 1
                ' A failure partway stops the loop; files already deleted stay gone and the list
                ' is not cleared.
                Kill(Application.StartupPath & "\IMG\" & ListBox1.Items.Item(i))
            Next
            ListBox1.Items.Clear()
        End If
        Exit Sub
ErrorHandler: MessageBox.Show(Err.Description, "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub Frmjtllq_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Only heights and the picture width follow the window; the list keeps its width and the
        ' picture keeps its left edge.
        ListBox1.Height = Me.Height - 60
        PictureBox1.Height = ListBox1.Height
        PictureBox1.Width = Me.Width - ListBox1.Width - 50
    End Sub
End Class
