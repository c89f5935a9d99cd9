' Normalises up to four German nouns and fills in their missing articles, then passes each row,
' with the three adjectives and a mode character, to output. derbutt_Click upper-cases each noun's
' first letter, spells out ä, ö, ü and ß, and sets any missing article from Transnon. Transnon
' reads two rule files under Data, which Tryfile first creates from built-in defaults if they are
' absent; a special-rule match overrides the regular ending rules. The same Tryfile step guards
' the help tab and the file viewer, and another button transposes a 5x5 grid of text boxes,
' tracking the orientation in transponiert.
Partial Public Class Main
#Region " Windows-Form-Designer generierter Code "

    Friend WithEvents vb52 As System.Windows.Forms.RadioButton
    Friend WithEvents vb61 As System.Windows.Forms.RadioButton
    Friend WithEvents vb62 As System.Windows.Forms.RadioButton
    Friend WithEvents vcmdl As System.Windows.Forms.ComboBox
    Friend WithEvents vcpass As System.Windows.Forms.ComboBox
    Friend WithEvents Help As System.Windows.Forms.TextBox
    Friend WithEvents vtr2 As System.Windows.Forms.Label
    Friend WithEvents vtr1 As System.Windows.Forms.Label
    Friend WithEvents vbnon As System.Windows.Forms.TextBox
    Friend WithEvents Goverb As System.Windows.Forms.Button
    Friend WithEvents vbend As System.Windows.Forms.TextBox
    Friend WithEvents vtp2 As System.Windows.Forms.Label
    Friend WithEvents vtb1 As System.Windows.Forms.Label
    Friend WithEvents noend4 As System.Windows.Forms.Label
    Friend WithEvents noend3 As System.Windows.Forms.Label
    Friend WithEvents noend2 As System.Windows.Forms.Label
    Friend WithEvents noend1 As System.Windows.Forms.Label
    Friend WithEvents trenn As System.Windows.Forms.CheckBox
    Friend WithEvents verbvor As System.Windows.Forms.Label
    Friend WithEvents verbhelfen As System.Windows.Forms.Label
    Friend WithEvents Index As System.Windows.Forms.Button
    Friend WithEvents Path As System.Windows.Forms.TextBox
    Friend WithEvents open As System.Windows.Forms.Button
    Friend WithEvents tbt As System.Windows.Forms.WebBrowser
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Dict As System.Windows.Forms.Button
    Friend WithEvents List As System.Windows.Forms.ListBox
#End Region
    ' The help file; its default is the help text the form carries in Main.resx.
    Dim sfhelp As String = "Data/help.txt"
    Dim shelp As String = New System.ComponentModel.ComponentResourceManager(GetType(Main)).GetString("Help.Text")

    Private Sub TabPage4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage4.Click
        ' Tryfile must run first because ReadAllText needs an existing file: the first visit
        ' writes shelp to Data/help.txt, and every later visit reads the file, so edits to it show
        ' up on the next click.
        Tryfile(sfhelp, shelp)
        Help.Text = FileIO.FileSystem.ReadAllText(sfhelp, New System.Text.UTF8Encoding)
    End Sub

    Private Sub Index_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Index.Click
        ' A cancelled dialog leaves the path box and the viewer as they are.
        OpenFileDialog1.FileName = Path.Text
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Path.Text = OpenFileDialog1.FileName
        ' Reuses open_Click, so the chosen file goes through the same Tryfile check before the
        ' browser is pointed at it.
        open_Click(New Object, New EventArgs)
    End Sub

    Private Sub open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles open.Click
        ' The empty default means a missing path is created as an empty file, along with its
        ' folder, so Navigate is always given a file that exists.
        Tryfile(Path.Text, "")
        tbt.Navigate(Path.Text)
    End Sub

    Private Sub Dict_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dict.Click
        ' Starts browsing at the process's current directory, which is also where the relative
        ' Data/ paths resolve.
        FolderBrowserDialog1.SelectedPath = My.Computer.FileSystem.CurrentDirectory
        FolderBrowserDialog1.ShowDialog()
    End Sub

    ' False: rows are the cases; True: rows are the genders (see output).
    Dim transponiert As Boolean

    ''' <summary>
    ''' Transposes the 5x5 grid: aXY swaps with aYX, and the diagonal stays put. transponiert flips
    ''' on each press to track the orientation.
    ''' </summary>
    Private Sub posbutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles posbutt.Click
        ' Only indices 2 to 25 are used, and a00 is neither read nor written, so that corner never
        ' moves. Every cell is copied out before any is written, so no value is overwritten before
        ' it is read; for example, a10 goes to temp(2) and then into a01.
        Dim temp(25) As String
        transponiert = Not transponiert
        temp(2) = a10.Text : temp(3) = a20.Text : temp(4) = a30.Text : temp(5) = a40.Text
        temp(6) = a01.Text : temp(7) = a11.Text : temp(8) = a21.Text : temp(9) = a31.Text : temp(10) = a41.Text
        temp(11) = a02.Text : temp(12) = a12.Text : temp(13) = a22.Text : temp(14) = a32.Text : temp(15) = a42.Text
        temp(16) = a03.Text : temp(17) = a13.Text : temp(18) = a23.Text : temp(19) = a33.Text : temp(20) = a43.Text
        temp(21) = a04.Text : temp(22) = a14.Text : temp(23) = a24.Text : temp(24) = a34.Text : temp(25) = a44.Text
        a01.Text = temp(2) : a02.Text = temp(3) : a03.Text = temp(4) : a04.Text = temp(5)
        a10.Text = temp(6) : a11.Text = temp(7) : a12.Text = temp(8) : a13.Text = temp(9) : a14.Text = temp(10)
        a20.Text = temp(11) : a21.Text = temp(12) : a22.Text = temp(13) : a23.Text = temp(14) : a24.Text = temp(15)
        a30.Text = temp(16) : a31.Text = temp(17) : a32.Text = temp(18) : a33.Text = temp(19) : a34.Text = temp(20)
        a40.Text = temp(21) : a41.Text = temp(22) : a42.Text = temp(23) : a43.Text = temp(24) : a44.Text = temp(25)
    End Sub
    Private Sub derbutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles derbutt.Click
        ' Normalises each noun before the article checks, so Transnon sees 'mädchen' as
        ' 'Maedchen'.
        Nomen4.Text = TransUcase(Nomen4.Text)
        Nomen3.Text = TransUcase(Nomen3.Text)
        Nomen2.Text = TransUcase(Nomen2.Text)
        Nomen1.Text = TransUcase(Nomen1.Text)
        ' A row with no singular (empty or '/') but a real plural gets the plural article 'die'.
        ' This runs before the guessing step, so that step leaves such rows alone.
        If ((Nomen4.Text = "") Or (Nomen4.Text = "/")) And (Not (Plural4.Text = "") And Not (Plural4.Text = "/")) Then der4.Text = "die"
        If ((Nomen3.Text = "") Or (Nomen3.Text = "/")) And (Not (Plural3.Text = "") And Not (Plural3.Text = "/")) Then der3.Text = "die"
        If ((Nomen2.Text = "") Or (Nomen2.Text = "/")) And (Not (Plural2.Text = "") And Not (Plural2.Text = "/")) Then der2.Text = "die"
        If ((Nomen1.Text = "") Or (Nomen1.Text = "/")) And (Not (Plural1.Text = "") And Not (Plural1.Text = "/")) Then der1.Text = "die"
        ' Only an article box that does not already hold das, der or die is overwritten with a
        ' guess, so a typed article is kept. A previous 'd??' is not one of the three, so it is
        ' guessed again on the next run.
        If Not (der4.Text = "das") And Not (der4.Text = "der") And Not (der4.Text = "die") Then der4.Text = Transnon(Nomen4.Text)
        If Not (der3.Text = "das") And Not (der3.Text = "der") And Not (der3.Text = "die") Then der3.Text = Transnon(Nomen3.Text)
        If Not (der2.Text = "das") And Not (der2.Text = "der") And Not (der2.Text = "die") Then der2.Text = Transnon(Nomen2.Text)
        If Not (der1.Text = "das") And Not (der1.Text = "der") And Not (der1.Text = "die") Then der1.Text = Transnon(Nomen1.Text)
    End Sub

    Private Sub go_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles go.Click
        ' All three buttons run the same pipeline and differ only in the character handed on to
        ' output.
        Transmain("B"c)
    End Sub

    Private Sub ein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ein.Click
        Transmain("U"c)
    End Sub

    Private Sub ohne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ohne.Click
        Transmain("O"c)
    End Sub

    ''' <summary>
    ''' Creates the file, and its folder, with default content s when it is missing. The file is
    ''' written as UTF-8 without a byte order mark, which LineInput would read as text.
    ''' </summary>
    Private Sub Tryfile(ByVal f, ByVal s)
        ' Only a missing file is written; an existing file is never overwritten, so edits to the
        ' Data files persist.
        If Not FileIO.FileSystem.FileExists(f) Then
            MsgBox("没有找到文件：" & f & "！")
            ' GetFileInfo here only supplies the folder name, and CreateDirectory does nothing
            ' when that folder already exists.
            FileIO.FileSystem.CreateDirectory(FileIO.FileSystem.GetFileInfo(f).DirectoryName)
            FileIO.FileSystem.WriteAllText(f, s, False, New System.Text.UTF8Encoding(False))
        End If
    End Sub

    Private Function TransUcase(ByVal Non As String) As String
        Dim out As String = ""
        If Not Non.Length = 0 Then
            ' Only the first character is upper-cased before the umlauts are spelled out, so a
            ' leading ä has already become Ä, which TransOrdnung does not replace: 'äpfel' comes
            ' back as 'Äpfel'.
            out = UCase(Non(0))
            For s As Integer = 1 To Non.Length - 1
                out = out & Non(s)
            Next
        End If
        out = TransOrdnung(out)
        Return out
    End Function
    Private Function TransOrdnung(ByVal Word As String) As String
        Dim u As String
        Dim out As String = ""
        If Not Word.Length = 0 Then
            For s As Integer = 0 To Word.Length - 1
                ' Only lowercase ä, ö, ü and ß are mapped, each to two letters, so 'Universität'
                ' becomes 'Universitaet', which matches the 'taet' spelling in sspe.
                Select Case Word(s)
                    Case "ä"c
                        u = "ae"
                    Case "ö"c
                        u = "oe"
                    Case "ü"c
                        u = "ue"
                    Case "ß"c
                        u = "ss"
                    Case Else
                        u = Word(s)
                End Select
                out = out & u
            Next
        End If
        Return out
    End Function
    Private Sub Transmain(ByVal BUO As Char)
        nr1.Text = "" : nr2.Text = "" : nr3.Text = "" : nr4.Text = ""
        ' Articles are settled first, so each output call receives the normalised noun and the
        ' final article, in row order 4 down to 1.
        derbutt_Click(derbutt, New EventArgs)
        output(Nomen4.Text, Plural4.Text, der4.Text, adj1.Text, adj2.Text, adj3.Text, BUO)
        output(Nomen3.Text, Plural3.Text, der3.Text, adj1.Text, adj2.Text, adj3.Text, BUO)
        output(Nomen2.Text, Plural2.Text, der2.Text, adj1.Text, adj2.Text, adj3.Text, BUO)
        output(Nomen1.Text, Plural1.Text, der1.Text, adj1.Text, adj2.Text, adj3.Text, BUO)
    End Sub
    ' Rule files: a regular rule is "ending article", a special rule "article ending".
    Dim sfreg As String = "Data/reg.txt"
    Dim sfspe As String = "Data/spe.txt"
    ''' <summary>
    ''' Regular rules are recognised by total line length: 5, 6 or 7 characters mean a one-, two- or
    ''' three-letter ending, then a space and a three-letter article. Lines of any other length are
    ''' skipped.
    ''' </summary>
    Dim sreg As String = Join(New String() {"e die", "el der", "en der", "er der", "ig der", "ik die", "ei die", "or der", "um das", "ung die", "ion die", "tum das"}, vbCrLf)
    ''' <summary>
    ''' Special rules are a three-letter article, a space and an ending of any length, matched
    ''' case-sensitively against the end of the word, so 'der Herr' matches 'Herr' but not 'herr'.
    ''' </summary>
    Dim sspe As String = Join(New String() {"die heit", "die keit", "die schaft", "die taet", "das chen", "das lein", "der ling", "das ment", "der ismus", "das Buch", "der Herr", "der Student", "der Mensch", "der Kollege", "der Name", "das Herz"}, vbCrLf)

    ''' <summary>
    ''' Guesses the article from the noun's ending. Returns "d??" when no rule matches. Also writes
    ''' the matched ending to each noend label whose text equals the word.
    ''' </summary>
    Private Function Transnon(ByVal Nomen As String) As String
        Dim k, r, c As String
        Dim To_reg As Boolean = True
        Dim i, j As Integer
        Dim o As Boolean
        Dim out As String = "d??"

        k = ""
        Tryfile(sfreg, sreg)
        Tryfile(sfspe, sspe)
        ' Fixed file numbers 1 and 2 stay open until the end of the function, where both are
        ' closed.
        FileOpen(1, sfreg, OpenMode.Input)
        FileOpen(2, sfspe, OpenMode.Input)
        ' The three steps cascade, padding any word to at least three characters with leading
        ' spaces ('' becomes three spaces, 'Ei' becomes ' Ei'), so the index arithmetic below
        ' never goes negative.
        If Nomen.Length = 0 Then Nomen = " " & Nomen
        If Nomen.Length = 1 Then Nomen = " " & Nomen
        If Nomen.Length = 2 Then Nomen = " " & Nomen
        ' Every matching line overwrites out and k, so when several regular rules fit, the last
        ' one in the file wins. For example, 'Zeitung' fails 'e die' and 'ig der' but matches the
        ' seven-character 'ung die', giving 'die' with k = 'ung'.
        Do Until EOF(1)
            c = LineInput(1)
            If c.Length = 5 Then
                If c(0) = Nomen(Nomen.Length - 1) Then
                    out = c(2) & c(3) & c(4)
                    k = c(0)
                End If
            End If
            If c.Length = 6 Then
                If c(0) = Nomen(Nomen.Length - 2) And c(1) = Nomen(Nomen.Length - 1) Then
                    out = c(3) & c(4) & c(5)
                    k = c(0) & c(1)
                End If
            End If
            If c.Length = 7 Then
                If c(0) = Nomen(Nomen.Length - 3) And c(1) = Nomen(Nomen.Length - 2) And c(2) = Nomen(Nomen.Length - 1) Then
                    out = c(4) & c(5) & c(6)
                    k = c(0) & c(1) & c(2)
                End If
            End If
        Loop
        Do Until EOF(2)
            r = "" : o = True
            c = LineInput(2)
            ' A special line needs at least one ending character after the four-character article
            ' prefix. The ending r must be no longer than the padded word, and o stays True only
            ' if every character of r equals the matching character at the word's end.
            If c.Length > 4 Then
                For j = 4 To c.Length - 1
                    r = r & c(j)
                Next
                If Nomen.Length + 1 > r.Length Then
                    For i = 0 To r.Length - 1
                        If Not r(i) = Nomen(i + Nomen.Length - r.Length) Then o = False
                    Next
                Else
                    o = False
                End If
            Else
                o = False
            End If
            ' Any special match overrides the regular result and sets k to 'spe.', and the last
            ' matching special line wins. For example, 'Freiheit' ends in 'heit' and gets 'die'.
            If o = True Then
                out = c(0) & c(1) & c(2)
                k = "spe."
                To_reg = False
            End If
        Loop
        ' An ending found by the regular rules is shown with a leading asterisk, as in '*ung'.
        ' With no match at all, k is just '*' and out stays 'd??'.
        If To_reg = True Then k = "*" & k
        ' The padded word is compared, so a noun shorter than three letters matches no box and
        ' its label is left unchanged. Every box that holds the word gets the ending.
        If Nomen = Nomen1.Text Then noend1.Text = k
        If Nomen = Nomen2.Text Then noend2.Text = k
        If Nomen = Nomen3.Text Then noend3.Text = k
        If Nomen = Nomen4.Text Then noend4.Text = k
        FileClose(2)
        FileClose(1)
        Return out
    End Function
End Class
