Public Class 横断勾配計画Tests

    ' Opens the dialog from the data-sheet menu (the warning box comes first) and runs 操作 on it.
    Private Function 開いて(ByVal 操作 As Action(Of frm横断勾配計画)) As List(Of String)
        Return モーダル(Sub() fデータ.CMenu横断計画.PerformClick(),
                     Sub(w) If TypeOf w Is frm横断勾配計画 Then 操作(w))
    End Function

    <Fact>
    Sub 中間点を高くすると計画高と作図点と面積が変わる()
        Dim f = 主画面()
        測点を入れる()
        開いて(Sub(d)
                 d.ListView1.Items(1).Selected = True
                 d.TextBox1.Text = "9.99"
                 d.btn登録.PerformClick()
             End Sub)
        ' No.0 left, milling with 基層厚 50: depths 40, 44, 34 mm become 40, 24, 34, so the strips
        ' (1.5 m each) go from 42 + 39 mm to 32 + 29 mm: area 0.063 + 0.058 = 0.121 becomes
        ' 0.048 + 0.044 = 0.092.
        Assert.Equal("9.990", fデータ.ListView1.Items(0).SubItems(113).Text)
        Assert.Equal("9.990", fデータ.ListView1.Items(0).SubItems(168).Text)
        Assert.Equal("0.092", fデータ.ListView1.Items(0).SubItems(159).Text)
        f.Close()
    End Sub

    <Fact>
    Sub 数字以外は入力ミスとして断る()
        Dim f = 主画面()
        測点を入れる()
        Dim 記録 As List(Of String) = Nothing
        開いて(Sub(d)
                 d.ListView1.Items(1).Selected = True
                 d.TextBox1.Text = "a"
                 記録 = モーダル(Sub() d.btn登録.PerformClick())
             End Sub)
        Assert.Equal({"HS切削＆オーバーレイ:入力にミス（数字以外）があります"}, 記録)
        Assert.Equal("9.970", fデータ.ListView1.Items(0).SubItems(113).Text)
        f.Close()
    End Sub

    <Fact>
    Sub 縦断の計画高がなければ開かない()
        Dim f = 主画面()
        測点を入れる()
        fデータ.ListView1.Items(0).SubItems(163).Text = ""
        Dim 記録 = 開いて(Sub(d) Assert.True(False))
        Assert.Equal({"HS切削＆オーバーレイ:縦断の計画高が設定されていません。" & vbCr & vbCr & "先に縦断の計画高を設定してください。"}, 記録)
        f.Close()
    End Sub

End Class
