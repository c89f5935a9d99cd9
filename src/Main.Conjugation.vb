Partial Public Class Main

    Dim ur1() As String
    Dim ur2() As String
    Dim ur3() As String
    Dim ur4() As String
    Dim urk As Integer
    ' The table of irregular verbs: infinitive, er-form, preterite and participle. The first 18
    ' lines take sein in the perfect (verbp2), worden and gewesen among them.
    Dim sfverb As String = "Data/verb.txt"
    Dim sverb As String = Join(New String() {"sein ist war gewesen", "werden wird wurde geworden", "worden worden worden worden", "gewesen gewesen gewesen gewesen", _
        "bleiben bleibt blieb geblieben", "gehen geht ging gegangen", "kommen kommt kam gekommen", "fahren faehrt fuhr gefahren", "fliegen fliegt flog geflogen", _
        "laufen laeuft lief gelaufen", "fallen faellt fiel gefallen", "steigen steigt stieg gestiegen", "sterben stirbt starb gestorben", "wachsen waechst wuchs gewachsen", _
        "schwimmen schwimmt schwamm geschwommen", "springen springt sprang gesprungen", "reisen reist reiste gereist", "wandern wandert wanderte gewandert", _
        "haben hat hatte gehabt", "muessen muss musste gemusst", "koennen kann konnte gekonnt", "wollen will wollte gewollt", "sollen soll sollte gesollt", _
        "duerfen darf durfte gedurft", "moegen mag mochte gemocht", "moechten moechte mochte gemocht", "wissen weiss wusste gewusst", "essen isst ass gegessen", _
        "trinken trinkt trank getrunken", "geben gibt gab gegeben", "nehmen nimmt nahm genommen", "sehen sieht sah gesehen", "lesen liest las gelesen", _
        "sprechen spricht sprach gesprochen", "helfen hilft half geholfen", "finden findet fand gefunden", "schlafen schlaeft schlief geschlafen", _
        "tragen traegt trug getragen", "schreiben schreibt schrieb geschrieben", "stehen steht stand gestanden", "sitzen sitzt sass gesessen", "liegen liegt lag gelegen", _
        "bringen bringt brachte gebracht", "denken denkt dachte gedacht", "kennen kennt kannte gekannt", "beginnen beginnt begann begonnen", _
        "verstehen versteht verstand verstanden", "vergessen vergisst vergass vergessen", "heissen heisst hiess geheissen", "scheinen scheint schien geschienen", _
        "tun tut tat getan"}, vbCrLf)

    Private Sub uberall()
        Dim zeilen() As String
        Tryfile(sfverb, sverb)
        zeilen = System.IO.File.ReadAllLines(sfverb)
        urk = zeilen.Length - 1
        ReDim ur1(urk), ur2(urk), ur3(urk), ur4(urk)
        For I As Integer = 0 To urk
            Dim felder() As String = Split(zeilen(I), " ")
            ur1(I) = felder(0) : ur2(I) = felder(1) : ur3(I) = felder(2) : ur4(I) = felder(3)
        Next
    End Sub

    ''' <summary>
    ''' Mode 1 gives the prefix ("" if none), mode 2 the rest without the infinitive ending, and
    ''' mode 3 1 for a separable prefix, 2 for an inseparable one and 0 for none. A prefix counts
    ''' only where the rest keeps at least three letters.
    ''' </summary>
    Private Function verbentrenn(ByVal verb As String, ByVal mode As Integer)
        ' 0-18 可分, 19-23 可分 unless trenn is ticked, 24-31 不可分. A longer prefix stands before
        ' a shorter one it begins with (zurueck before zu, bei before be).
        Dim vor() As String = {"ab", "an", "auf", "aus", "bei", "ein", "fest", "fort", "her", "hin", "los", "mit", "nach", "vor", "weg", "weiter", "zurueck", "zusammen", "zu", _
            "durch", "ueber", "um", "unter", "wieder", "be", "emp", "ent", "er", "ge", "miss", "ver", "zer"}
        Dim rest As String = verb
        Dim vorsilbe As String = ""
        Dim art As Integer = 0
        If rest.EndsWith("en") Then
            rest = rest.Substring(0, rest.Length - 2)
        ElseIf rest.EndsWith("n") Then
            rest = rest.Substring(0, rest.Length - 1)
        End If
        For I As Integer = 0 To vor.Length - 1
            If rest.StartsWith(vor(I)) And rest.Length - vor(I).Length >= 3 Then
                vorsilbe = vor(I)
                rest = rest.Substring(vorsilbe.Length)
                art = 1
                If I > 23 Or (I > 18 And trenn.Checked) Then art = 2
                Exit For
            End If
        Next
        Select Case mode
            Case 1
                Return vorsilbe
            Case 2
                Return rest
            Case Else
                Return art
        End Select
    End Function

    Private Sub ubersatz(ByVal verb As String)
        uberall()

        Dim hauptverb, finit As String
        Dim haben, werden As String
        Dim modalverb As String
        Dim mode As Integer
        Dim passiver As String
        Dim satzende As String
        Dim vorsilbe As String
        Dim rest As String
        Dim art As Integer
        hauptverb = verb
        passiver = ""
        haben = ""
        werden = ""
        modalverb = ""
        mode = 0
        satzende = ""
        finit = ""
        If vb11.Checked = True Then
            mode = 1
        End If
        If vb12.Checked = True Then
            mode = 2
        End If

        If vb21.Checked = True Then

            mode = 1
            haben = "haben"
        End If
        If vb22.Checked = True Then

            mode = 2
            haben = "haben"
        End If

        If vb31.Checked = True Then

            mode = 3
        End If
        If vb32.Checked = True Then

            mode = 4
        End If

        If vb41.Checked = True Then

            mode = 3
            haben = "haben"
        End If
        If vb42.Checked = True Then

            mode = 4
            haben = "haben"
        End If

        If vb51.Checked = True Then

            mode = 1
            werden = "werden"
        End If
        If vb52.Checked = True Then

            mode = 2
            werden = "werden"
        End If


        If vb61.Checked = True Then

            mode = 1
            haben = "haben"
            werden = "werden"
        End If
        If vb62.Checked = True Then

            mode = 2
            haben = "haben"
            werden = "werden"
        End If

        Select Case vcpass.Text

            Case "主动态"
                passiver = ""
            Case "行为被动态"
                passiver = "werden"
            Case "状态被动态"
                passiver = "sein"
        End Select
        modalverb = vcmdl.Text

        '如果有haben
        If haben = "haben" Then
            ' With haben, hauptverb becomes the participle of the main verb, and haben becomes the
            ' auxiliary that verbp2 picks for it.
            hauptverb = verbp2(verb, 1)
            haben = verbp2(verb, 2)
            ' In a passive with a perfect auxiliary, passiver becomes the participle "worden" or
            ' "gewesen", and the auxiliary is then chosen for that participle.
            If passiver = "werden" Or passiver = "sein" Then
                If passiver = "werden" Then
                    passiver = "worden"
                End If
                If passiver = "sein" Then
                    passiver = "gewesen"
                End If
                haben = verbp2(passiver, 2)
            End If
        End If

        ' This only runs without haben, because the haben branch has already renamed "werden" and
        ' "sein" to "worden" and "gewesen".
        If passiver = "werden" Or passiver = "sein" Then
            hauptverb = verbp2(verb, 1)

        End If
        finit = hauptverb
        '——————————————————————————————————————————————————————————-合  并——————————————————
        If passiver <> "" Then
            satzende = finit + " "
            finit = passiver
        End If
        If haben <> "" Then
            satzende = satzende + finit + " "
            finit = haben
        End If
        If werden <> "" Then
            satzende = satzende + finit + " "
            finit = werden
        End If
        If modalverb <> "" Then
            satzende = satzende + finit + " "
            finit = modalverb
        End If

        vorsilbe = verbentrenn(verb, 1)
        rest = verbentrenn(verb, 2)
        art = verbentrenn(verb, 3)
        verbvor.Text = Choose(art + 1, "", vorsilbe & " 可分", vorsilbe & " 不可分")
        ' This only applies when no auxiliary or modal was added and verbentrenn reports a
        ' separable split. The prefix goes to vbend and the rest gets its infinitive ending back.
        ' The rest needs at least two letters.
        If satzende = "" And art = 1 Then
            satzende = vorsilbe
            ' If the rest ends in e plus a letter other than e, only "n" is added ("xer" to "xern");
            ' otherwise "en" is added.
            If rest(rest.Length - 1) <> "e" And rest(rest.Length - 2) = "e" Then
                finit = rest + "n"
            Else
                finit = rest + "en"
            End If
        End If
        vbend.Text = satzende
        ' The match is exact, so a capitalised or padded verb is not flagged.
        If verb = "sein" Or verb = "werden" Or verb = "sein" Or verb = "heissen" Or verb = "scheinen" Or verb = "bleiben" Then
            verbhelfen.Text = "系动词"
        Else
            verbhelfen.Text = ""
        End If
        vv1.Text = uber7(finit, mode, 1)
        vv2.Text = uber7(finit, mode, 2)
        vv3.Text = uber7(finit, mode, 3)
        vv4.Text = uber7(finit, mode, 4)
        vv5.Text = uber7(finit, mode, 5)
        vv6.Text = uber7(finit, mode, 4)
        vv7.Text = uber7(finit, mode, 4)
    End Sub


    ''' <summary>
    ''' Mode 1 gives the participle, mode 2 gives the perfect auxiliary, and any other mode returns
    ''' Verb unchanged.
    ''' </summary>
    Private Function verbp2(ByVal Verb As String, ByVal mode As Integer)
        Dim vorsilbe As String
        Dim rest As String
        Dim art As Integer
        vorsilbe = verbentrenn(Verb, 1)
        rest = verbentrenn(Verb, 2)
        art = verbentrenn(Verb, 3)
        verbp2 = Verb
        If mode = 1 Then
            ' ur1 and ur4 must have at least urk+1 entries. If several entries match, the last one
            ' wins.
            verbp2 = ""
            For I As Integer = 0 To urk
                If Verb = ur1(I) Then verbp2 = ur4(I)
            Next
            ' Without a matching entry the participle is built.
            If verbp2 = "" Then
                ' verbentrenn part 3 decides where "ge" goes: 1 puts it after the prefix, 2 leaves
                ' it out, and anything else puts it in front.
                If art = 1 Then
                    verbp2 = vorsilbe + "ge" + rest + "t"
                ElseIf art = 2 Then
                    verbp2 = vorsilbe + rest + "t"
                Else
                    verbp2 = "ge" + vorsilbe + rest + "t"
                End If
                ' An e-stem takes -et: "arbeiten" gives "gearbeitet".
                If eStamm(rest) Then verbp2 = verbp2.Insert(verbp2.Length - 1, "e")
                ' A verb in -ieren never gets "ge": "studieren" gives "studiert", but "feiern" gives
                ' "gefeiert".
                If Verb.EndsWith("ieren") Then verbp2 = vorsilbe + rest + "t"
            End If
        End If

        If mode = 2 Then
            verbp2 = "haben"
            ' Only the first 18 entries of ur1 take "sein", so ur1 needs at least 18 entries.
            For I As Integer = 0 To 17
                If Verb = ur1(I) Then verbp2 = "sein"
            Next
        End If


    End Function

    ' An e-stem ends in t or d, in m after t or d, or in n after f: arbeit-, find-, atm-, oeffn-.
    Private Function eStamm(ByVal stamm As String) As Boolean
        Return stamm.EndsWith("t") Or stamm.EndsWith("d") Or stamm.EndsWith("tm") Or stamm.EndsWith("dm") Or stamm.EndsWith("fn")
    End Function

    Private Function uber7(ByVal verb As String, ByVal mode As Integer, ByVal person As Integer)
        Dim inTabelle, istEStamm As Boolean
        Dim erForm, praetForm As String
        Dim eigen, praet As String
        Dim schwach As Boolean
        ' uber7in leaves person 1 of mode 5 with the bare stem: "machen" gives "mach".
        Dim stamm As String = uber7in(verb, 5, 1)
        uber7 = verb
        inTabelle = False
        istEStamm = eStamm(stamm)

        ' Again the last matching row of ur1 supplies erForm and praetForm.
        For I As Integer = 0 To urk
            If verb = ur1(I) Then
                erForm = ur2(I)
                praetForm = ur3(I)
                inTabelle = True
            End If
        Next

        ' sein, haben and werden have their own forms, a group of five per mode.
        eigen = ""
        Select Case verb
            Case "sein"
                eigen = "bin bist ist sind seid/sei seiest sei seien seiet/war warst war waren wart/waere waerest waere waeren waeret"
            Case "haben"
                eigen = "habe hast hat haben habt/habe habest habe haben habet/hatte hattest hatte hatten hattet/haette haettest haette haetten haettet"
            Case "werden"
                eigen = "werde wirst wird werden werdet/werde werdest werde werden werdet/wurde wurdest wurde wurden wurdet/wuerde wuerdest wuerde wuerden wuerdet"
            Case Else
                Select Case mode
                    Case 1
                        ' wir, sie and Sie take the infinitive. A table verb whose er-form has no
                        ' final t builds ich, du and er on that form (muss, musst, muss); another
                        ' takes its er-form for er and builds du from it (faehrt, faehrst).
                        If person = 4 Then
                        ElseIf inTabelle AndAlso Not erForm.EndsWith("t") And person < 4 Then
                            uber7 = uber7in(erForm & "en", 5, person)
                        ElseIf inTabelle And person = 3 Then
                            uber7 = erForm
                        ElseIf inTabelle And person = 2 Then
                            uber7 = uber7in(erForm.Substring(0, erForm.Length - 1) & "en", 5, 2)
                        ElseIf istEStamm And person > 1 Then
                            ' An e-stem takes -est in du and -et in er and ihr.
                            uber7 = uber7in(verb, 4, IIf(person = 2, 2, 5))
                        Else
                            uber7 = uber7in(verb, 1, person)
                        End If
                    Case 2
                        If person <> 4 Then uber7 = uber7in(verb, 4, person)
                    Case 3, 4
                        ' The preterite comes from the table, else from the stem and -te (-ete after
                        ' an e-stem). One ending in e is weak and loses that e here.
                        If inTabelle Then praet = praetForm Else praet = stamm & IIf(istEStamm, "ete", "te")
                        schwach = praet.EndsWith("e")
                        If schwach Then praet = praet.Substring(0, praet.Length - 1)
                        ' Konjunktiv II puts the umlaut on the first a, o or u of a strong table
                        ' preterite, and of a weak one only where the infinitive has an umlaut.
                        If mode = 4 And inTabelle And (Not schwach Or InStr(verb, "ae") + InStr(verb, "oe") + InStr(verb, "ue") > 0) Then
                            For I As Integer = 0 To praet.Length - 1
                                If praet(I) = "a" Or praet(I) = "o" Or praet(I) = "u" Then
                                    praet = praet.Insert(I + 1, "e")
                                    Exit For
                                End If
                            Next
                        End If
                        ' A strong preterite takes the bare stem in ich and er, with -et in ihr
                        ' after t or d (fandet); the rest takes the -e- endings (machte, kaeme).
                        If mode = 3 And Not schwach Then
                            uber7 = uber7in(praet & "en", IIf(praet.EndsWith("t") Or praet.EndsWith("d"), 6, 5), person)
                        Else
                            uber7 = uber7in(praet & "en", 4, person)
                        End If
                    Case 5
                    Case 6
                End Select
        End Select
        If eigen <> "" And mode >= 1 And mode <= 4 Then uber7 = Split(Split(eigen, "/")(mode - 1), " ")(person - 1)
        Return uber7
    End Function

    Private Function uber7in(ByVal verb As String, ByVal mode As Integer, ByVal person As Integer)
        Dim I As Integer
        Dim verbw As String
        Dim duEndung As String
        '没涉及到的所有陈述语气提问 祈使
        uber7in = verb
        verbw = ""
        ' verbw is verb without its last two characters, plus the second-to-last one unless it is
        ' "e". For example, "machen" gives "mach", "wandern" gives "wander" and "tun" gives "tu".
        ' verb needs at least two characters.
        For I = 0 To verb.Length - 3
            verbw = verbw + verb(I)
        Next
        If verb(verb.Length - 2) <> "e" Then verbw = verbw + verb(verb.Length - 2)
        ' A stem ending in s or z takes "t" in person 2 instead of "st", so "reisen" gives
        ' "reist".
        If verbw(verbw.Length - 1) = "s" Or verbw(verbw.Length - 1) = "z" Then
            duEndung = "t"
        Else
            duEndung = "st"
        End If

        Select Case mode
            Case 1
                Select Case person
                    Case 1
                        verb = verbw + "e"
                    Case 2
                        verb = verbw + duEndung
                    Case 3
                        verb = verbw + "t"
                    Case 4
                        verb = verbw + "en"
                    Case 5
                        verb = verbw + "t"
                End Select
            Case 2
                Select Case person
                    Case 1
                        verb = verbw + "e"
                    Case 2
                        verb = verbw + duEndung
                    Case 3
                        verb = verbw + "t"
                    Case 4
                        verb = verbw + "en"
                    Case 5
                        verb = verbw + "et"
                End Select
            Case 3
                Select Case person
                    Case 1
                        verb = verbw + "e"
                    Case 2
                        verb = verbw + duEndung
                    Case 3
                        verb = verbw + "e"
                    Case 4
                        verb = verbw + "en"
                    Case 5
                        verb = verbw + "t"
                End Select
            ' Mode 4 puts "e" before every ending, including the person 2 one ("-est").
            Case 4
                Select Case person
                    Case 1
                        verb = verbw + "e"
                    Case 2
                        verb = verbw + "est"
                    Case 3
                        verb = verbw + "e"
                    Case 4
                        verb = verbw + "en"
                    Case 5
                        verb = verbw + "et"
                End Select
            ' Modes 5 and 6 leave persons 1 and 3 with the bare stem.
            Case 5
                Select Case person
                    Case 1
                        verb = verbw
                    Case 2
                        verb = verbw + duEndung
                    Case 3
                        verb = verbw
                    Case 4
                        verb = verbw + "en"
                    Case 5
                        verb = verbw + "t"
                End Select
            Case 6
                Select Case person
                    Case 1
                        verb = verbw
                    Case 2
                        verb = verbw + duEndung
                    Case 3
                        verb = verbw
                    Case 4
                        verb = verbw + "en"
                    Case 5
                        verb = verbw + "et"
                End Select
        End Select
        Return verb
    End Function

End Class

