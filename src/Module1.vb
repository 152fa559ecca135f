Module Module1

    '多倍長加算
    '
    'a0 + a1 を、右から k 桁ずつのブロックに分けて下位から繰り上がり付きで足す
    'k は 1 から 9 (9 桁のブロック 2 つと繰り上がりが Integer に収まる)
    Public Function FPL(ByVal a0 As String, ByVal a1 As String, ByVal k As Integer) As String
        Dim b As Integer = CInt(10 ^ k)
        Dim m As Integer = (Math.Max(Len(a0), Len(a1)) + k - 1) \ k
        Dim c(m) As Integer
        Dim kuriagari As Integer = 0
        Dim i As Integer

        For i = 0 To m - 1
            Dim x As Integer = Block(a0, i, k) + Block(a1, i, k) + kuriagari
            kuriagari = x \ b
            c(i) = x Mod b
        Next i
        c(m) = kuriagari

        '先頭の 0 のブロックを飛ばす
        i = m
        Do While i > 0 AndAlso c(i) = 0
            i = i - 1
        Loop

        '先頭のブロック以外は k 桁に 0 で埋める
        Dim sb As New System.Text.StringBuilder(c(i).ToString(), (i + 1) * k)
        Dim j As Integer
        For j = i - 1 To 0 Step -1
            sb.Append(c(j).ToString().PadLeft(k, "0"c))
        Next j

        Return sb.ToString()
    End Function

    '下から i 番目 (0 から) の k 桁ブロックの値
    Private Function Block(ByVal a As String, ByVal i As Integer, ByVal k As Integer) As Integer
        Dim r As Integer = Len(a) - i * k
        If r <= 0 Then
            Return 0
        End If
        Dim l As Integer = Math.Max(r - k, 0)
        Return Integer.Parse(a.Substring(l, r - l))
    End Function

End Module
