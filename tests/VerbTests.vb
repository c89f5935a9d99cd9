''' <summary>
''' Drives the verb page: Page writes a known table to Data/verb.txt before opening the window. Conj
''' checks a tense button, picks a voice and a modal, types the verb and presses Goverb, then reads
''' the person boxes and vbend. Each table line gives the infinitive, the er present, the preterite
''' and the participle, and the tests show that a line's position decides between sein and haben.
''' Verbs missing from the table are conjugated by rule.
''' </summary>
Public Class VerbTests
    ' A small table: lines 0 to 17 take sein in the perfect, the lines after them haben.
    Private Shared ReadOnly Table() As String = {"sein ist war gewesen", "werden wird wurde geworden", "worden worden worden worden",
        "gewesen gewesen gewesen gewesen", "gehen geht ging gegangen", "kommen kommt kam gekommen", "fahren faehrt fuhr gefahren"}.
        Concat(Enumerable.Repeat("x x x x", 11)).
        Concat({"rennen rennt rannte gerannt", "haben hat hatte gehabt", "muessen muss musste gemusst", "sollen soll sollte gesollt",
                "wollen will wollte gewollt", "duerfen darf durfte gedurft", "moechten moechte mochte gemocht", "lesen liest las gelesen",
                "finden findet fand gefunden", "vergessen vergisst vergass vergessen"}).ToArray()

    Private Function Page() As 德语小工具.Main
        Write("Data/verb.txt", Table)
        Dim f = Window.Open()
        f.TabControl.SelectedTab = f.TabPage2
        Return f
    End Function

    ' Conjugates through 查询 and gives "ich du er wir ihr|vbend"; sie and Sie equal wir.
    Private Function Conj(ByVal f As 德语小工具.Main, ByVal verb As String, ByVal tense As RadioButton,
                          Optional ByVal voice As String = "主动态", Optional ByVal modal As String = "") As String
        tense.Checked = True
        ' IndexOf gives -1 for text not in the list, and SelectedIndex -1 leaves no entry chosen.
        f.vcpass.SelectedIndex = f.vcpass.Items.IndexOf(voice)
        f.vcmdl.SelectedIndex = f.vcmdl.Items.IndexOf(modal)
        f.Verb.Text = verb
        f.Goverb.PerformClick()
        Assert.Equal(f.vv4.Text, f.vv6.Text)
        Assert.Equal(f.vv4.Text, f.vv7.Text)
        ' Participles and infinitives in vbend carry their own trailing space, while a separable
        ' prefix does not.
        Return String.Join(" ", f.vv1.Text, f.vv2.Text, f.vv3.Text, f.vv4.Text, f.vv5.Text) & "|" & f.vbend.Text
    End Function

    <Fact>
    Sub PraesensWithEStemAndTableForms()
        Dim f = Page()
        Assert.Equal("mache machst macht machen macht|", Conj(f, "machen", f.vb11))
        ' arbeiten inserts e before st and t because its stem ends in t.
        Assert.Equal("arbeite arbeitest arbeitet arbeiten arbeitet|", Conj(f, "arbeiten", f.vb11))
        ' du follows the table's er form, so faehrt gives faehrst, while liest stays as it is.
        Assert.Equal("fahre faehrst faehrt fahren fahrt|", Conj(f, "fahren", f.vb11))
        Assert.Equal("lese liest liest lesen lest|", Conj(f, "lesen", f.vb11))
        ' Modals use the short stem muss in the singular, with no ending for ich and er.
        Assert.Equal("muss musst muss muessen muesst|", Conj(f, "muessen", f.vb11))
        Assert.Equal("moechte moechtest moechte moechten moechtet|", Conj(f, "moechten", f.vb11))
        ' For a stem in er, wir takes only n.
        Assert.Equal("wandere wanderst wandert wandern wandert|", Conj(f, "wandern", f.vb11))
        f.Close()
    End Sub

    <Fact>
    Sub KonjunktivI()
        Dim f = Page()
        Assert.Equal("mache machest mache machen machet|", Conj(f, "machen", f.vb12))
        Assert.Equal("muesse muessest muesse muessen muesset|", Conj(f, "muessen", f.vb12))
        f.Close()
    End Sub

    <Fact>
    Sub PraeteritumStrongAndWeak()
        Dim f = Page()
        Assert.Equal("machte machtest machte machten machtet|", Conj(f, "machen", f.vb31))
        Assert.Equal("arbeitete arbeitetest arbeitete arbeiteten arbeitetet|", Conj(f, "arbeiten", f.vb31))
        ' Strong verbs take the table's preterite, and ich and er get no ending.
        Assert.Equal("fuhr fuhrst fuhr fuhren fuhrt|", Conj(f, "fahren", f.vb31))
        Assert.Equal("fand fandst fand fanden fandet|", Conj(f, "finden", f.vb31))
        Assert.Equal("musste musstest musste mussten musstet|", Conj(f, "muessen", f.vb31))
        f.Close()
    End Sub

    <Fact>
    Sub KonjunktivIIUmlaut()
        Dim f = Page()
        ' A strong preterite gains an umlaut and e, so kam gives kaeme; muessen is umlauted but
        ' sollen is not.
        Assert.Equal("kaeme kaemest kaeme kaemen kaemet|", Conj(f, "kommen", f.vb32))
        Assert.Equal("muesste muesstest muesste muessten muesstet|", Conj(f, "muessen", f.vb32))
        Assert.Equal("sollte solltest sollte sollten solltet|", Conj(f, "sollen", f.vb32))
        Assert.Equal("machte machtest machte machten machtet|", Conj(f, "machen", f.vb32))
        f.Close()
    End Sub

    <Fact>
    Sub PerfectTensesTakeSeinFromTheFirstLines()
        Dim f = Page()
        ' gehen lies within the first 18 lines and takes sein; rennen comes later and takes haben
        ' with the table's participle.
        Assert.Equal("bin bist ist sind seid|gegangen ", Conj(f, "gehen", f.vb21))
        Assert.Equal("habe hast hat haben habt|gerannt ", Conj(f, "rennen", f.vb21))
        Assert.Equal("habe hast hat haben habt|vergessen ", Conj(f, "vergessen", f.vb21))
        ' Verbs not in the table build ge, stem and t, but verbs in ieren get no ge.
        Assert.Equal("habe hast hat haben habt|gearbeitet ", Conj(f, "arbeiten", f.vb21))
        Assert.Equal("habe hast hat haben habt|gefeiert ", Conj(f, "feiern", f.vb21))
        Assert.Equal("habe hast hat haben habt|studiert ", Conj(f, "studieren", f.vb21))
        Assert.Equal("habe habest habe haben habet|gemacht ", Conj(f, "machen", f.vb22))
        Assert.Equal("sei seiest sei seien seiet|gegangen ", Conj(f, "gehen", f.vb22))
        Assert.Equal("war warst war waren wart|gefahren ", Conj(f, "fahren", f.vb41))
        Assert.Equal("waere waerest waere waeren waeret|gekommen ", Conj(f, "kommen", f.vb42))
        f.Close()
    End Sub

    <Fact>
    Sub FuturTenses()
        Dim f = Page()
        Assert.Equal("werde wirst wird werden werdet|machen ", Conj(f, "machen", f.vb51))
        Assert.Equal("werde werdest werde werden werdet|machen ", Conj(f, "machen", f.vb52))
        Assert.Equal("werde wirst wird werden werdet|gegangen sein ", Conj(f, "gehen", f.vb61))
        f.Close()
    End Sub

    <Fact>
    Sub PassiveAuxiliaries()
        Dim f = Page()
        ' 行为被动态 uses werden and adds worden in the perfect; 状态被动态 uses sein and adds gewesen.
        Assert.Equal("werde wirst wird werden werdet|gemacht ", Conj(f, "machen", f.vb11, "行为被动态"))
        Assert.Equal("bin bist ist sind seid|gemacht worden ", Conj(f, "machen", f.vb21, "行为被动态"))
        Assert.Equal("bin bist ist sind seid|gemacht ", Conj(f, "machen", f.vb11, "状态被动态"))
        Assert.Equal("bin bist ist sind seid|gemacht gewesen ", Conj(f, "machen", f.vb21, "状态被动态"))
        f.Close()
    End Sub

    <Fact>
    Sub ModalVerbsAndOwnForms()
        Dim f = Page()
        ' With a modal chosen, the modal is conjugated and the verb goes to vbend unchanged.
        Assert.Equal("will willst will wollen wollt|machen ", Conj(f, "machen", f.vb11, , "wollen"))
        Assert.Equal("darf darfst darf duerfen duerft|machen ", Conj(f, "machen", f.vb11, , "duerfen"))
        Assert.Equal("moechte moechtest moechte moechten moechtet|machen ", Conj(f, "machen", f.vb11, , "moechten"))
        Assert.Equal("hatte hattest hatte hatten hattet|", Conj(f, "haben", f.vb31))
        Assert.Equal("", f.verbhelfen.Text)
        Assert.Equal("bin bist ist sind seid|", Conj(f, "sein", f.vb11))
        Assert.Equal("系动词", f.verbhelfen.Text)
        f.Close()
    End Sub

    <Fact>
    Sub SeparableAndInseparablePrefixes()
        Dim f = Page()
        ' A separable prefix moves to vbend, and verbvor names it with 可分.
        Assert.Equal("stelle stellst stellt stellen stellt|auf", Conj(f, "aufstellen", f.vb11))
        Assert.Equal("auf 可分", f.verbvor.Text)
        Assert.Equal("habe hast hat haben habt|aufgestellt ", Conj(f, "aufstellen", f.vb21))
        Assert.Equal("habe hast hat haben habt|bestellt ", Conj(f, "bestellen", f.vb21))
        Assert.Equal("be 不可分", f.verbvor.Text)
        Assert.Equal("habe hast hat haben habt|uebergesetzt ", Conj(f, "uebersetzen", f.vb21))
        ' ueber counts as separable until trenn is checked, and trenn stays checked for the rest
        ' of this test.
        f.trenn.Checked = True
        Assert.Equal("habe hast hat haben habt|uebersetzt ", Conj(f, "uebersetzen", f.vb21))
        Assert.Equal("ueber 不可分", f.verbvor.Text)
        Assert.Equal("habe hast hat haben habt|zurueckgestellt ", Conj(f, "zurueckstellen", f.vb21))
        Assert.Equal("habe hast hat haben habt|beigelegt ", Conj(f, "beilegen", f.vb21))
        ' beten starts with be but is not split.
        Assert.Equal("bete betest betet beten betet|", Conj(f, "beten", f.vb11))
        Assert.Equal("", f.verbvor.Text)
        f.Close()
    End Sub

    <Fact>
    Sub EmptyEntryAndMissingTable()
        Dim f = Page()
        Conj(f, "", f.vb11)
        File.Delete("Data/verb.txt")
        Dim result As String = ""
        ' With the table deleted, one message appears and the default table is written, from which
        ' gehen still takes sein.
        Assert.Equal(1, Window.Dialogs(Sub() result = Conj(f, "gehen", f.vb21)))
        Assert.Equal("bin bist ist sind seid|gegangen ", result)
        Assert.Equal("sein ist war gewesen", File.ReadAllLines("Data/verb.txt")(0))
        f.Close()
    End Sub
End Class
