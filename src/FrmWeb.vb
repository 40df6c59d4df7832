Imports Microsoft.Win32


Public Class FrmWeb
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo ErrorHandler
        Dim regKey As RegistryKey
        Dim domainKey As RegistryKey
        Dim i As Integer
        Dim listText As String = ""
        regKey = Registry.CurrentUser
        ' Each domain gets its own key under ZoneMap\Domains. The "*" value covers every protocol,
        ' and DWORD 4 puts the domain in the Restricted Sites zone.
        domainKey = regKey.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings\ZoneMap\Domains\" & TextBox1.Text)
        domainKey.SetValue("*", "4", RegistryValueKind.DWord)
        domainKey.Close()
        ListBox1.Items.Add(TextBox1.Text)
        ' The file is rebuilt from the whole list after every change, one CRLF-terminated entry
        ' per line, so its order matches the list box.
        If System.IO.File.Exists("hadsky.dat") Then Kill("hadsky.dat")
        For i = 0 To ListBox1.Items.Count - 1
            listText = listText & ListBox1.Items(i) & vbCrLf
        Next
        My.Computer.FileSystem.WriteAllText("hadsky.dat", listText, True)
        TextBox1.Text = ""

        Exit Sub
ErrorHandler: MessageBox.Show(Err.Description, "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub FrmWeb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Errors are ignored so the window still opens when the list file cannot be read.
        Dim fstr() As String = System.IO.File.ReadAllLines("hadsky.dat")
        Dim ii As Integer = 0
        For ii = 0 To fstr.Length - 1
            ListBox1.Items.Add(fstr(ii))
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click

        On Error GoTo ErrorHandler
        Dim regKey As RegistryKey
        Dim i As Integer
        Dim listText As String = ""

        regKey = Registry.CurrentUser
        ' The selected entry is used as the subkey name. With nothing selected the index is -1,
        ' which raises and goes to the handler.
        regKey.DeleteSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings\ZoneMap\Domains\" & ListBox1.Items.Item(ListBox1.SelectedIndex))
        ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        If System.IO.File.Exists("hadsky.dat") Then Kill("hadsky.dat")
        For i = 0 To ListBox1.Items.Count - 1
            listText = listText & ListBox1.Items(i) & vbCrLf
        Next
        My.Computer.FileSystem.WriteAllText("hadsky.dat", listText, True)
        Exit Sub
ErrorHandler: MessageBox.Show(Err.Description, "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
End Class
