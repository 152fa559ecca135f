' Drives the real Form1 on this thread, as a user would through its menus.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Driver

    Function NewForm() As Form1
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    ' Clicks the menu item on the active window, as a user does, and answers each modal dialog
    ' it opens with Enter. Returns the message of a MsgBox (read from Mono's message box form),
    ' or Nothing when none was shown.
    Function Click(f As Form1, item As MenuItem) As String
        f.Activate()
        Dim limit As Date = Now.AddSeconds(10)
        Do While Form.ActiveForm IsNot f AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Dim message As String = Nothing
        Dim answered As Form = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                Dim d As Form = Form.ActiveForm
                If d Is Nothing OrElse d Is f OrElse d Is answered Then Return
                answered = d
                Dim field = d.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                If field IsNot Nothing Then message = field.GetValue(d)
                SendKeys.Send("{ENTER}")
            End Sub
        timer.Start()
        Try
            item.PerformClick()
        Finally
            timer.Dispose()
        End Try
        Return message
    End Function

    ' 計算 → 実行 with n and k from the form's current a(n-2) and a(n-1).
    Function Run(f As Form1, n As String, k As Integer) As String
        f.txtN.Text = n
        f.NumericUpDown1.Value = k
        Return Click(f, f.MenuItem5)
    End Function

End Module
