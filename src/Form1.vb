''' <summary>
''' Runs a two-term recurrence on the values in txtA0 and txtA1, passing each pair with the
''' parameter k through FPL, then shows the final term, its length in characters and the elapsed
''' whole seconds. The run handler writes the last two inputs and the result back into the boxes, so
''' a later run continues from where the previous one stopped. Open, save-as and overwrite save
''' share filepath and a four-field file: a tag followed by the three values. Overwrite save works
''' only after an open or save-as has set filepath.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    'プロジェクト・ProgramIDは
    '
    'TbaichoKasanSeino　多倍長計算ソフト

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化の後で任意の処理を追加

    End Sub

    ''' <summary>
    ''' Empty until an open or save-as succeeds; it seeds both file dialogs and is the target of
    ''' overwrite save.
    ''' </summary>
    Dim filepath As String
    Dim projectnamae As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtN.Select()
        filepath = ""
        projectnamae = "TbaichoKasanSeino　多倍長加算性能テスト　"
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        '実行
        Dim timeha As Integer
        Dim timehb As Integer
        Dim timehk As Integer

        Dim k As Integer
        Dim n As Integer

        Dim i As Integer

        '初期値入力

        k = Val(NumericUpDown1.Text)

        If Val(txtN.Text) > 1 Then
            ' n is one less than the entered count, and the run makes n calls to FPL in all. For
            ' example, entering 5 gives n = 4, so an is term 5 when txtA0 holds term 0 and txtA1
            ' holds term 1.
            n = Math.Min(Val(txtN.Text) - 1, Integer.MaxValue)
        Else
            MsgBox("Error nが2より小さいです")
            Exit Sub
        End If

        If k > 9 Or k < 1 Then
            MsgBox("Error kが適切な値ではありません")
            Exit Sub
        End If

        ' The limit grows with k: k = 1 allows n up to about 47619 (10000 / 0.21), and k = 9
        ' allows about nine times that.
        If n > k * 10000 / 0.21 Then
            MsgBox("Error nが大きすぎます")
            Exit Sub
        End If

        'スタート時間
        timeha = Hour(Now)
        Dim timema As Integer = Minute(Now)
        Dim timesa As Integer = Second(Now)

        lblTime.Text = "実行中"
        txtAn.Text = ""
        lblKeta.Text = ""

        ' The loop below keeps the UI thread busy, so the form is repainted first to show the
        ' status text and the cleared boxes.
        ActiveForm.Refresh()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        '計算
        Dim a0 As String = txtA0.Text
        Dim a1 As String = txtA1.Text
        Dim an As String

        '計算
        For i = 1 To n - 1
            ' Each step moves the pair forward: a0 takes a1 and a1 takes the new term.
            an = FPL(a0, a1, k)
            a0 = a1
            a1 = an
        Next i

        ' This last call sits outside the loop, so a0 and a1 remain the two terms just before an,
        ' and those are what get written back.
        an = FPL(a0, a1, k)

        '値返し
        txtA0.Text = a0
        txtA1.Text = a1
        txtAn.Text = an

        lblKeta.Text = Str(Len(an))

        timehb = Hour(Now)
        Dim timemb As Integer = Minute(Now)
        Dim timesb As Integer = Second(Now)

        ' Time is counted in whole seconds from clock fields; 10:59:58 to 11:00:03 gives 3600 -
        ' 3540 - 55 = 5, and a run past midnight adds a day.
        timehk = (timehb - timeha) * 60 * 60 + (timemb - timema) * 60 + (timesb - timesa)
        If timehk < 0 Then timehk = timehk + 24 * 60 * 60
        lblTime.Text = Str(timehk)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        'クリップボード
        Clipboard.SetDataObject(txtAn.Text)
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        'バージョン情報
        MsgBox(projectnamae + "修正バージョン 2003/2/10")
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        'リセット
        txtA0.Text = "0"
        txtA1.Text = "1"
        txtAn.Text = ""
        lblTime.Text = ""
        lblKeta.Text = ""
        txtN.Text = ""
        ActiveForm.Refresh()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        '開く

        If filepath <> "" Then
            OpenFileDialog1.FileName = filepath
        End If

        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If

        Dim r As Integer = 1

        ' File number 1 is fixed, and every handler that opens it closes it before returning.
        FileOpen(r, OpenFileDialog1.FileName, OpenMode.Input)

        Dim t As String
        Dim s As String
        Dim u As String
        Dim v As String

        ' The file is closed even when a field is missing and a read throws.
        Try
            Input(r, t)

            ' A file whose first field is not this tag is closed and rejected before its values are
            ' read, and its path is not kept.
            If t <> "TbaichoKasanSeino" Then
                FileClose(r)
                MsgBox("ファイルが違います")
                Exit Sub
            End If

            Input(r, s)
            Input(r, u)
            Input(r, v)
        Finally
            FileClose(r)
        End Try

        ' The path is kept only after all four fields have been read.
        filepath = OpenFileDialog1.FileName

        txtA0.Text = s
        txtA1.Text = u
        txtAn.Text = v
        lblTime.Text = ""
        lblKeta.Text = ""
        txtN.Text = ""

        Me.Text = projectnamae + filepath
        Me.Refresh()

    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        '名前をつけて保存

        If filepath <> "" Then
            SaveFileDialog1.FileName = filepath
        End If

        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If

        ' The chosen path is stored before writing, so later overwrite saves go to this file.
        filepath = SaveFileDialog1.FileName

        Dim r As Integer = 1

        FileOpen(r, filepath, OpenMode.Output)

        ' Write quotes each string and separates the fields with commas, which is the layout the
        ' open handler reads back with Input.
        Write(r, "TbaichoKasanSeino", txtA0.Text, txtA1.Text, txtAn.Text)

        FileClose(r)

    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        '上書き保存
        If filepath = "" Then
            MsgBox("まだ、保存されていません")
            Exit Sub
        End If

        Dim r As Integer = 1

        FileOpen(r, filepath, OpenMode.Output)

        Write(r, "TbaichoKasanSeino", txtA0.Text, txtA1.Text, txtAn.Text)

        FileClose(r)

    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        '終了
        ActiveForm.Close()
    End Sub


End Class
