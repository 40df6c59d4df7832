Public Class FrmWebTests
    Implements IDisposable

    Private Const Domains As String = "Software\Microsoft\Windows\CurrentVersion\Internet Settings\ZoneMap\Domains\"
    Private ReadOnly form As New FrmWeb()
    Private ReadOnly box As Timer = AnswerNextBox(form)

    Private Sub Open(ByVal list As String)
        File.WriteAllText("hadsky.dat", list)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        box.Dispose()
        form.Dispose()
        Registry.CurrentUser.DeleteSubKey(Domains & "example.com", False)
        Registry.CurrentUser.DeleteSubKey(Domains & "ads.test.org", False)
    End Sub

    <Fact>
    Public Sub OpenFillsTheListFromHadskyDat()
        Open("example.com" & vbCrLf & "ads.test.org" & vbCrLf)
        Assert.Equal({"example.com", "ads.test.org"}, form.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub AddRestrictsTheDomainAndSavesTheList()
        Open("ads.test.org" & vbCrLf)
        form.TextBox1.Text = "example.com"
        form.Button1.PerformClick()

        Using key = Registry.CurrentUser.OpenSubKey(Domains & "example.com")
            Assert.Equal(4, key.GetValue("*"))
            Assert.Equal(RegistryValueKind.DWord, key.GetValueKind("*"))
        End Using
        Assert.Equal({"ads.test.org", "example.com"}, form.ListBox1.Items.Cast(Of String)())
        Assert.Equal("ads.test.org" & vbCrLf & "example.com" & vbCrLf, File.ReadAllText("hadsky.dat"))
        Assert.Equal("", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub FirstAddMakesHadskyDat()
        File.Delete("hadsky.dat")
        form.Show()
        form.TextBox1.Text = "example.com"
        form.Button1.PerformClick()

        Assert.Equal("example.com" & vbCrLf, File.ReadAllText("hadsky.dat"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheKeyAndTheEntry()
        Registry.CurrentUser.CreateSubKey(Domains & "example.com").Close()
        Open("example.com" & vbCrLf & "ads.test.org" & vbCrLf)
        form.ListBox1.SelectedIndex = 0
        form.Button2.PerformClick()

        Assert.Null(Registry.CurrentUser.OpenSubKey(Domains & "example.com"))
        Assert.Equal({"ads.test.org"}, form.ListBox1.Items.Cast(Of String)())
        Assert.Equal("ads.test.org" & vbCrLf, File.ReadAllText("hadsky.dat"))
    End Sub

    <Fact>
    Public Sub FailedDeleteShowsTheErrorAndKeepsTheEntry()
        Open("example.com" & vbCrLf)
        form.ListBox1.SelectedIndex = 0
        form.Button2.PerformClick()

        Assert.False(box.Enabled)
        Assert.Equal({"example.com"}, form.ListBox1.Items.Cast(Of String)())
        Assert.Equal("example.com" & vbCrLf, File.ReadAllText("hadsky.dat"))
    End Sub
End Class
