Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents txtAn As System.Windows.Forms.TextBox
    Friend WithEvents lblKeta As System.Windows.Forms.Label
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents txtA1 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents txtN As System.Windows.Forms.TextBox
    Friend WithEvents txtA0 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtN = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtA0 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtA1 = New System.Windows.Forms.TextBox
        Me.txtAn = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblKeta = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtN
        '
        Me.txtN.Location = New System.Drawing.Point(528, 112)
        Me.txtN.Name = "txtN"
        Me.txtN.Size = New System.Drawing.Size(70, 19)
        Me.txtN.TabIndex = 1
        Me.txtN.Text = ""
        Me.txtN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(488, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 21)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "項数ｎ"
        '
        'txtA0
        '
        Me.txtA0.Location = New System.Drawing.Point(72, 16)
        Me.txtA0.MaxLength = 65537
        Me.txtA0.Multiline = True
        Me.txtA0.Name = "txtA0"
        Me.txtA0.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtA0.Size = New System.Drawing.Size(400, 80)
        Me.txtA0.TabIndex = 3
        Me.txtA0.Text = "0"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 21)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "a(n-2)"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 21)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "a(n-1)"
        '
        'txtA1
        '
        Me.txtA1.Location = New System.Drawing.Point(72, 112)
        Me.txtA1.MaxLength = 65537
        Me.txtA1.Multiline = True
        Me.txtA1.Name = "txtA1"
        Me.txtA1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtA1.Size = New System.Drawing.Size(400, 80)
        Me.txtA1.TabIndex = 3
        Me.txtA1.Text = "1"
        '
        'txtAn
        '
        Me.txtAn.BackColor = System.Drawing.SystemColors.Window
        Me.txtAn.Location = New System.Drawing.Point(72, 208)
        Me.txtAn.MaxLength = 65537
        Me.txtAn.Multiline = True
        Me.txtAn.Name = "txtAn"
        Me.txtAn.ReadOnly = True
        Me.txtAn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAn.Size = New System.Drawing.Size(400, 80)
        Me.txtAn.TabIndex = 3
        Me.txtAn.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(32, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 21)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "a(n)"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(512, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 21)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "K"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(496, 240)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "桁数"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(496, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 22)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "時間"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(600, 208)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 22)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Sec"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(528, 160)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(51, 19)
        Me.NumericUpDown1.TabIndex = 16
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDown1.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem3, Me.MenuItem4, Me.MenuItem9})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem7, Me.MenuItem13, Me.MenuItem14})
        Me.MenuItem1.Text = "ファイル"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "開く"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.Text = "上書き保存"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 2
        Me.MenuItem13.Text = "名前を付けて保存"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 3
        Me.MenuItem14.Text = "終了"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem8})
        Me.MenuItem3.Text = "編集"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 0
        Me.MenuItem8.Text = "クリップボードへコピー"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem6, Me.MenuItem12})
        Me.MenuItem4.Text = "計算"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Text = "実行"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "中断"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 2
        Me.MenuItem12.Text = "リセット"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 3
        Me.MenuItem9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10, Me.MenuItem11})
        Me.MenuItem9.Text = "ヘルプ"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 0
        Me.MenuItem10.Text = "ヘルプ"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 1
        Me.MenuItem11.Text = "バージョン情報"
        '
        'lblTime
        '
        Me.lblTime.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTime.BackColor = System.Drawing.Color.LemonChiffon
        Me.lblTime.Location = New System.Drawing.Point(528, 208)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(64, 16)
        Me.lblTime.TabIndex = 19
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKeta
        '
        Me.lblKeta.BackColor = System.Drawing.Color.LemonChiffon
        Me.lblKeta.Location = New System.Drawing.Point(528, 240)
        Me.lblKeta.Name = "lblKeta"
        Me.lblKeta.Size = New System.Drawing.Size(64, 16)
        Me.lblKeta.TabIndex = 19
        Me.lblKeta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'Form1
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(656, 313)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.NumericUpDown1, Me.Label9, Me.Label8, Me.Label6, Me.Label7, Me.Label3, Me.txtA0, Me.Label2, Me.txtN, Me.Label4, Me.txtA1, Me.txtAn, Me.Label5, Me.lblTime, Me.lblKeta})
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "TbaichoKasanSeino　多倍長加算性能テスト"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
