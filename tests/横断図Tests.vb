Public Class 横断図Tests

    <Fact>
    Sub 図面数は作図列数に応じて測点を一枚分ずつ数える()
        Dim f = 主画面()
        測点を入れる(17)
        fデータ.Panel1.Refresh()
        Assert.Equal("2", fデータ.LV基本.Items(2).SubItems(7).Text)
        f.作図１列.PerformClick()
        fデータ.Panel1.Refresh()
        Assert.Equal("5", fデータ.LV基本.Items(2).SubItems(7).Text)
        Assert.Equal("5", f.TB2L図面数.Text)
        f.Close()
    End Sub

    ' No.0 sits at the start co-ordinates (600, 1850): DL line at y 1750, DL = 9 (lowest point
    ' 9.924). Across 1/100 (1 m = 39.375), up 1/10 (1 m = 393.75); the tables are left out, since
    ' at this scale No.1's table covers No.0's lines.
    <Fact>
    Sub 現況線と計画線が縮尺どおりの位置に描かれる()
        Dim f = 主画面()
        測点を入れる(3)
        fデータ.LV基本.Items(2).SubItems(2).Text = "10"
        fデータ.LV基本.Items(2).SubItems(24).Text = "2"
        fデータ.LV基本.Items(2).SubItems(13).Text = "2"
        Dim 図 = 描く()
        Dim 黒 = Function(c As Color) c.R < 100 And c.G < 100 And c.B < 100
        Dim 茶 = Function(c As Color) c.R > c.G + 60
        ' R2, 1.5 m right: existing 9.957 at y 1373.2, planned 9.970 at y 1368.1.
        Assert.True(ある(図, 659, 1373, 黒))
        Assert.True(ある(図, 659, 1368, 茶))
        ' L3, 3 m left: existing 9.924 at y 1386.2, planned 9.940 at y 1379.9.
        Assert.True(ある(図, 482, 1386, 黒))
        Assert.True(ある(図, 482, 1380, 茶))
        f.Close()
    End Sub

    <Fact>
    Sub 断面計算表を外すと表が消える()
        Dim f = 主画面()
        測点を入れる(3)
        Dim 表 = Function(c As Color) c.R < 100
        Assert.True(ある(描く(), 600, 1805, 表, 150, 45))
        fデータ.LV基本.Items(2).SubItems(13).Text = "2"
        Assert.False(ある(描く(), 600, 1805, 表, 150, 45))
        f.Close()
    End Sub

    Private Function 描く() As Bitmap
        Dim 図 As New Bitmap(3300, 2400)
        fデータ.Panel1.DrawToBitmap(図, New Rectangle(0, 0, 3300, 2400))
        Return 図
    End Function

    ' Whether a pixel within dx, dy of (x, y) passes 判定.
    Private Function ある(ByVal 図 As Bitmap, ByVal x As Integer, ByVal y As Integer, ByVal 判定 As Func(Of Color, Boolean), Optional ByVal dx As Integer = 2, Optional ByVal dy As Integer = 2) As Boolean
        For i = x - dx To x + dx
            For j = y - dy To y + dy
                If 判定(図.GetPixel(i, j)) Then Return True
            Next
        Next
        Return False
    End Function

End Class
