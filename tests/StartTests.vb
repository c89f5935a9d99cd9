''' <summary>
''' Checks that the window opens with its four tab pages in this order and with Präsens, vb11,
''' checked.
''' </summary>
Public Class StartTests
    <Fact>
    Sub WindowOpensWithFourPagesAndPraesens()
        Dim f = Window.Open()
        Assert.Equal({"形容词变格 Adjektiv Deklination", "动词变位 Verben Konjugation", "各种表格 Tabelette", "帮助 Hilfe"},
                     f.TabControl.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
        Assert.True(f.vb11.Checked)
        f.Close()
    End Sub
End Class
