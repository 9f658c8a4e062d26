''' <summary>
''' The quantity sheet, the vertical curve and the grade plan on sample stations.
''' </summary>
Public Class 計算Tests

    <Fact>
    Sub 三十一測点の体積計算書は1ページ()
        Dim f = 主画面()
        測点を入れる(31)
        fデータ.Cmnu体積.PerformClick()
        Assert.Equal("1", f.TB2L図面数.Text)
        f.Close()
    End Sub

    <Fact>
    Sub 体積計算書がこの機械のロケールで描ける()
        Dim f = 主画面()
        測点を入れる(5)
        fデータ.Cmnu体積.PerformClick()
        Dim bmp As New Bitmap(900, 1200)
        発生(fデータ.Panel3, "OnPaint", New PaintEventArgs(Graphics.FromImage(bmp), New Rectangle(0, 0, 900, 1200)))
        Assert.StartsWith("数量表", fデータ.Text)
        f.Close()
    End Sub

    <Fact>
    Sub 負の勾配どうしのバーチカルは正の半径()
        Dim f = 主画面()
        測点を入れる(5)
        ' -2 % from No.0 to No.2, then -1 % to No.4
        Dim 高() As String = {"10.800", "", "10.000", "", "9.600"}
        For i = 0 To 4 Step 2
            fデータ.ListView1.Items(i).SubItems(149).Text = 高(i)
            fデータ.ListView1.Items(i).SubItems(163).Text = 高(i)
        Next
        モーダル(Sub() fデータ.CMenuﾊﾞｰﾁｶﾙ.PerformClick(),
              Sub(d)
                  Dim v = TryCast(d, frmバーチカル)
                  If v Is Nothing Then Exit Sub
                  v.LVﾊﾞｰﾁｶﾙ.Items(0).Selected = True
                  発生(v.LVﾊﾞｰﾁｶﾙ, "OnClick", EventArgs.Empty)
                  v.TextBox1.Text = "40"
                  モーダル(Sub() 発生(v.TextBox1, "OnKeyPress", New KeyPressEventArgs(Chr(13))))
                  ' 100 m is longer than the 80 m room and is refused; the grid keeps the 40 m curve.
                  v.TextBox1.Text = "100"
                  モーダル(Sub() 発生(v.TextBox1, "OnKeyPress", New KeyPressEventArgs(Chr(13))))
              End Sub)
        Assert.Equal("4000", fデータ.ListView1.Items(2).SubItems(204).Text)
        Assert.Equal("20.000", fデータ.ListView1.Items(1).SubItems(209).Text)
        f.Close()
    End Sub

    <Fact>
    Sub 勾配に0を入れると行の勾配が消える()
        Dim f = 主画面()
        測点を入れる(5)
        ' No.3 without ground at the left centre, the line the sheet starts on, has a depth of 0.
        fデータ.ListView1.Items(3).SubItems(6).Text = ""
        Dim 勾配 As String = Nothing
        Dim 行3 As String = Nothing
        Dim 誤り As Exception = Nothing
        モーダル(Sub() fデータ.Cmenu勾配.PerformClick(),
              Sub(d)
                  Dim k As frm勾配計画 = d
                  行3 = k.ListView1.Items(3).SubItems(1).Text & k.ListView1.Items(3).SubItems(5).Text
                  ' Keys typed while no row is selected do nothing.
                  k.ListView1.Items(0).Selected = False
                  誤り = Record.Exception(Sub()
                                           発生(k.TextBox1, "OnKeyPress", New KeyPressEventArgs("1"c))
                                           発生(k.TextBox3, "OnKeyPress", New KeyPressEventArgs("1"c))
                                       End Sub)
                  k.ListView1.Items(1).Selected = True
                  k.TextBox3.Text = "0"
                  発生(k.TextBox3, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
                  勾配 = k.ListView1.Items(1).SubItems(7).Text
              End Sub)
        Assert.Equal("", 勾配)
        Assert.Equal("PH0", 行3)
        Assert.Null(誤り)
        f.Close()
    End Sub

    ' The sample's centre plan, entered anew: 10.050 at 0 m and 10.290 at 60 m (40 m cleared)
    ' put 10.130 at 20 m, on both centres. Milling with 50 mm then gives the left depths 80, 68,
    ' 65 over 1.5 m strips: 0.111 + 0.099.
    <Fact>
    Sub 再計算で起点終点の計画高の間を直線で埋める()
        Dim f = 主画面()
        測点を入れる(5)
        Dim 記録 As New List(Of String)
        モーダル(Sub() f.TB1計画高.PerformClick(),
              Sub(d)
                  Dim k As frm勾配計画 = d
                  For Each 入力 In {"0:10.050", "2:0", "3:10.290", "4:10.150"}
                      k.ListView1.Items(CInt(Split(入力, ":")(0))).Selected = True
                      発生(k.ListView1, "OnClick", EventArgs.Empty)
                      k.TextBox1.Text = Split(入力, ":")(1)
                      発生(k.TextBox1, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
                  Next
                  記録.AddRange(モーダル(Sub() k.btn再計算.PerformClick()))
              End Sub)
        Assert.Equal({"ＨＳ切削＆オーバーレイ:センターの入力データを【確定】しました。"}, 記録)
        Assert.Equal({"10.130", "10.130", "10.210"}, {fデータ.ListView1.Items(1).SubItems(149).Text, fデータ.ListView1.Items(1).SubItems(150).Text, fデータ.ListView1.Items(2).SubItems(149).Text})
        Assert.Equal({"0.210", "0.213"}, {fデータ.ListView1.Items(1).SubItems(159).Text, fデータ.ListView1.Items(1).SubItems(160).Text})
        f.Close()
    End Sub

End Class
