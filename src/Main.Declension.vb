' Builds German noun phrases for a declension table and writes them into a grid of text boxes.
' output picks the cells from the gender, the layout flag and singular or plural, then calls Trans
' once per case. Trans joins the article from Transadd, each adjective with its ending from
' Transadj, and the noun from TransNomen. It reads the adj1 to adj3 boxes to decide how many
' adjectives to use. TransNomen also writes a weak-noun mark into nr1 to nr4 as a side effect, so
' filling one grid can change those boxes. Goverb_Click is separate: it pads the Verb text,
' replaces it with TransOrdnung's result and passes that to ubersatz.
Partial Public Class Main

    '单元格输出
    Private Sub output(ByVal Non As String, ByVal Plu As String, ByVal nmf As String, ByVal Ad1 As String, ByVal Ad2 As String, ByVal Ad3 As String, ByVal BUO As Char)
        ' With transponiert False, rows are the cases N, A, D and G, and columns are der, das and
        ' die, with the plural in column 4. With True the layout is transposed: rows are the
        ' genders with the plural in row 4, and columns are the cases.
        If Not transponiert Then '如果是以单元格的方式输出
            '输出单数形式
            If Non <> "/" And Non <> "" Then '发出单数名词,得到结果
                ' Only the cells for this gender are written, one per case. Cells belonging to
                ' other genders keep whatever they held. If nmf is not der, das or die, no cell is
                ' written, but the three sentences below are still set.
                Select Case nmf
                    Case "der"
                        a11.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "N", BUO, False)
                        a21.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "A", BUO, False)
                        a31.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "D", BUO, False)
                        a41.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "G", BUO, False)
                    Case "das"
                        a12.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "N", BUO, False)
                        a22.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "A", BUO, False)
                        a32.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "D", BUO, False)
                        a42.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "G", BUO, False)
                    Case "die"
                        a13.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "N", BUO, False)
                        a23.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "A", BUO, False)
                        a33.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "D", BUO, False)
                        a43.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "G", BUO, False)
                End Select
                '分别翻译第一格,第四格,第三格
                at1.Text = "Das ist " & Trans(Non, Ad1, Ad2, Ad3, nmf, "N", "B", False) & "."
                ' The sentences ignore BUO. The nominative one always uses the definite article,
                ' and the accusative and dative ones the indefinite. For a der noun "Mann" with no
                ' adjectives, Transadd("der","A","U") gives "einen " and TransNomen leaves "Mann",
                ' so at2 reads "Ich habe einen Mann." and at3 ends in "mit einem Mann?".
                at2.Text = "Ich habe " & Trans(Non, Ad1, Ad2, Ad3, nmf, "A", "U", False) & "."
                at3.Text = "Bist du der Mann mit " & Trans(Non, Ad1, Ad2, Ad3, nmf, "D", "U", False) & "?"
            End If
            '输出复数形式
            If Plu <> "/" And Plu <> "" Then
                ' All three gender branches write the same plural cells with identical calls.
                ' Gender does not affect the plural because Trans replaces nmf with "pl" when pltf
                ' is True. Only an unknown nmf leaves the plural cells untouched.
                Select Case nmf
                    Case "der"
                        a14.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "N", BUO, True)
                        a24.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "A", BUO, True)
                        a34.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "D", BUO, True)
                        a44.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "G", BUO, True)
                    Case "das"
                        a14.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "N", BUO, True)
                        a24.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "A", BUO, True)
                        a34.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "D", BUO, True)
                        a44.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "G", BUO, True)
                    Case "die"
                        a14.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "N", BUO, True)
                        a24.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "A", BUO, True)
                        a34.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "D", BUO, True)
                        a44.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "G", BUO, True)
                End Select
            End If
        Else   '如果以列为方式输出
            '输出单数形式
            If Non <> "/" And Non <> "" Then '发出单数名词,得到结果
                ' In the transposed layout the gender picks the row, and the cases run across its
                ' four columns in the order N, A, D, G.
                Select Case nmf
                    Case "der"
                        a11.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "N", BUO, False)
                        a12.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "A", BUO, False)
                        a13.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "D", BUO, False)
                        a14.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "G", BUO, False)
                    Case "das"
                        a21.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "N", BUO, False)
                        a22.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "A", BUO, False)
                        a23.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "D", BUO, False)
                        a24.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "G", BUO, False)
                    Case "die"
                        a31.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "N", BUO, False)
                        a32.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "A", BUO, False)
                        a33.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "D", BUO, False)
                        a34.Text = Trans(Non, Ad1, Ad2, Ad3, nmf, "G", BUO, False)
                End Select
                '分别翻译第一格,第四格,第三格
                at1.Text = "Das ist " & Trans(Non, Ad1, Ad2, Ad3, nmf, "N", "B", False) & "."
                at2.Text = "Ich habe " & Trans(Non, Ad1, Ad2, Ad3, nmf, "A", "U", False) & "."
                at3.Text = "Bist du der Mann mit " & Trans(Non, Ad1, Ad2, Ad3, nmf, "D", "U", False) & "?"
            End If
            '输出复数形式
            If Plu <> "/" And Plu <> "" Then
                ' As in the other layout, gender only decides whether anything is written. Every
                ' known gender fills the same plural row.
                Select Case nmf
                    Case "der"
                        a41.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "N", BUO, True)
                        a42.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "A", BUO, True)
                        a43.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "D", BUO, True)
                        a44.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "G", BUO, True)
                    Case "das"
                        a41.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "N", BUO, True)
                        a42.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "A", BUO, True)
                        a43.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "D", BUO, True)
                        a44.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "G", BUO, True)
                    Case "die"
                        a41.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "N", BUO, True)
                        a42.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "A", BUO, True)
                        a43.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "D", BUO, True)
                        a44.Text = Trans(Plu, Ad1, Ad2, Ad3, nmf, "G", BUO, True)
                End Select
            End If
        End If
    End Sub

    '翻译,输入名词、形容词、性别(der,das,die,pl)、词格(N,A,D,G)、冠词类型(B,U,O)
    Private Function Trans(ByVal Non As String, ByVal Ad1 As String, ByVal Ad2 As String, ByVal Ad3 As String, ByVal mnf As String, ByVal NAD As Char, ByVal BUO As Char, ByVal pltf As Boolean) As String
        ' Both outer branches always assign temp, so the empty start value is only returned if no
        ' branch runs.
        Dim temp As String = ""
        ' The number of adjectives comes from the form fields adj1, adj2 and adj3, not from Ad1 to
        ' Ad3. Each deeper If overwrites temp with a longer phrase, and adj3 is read only when
        ' adj2 is filled. If adj1 is empty or "/", the result is the article and the noun alone.
        If Not pltf Then '非复数条件下
            ' Transadd's article already ends in a space, so the first adjective is appended
            ' without a separator. Each later part is joined with " ". Example: der, N, BUO "U",
            ' Ad1 "alt", noun "Mann" gives "ein " & "alter" & " " & "Mann", which is "ein alter
            ' Mann". With BUO "O" the article is empty and the phrase starts with the adjective.
            If adj1.Text <> "/" And adj1.Text <> "" Then
                temp = Transadd(mnf, NAD, BUO) & Transadj(Ad1, mnf, NAD, BUO) & " " & TransNomen(Non, mnf, NAD)
                If adj2.Text <> "/" And adj2.Text <> "" Then
                    temp = Transadd(mnf, NAD, BUO) & Transadj(Ad1, mnf, NAD, BUO) & " " & Transadj(Ad2, mnf, NAD, BUO) & " " & TransNomen(Non, mnf, NAD)
                    If adj3.Text <> "/" And adj3.Text <> "" Then
                        temp = Transadd(mnf, NAD, BUO) & Transadj(Ad1, mnf, NAD, BUO) & " " & Transadj(Ad2, mnf, NAD, BUO) & " " & Transadj(Ad3, mnf, NAD, BUO) & " " & TransNomen(Non, mnf, NAD)
                    End If
                End If
            Else
                ' Without adjectives the phrase is just the article followed directly by the noun,
                ' such as "der " & "Mann".
                temp = Transadd(mnf, NAD, BUO) & TransNomen(Non, mnf, NAD)
            End If
        Else
            ' The plural branch passes "pl" instead of mnf to all three helpers, so articles,
            ' adjective endings and noun forms come from their plural tables whatever the gender
            ' is.
            If adj1.Text <> "/" And adj1.Text <> "" Then
                ' Example: N, BUO "B", Ad1 "alt", noun "Männer" gives "die " & "alten" & " " &
                ' "Männer", which is "die alten Männer". TransNomen leaves a non-weak plural
                ' unchanged outside the dative.
                temp = Transadd("pl", NAD, BUO) & Transadj(Ad1, "pl", NAD, BUO) & " " & TransNomen(Non, "pl", NAD)
                If adj2.Text <> "/" And adj2.Text <> "" Then
                    temp = Transadd("pl", NAD, BUO) & Transadj(Ad1, "pl", NAD, BUO) & " " & Transadj(Ad2, "pl", NAD, BUO) & " " & TransNomen(Non, "pl", NAD)
                    If adj3.Text <> "/" And adj3.Text <> "" Then
                        temp = Transadd("pl", NAD, BUO) & Transadj(Ad1, "pl", NAD, BUO) & " " & Transadj(Ad2, "pl", NAD, BUO) & " " & Transadj(Ad3, "pl", NAD, BUO) & " " & TransNomen(Non, "pl", NAD)
                    End If
                End If
            Else
                temp = Transadd("pl", NAD, BUO) & TransNomen(Non, "pl", NAD)
            End If
        End If
        Return temp
    End Function

    '换冠词
    Private Function Transadd(ByVal mnf As String, ByVal NAD As Char, ByVal BUO As Char) As String
        ' An unrecognised BUO, case or gender leaves temp empty, so the phrase has no article.
        ' Every non-empty article ends with a space so that Trans can append the next word
        ' directly.
        Dim temp As String = ""
        Select Case BUO
            Case "B" '定冠词
                Select Case NAD
                    Case "N"
                        Select Case mnf
                            Case "der"
                                temp = "der "
                            Case "das"
                                temp = "das "
                            Case "die"
                                temp = "die "
                            Case "pl"
                                temp = "die "
                        End Select
                    Case "A"
                        Select Case mnf
                            Case "der"
                                temp = "den "
                            Case "das"
                                temp = "das "
                            Case "die"
                                temp = "die "
                            Case "pl"
                                temp = "die "
                        End Select
                    Case "D"
                        Select Case mnf
                            Case "der"
                                temp = "dem "
                            Case "das"
                                temp = "dem "
                            Case "die"
                                temp = "der "
                            Case "pl"
                                temp = "den "
                        End Select
                    Case "G"
                        Select Case mnf
                            Case "der"
                                temp = "des "
                            Case "das"
                                temp = "des "
                            Case "die"
                                temp = "der "
                            Case "pl"
                                temp = "der "
                        End Select
                End Select
            ' The indefinite table has a "pl" row filled with forms of kein: keine, keine, keinen,
            ' keiner.
            Case "U" '不定冠词
                Select Case NAD
                    Case "N"
                        Select Case mnf
                            Case "der"
                                temp = "ein "
                            Case "das"
                                temp = "ein "
                            Case "die"
                                temp = "eine "
                            Case "pl"
                                temp = "keine "
                        End Select
                    Case "A"
                        Select Case mnf
                            Case "der"
                                temp = "einen "
                            Case "das"
                                temp = "ein "
                            Case "die"
                                temp = "eine "
                            Case "pl"
                                temp = "keine "
                        End Select
                    Case "D"
                        Select Case mnf
                            Case "der"
                                temp = "einem "
                            Case "das"
                                temp = "einem "
                            Case "die"
                                temp = "einer "
                            Case "pl"
                                temp = "keinen "
                        End Select
                    Case "G"
                        Select Case mnf
                            Case "der"
                                temp = "eines "
                            Case "das"
                                temp = "eines "
                            Case "die"
                                temp = "einer "
                            Case "pl"
                                temp = "keiner "
                        End Select
                End Select
            ' Article kind O yields no article. Transadj then switches to the endings that carry
            ' the case themselves.
            Case "O" '什么也没有
                temp = ""
        End Select
        Return temp
    End Function

    '加形容词
    Private Function Transadj(ByVal Adj As String, ByVal mnf As String, ByVal NAD As Char, ByVal BUO As Char) As String
        ' Adj is passed ByVal, so appending the ending only changes the returned string. If BUO,
        ' the case or the gender is not recognised, the adjective comes back without an ending.
        Select Case BUO
            Case "B" '定冠词
                ' After the definite article, only nominative singular and accusative das or die
                ' take "e". Every other combination takes "en". Example: den alten Mann, but die
                ' alte Frau.
                Select Case NAD
                    Case "N"
                        Select Case mnf
                            Case "der"
                                Adj += "e"
                            Case "das"
                                Adj += "e"
                            Case "die"
                                Adj += "e"
                            Case "pl"
                                Adj += "en"
                        End Select
                    Case "A"
                        Select Case mnf
                            Case "der"
                                Adj += "en"
                            Case "das"
                                Adj += "e"
                            Case "die"
                                Adj += "e"
                            Case "pl"
                                Adj += "en"
                        End Select
                    Case "D"
                        ' In the dative and genitive the ending is "en" for every gender,
                        ' including "pl", so no gender switch is needed.
                        Adj += "en"
                    Case "G"
                        Adj += "en"
                End Select
            Case "U" '不定冠词
                ' After the indefinite article, nominative der takes "er" and das takes "es".
                ' Example: "ein kleines Kind" comes from "klein" & "es".
                Select Case NAD
                    Case "N"
                        Select Case mnf
                            Case "der"
                                Adj += "er"
                            Case "das"
                                Adj += "es"
                            Case "die"
                                Adj += "e"
                            Case "pl"
                                Adj += "en"
                        End Select
                    Case "A"
                        Select Case mnf
                            Case "der"
                                Adj += "en"
                            Case "das"
                                Adj += "es"
                            Case "die"
                                Adj += "e"
                            Case "pl"
                                Adj += "en"
                        End Select
                    Case "D"
                        Adj += "en"
                    Case "G"
                        Adj += "en"
                End Select
            ' With no article the adjective takes the case ending itself. Dative der or das takes
            ' "em", as in "kaltem Wasser". Genitive der or das takes "en", die and plural take
            ' "er", as in "guter Freunde".
            Case "O" '什么也没有
                Select Case NAD
                    Case "N"
                        Select Case mnf
                            Case "der"
                                Adj += "er"
                            Case "das"
                                Adj += "es"
                            Case "die"
                                Adj += "e"
                            Case "pl"
                                Adj += "e"
                        End Select
                    Case "A"
                        Select Case mnf
                            Case "der"
                                Adj += "en"
                            Case "das"
                                Adj += "es"
                            Case "die"
                                Adj += "e"
                            Case "pl"
                                Adj += "e"
                        End Select
                    Case "D"
                        Select Case mnf
                            Case "der"
                                Adj += "em"
                            Case "das"
                                Adj += "em"
                            Case "die"
                                Adj += "er"
                            Case "pl"
                                Adj += "en"
                        End Select
                    Case "G"
                        Select Case mnf
                            Case "der"
                                Adj += "en"
                            Case "das"
                                Adj += "en"
                            Case "die"
                                Adj += "er"
                            Case "pl"
                                Adj += "er"
                        End Select
                End Select
        End Select
        Return Adj
    End Function

    '加名词结尾
    Private Function TransNomen(ByVal non As String, ByVal mnf As String, ByVal NAD As Char) As String
        ' Index i of schwacheFormen holds an inflected form of index i of schwacheNomen. Herr has
        ' two entries, so both Herren and Herrn map back to it.
        Dim schwacheNomen() As String = {"Student", "Herr", "Herr", "Dozent", "Angestellte", "Mensch", "Biologe", "Kollege", "Gedanke", "Name", "Herz"}
        ' Both lookup arrays are rebuilt on every call. Only exact, case-sensitive string matches
        ' are recognised as weak nouns.
        Dim schwacheFormen() As String = {"Studenten", "Herren", "Herrn", "Dozenten", "Angestellten", "Menschen", "Biologen", "Kollegen", "Gedanken", "Namen", "Herzen"}
        Dim temp As String = ""
        ' schwach is set only when the noun, after any mapping, equals an entry of schwacheNomen.
        ' The weak branch relies on this.
        Dim schwach As Boolean = False
        'schwacheNomen和schwacheFormen是一组对应的转换表,前者为人名的第一格形式，后者为中间状态
        'temp中为一范性人名转换码，schwach为一人名中间状态变量
        '这个循环用于查看目标中是否存在中间状态
        For I = 0 To schwacheNomen.Length - 1
            ' Order matters: an inflected entry is first mapped back to its base form, so the
            ' check after it also flags it. For example, "Herrn" becomes "Herr" and sets schwach.
            ' Both arrays must keep the same length and stay aligned by index.
            If non = schwacheFormen(I) Then non = schwacheNomen(I)
            If non = schwacheNomen(I) Then schwach = True
        Next
        '下面是为待处理的人名非原序素加上非原序素中的n
        temp = "e"
        ' Nouns ending in one of these letters get no linking e before the added n or s. Each
        ' comparison is case-sensitive.
        Dim ohneE() As Char = {"a", "e", "i", "o", "u", "l", "r"}
        For I = 0 To ohneE.Length - 1
            ' The noun must be non-empty because Chars(Length - 1) is read; output skips empty
            ' nouns before calling. A final vowel, l or r drops the linking e. "Herr" takes "n" to
            ' give "Herrn", and "Student" takes "en" to give "Studenten".
            If non.Chars(non.Length - 1) = ohneE(I) Then temp = ""
        Next
        '现在temp的值  "" 或 e,第一格除外,,，下面判断该名词是否是人名
        If Not schwach Then
            '如果不是人名就按照非序素变格规则走
            Select Case mnf
                Case "pl"
                    ' For a plural non-weak noun, only the dative changes, unless it already ends
                    ' in n or s: "Kinder" ends in r and becomes "Kindern", "Frauen" stays. A
                    ' singular with die never changes. With der or das the genitive adds s or es:
                    ' "Mann" gives "Mannes" and "Auto" gives "Autos".
                    If NAD = "D" And Not (non.EndsWith("n") Or non.EndsWith("s")) Then non += temp & "n"
                Case "die"
                ' Case Else covers der, das and any unrecognised gender. Only the genitive adds
                ' anything.
                Case Else
                    If NAD = "G" Then non += temp & "s"
            End Select
        Else
            '如若是人名,特殊对待
            ' This changes the form: the base form is compared with the four noun boxes, and
            ' each match gets the weak mark. It runs on every call.
            If non = Nomen1.Text Then nr1.Text = "弱"
            If non = Nomen2.Text Then nr2.Text = "弱"
            If non = Nomen3.Text Then nr3.Text = "弱"
            If non = Nomen4.Text Then nr4.Text = "弱"
            '统一格式为N(1),N(3),N(4),打入相关NN
            Select Case mnf
                ' The plural is the first inflected form in schwacheFormen: "Herr" gives "Herren".
                Case "pl"
                    ' schwach is only True when non equals an entry of schwacheNomen, and nothing
                    ' changes non after that. So IndexOf always finds a match here and never
                    ' returns -1.
                    non = schwacheFormen(Array.IndexOf(schwacheNomen, non))
                ' Weak der nouns keep their base form in the nominative. The accusative, dative
                ' and genitive add the linking e from temp and then "n". Examples: "Student" gives
                ' "Studenten", "Kollege" gives "Kollegen", and "Herr" gives "Herrn".
                Case "der"
                    Select Case NAD
                        Case "N"
                            If non = "Name" Then non = non + "n"
                        Case Else
                            non += temp & "n"
                    End Select
                    ' These two nouns also need an s in the genitive. "Gedanke" first becomes
                    ' "Gedanken" and then "Gedankens". "Name" likewise becomes "Namens".
                    If NAD = "G" And (non = "Namen" Or non = "Gedanken") Then non += "s"
                ' Weak nouns of other genders are unchanged in the nominative and accusative. The
                ' dative adds "en" and the genitive adds "ens". Example: "Herz" gives "Herzen" and
                ' "Herzens".
                Case Else
                    Select Case NAD
                        Case "D"
                            non += "en"
                        Case "G"
                            non += "ens"
                    End Select
            End Select
        End If
        Return non
    End Function

    Private Sub Goverb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Goverb.Click
        ' This padding check appears twice, so the text ends up at least two characters long. An
        ' empty box becomes two spaces, and a single character gets one trailing space.
        If Verb.Text.Length < 2 Then Verb.Text = Verb.Text & " "
        If Verb.Text.Length < 2 Then Verb.Text = Verb.Text & " "
        ' The result of TransOrdnung is written back into the Verb box before ubersatz runs.
        ' ubersatz therefore receives the transformed text, and the box shows it too.
        Verb.Text = TransOrdnung(Verb.Text)
        ubersatz(Verb.Text)
    End Sub
End Class
