<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'ACHTUNG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.noend4 = New System.Windows.Forms.Label
        Me.noend3 = New System.Windows.Forms.Label
        Me.noend2 = New System.Windows.Forms.Label
        Me.noend1 = New System.Windows.Forms.Label
        Me.nr4 = New System.Windows.Forms.Label
        Me.nr3 = New System.Windows.Forms.Label
        Me.nr2 = New System.Windows.Forms.Label
        Me.nr1 = New System.Windows.Forms.Label
        Me.adj3 = New System.Windows.Forms.TextBox
        Me.Plural4 = New System.Windows.Forms.TextBox
        Me.Nomen4 = New System.Windows.Forms.TextBox
        Me.der4 = New System.Windows.Forms.TextBox
        Me.Plural3 = New System.Windows.Forms.TextBox
        Me.Nomen3 = New System.Windows.Forms.TextBox
        Me.der3 = New System.Windows.Forms.TextBox
        Me.Plural2 = New System.Windows.Forms.TextBox
        Me.Nomen2 = New System.Windows.Forms.TextBox
        Me.der2 = New System.Windows.Forms.TextBox
        Me.Beispiel1 = New System.Windows.Forms.Label
        Me.at3 = New System.Windows.Forms.TextBox
        Me.at2 = New System.Windows.Forms.TextBox
        Me.at1 = New System.Windows.Forms.TextBox
        Me.posbutt = New System.Windows.Forms.Button
        Me.a40 = New System.Windows.Forms.Label
        Me.a30 = New System.Windows.Forms.Label
        Me.a20 = New System.Windows.Forms.Label
        Me.a10 = New System.Windows.Forms.Label
        Me.a04 = New System.Windows.Forms.Label
        Me.a03 = New System.Windows.Forms.Label
        Me.a02 = New System.Windows.Forms.Label
        Me.a01 = New System.Windows.Forms.Label
        Me.a44 = New System.Windows.Forms.TextBox
        Me.a43 = New System.Windows.Forms.TextBox
        Me.a42 = New System.Windows.Forms.TextBox
        Me.a41 = New System.Windows.Forms.TextBox
        Me.a34 = New System.Windows.Forms.TextBox
        Me.a33 = New System.Windows.Forms.TextBox
        Me.a32 = New System.Windows.Forms.TextBox
        Me.a31 = New System.Windows.Forms.TextBox
        Me.a24 = New System.Windows.Forms.TextBox
        Me.a23 = New System.Windows.Forms.TextBox
        Me.a22 = New System.Windows.Forms.TextBox
        Me.a21 = New System.Windows.Forms.TextBox
        Me.a14 = New System.Windows.Forms.TextBox
        Me.a13 = New System.Windows.Forms.TextBox
        Me.a12 = New System.Windows.Forms.TextBox
        Me.a11 = New System.Windows.Forms.TextBox
        Me.ohne = New System.Windows.Forms.Button
        Me.ein = New System.Windows.Forms.Button
        Me.go = New System.Windows.Forms.Button
        Me.adj2 = New System.Windows.Forms.TextBox
        Me.adj1 = New System.Windows.Forms.TextBox
        Me.plubutt = New System.Windows.Forms.Button
        Me.derbutt = New System.Windows.Forms.Button
        Me.Plural1 = New System.Windows.Forms.TextBox
        Me.Nomen1 = New System.Windows.Forms.TextBox
        Me.der1 = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.verbhelfen = New System.Windows.Forms.Label
        Me.verbvor = New System.Windows.Forms.Label
        Me.trenn = New System.Windows.Forms.CheckBox
        Me.vtp2 = New System.Windows.Forms.Label
        Me.vtb1 = New System.Windows.Forms.Label
        Me.vbend = New System.Windows.Forms.TextBox
        Me.vbnon = New System.Windows.Forms.TextBox
        Me.Goverb = New System.Windows.Forms.Button
        Me.vtr2 = New System.Windows.Forms.Label
        Me.vtr1 = New System.Windows.Forms.Label
        Me.vb61 = New System.Windows.Forms.RadioButton
        Me.vb62 = New System.Windows.Forms.RadioButton
        Me.vb52 = New System.Windows.Forms.RadioButton
        Me.vb32 = New System.Windows.Forms.RadioButton
        Me.vb42 = New System.Windows.Forms.RadioButton
        Me.vb51 = New System.Windows.Forms.RadioButton
        Me.vb22 = New System.Windows.Forms.RadioButton
        Me.vb31 = New System.Windows.Forms.RadioButton
        Me.vb41 = New System.Windows.Forms.RadioButton
        Me.vcmdl = New System.Windows.Forms.ComboBox
        Me.vcpass = New System.Windows.Forms.ComboBox
        Me.vb12 = New System.Windows.Forms.RadioButton
        Me.vb21 = New System.Windows.Forms.RadioButton
        Me.vb11 = New System.Windows.Forms.RadioButton
        Me.vv7 = New System.Windows.Forms.TextBox
        Me.vv6 = New System.Windows.Forms.TextBox
        Me.vv5 = New System.Windows.Forms.TextBox
        Me.vv4 = New System.Windows.Forms.TextBox
        Me.vv3 = New System.Windows.Forms.TextBox
        Me.vv2 = New System.Windows.Forms.TextBox
        Me.vv1 = New System.Windows.Forms.TextBox
        Me.vt7 = New System.Windows.Forms.Label
        Me.vt6 = New System.Windows.Forms.Label
        Me.vt5 = New System.Windows.Forms.Label
        Me.vt4 = New System.Windows.Forms.Label
        Me.vt3 = New System.Windows.Forms.Label
        Me.vt2 = New System.Windows.Forms.Label
        Me.vt1 = New System.Windows.Forms.Label
        Me.Verb = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.tbt = New System.Windows.Forms.WebBrowser
        Me.Dict = New System.Windows.Forms.Button
        Me.List = New System.Windows.Forms.ListBox
        Me.open = New System.Windows.Forms.Button
        Me.Path = New System.Windows.Forms.TextBox
        Me.Index = New System.Windows.Forms.Button
        Me.Tbx2 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Help = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.ItemSize = New System.Drawing.Size(60, 17)
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(992, 563)
        Me.TabControl.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.noend4)
        Me.TabPage1.Controls.Add(Me.noend3)
        Me.TabPage1.Controls.Add(Me.noend2)
        Me.TabPage1.Controls.Add(Me.noend1)
        Me.TabPage1.Controls.Add(Me.nr4)
        Me.TabPage1.Controls.Add(Me.nr3)
        Me.TabPage1.Controls.Add(Me.nr2)
        Me.TabPage1.Controls.Add(Me.nr1)
        Me.TabPage1.Controls.Add(Me.adj3)
        Me.TabPage1.Controls.Add(Me.Plural4)
        Me.TabPage1.Controls.Add(Me.Nomen4)
        Me.TabPage1.Controls.Add(Me.der4)
        Me.TabPage1.Controls.Add(Me.Plural3)
        Me.TabPage1.Controls.Add(Me.Nomen3)
        Me.TabPage1.Controls.Add(Me.der3)
        Me.TabPage1.Controls.Add(Me.Plural2)
        Me.TabPage1.Controls.Add(Me.Nomen2)
        Me.TabPage1.Controls.Add(Me.der2)
        Me.TabPage1.Controls.Add(Me.Beispiel1)
        Me.TabPage1.Controls.Add(Me.at3)
        Me.TabPage1.Controls.Add(Me.at2)
        Me.TabPage1.Controls.Add(Me.at1)
        Me.TabPage1.Controls.Add(Me.posbutt)
        Me.TabPage1.Controls.Add(Me.a40)
        Me.TabPage1.Controls.Add(Me.a30)
        Me.TabPage1.Controls.Add(Me.a20)
        Me.TabPage1.Controls.Add(Me.a10)
        Me.TabPage1.Controls.Add(Me.a04)
        Me.TabPage1.Controls.Add(Me.a03)
        Me.TabPage1.Controls.Add(Me.a02)
        Me.TabPage1.Controls.Add(Me.a01)
        Me.TabPage1.Controls.Add(Me.a44)
        Me.TabPage1.Controls.Add(Me.a43)
        Me.TabPage1.Controls.Add(Me.a42)
        Me.TabPage1.Controls.Add(Me.a41)
        Me.TabPage1.Controls.Add(Me.a34)
        Me.TabPage1.Controls.Add(Me.a33)
        Me.TabPage1.Controls.Add(Me.a32)
        Me.TabPage1.Controls.Add(Me.a31)
        Me.TabPage1.Controls.Add(Me.a24)
        Me.TabPage1.Controls.Add(Me.a23)
        Me.TabPage1.Controls.Add(Me.a22)
        Me.TabPage1.Controls.Add(Me.a21)
        Me.TabPage1.Controls.Add(Me.a14)
        Me.TabPage1.Controls.Add(Me.a13)
        Me.TabPage1.Controls.Add(Me.a12)
        Me.TabPage1.Controls.Add(Me.a11)
        Me.TabPage1.Controls.Add(Me.ohne)
        Me.TabPage1.Controls.Add(Me.ein)
        Me.TabPage1.Controls.Add(Me.go)
        Me.TabPage1.Controls.Add(Me.adj2)
        Me.TabPage1.Controls.Add(Me.adj1)
        Me.TabPage1.Controls.Add(Me.plubutt)
        Me.TabPage1.Controls.Add(Me.derbutt)
        Me.TabPage1.Controls.Add(Me.Plural1)
        Me.TabPage1.Controls.Add(Me.Nomen1)
        Me.TabPage1.Controls.Add(Me.der1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(984, 538)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "形容词变格 Adjektiv Deklination"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'noend4
        '
        Me.noend4.AutoSize = True
        Me.noend4.Location = New System.Drawing.Point(531, 115)
        Me.noend4.Name = "noend4"
        Me.noend4.Size = New System.Drawing.Size(11, 12)
        Me.noend4.TabIndex = 58
        Me.noend4.Text = " "
        '
        'noend3
        '
        Me.noend3.AutoSize = True
        Me.noend3.Location = New System.Drawing.Point(294, 115)
        Me.noend3.Name = "noend3"
        Me.noend3.Size = New System.Drawing.Size(11, 12)
        Me.noend3.TabIndex = 57
        Me.noend3.Text = " "
        '
        'noend2
        '
        Me.noend2.AutoSize = True
        Me.noend2.Location = New System.Drawing.Point(531, 60)
        Me.noend2.Name = "noend2"
        Me.noend2.Size = New System.Drawing.Size(11, 12)
        Me.noend2.TabIndex = 56
        Me.noend2.Text = " "
        '
        'noend1
        '
        Me.noend1.AutoSize = True
        Me.noend1.Location = New System.Drawing.Point(294, 61)
        Me.noend1.Name = "noend1"
        Me.noend1.Size = New System.Drawing.Size(11, 12)
        Me.noend1.TabIndex = 55
        Me.noend1.Text = " "
        '
        'nr4
        '
        Me.nr4.AutoSize = True
        Me.nr4.Location = New System.Drawing.Point(531, 88)
        Me.nr4.Name = "nr4"
        Me.nr4.Size = New System.Drawing.Size(11, 12)
        Me.nr4.TabIndex = 54
        Me.nr4.Text = " "
        '
        'nr3
        '
        Me.nr3.AutoSize = True
        Me.nr3.Location = New System.Drawing.Point(294, 88)
        Me.nr3.Name = "nr3"
        Me.nr3.Size = New System.Drawing.Size(11, 12)
        Me.nr3.TabIndex = 53
        Me.nr3.Text = " "
        '
        'nr2
        '
        Me.nr2.AutoSize = True
        Me.nr2.Location = New System.Drawing.Point(531, 33)
        Me.nr2.Name = "nr2"
        Me.nr2.Size = New System.Drawing.Size(11, 12)
        Me.nr2.TabIndex = 52
        Me.nr2.Text = " "
        '
        'nr1
        '
        Me.nr1.AutoSize = True
        Me.nr1.Location = New System.Drawing.Point(294, 34)
        Me.nr1.Name = "nr1"
        Me.nr1.Size = New System.Drawing.Size(11, 12)
        Me.nr1.TabIndex = 51
        Me.nr1.Text = " "
        '
        'adj3
        '
        Me.adj3.Location = New System.Drawing.Point(562, 83)
        Me.adj3.Name = "adj3"
        Me.adj3.Size = New System.Drawing.Size(182, 21)
        Me.adj3.TabIndex = 50
        Me.adj3.Text = "/"
        '
        'Plural4
        '
        Me.Plural4.Location = New System.Drawing.Point(325, 111)
        Me.Plural4.Name = "Plural4"
        Me.Plural4.Size = New System.Drawing.Size(200, 21)
        Me.Plural4.TabIndex = 49
        Me.Plural4.Text = "Kleidung"
        '
        'Nomen4
        '
        Me.Nomen4.Location = New System.Drawing.Point(381, 84)
        Me.Nomen4.Name = "Nomen4"
        Me.Nomen4.Size = New System.Drawing.Size(175, 21)
        Me.Nomen4.TabIndex = 48
        Me.Nomen4.Text = "/"
        '
        'der4
        '
        Me.der4.Location = New System.Drawing.Point(325, 84)
        Me.der4.Name = "der4"
        Me.der4.Size = New System.Drawing.Size(50, 21)
        Me.der4.TabIndex = 47
        '
        'Plural3
        '
        Me.Plural3.Location = New System.Drawing.Point(88, 112)
        Me.Plural3.Name = "Plural3"
        Me.Plural3.Size = New System.Drawing.Size(200, 21)
        Me.Plural3.TabIndex = 46
        Me.Plural3.Text = "/"
        '
        'Nomen3
        '
        Me.Nomen3.Location = New System.Drawing.Point(144, 85)
        Me.Nomen3.Name = "Nomen3"
        Me.Nomen3.Size = New System.Drawing.Size(175, 21)
        Me.Nomen3.TabIndex = 45
        Me.Nomen3.Text = "Sonne"
        '
        'der3
        '
        Me.der3.Location = New System.Drawing.Point(88, 85)
        Me.der3.Name = "der3"
        Me.der3.Size = New System.Drawing.Size(50, 21)
        Me.der3.TabIndex = 44
        '
        'Plural2
        '
        Me.Plural2.Location = New System.Drawing.Point(325, 57)
        Me.Plural2.Name = "Plural2"
        Me.Plural2.Size = New System.Drawing.Size(200, 21)
        Me.Plural2.TabIndex = 41
        Me.Plural2.Text = "/"
        '
        'Nomen2
        '
        Me.Nomen2.Location = New System.Drawing.Point(381, 30)
        Me.Nomen2.Name = "Nomen2"
        Me.Nomen2.Size = New System.Drawing.Size(175, 21)
        Me.Nomen2.TabIndex = 40
        Me.Nomen2.Text = "Buch"
        '
        'der2
        '
        Me.der2.Location = New System.Drawing.Point(325, 30)
        Me.der2.Name = "der2"
        Me.der2.Size = New System.Drawing.Size(50, 21)
        Me.der2.TabIndex = 39
        '
        'Beispiel1
        '
        Me.Beispiel1.AutoSize = True
        Me.Beispiel1.Location = New System.Drawing.Point(87, 366)
        Me.Beispiel1.Name = "Beispiel1"
        Me.Beispiel1.Size = New System.Drawing.Size(89, 12)
        Me.Beispiel1.TabIndex = 38
        Me.Beispiel1.Text = "例句 Beispiel:"
        '
        'at3
        '
        Me.at3.Location = New System.Drawing.Point(88, 442)
        Me.at3.Name = "at3"
        Me.at3.Size = New System.Drawing.Size(838, 21)
        Me.at3.TabIndex = 37
        Me.at3.Text = "Bist du der Mann mit einem roten grossen Apfel?"
        '
        'at2
        '
        Me.at2.Location = New System.Drawing.Point(88, 415)
        Me.at2.Name = "at2"
        Me.at2.Size = New System.Drawing.Size(838, 21)
        Me.at2.TabIndex = 36
        Me.at2.Text = "Ich habe einen roten grossen Apfel."
        '
        'at1
        '
        Me.at1.Location = New System.Drawing.Point(88, 388)
        Me.at1.Name = "at1"
        Me.at1.Size = New System.Drawing.Size(838, 21)
        Me.at1.TabIndex = 35
        Me.at1.Text = "Das ist der rote grosse Apfel."
        '
        'posbutt
        '
        Me.posbutt.Location = New System.Drawing.Point(851, 29)
        Me.posbutt.Name = "posbutt"
        Me.posbutt.Size = New System.Drawing.Size(70, 49)
        Me.posbutt.TabIndex = 34
        Me.posbutt.Text = "位置转换!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Position" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "verändern"
        Me.posbutt.UseVisualStyleBackColor = True
        '
        'a40
        '
        Me.a40.AutoSize = True
        Me.a40.Location = New System.Drawing.Point(29, 317)
        Me.a40.Name = "a40"
        Me.a40.Size = New System.Drawing.Size(53, 24)
        Me.a40.TabIndex = 33
        Me.a40.Text = "第二格" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Genitiv "
        '
        'a30
        '
        Me.a30.AutoSize = True
        Me.a30.Location = New System.Drawing.Point(29, 269)
        Me.a30.Name = "a30"
        Me.a30.Size = New System.Drawing.Size(41, 24)
        Me.a30.TabIndex = 32
        Me.a30.Text = "第三格" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dativ"
        '
        'a20
        '
        Me.a20.AutoSize = True
        Me.a20.Location = New System.Drawing.Point(29, 221)
        Me.a20.Name = "a20"
        Me.a20.Size = New System.Drawing.Size(59, 24)
        Me.a20.TabIndex = 31
        Me.a20.Text = "第四格" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Akkusativ"
        '
        'a10
        '
        Me.a10.AutoSize = True
        Me.a10.Location = New System.Drawing.Point(29, 176)
        Me.a10.Name = "a10"
        Me.a10.Size = New System.Drawing.Size(59, 24)
        Me.a10.TabIndex = 30
        Me.a10.Text = "第一格" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nominativ"
        '
        'a04
        '
        Me.a04.AutoSize = True
        Me.a04.Location = New System.Drawing.Point(807, 146)
        Me.a04.Name = "a04"
        Me.a04.Size = New System.Drawing.Size(41, 24)
        Me.a04.TabIndex = 29
        Me.a04.Text = "复数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Plural"
        '
        'a03
        '
        Me.a03.AutoSize = True
        Me.a03.Location = New System.Drawing.Point(590, 146)
        Me.a03.Name = "a03"
        Me.a03.Size = New System.Drawing.Size(47, 24)
        Me.a03.TabIndex = 28
        Me.a03.Text = "阴性" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "feminin"
        '
        'a02
        '
        Me.a02.AutoSize = True
        Me.a02.Location = New System.Drawing.Point(379, 146)
        Me.a02.Name = "a02"
        Me.a02.Size = New System.Drawing.Size(47, 24)
        Me.a02.TabIndex = 27
        Me.a02.Text = "中性" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "neutral"
        '
        'a01
        '
        Me.a01.AutoSize = True
        Me.a01.Location = New System.Drawing.Point(167, 145)
        Me.a01.Name = "a01"
        Me.a01.Size = New System.Drawing.Size(53, 24)
        Me.a01.TabIndex = 26
        Me.a01.Text = "阳性" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "maskulin"
        '
        'a44
        '
        Me.a44.Location = New System.Drawing.Point(722, 317)
        Me.a44.Multiline = True
        Me.a44.Name = "a44"
        Me.a44.Size = New System.Drawing.Size(205, 42)
        Me.a44.TabIndex = 25
        Me.a44.WordWrap = False
        '
        'a43
        '
        Me.a43.Location = New System.Drawing.Point(511, 317)
        Me.a43.Multiline = True
        Me.a43.Name = "a43"
        Me.a43.Size = New System.Drawing.Size(205, 42)
        Me.a43.TabIndex = 24
        Me.a43.WordWrap = False
        '
        'a42
        '
        Me.a42.Location = New System.Drawing.Point(300, 317)
        Me.a42.Multiline = True
        Me.a42.Name = "a42"
        Me.a42.Size = New System.Drawing.Size(205, 42)
        Me.a42.TabIndex = 23
        Me.a42.WordWrap = False
        '
        'a41
        '
        Me.a41.Location = New System.Drawing.Point(89, 317)
        Me.a41.Multiline = True
        Me.a41.Name = "a41"
        Me.a41.Size = New System.Drawing.Size(205, 42)
        Me.a41.TabIndex = 22
        Me.a41.WordWrap = False
        '
        'a34
        '
        Me.a34.Location = New System.Drawing.Point(722, 269)
        Me.a34.Multiline = True
        Me.a34.Name = "a34"
        Me.a34.Size = New System.Drawing.Size(205, 42)
        Me.a34.TabIndex = 21
        Me.a34.WordWrap = False
        '
        'a33
        '
        Me.a33.Location = New System.Drawing.Point(511, 269)
        Me.a33.Multiline = True
        Me.a33.Name = "a33"
        Me.a33.Size = New System.Drawing.Size(205, 42)
        Me.a33.TabIndex = 20
        Me.a33.WordWrap = False
        '
        'a32
        '
        Me.a32.Location = New System.Drawing.Point(300, 269)
        Me.a32.Multiline = True
        Me.a32.Name = "a32"
        Me.a32.Size = New System.Drawing.Size(205, 42)
        Me.a32.TabIndex = 19
        Me.a32.WordWrap = False
        '
        'a31
        '
        Me.a31.Location = New System.Drawing.Point(89, 269)
        Me.a31.Multiline = True
        Me.a31.Name = "a31"
        Me.a31.Size = New System.Drawing.Size(205, 42)
        Me.a31.TabIndex = 18
        Me.a31.WordWrap = False
        '
        'a24
        '
        Me.a24.Location = New System.Drawing.Point(722, 221)
        Me.a24.Multiline = True
        Me.a24.Name = "a24"
        Me.a24.Size = New System.Drawing.Size(205, 42)
        Me.a24.TabIndex = 17
        Me.a24.WordWrap = False
        '
        'a23
        '
        Me.a23.Location = New System.Drawing.Point(511, 221)
        Me.a23.Multiline = True
        Me.a23.Name = "a23"
        Me.a23.Size = New System.Drawing.Size(205, 42)
        Me.a23.TabIndex = 16
        Me.a23.WordWrap = False
        '
        'a22
        '
        Me.a22.Location = New System.Drawing.Point(300, 221)
        Me.a22.Multiline = True
        Me.a22.Name = "a22"
        Me.a22.Size = New System.Drawing.Size(205, 42)
        Me.a22.TabIndex = 15
        Me.a22.WordWrap = False
        '
        'a21
        '
        Me.a21.Location = New System.Drawing.Point(89, 221)
        Me.a21.Multiline = True
        Me.a21.Name = "a21"
        Me.a21.Size = New System.Drawing.Size(205, 42)
        Me.a21.TabIndex = 14
        Me.a21.WordWrap = False
        '
        'a14
        '
        Me.a14.Location = New System.Drawing.Point(722, 173)
        Me.a14.Multiline = True
        Me.a14.Name = "a14"
        Me.a14.Size = New System.Drawing.Size(205, 42)
        Me.a14.TabIndex = 13
        Me.a14.WordWrap = False
        '
        'a13
        '
        Me.a13.Location = New System.Drawing.Point(511, 173)
        Me.a13.Multiline = True
        Me.a13.Name = "a13"
        Me.a13.Size = New System.Drawing.Size(205, 42)
        Me.a13.TabIndex = 12
        Me.a13.WordWrap = False
        '
        'a12
        '
        Me.a12.Location = New System.Drawing.Point(300, 173)
        Me.a12.Multiline = True
        Me.a12.Name = "a12"
        Me.a12.Size = New System.Drawing.Size(205, 42)
        Me.a12.TabIndex = 11
        Me.a12.WordWrap = False
        '
        'a11
        '
        Me.a11.Location = New System.Drawing.Point(89, 173)
        Me.a11.Multiline = True
        Me.a11.Name = "a11"
        Me.a11.Size = New System.Drawing.Size(205, 42)
        Me.a11.TabIndex = 10
        Me.a11.WordWrap = False
        '
        'ohne
        '
        Me.ohne.Location = New System.Drawing.Point(750, 109)
        Me.ohne.Name = "ohne"
        Me.ohne.Size = New System.Drawing.Size(171, 23)
        Me.ohne.TabIndex = 9
        Me.ohne.Text = "强变化 Ohne Artikel"
        Me.ohne.UseVisualStyleBackColor = True
        '
        'ein
        '
        Me.ein.Location = New System.Drawing.Point(750, 81)
        Me.ein.Name = "ein"
        Me.ein.Size = New System.Drawing.Size(171, 23)
        Me.ein.TabIndex = 8
        Me.ein.Text = "混合变化 Unbestimmter Artikel"
        Me.ein.UseVisualStyleBackColor = True
        '
        'go
        '
        Me.go.Location = New System.Drawing.Point(750, 29)
        Me.go.Name = "go"
        Me.go.Size = New System.Drawing.Size(98, 49)
        Me.go.TabIndex = 7
        Me.go.Text = "弱变化" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bestimmter Artikel"
        Me.go.UseVisualStyleBackColor = True
        '
        'adj2
        '
        Me.adj2.Location = New System.Drawing.Point(562, 57)
        Me.adj2.Name = "adj2"
        Me.adj2.Size = New System.Drawing.Size(182, 21)
        Me.adj2.TabIndex = 6
        Me.adj2.Text = "gross"
        '
        'adj1
        '
        Me.adj1.Location = New System.Drawing.Point(562, 30)
        Me.adj1.Name = "adj1"
        Me.adj1.Size = New System.Drawing.Size(182, 21)
        Me.adj1.TabIndex = 5
        Me.adj1.Text = "rot"
        '
        'plubutt
        '
        Me.plubutt.Location = New System.Drawing.Point(654, 109)
        Me.plubutt.Name = "plubutt"
        Me.plubutt.Size = New System.Drawing.Size(88, 23)
        Me.plubutt.TabIndex = 4
        Me.plubutt.Text = "复数 Plural"
        Me.plubutt.UseVisualStyleBackColor = True
        '
        'derbutt
        '
        Me.derbutt.Location = New System.Drawing.Point(562, 109)
        Me.derbutt.Name = "derbutt"
        Me.derbutt.Size = New System.Drawing.Size(88, 23)
        Me.derbutt.TabIndex = 3
        Me.derbutt.Text = "词性 Wortart "
        Me.derbutt.UseVisualStyleBackColor = True
        '
        'Plural1
        '
        Me.Plural1.Location = New System.Drawing.Point(88, 58)
        Me.Plural1.Name = "Plural1"
        Me.Plural1.Size = New System.Drawing.Size(200, 21)
        Me.Plural1.TabIndex = 2
        Me.Plural1.Text = "/"
        '
        'Nomen1
        '
        Me.Nomen1.Location = New System.Drawing.Point(144, 30)
        Me.Nomen1.Name = "Nomen1"
        Me.Nomen1.Size = New System.Drawing.Size(175, 21)
        Me.Nomen1.TabIndex = 1
        Me.Nomen1.Text = "Apfel"
        '
        'der1
        '
        Me.der1.Location = New System.Drawing.Point(88, 31)
        Me.der1.Name = "der1"
        Me.der1.Size = New System.Drawing.Size(50, 21)
        Me.der1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.verbhelfen)
        Me.TabPage2.Controls.Add(Me.verbvor)
        Me.TabPage2.Controls.Add(Me.trenn)
        Me.TabPage2.Controls.Add(Me.vtp2)
        Me.TabPage2.Controls.Add(Me.vtb1)
        Me.TabPage2.Controls.Add(Me.vbend)
        Me.TabPage2.Controls.Add(Me.vbnon)
        Me.TabPage2.Controls.Add(Me.Goverb)
        Me.TabPage2.Controls.Add(Me.vtr2)
        Me.TabPage2.Controls.Add(Me.vtr1)
        Me.TabPage2.Controls.Add(Me.vb61)
        Me.TabPage2.Controls.Add(Me.vb62)
        Me.TabPage2.Controls.Add(Me.vb52)
        Me.TabPage2.Controls.Add(Me.vb32)
        Me.TabPage2.Controls.Add(Me.vb42)
        Me.TabPage2.Controls.Add(Me.vb51)
        Me.TabPage2.Controls.Add(Me.vb22)
        Me.TabPage2.Controls.Add(Me.vb31)
        Me.TabPage2.Controls.Add(Me.vb41)
        Me.TabPage2.Controls.Add(Me.vcmdl)
        Me.TabPage2.Controls.Add(Me.vcpass)
        Me.TabPage2.Controls.Add(Me.vb12)
        Me.TabPage2.Controls.Add(Me.vb21)
        Me.TabPage2.Controls.Add(Me.vb11)
        Me.TabPage2.Controls.Add(Me.vv7)
        Me.TabPage2.Controls.Add(Me.vv6)
        Me.TabPage2.Controls.Add(Me.vv5)
        Me.TabPage2.Controls.Add(Me.vv4)
        Me.TabPage2.Controls.Add(Me.vv3)
        Me.TabPage2.Controls.Add(Me.vv2)
        Me.TabPage2.Controls.Add(Me.vv1)
        Me.TabPage2.Controls.Add(Me.vt7)
        Me.TabPage2.Controls.Add(Me.vt6)
        Me.TabPage2.Controls.Add(Me.vt5)
        Me.TabPage2.Controls.Add(Me.vt4)
        Me.TabPage2.Controls.Add(Me.vt3)
        Me.TabPage2.Controls.Add(Me.vt2)
        Me.TabPage2.Controls.Add(Me.vt1)
        Me.TabPage2.Controls.Add(Me.Verb)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(984, 538)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "动词变位 Verben Konjugation"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'verbhelfen
        '
        Me.verbhelfen.AutoSize = True
        Me.verbhelfen.Location = New System.Drawing.Point(235, 76)
        Me.verbhelfen.Name = "verbhelfen"
        Me.verbhelfen.Size = New System.Drawing.Size(0, 12)
        Me.verbhelfen.TabIndex = 54
        '
        'verbvor
        '
        Me.verbvor.AutoSize = True
        Me.verbvor.Location = New System.Drawing.Point(114, 76)
        Me.verbvor.Name = "verbvor"
        Me.verbvor.Size = New System.Drawing.Size(0, 12)
        Me.verbvor.TabIndex = 53
        '
        'trenn
        '
        Me.trenn.AutoSize = True
        Me.trenn.Location = New System.Drawing.Point(116, 57)
        Me.trenn.Name = "trenn"
        Me.trenn.Size = New System.Drawing.Size(150, 16)
        Me.trenn.TabIndex = 52
        Me.trenn.Text = "不可分动词 untrennbar"
        Me.trenn.UseVisualStyleBackColor = True
        '
        'vtp2
        '
        Me.vtp2.AutoSize = True
        Me.vtp2.Location = New System.Drawing.Point(693, 186)
        Me.vtp2.Name = "vtp2"
        Me.vtp2.Size = New System.Drawing.Size(125, 12)
        Me.vtp2.TabIndex = 51
        Me.vtp2.Text = "情态动词 Modalverb："
        '
        'vtb1
        '
        Me.vtb1.AutoSize = True
        Me.vtb1.Location = New System.Drawing.Point(691, 105)
        Me.vtb1.Name = "vtb1"
        Me.vtb1.Size = New System.Drawing.Size(95, 12)
        Me.vtb1.TabIndex = 50
        Me.vtb1.Text = "被动态 Passiv："
        '
        'vbend
        '
        Me.vbend.Location = New System.Drawing.Point(298, 212)
        Me.vbend.Name = "vbend"
        Me.vbend.Size = New System.Drawing.Size(350, 21)
        Me.vbend.TabIndex = 49
        '
        'vbnon
        '
        Me.vbnon.Location = New System.Drawing.Point(298, 159)
        Me.vbnon.Name = "vbnon"
        Me.vbnon.Size = New System.Drawing.Size(230, 21)
        Me.vbnon.TabIndex = 35
        Me.vbnon.Text = "die Fragen"
        '
        'Goverb
        '
        Me.Goverb.Location = New System.Drawing.Point(272, 32)
        Me.Goverb.Name = "Goverb"
        Me.Goverb.Size = New System.Drawing.Size(75, 23)
        Me.Goverb.TabIndex = 34
        Me.Goverb.Text = "查询"
        Me.Goverb.UseVisualStyleBackColor = True
        '
        'vtr2
        '
        Me.vtr2.AutoSize = True
        Me.vtr2.Location = New System.Drawing.Point(353, 43)
        Me.vtr2.Name = "vtr2"
        Me.vtr2.Size = New System.Drawing.Size(143, 12)
        Me.vtr2.TabIndex = 33
        Me.vtr2.Text = "弱变化/强变化/混合变化?"
        '
        'vtr1
        '
        Me.vtr1.AutoSize = True
        Me.vtr1.Location = New System.Drawing.Point(353, 32)
        Me.vtr1.Name = "vtr1"
        Me.vtr1.Size = New System.Drawing.Size(221, 12)
        Me.vtr1.TabIndex = 32
        Me.vtr1.Text = "规则 regelmaßig/不规则 unregelmaßig?"
        '
        'vb61
        '
        Me.vb61.AutoSize = True
        Me.vb61.Location = New System.Drawing.Point(639, 341)
        Me.vb61.Name = "vb61"
        Me.vb61.Size = New System.Drawing.Size(119, 28)
        Me.vb61.TabIndex = 31
        Me.vb61.Text = "第二将来时直陈式" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Futur Ⅱ"
        Me.vb61.UseVisualStyleBackColor = True
        '
        'vb62
        '
        Me.vb62.AutoSize = True
        Me.vb62.Location = New System.Drawing.Point(764, 341)
        Me.vb62.Name = "vb62"
        Me.vb62.Size = New System.Drawing.Size(131, 28)
        Me.vb62.TabIndex = 30
        Me.vb62.Text = "第二将来时虚拟式Ⅰ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Futur Ⅱ Konj." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.vb62.UseVisualStyleBackColor = True
        '
        'vb52
        '
        Me.vb52.AutoSize = True
        Me.vb52.Location = New System.Drawing.Point(764, 307)
        Me.vb52.Name = "vb52"
        Me.vb52.Size = New System.Drawing.Size(131, 28)
        Me.vb52.TabIndex = 29
        Me.vb52.Text = "第一将来时虚拟式Ⅰ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Futur Ⅰ Konj."
        Me.vb52.UseVisualStyleBackColor = True
        '
        'vb32
        '
        Me.vb32.AutoSize = True
        Me.vb32.Location = New System.Drawing.Point(503, 307)
        Me.vb32.Name = "vb32"
        Me.vb32.Size = New System.Drawing.Size(119, 28)
        Me.vb32.TabIndex = 28
        Me.vb32.Text = "过去时虚拟式Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Präteritum Konj."
        Me.vb32.UseVisualStyleBackColor = True
        '
        'vb42
        '
        Me.vb42.AutoSize = True
        Me.vb42.Location = New System.Drawing.Point(503, 341)
        Me.vb42.Name = "vb42"
        Me.vb42.Size = New System.Drawing.Size(149, 28)
        Me.vb42.TabIndex = 27
        Me.vb42.Text = "过去完成时虚拟式Ⅱ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Plusquamperfekt Konj."
        Me.vb42.UseVisualStyleBackColor = True
        '
        'vb51
        '
        Me.vb51.AutoSize = True
        Me.vb51.Location = New System.Drawing.Point(639, 307)
        Me.vb51.Name = "vb51"
        Me.vb51.Size = New System.Drawing.Size(119, 28)
        Me.vb51.TabIndex = 26
        Me.vb51.Text = "第一将来时直陈式" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Futur Ⅰ"
        Me.vb51.UseVisualStyleBackColor = True
        '
        'vb22
        '
        Me.vb22.AutoSize = True
        Me.vb22.Location = New System.Drawing.Point(241, 341)
        Me.vb22.Name = "vb22"
        Me.vb22.Size = New System.Drawing.Size(131, 28)
        Me.vb22.TabIndex = 25
        Me.vb22.Text = "现在完成时虚拟式Ⅰ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Perfekt Konj."
        Me.vb22.UseVisualStyleBackColor = True
        '
        'vb31
        '
        Me.vb31.AutoSize = True
        Me.vb31.Location = New System.Drawing.Point(378, 307)
        Me.vb31.Name = "vb31"
        Me.vb31.Size = New System.Drawing.Size(119, 28)
        Me.vb31.TabIndex = 24
        Me.vb31.Text = "过去时直陈式　　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Präteritum"
        Me.vb31.UseVisualStyleBackColor = True
        '
        'vb41
        '
        Me.vb41.AutoSize = True
        Me.vb41.Location = New System.Drawing.Point(378, 341)
        Me.vb41.Name = "vb41"
        Me.vb41.Size = New System.Drawing.Size(119, 28)
        Me.vb41.TabIndex = 23
        Me.vb41.Text = "过去完成时直陈式" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Plusquamperfekt"
        Me.vb41.UseVisualStyleBackColor = True
        '
        'vcmdl
        '
        Me.vcmdl.FormattingEnabled = True
        Me.vcmdl.Items.AddRange(New Object() {"muessen", "wollen", "sollen", "koennen", "duerfen", "moechten", "moegen"})
        Me.vcmdl.Location = New System.Drawing.Point(695, 213)
        Me.vcmdl.Name = "vcmdl"
        Me.vcmdl.Size = New System.Drawing.Size(143, 20)
        Me.vcmdl.TabIndex = 22
        '
        'vcpass
        '
        Me.vcpass.FormattingEnabled = True
        Me.vcpass.Items.AddRange(New Object() {"主动态", "行为被动态", "状态被动态"})
        Me.vcpass.Location = New System.Drawing.Point(693, 132)
        Me.vcpass.Name = "vcpass"
        Me.vcpass.Size = New System.Drawing.Size(143, 20)
        Me.vcpass.TabIndex = 21
        Me.vcpass.Text = "主动态"
        '
        'vb12
        '
        Me.vb12.AutoSize = True
        Me.vb12.Location = New System.Drawing.Point(240, 307)
        Me.vb12.Name = "vb12"
        Me.vb12.Size = New System.Drawing.Size(107, 28)
        Me.vb12.TabIndex = 20
        Me.vb12.Text = "现在时虚拟式Ⅰ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Präsens Konj."
        Me.vb12.UseVisualStyleBackColor = True
        '
        'vb21
        '
        Me.vb21.AutoSize = True
        Me.vb21.Location = New System.Drawing.Point(116, 341)
        Me.vb21.Name = "vb21"
        Me.vb21.Size = New System.Drawing.Size(119, 28)
        Me.vb21.TabIndex = 19
        Me.vb21.Text = "现在完成时直陈式" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Perfekt"
        Me.vb21.UseVisualStyleBackColor = True
        '
        'vb11
        '
        Me.vb11.AutoSize = True
        Me.vb11.Checked = My.MySettings.Default.有
        Me.vb11.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "有", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.vb11.Location = New System.Drawing.Point(116, 307)
        Me.vb11.Name = "vb11"
        Me.vb11.Size = New System.Drawing.Size(95, 28)
        Me.vb11.TabIndex = 18
        Me.vb11.TabStop = True
        Me.vb11.Text = "现在时直陈式" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Präsens"
        Me.vb11.UseVisualStyleBackColor = True
        '
        'vv7
        '
        Me.vv7.Location = New System.Drawing.Point(116, 267)
        Me.vv7.Name = "vv7"
        Me.vv7.Size = New System.Drawing.Size(150, 21)
        Me.vv7.TabIndex = 15
        '
        'vv6
        '
        Me.vv6.Location = New System.Drawing.Point(116, 240)
        Me.vv6.Name = "vv6"
        Me.vv6.Size = New System.Drawing.Size(150, 21)
        Me.vv6.TabIndex = 14
        '
        'vv5
        '
        Me.vv5.Location = New System.Drawing.Point(116, 213)
        Me.vv5.Name = "vv5"
        Me.vv5.Size = New System.Drawing.Size(150, 21)
        Me.vv5.TabIndex = 13
        '
        'vv4
        '
        Me.vv4.Location = New System.Drawing.Point(116, 186)
        Me.vv4.Name = "vv4"
        Me.vv4.Size = New System.Drawing.Size(150, 21)
        Me.vv4.TabIndex = 12
        '
        'vv3
        '
        Me.vv3.Location = New System.Drawing.Point(116, 159)
        Me.vv3.Name = "vv3"
        Me.vv3.Size = New System.Drawing.Size(150, 21)
        Me.vv3.TabIndex = 11
        '
        'vv2
        '
        Me.vv2.Location = New System.Drawing.Point(116, 132)
        Me.vv2.Name = "vv2"
        Me.vv2.Size = New System.Drawing.Size(150, 21)
        Me.vv2.TabIndex = 10
        '
        'vv1
        '
        Me.vv1.Location = New System.Drawing.Point(116, 105)
        Me.vv1.Name = "vv1"
        Me.vv1.Size = New System.Drawing.Size(150, 21)
        Me.vv1.TabIndex = 9
        '
        'vt7
        '
        Me.vt7.AutoSize = True
        Me.vt7.Location = New System.Drawing.Point(87, 270)
        Me.vt7.Name = "vt7"
        Me.vt7.Size = New System.Drawing.Size(23, 12)
        Me.vt7.TabIndex = 8
        Me.vt7.Text = "Sie"
        '
        'vt6
        '
        Me.vt6.AutoSize = True
        Me.vt6.Location = New System.Drawing.Point(87, 243)
        Me.vt6.Name = "vt6"
        Me.vt6.Size = New System.Drawing.Size(23, 12)
        Me.vt6.TabIndex = 7
        Me.vt6.Text = "sie"
        '
        'vt5
        '
        Me.vt5.AutoSize = True
        Me.vt5.Location = New System.Drawing.Point(87, 216)
        Me.vt5.Name = "vt5"
        Me.vt5.Size = New System.Drawing.Size(23, 12)
        Me.vt5.TabIndex = 5
        Me.vt5.Text = "ihr"
        '
        'vt4
        '
        Me.vt4.AutoSize = True
        Me.vt4.Location = New System.Drawing.Point(87, 189)
        Me.vt4.Name = "vt4"
        Me.vt4.Size = New System.Drawing.Size(23, 12)
        Me.vt4.TabIndex = 4
        Me.vt4.Text = "wir"
        '
        'vt3
        '
        Me.vt3.AutoSize = True
        Me.vt3.Location = New System.Drawing.Point(51, 162)
        Me.vt3.Name = "vt3"
        Me.vt3.Size = New System.Drawing.Size(59, 12)
        Me.vt3.TabIndex = 3
        Me.vt3.Text = "er/es/sie"
        '
        'vt2
        '
        Me.vt2.AutoSize = True
        Me.vt2.Location = New System.Drawing.Point(93, 135)
        Me.vt2.Name = "vt2"
        Me.vt2.Size = New System.Drawing.Size(17, 12)
        Me.vt2.TabIndex = 2
        Me.vt2.Text = "du"
        '
        'vt1
        '
        Me.vt1.AutoSize = True
        Me.vt1.Location = New System.Drawing.Point(87, 108)
        Me.vt1.Name = "vt1"
        Me.vt1.Size = New System.Drawing.Size(23, 12)
        Me.vt1.TabIndex = 1
        Me.vt1.Text = "ich"
        '
        'Verb
        '
        Me.Verb.Location = New System.Drawing.Point(116, 32)
        Me.Verb.Name = "Verb"
        Me.Verb.Size = New System.Drawing.Size(150, 21)
        Me.Verb.TabIndex = 0
        Me.Verb.Text = "stellen"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.tbt)
        Me.TabPage3.Controls.Add(Me.Dict)
        Me.TabPage3.Controls.Add(Me.List)
        Me.TabPage3.Controls.Add(Me.open)
        Me.TabPage3.Controls.Add(Me.Path)
        Me.TabPage3.Controls.Add(Me.Index)
        Me.TabPage3.Controls.Add(Me.Tbx2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(984, 538)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "各种表格 Tabelette"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'tbt
        '
        Me.tbt.Location = New System.Drawing.Point(191, 71)
        Me.tbt.MinimumSize = New System.Drawing.Size(20, 20)
        Me.tbt.Name = "tbt"
        Me.tbt.Size = New System.Drawing.Size(724, 414)
        Me.tbt.TabIndex = 21
        '
        'Dict
        '
        Me.Dict.Location = New System.Drawing.Point(64, 71)
        Me.Dict.Name = "Dict"
        Me.Dict.Size = New System.Drawing.Size(120, 23)
        Me.Dict.TabIndex = 20
        Me.Dict.Text = "文件夹 Ordner"
        Me.Dict.UseVisualStyleBackColor = True
        '
        'List
        '
        Me.List.FormattingEnabled = True
        Me.List.ItemHeight = 12
        Me.List.Items.AddRange(New Object() {"尚在建设。。。"})
        Me.List.Location = New System.Drawing.Point(64, 97)
        Me.List.Name = "List"
        Me.List.Size = New System.Drawing.Size(120, 388)
        Me.List.TabIndex = 19
        '
        'open
        '
        Me.open.Location = New System.Drawing.Point(733, 33)
        Me.open.Name = "open"
        Me.open.Size = New System.Drawing.Size(88, 23)
        Me.open.TabIndex = 18
        Me.open.Text = "打开 öffnen"
        Me.open.UseVisualStyleBackColor = True
        '
        'Path
        '
        Me.Path.Location = New System.Drawing.Point(139, 35)
        Me.Path.Name = "Path"
        Me.Path.Size = New System.Drawing.Size(588, 21)
        Me.Path.TabIndex = 17
        Me.Path.Text = ".\Data\Text\语法\综合德语1-2册语法概要.txt"
        '
        'Index
        '
        Me.Index.Location = New System.Drawing.Point(827, 33)
        Me.Index.Name = "Index"
        Me.Index.Size = New System.Drawing.Size(88, 23)
        Me.Index.TabIndex = 16
        Me.Index.Text = "浏览 wahlen"
        Me.Index.UseVisualStyleBackColor = True
        '
        'Tbx2
        '
        Me.Tbx2.AutoSize = True
        Me.Tbx2.Location = New System.Drawing.Point(62, 38)
        Me.Tbx2.Name = "Tbx2"
        Me.Tbx2.Size = New System.Drawing.Size(71, 12)
        Me.Tbx2.TabIndex = 6
        Me.Tbx2.Text = "文本 Text："
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Help)
        Me.TabPage4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(984, 538)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "帮助 Hilfe"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Help
        '
        Me.Help.Location = New System.Drawing.Point(54, 25)
        Me.Help.Multiline = True
        Me.Help.Name = "Help"
        Me.Help.ReadOnly = True
        Me.Help.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Help.Size = New System.Drawing.Size(875, 493)
        Me.Help.TabIndex = 0
        Me.Help.Text = resources.GetString("Help.Text")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 563)
        Me.Controls.Add(Me.TabControl)
        Me.Name = "Main"
        Me.Text = "德语小工具 Deutsch Tool ——测试版 Beta （建设中。。。。。。）"
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
