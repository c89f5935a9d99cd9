''' <summary>
''' Covers the tables page, where open shows the file named in Path, Index fills Path through a file
''' dialog, and Dict opens a folder dialog. Window.Dialogs closes and counts every dialog that an
''' action raises, so each count tells whether that action needed a dialog.
''' </summary>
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
        ' An existing file opens without any dialog.
        Assert.Equal(0, Window.Dialogs(Sub() f.open.PerformClick()))
        f.Close()
    End Sub

    <Fact>
    Sub OpenCreatesAMissingFileAndItsFolder()
        ' The folder is removed so that open must create both the folder and the empty file, which
        ' raises one message.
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
        ' The starting text of Path already names an existing file.
        Assert.Equal(0, Window.Dialogs(Sub() f.open.PerformClick()))
        Assert.True(File.Exists(f.Path.Text))
        f.Close()
    End Sub

    <Fact>
    Sub BrowsePicksAFileAndCancelOpensNothing()
        Write("Data/Text/browse.txt", "Hallo")
        Dim f = Page()
        Dim picked As String = Path.GetFullPath("Data/Text/browse.txt")
        Assert.Equal(1, Window.Dialogs(Sub() f.Index.PerformClick(), Sub(d)
                                                                        ' The dialog's controls and their children are
                                                                        ' flattened so that the name box and the Open button
                                                                        ' can be found by their text.
                                                                        Dim all = d.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control).Concat({c})).ToList()
                                                                        all.First(Function(c) c.Text = f.Path.Text).Text = picked
                                                                        CType(all.First(Function(c) c.Text = "Open"), Button).PerformClick()
                                                                    End Sub))
        Assert.Equal(picked, f.Path.Text)
        f.Path.Text = ""
        Dim shown As New List(Of String)
        ' Closing the dialog without choosing a file leaves Path as it was, here empty.
        Assert.Equal(1, Window.Dialogs(Sub() f.Index.PerformClick(), Sub(d) shown.Add(d.GetType().Name)))
        Assert.Equal({"DialogForm"}, shown)
        Assert.Equal("", f.Path.Text)
        f.Close()
    End Sub

    <Fact>
    Sub FolderDialogStartsAtTheWorkingFolder()
        Dim f = Page()
        Dim start As String = ""
        ' SelectedPath is read while the dialog is still shown.
        Assert.Equal(1, Window.Dialogs(Sub() f.Dict.PerformClick(), Sub(d) start = f.FolderBrowserDialog1.SelectedPath))
        Assert.Equal(Directory.GetCurrentDirectory(), start)
        f.Close()
    End Sub
End Class
