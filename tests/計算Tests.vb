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
              End Sub)
        Assert.Equal("4000", fデータ.ListView1.Items(2).SubItems(204).Text)
        f.Close()
    End Sub

    <Fact>
    Sub 勾配に0を入れると行の勾配が消える()
        Dim f = 主画面()
        測点を入れる(5)
        Dim 勾配 As String = Nothing
        モーダル(Sub() fデータ.Cmenu勾配.PerformClick(),
              Sub(d)
                  Dim k As frm勾配計画 = d
                  k.ListView1.Items(1).Selected = True
                  k.TextBox3.Text = "0"
                  発生(k.TextBox3, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
                  勾配 = k.ListView1.Items(1).SubItems(7).Text
              End Sub)
        Assert.Equal("", 勾配)
        f.Close()
    End Sub

End Class
