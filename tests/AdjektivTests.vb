''' <summary>
''' Exercises the adjective page after Page rewrites its rule files: Data/reg.txt holds an ending
''' and its article per line, and Data/spe.txt holds an article and a whole noun. derbutt fills the
''' article boxes and rule boxes, go fills the case grid and the example sentences, and ein, ohne
''' and posbutt switch the article kind and the grid layout.
''' </summary>
Public Class AdjektivTests
    Private Function Page() As 德语小工具.Main
        Write("Data/reg.txt", "e die", "el der", "ung die")
        Write("Data/spe.txt", "das Buch", "der Herr")
        Dim f = Window.Open()
        f.TabControl.SelectedTab = f.TabPage1
        Return f
    End Function

    <Fact>
    Sub WortartGuessesTheArticles()
        Dim f = Page()
        f.derbutt.PerformClick()
        ' Apfel ends in el, Buch is listed in spe.txt, Sonne ends in e and Kleidung ends in ung,
        ' which gives der, das, die, die.
        Assert.Equal({"der", "das", "die", "die"}, {f.der1.Text, f.der2.Text, f.der3.Text, f.der4.Text})
        ' A rule box shows * and the matched ending for an ending rule, or spe. when the special
        ' list decided.
        Assert.Equal({"*el", "spe.", "*e"}, {f.noend1.Text, f.noend2.Text, f.noend3.Text})
        f.Close()
    End Sub

    <Fact>
    Sub BestimmterArtikelFillsTableAndExamples()
        Dim f = Page()
        f.at1.Text = "" : f.at2.Text = "" : f.at3.Text = ""
        f.go.PerformClick()
        ' Rows run nominative, accusative, dative and genitive, and the genitive also adds s to
        ' Apfel.
        Assert.Equal("der rote grosse Apfel", f.a11.Text)
        Assert.Equal("des roten grossen Apfels", f.a41.Text)
        Assert.Equal("das rote grosse Buch", f.a12.Text)
        Assert.Equal("der roten grossen Sonne", f.a33.Text)
        Assert.Equal("den roten grossen Kleidungen", f.a34.Text)
        Assert.Equal("Das ist der rote grosse Apfel.", f.at1.Text)
        Assert.Equal("Ich habe einen roten grossen Apfel.", f.at2.Text)
        Assert.Equal("Bist du der Mann mit einem roten grossen Apfel?", f.at3.Text)
        f.Plural4.Text = "Frauen"
        f.go.PerformClick()
        Assert.Equal("den roten grossen Frauen", f.a34.Text)
        f.adj1.Text = ""
        f.go.PerformClick()
        ' With adj1 empty, these phrases and the sentence carry no adjective.
        Assert.Equal({"der Apfel", "den Frauen", "Ich habe einen Apfel."}, {f.a11.Text, f.a34.Text, f.at2.Text})
        f.Close()
    End Sub

    <Fact>
    Sub UnbestimmterArtikelAndOhneArtikel()
        Dim f = Page()
        f.ein.PerformClick()
        ' After ein the adjective carries the strong ending that the article lacks, as in rotes
        ' grosses Buch.
        Assert.Equal("ein rotes grosses Buch", f.a12.Text)
        Assert.Equal("keine roten grossen Kleidung", f.a14.Text)
        f.ohne.PerformClick()
        ' Without an article the adjective carries the case ending itself, so the masculine dative
        ' gives rotem grossem.
        Assert.Equal("rotem grossem Apfel", f.a31.Text)
        f.Close()
    End Sub

    <Fact>
    Sub PositionTransposesTheTableAndLaterOutput()
        Dim f = Page()
        ' After posbutt, go writes each noun's four cases along a row, so a43 holds what a34 held
        ' before.
        f.posbutt.PerformClick()
        f.go.PerformClick()
        Assert.Equal({"der rote grosse Apfel", "den roten grossen Apfel", "dem roten grossen Apfel", "des roten grossen Apfels"},
                     {f.a11.Text, f.a12.Text, f.a13.Text, f.a14.Text})
        Assert.Equal("den roten grossen Kleidungen", f.a43.Text)
        ' A second press transposes the already filled grid without another go.
        f.posbutt.PerformClick()
        Assert.Equal("den roten grossen Apfel", f.a21.Text)
        Assert.Equal("den roten grossen Kleidungen", f.a34.Text)
        f.go.PerformClick()
        Assert.Equal("dem roten grossen Apfel", f.a31.Text)
        f.Close()
    End Sub

    <Fact>
    Sub WeakNounIsMarked()
        Dim f = Page()
        f.Nomen1.Text = "Herr" : f.Plural1.Text = "Herren"
        f.go.PerformClick()
        Assert.Equal("der", f.der1.Text)
        ' Herr is marked as weak in nr1, and its accusative singular gains n.
        Assert.Equal("弱", f.nr1.Text)
        Assert.Equal("den roten grossen Herrn", f.a21.Text)
        Assert.Equal("den roten grossen Herren", f.a34.Text)
        f.Close()
    End Sub

    <Fact>
    Sub RulesLastRegularWinsSpecialOverridesTypedArticleKept()
        ' Apfel matches both el and l, and Zeitung matches both ng and ung; the expected articles
        ' show that the rule written later wins.
        Write("Data/reg.txt", "e die", "el der", "l die", "ng das", "ung die")
        Write("Data/spe.txt", "das Sonne")
        Dim f = Window.Open()
        f.Nomen2.Text = "Zeitung" : f.Nomen4.Text = "Xyz" : f.Plural4.Text = "/"
        ' An article typed before derbutt is kept, and Xyz, which matches no rule, shows d??.
        f.der3.Text = "der"
        f.derbutt.PerformClick()
        Assert.Equal({"die", "die", "der", "d??"}, {f.der1.Text, f.der2.Text, f.der3.Text, f.der4.Text})
        Assert.Equal({"*l", "*ung"}, {f.noend1.Text, f.noend2.Text})
        f.der3.Text = ""
        f.derbutt.PerformClick()
        ' Once der3 is empty, the special entry das Sonne beats the ending rule e die.
        Assert.Equal({"das", "spe."}, {f.der3.Text, f.noend3.Text})
        f.Close()
    End Sub

    <Fact>
    Sub MissingRuleFilesAreWrittenWithDefaults()
        File.Delete("Data/reg.txt") : File.Delete("Data/spe.txt")
        Dim f = Window.Open()
        Assert.Equal(2, Window.Dialogs(Sub() f.derbutt.PerformClick()))
        Assert.Equal("e die", File.ReadAllLines("Data/reg.txt")(0))
        ' The first byte is the letter e, so the rewritten file starts with no byte order mark.
        Assert.Equal(AscW("e"c), File.ReadAllBytes("Data/reg.txt")(0))
        Assert.Contains("der Herr", File.ReadAllLines("Data/spe.txt"))
        Assert.Equal({"der", "das", "die", "die"}, {f.der1.Text, f.der2.Text, f.der3.Text, f.der4.Text})
        f.Close()
    End Sub
End Class
