' 計算 → 実行 and the block addition FPL behind it.
Public Class RunTests

    <Fact>
    Sub RunFromDefaults()
        Dim f = NewForm()
        Assert.Null(Run(f, "10", 8))
        Assert.Equal("55", f.txtAn.Text)
        Assert.Equal("21", f.txtA0.Text)
        Assert.Equal("34", f.txtA1.Text)
        Assert.Equal("2", Trim(f.lblKeta.Text))
        f.Close()
    End Sub

    <Fact>
    Sub BlockAdditionRules()
        Dim f = NewForm()
        ' A carry runs across inner zero blocks into a new block.
        f.txtA0.Text = "999999"
        f.txtA1.Text = "1"
        Run(f, "2", 3)
        Assert.Equal("1000000", f.txtAn.Text)
        ' Operands of different lengths; inner blocks keep their zeros.
        f.txtA0.Text = "1"
        f.txtA1.Text = "90000000000000000000"
        Run(f, "2", 4)
        Assert.Equal("90000000000000000001", f.txtAn.Text)
        ' Every block size gives the same a(100) over several blocks.
        For k = 1 To 9
            f.txtA0.Text = "0"
            f.txtA1.Text = "1"
            Run(f, "100", k)
            Assert.Equal("354224848179261915075", f.txtAn.Text)
        Next
        f.Close()
    End Sub

    <Fact>
    Sub RunRefusals()
        Dim f = NewForm()
        Assert.Equal("Error nが2より小さいです", Run(f, "1", 8))
        Assert.Equal("", f.txtAn.Text)
        ' k is checked before the cap, which would refuse any n for k = 0.
        Assert.Equal("Error kが適切な値ではありません", Run(f, "10", 0))
        Assert.Equal("Error kが適切な値ではありません", Run(f, "10", 10))
        Assert.Equal("", f.txtAn.Text)
        Assert.Equal("Error nが大きすぎます", Run(f, "50000", 1))
        Assert.Equal("", f.txtAn.Text)
        f.Close()
    End Sub

End Class
