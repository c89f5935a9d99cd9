Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Dim s() As String
    Dim ur1() As String
    Dim ur2() As String
    Dim ur3() As String
    Dim ur4() As String
    Dim urk As Integer

    Private Sub ubersatz(ByVal verb As String)
        uberall()

        Dim verba, verbb As String
        Dim haben, werden As String
        Dim verbende As String
        Dim drs As Integer
        Dim passiver As String
        Dim vorbearbeitung1 As String
        Dim tempI As String
        Dim tempII As String
        Dim vorbearbeitung3 As Integer
        verba = verb
        passiver = ""
        haben = ""
        werden = ""
        verbende = ""
        drs = 0
        vorbearbeitung1 = ""
        verbb = ""
        If vb11.Checked = True Then
            drs = 1
        End If
        If vb12.Checked = True Then
            drs = 2
        End If

        If vb21.Checked = True Then

            drs = 1
            haben = "haben"
        End If
        If vb22.Checked = True Then

            drs = 2
            haben = "haben"
        End If

        If vb31.Checked = True Then

            drs = 3
        End If
        If vb32.Checked = True Then

            drs = 4
        End If

        If vb41.Checked = True Then

            drs = 3
            haben = "haben"
        End If
        If vb42.Checked = True Then

            drs = 4
            haben = "haben"
        End If

        If vb51.Checked = True Then

            drs = 1
            werden = "werden"
        End If
        If vb52.Checked = True Then

            drs = 2
            werden = "werden"
        End If


        If vb61.Checked = True Then

            drs = 1
            haben = "haben"
            werden = "werden"
        End If
        If vb62.Checked = True Then

            drs = 2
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
        verbende = vcmdl.Text

        '如果有haben
        If haben = "haben" Then
            ' With haben, verba becomes the participle of the main verb, and haben becomes the
            ' auxiliary that verbp2 picks for it.
            verba = verbp2(verb, 1)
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

        ' This only runs without haben, because the haben branch has already renamed "werden" to
        ' "worden".
        If passiver = "werden" Then
            verba = verbp2(verb, 1)

        End If
        verbb = verba
        '——————————————————————————————————————————————————————————-合  并——————————————————
        If passiver <> "" Then
            vorbearbeitung1 = verbb + " "
            verbb = passiver
        End If
        If haben <> "" Then
            vorbearbeitung1 = vorbearbeitung1 + verbb + " "
            verbb = haben
        End If
        If werden <> "" Then
            vorbearbeitung1 = vorbearbeitung1 + verbb + " "
            verbb = werden
        End If
        If verbende <> "" Then
            vorbearbeitung1 = vorbearbeitung1 + verbb + " "
            verbb = verbende
        End If

        tempI = verbentrenn(verb, 1)
        tempII = verbentrenn(verb, 2)
        vorbearbeitung3 = verbentrenn(verb, 3)
        ' This only applies when no auxiliary or modal was added and verbentrenn reports a
        ' separable split. Part 1 goes to vbend and part 2 gets its infinitive ending back. Part 2
        ' needs at least two letters.
        If vorbearbeitung1 = "" And vorbearbeitung3 = 1 Then
            vorbearbeitung1 = tempI
            ' If part 2 ends in e plus a letter other than e, only "n" is added ("xer" to "xern");
            ' otherwise "en" is added.
            If tempII(tempII.Length - 1) <> "e" And tempII(tempII.Length - 2) = "e" Then
                verbb = tempII + "n"
            Else
                verbb = tempII + "en"
            End If
        End If
        vbend.Text = vorbearbeitung1
        ' The match is exact, so a capitalised or padded verb is not flagged.
        If verb = "sein" Or verb = "werden" Or verb = "sein" Or verb = "heissen" Or verb = "scheinen" Or verb = "bleiben" Then
            verbhelfen.Text = "系动词"
        Else
            verbhelfen.Text = ""
        End If
        vv1.Text = uber7(verbb, drs, 1)
        vv2.Text = uber7(verbb, drs, 2)
        vv3.Text = uber7(verbb, drs, 3)
        vv4.Text = uber7(verbb, drs, 4)
        vv5.Text = uber7(verbb, drs, 5)
        vv6.Text = uber7(verbb, drs, 4)
        vv7.Text = uber7(verbb, drs, 4)
    End Sub


    ''' <summary>
    ''' Mode 1 gives the participle, mode 2 gives the perfect auxiliary, and any other mode returns
    ''' Verb unchanged.
    ''' </summary>
    Private Function verbp2(ByVal Verb As String, ByVal mode As Integer)
        Dim tempI As String
        Dim tempII As String
        Dim tempIII As Integer
        tempI = verbentrenn(Verb, 1)
        tempII = verbentrenn(Verb, 2)
        tempIII = verbentrenn(Verb, 3)
        verbp2 = Verb
        If mode = 1 Then
            ' ur1 and ur4 must have at least urk+1 entries. If several entries match, the last one
            ' wins.
            For I As Integer = 0 To urk
                If Verb = ur1(I) Then verbp2 = ur4(I)
            Next
            ' An entry whose ur4 equals the verb itself counts as no match and falls through to
            ' the built form.
            If verbp2 = Verb Then
                verbp2 = ""
                ' verbentrenn part 3 decides where "ge" goes: 1 puts it after the prefix, 2 leaves
                ' it out, and anything else puts it in front.
                If tempIII = 1 Then
                    verbp2 = tempI + "ge" + tempII + "t"
                ElseIf tempIII = 2 Then
                    verbp2 = tempI + tempII + "t"
                Else
                    verbp2 = "ge" + tempI + tempII + "t"
                End If
                If tempII.Length > 2 Then
                    ' A part 2 longer than two letters that ends in "er" never gets "ge".
                    If tempII(tempII.Length - 1) = "r" And tempII(tempII.Length - 2) = "e" Then verbp2 = tempI + tempII + "t"
                End If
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

    Private Function uber7(ByVal verb As String, ByVal mode As Integer, ByVal person As Integer)
        '真正开始
        Dim findI, fin As Boolean
        Dim vt1i, vt2i As Object
        Dim tempII As Integer
        uber7 = verb
        findI = False
        fin = False
        ' And binds tighter than Or: this matches a final t or d, an m after t or d, or an n after
        ' f. Or does not short-circuit, so verb needs at least two characters.
        If verb(verb.Length - 1) = "t" Or verb(verb.Length - 1) = "d" Or verb(verb.Length - 1) = "m" And (verb(verb.Length - 2) = "t" Or verb(verb.Length - 2) = "d") Or verb(verb.Length - 1) = "n" And verb(verb.Length - 2) = "f" Then
            fin = 1
        End If

        ' Again the last matching row of ur1 supplies vt1i and vt2i.
        For I As Integer = 0 To urk
            If verb = ur1(I) Then
                vt1i = ur2(I)
                vt2i = ur3(I)
                findI = 1
            End If
        Next

        Select Case verb
            Case "sein"
            Case "haben"
            Case "werden"
            Case Else
                Select Case mode
                    Case 1

                    Case 2

                    Case 3
                    Case 4
                    Case 5
                    Case 6
                End Select
        End Select
        Return uber7
    End Function

    Private Function uber7in(ByVal verb As String, ByVal mode As Integer, ByVal person As Integer)
        Dim tempII As Integer
        Dim verbw As String
        Dim ee As String
        '没涉及到的所有陈述语气提问 祈使
        uber7in = verb
        verbw = ""
        ' verbw is verb without its last two characters, plus the second-to-last one unless it is
        ' "e". For example, "machen" gives "mach", "wandern" gives "wander" and "tun" gives "tu".
        ' verb needs at least two characters.
        For tempII = 0 To verb.Length - 3
            verbw = verbw + verb(tempII)
        Next
        If verb(verb.Length - 2) <> "e" Then verbw = verbw + verb(verb.Length - 2)
        ' A stem ending in s or z takes "t" in person 2 instead of "st", so "reisen" gives
        ' "reist".
        If verbw(verbw.Length - 1) = "s" Or verbw(verbw.Length - 1) = "z" Then
            ee = "t"
        Else
            ee = "st"
        End If

        Select Case mode
            Case 1
                Select Case person
                    Case 1
                        verb = verbw + "e"
                    Case 2
                        verb = verbw + ee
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
                        verb = verbw + ee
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
                        verb = verbw + ee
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
                        verb = verbw + "e" + ee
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
                        verb = verbw + ee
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
                        verb = verbw + ee
                    Case 3
                        verb = verbw
                    Case 4
                        verb = verbw + "en"
                    Case 5
                        verb = verbw + "et"
                End Select
        End Select
        Return uber7in
    End Function

End Class
