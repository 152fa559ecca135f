' The File, Edit, Reset, version and Exit menu jobs.
Public Class MenuTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own temp file, because xUnit makes a new instance of this class per test
    ''' and calls Dispose after it.
    ''' </summary>
    Private ReadOnly path As String = IO.Path.Combine(IO.Path.GetTempPath(), "TbaichoKasanSeino-" & Guid.NewGuid().ToString() & ".txt")

    Sub Dispose() Implements IDisposable.Dispose
        ' File.Delete does not throw when the file was never written.
        IO.File.Delete(path)
    End Sub

    <Fact>
    Sub SaveAsThenOpen()
        Dim f = NewForm()
        ' From the default terms 0 and 1, n = 10 leaves a(8) = 21, a(9) = 34 and a(10) = 55 in the
        ' form.
        Run(f, "10", 8)
        f.SaveFileDialog1.FileName = path
        ' The preset FileName is accepted when Click answers the save dialog with Enter.
        Assert.Null(Click(f, f.MenuItem13))
        ' The saved record is the quoted program name, then a(n-2), a(n-1) and a(n), each quoted
        ' and followed by a comma.
        Assert.Equal("""TbaichoKasanSeino"",""21"",""34"",""55"",", IO.File.ReadAllText(path))
        f.Close()

        Dim g = NewForm()
        g.OpenFileDialog1.FileName = path
        Assert.Null(Click(g, g.MenuItem2))
        Assert.Equal("21", g.txtA0.Text)
        Assert.Equal("34", g.txtA1.Text)
        Assert.Equal("55", g.txtAn.Text)
        Assert.EndsWith(path, g.Text)
        ' A further run carries on from the loaded terms: 21 + 34, then 34 + 55.
        Run(g, "3", 8)
        Assert.Equal("89", g.txtAn.Text)
        g.Close()
    End Sub

    <Fact>
    Sub Overwrite()
        Dim f = NewForm()
        ' Overwrite with no saved path gives a message and creates no file.
        Assert.Equal("まだ、保存されていません", Click(f, f.MenuItem7))
        Assert.False(IO.File.Exists(path))
        f.SaveFileDialog1.FileName = path
        ' Save As writes the default terms and keeps this path for the later overwrite.
        Click(f, f.MenuItem13)
        Run(f, "10", 8)
        Assert.Null(Click(f, f.MenuItem7))
        ' The overwrite replaced the default terms with 21, 34 and 55.
        Assert.Equal("""TbaichoKasanSeino"",""21"",""34"",""55"",", IO.File.ReadAllText(path))
        f.Close()
    End Sub

    <Fact>
    Sub OpenRefusesWrongFile()
        ' The record is well formed, but its first field is not the program name.
        IO.File.WriteAllText(path, """Other"",""21"",""34"",""55"",")
        Dim f = NewForm()
        Dim title = f.Text
        f.OpenFileDialog1.FileName = path
        Assert.Equal("ファイルが違います", Click(f, f.MenuItem2))
        Assert.Equal("0", f.txtA0.Text)
        Assert.Equal("1", f.txtA1.Text)
        Assert.Equal(title, f.Text)
        ' The refused file's path is not kept, so overwrite still refuses and leaves that file alone.
        Assert.Equal("まだ、保存されていません", Click(f, f.MenuItem7))
        Assert.Equal("""Other"",""21"",""34"",""55"",", IO.File.ReadAllText(path))
        f.Close()
    End Sub

    <Fact>
    Sub CopyPutsAnOnClipboard()
        Dim f = NewForm()
        Run(f, "10", 8)
        Click(f, f.MenuItem8)
        ' Copy puts only a(n) on the clipboard.
        Assert.Equal("55", Clipboard.GetText())
        f.Close()
    End Sub

    <Fact>
    Sub ResetRestoresDefaults()
        Dim f = NewForm()
        Run(f, "10", 8)
        Click(f, f.MenuItem12)
        Assert.Equal("0", f.txtA0.Text)
        Assert.Equal("1", f.txtA1.Text)
        Assert.Equal("", f.txtAn.Text)
        Assert.Equal("", f.txtN.Text)
        Assert.Equal("", f.lblKeta.Text)
        Assert.Equal("", f.lblTime.Text)
        f.Close()
    End Sub

    <Fact>
    Sub VersionShowsNameAndDate()
        Dim f = NewForm()
        Assert.Equal("TbaichoKasanSeino　多倍長加算性能テスト　修正バージョン 2003/2/10", Click(f, f.MenuItem11))
        f.Close()
    End Sub

    <Fact>
    Sub ExitClosesWindow()
        Dim f = NewForm()
        Click(f, f.MenuItem14)
        ' Closing a form shown without ShowDialog also disposes it.
        Assert.True(f.IsDisposed)
    End Sub

End Class
