''' <summary>
''' Covers the help page, which on a click shows Data/help.txt read as UTF-8, or writes the form's
''' own help to that file, with one message, when the file is missing.
''' </summary>
Public Class HilfeTests
    ' Clicks the help page as a person would: the page raises its Click event.
    Private Sub ClickHelp(ByVal f As 德语小工具.Main)
        f.TabControl.SelectedTab = f.TabPage4
        ' OnClick is protected, so reflection is used to raise the page's Click event.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.TabPage4, {EventArgs.Empty})
    End Sub

    <Fact>
    Sub HelpPageShowsTheHelpFileAsUtf8()
        File.WriteAllText("Data/help.txt", "Hilfe für Anfänger 帮助")
        Dim f = Window.Open()
        ClickHelp(f)
        Assert.Equal("Hilfe für Anfänger 帮助", f.Help.Text)
        f.Close()
    End Sub

    <Fact>
    Sub MissingHelpFileIsWrittenWithTheFormsHelp()
        File.Delete("Data/help.txt")
        Dim f = Window.Open()
        Dim carried As String = f.Help.Text
        ' Because the box is emptied first, the text written and shown afterwards cannot come from
        ' the box.
        f.Help.Text = ""
        Assert.Equal(1, Window.Dialogs(Sub() ClickHelp(f)))
        Assert.Equal(carried, File.ReadAllText("Data/help.txt"))
        Assert.Equal(carried, f.Help.Text)
        Assert.Contains("动词变位", carried)
        f.Close()
    End Sub
End Class
