Public Class TabelleTests
    Private Function Page() As 德语小工具.Main
        Dim f = Window.Open()
        f.TabControl.SelectedTab = f.TabPage3
        Return f
    End Function

    <Fact>
    Sub OpenShowsAnExistingFile()
        Write("Data/Text/da.txt", "Hallo")
        Dim f = Page()
        f.Path.Text = "Data/Text/da.txt"
        Assert.Equal(0, Window.Dialogs(Sub() f.open.PerformClick()))
        f.Close()
    End Sub

    <Fact>
    Sub OpenCreatesAMissingFileAndItsFolder()
        If Directory.Exists("Data/Neu") Then Directory.Delete("Data/Neu", True)
        Dim f = Page()
        f.Path.Text = "Data/Neu/new.txt"
        Assert.Equal(1, Window.Dialogs(Sub() f.open.PerformClick()))
        Assert.Equal("", File.ReadAllText("Data/Neu/new.txt"))
        f.Close()
    End Sub

    <Fact>
    Sub OpenFindsTheShippedSummary()
        Dim f = Page()
        Assert.Equal(0, Window.Dialogs(Sub() f.open.PerformClick()))
        Assert.True(File.Exists(f.Path.Text))
        f.Close()
    End Sub

    <Fact>
    Sub BrowseCancelledOpensTheCurrentPath()
        File.Delete("Data/Text/browse.txt")
        Dim f = Page()
        f.Path.Text = "Data/Text/browse.txt"
        Dim shown As New List(Of String)
        Assert.Equal(2, Window.Dialogs(Sub() f.Index.PerformClick(), Sub(d) shown.Add(d.GetType().Name)))
        Assert.Equal({"DialogForm", "MessageBoxForm"}, shown)

        Assert.Equal("Data/Text/browse.txt", f.Path.Text)
        Assert.True(File.Exists("Data/Text/browse.txt"))
        f.Close()
    End Sub

    <Fact>
    Sub FolderDialogStartsAtTheWorkingFolder()
        Dim f = Page()
        Dim start As String = ""
        Assert.Equal(1, Window.Dialogs(Sub() f.Dict.PerformClick(), Sub(d) start = f.FolderBrowserDialog1.SelectedPath))
        Assert.Equal(Directory.GetCurrentDirectory(), start)
        f.Close()
    End Sub
End Class
