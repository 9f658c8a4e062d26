''' <summary>
''' Exercises the data-entry dialog opened from the sheet's menu: stations typed through 登録 land in
''' ListView1 sorted by chainage, with derived cells filled, and 決定 recomputes the left and right
''' areas from the plan heights. Message boxes opened inside the dialog are answered by nested モーダル
''' calls, and 列 reads one ListView1 cell by row and column.
''' </summary>
Public Class データ入力Tests

    ' Fills the data-entry dialog's boxes for one station and presses 登録.
    Private Sub 登録(ByVal d As frmデータ入力, ByVal 測点 As String, ByVal 追加 As String, ByVal 高L As String, ByVal 幅L As String, ByVal 高R As String, ByVal 幅R As String)
        d.TB測点.Text = 測点
        d.TB追加距離.Text = 追加
        ' Both base-course thicknesses are fixed at 50 mm, the milling depth that the area
        ' examples below rely on.
        d.TB基層厚L.Text = "50"
        d.TB基層厚R.Text = "50"
        d.TB現況高L.Text = 高L
        ' Heights are space-separated and run outward from the centre, while widths give the gaps
        ' between them; 10.000 9.964 9.924 with 1.5 1.5 makes three left points across 3 m.
        d.TB幅L.Text = 幅L
        d.TB現況高R.Text = 高R
        d.TB幅R.Text = 幅R
        d.btn登録.PerformClick()
    End Sub

    Private Function 列(ByVal i As Integer, ByVal c As Integer) As String
        Return fデータ.ListView1.Items(i).SubItems(c).Text
    End Function

    <Fact>
    Sub 三測点を入れると追加距離順に派生セルが入る()
        Dim f = 主画面()
        モーダル(Sub() fデータ.Cmnuデータ入力.PerformClick(),
              Sub(w)
                  登録(w, "0", "0", "10.000 9.964 9.924", "1.5 1.5", "10.000 9.957", "3")
                  登録(w, "2", "0", "10.3 10.2", "3", "10.3 10.2", "3")
                  登録(w, "1", "5", "10.1 10.0", "3", "10.1 10.0", "3")
              End Sub)
        ' Chainage is station × 20 m plus the added distance: No.1 + 5 gives 25 m and No.2 gives
        ' 40 m, so the third entry sorts between the first two, and column 5 holds the gap to the
        ' previous row (25, then 15).
        Assert.Equal("3", fデータ.LV基本.Items(1).SubItems(1).Text)
        Assert.Equal({"2", "No.", "1", "+", "5", "25.000"}, {列(1, 0), 列(1, 1), 列(1, 2), 列(1, 3), 列(1, 4), 列(1, 5)})
        Assert.Equal({"0.000", "25.000", "40.000"}, {列(0, 155), 列(1, 155), 列(2, 155)})
        Assert.Equal({"0", "15.000"}, {列(0, 5), 列(2, 5)})
        ' Columns 156 and 157 count the points on each side: three on the left and two on the
        ' right for No.0.
        Assert.Equal({"3", "2", "9.924", "0", "1.500", "0"}, {列(0, 156), 列(0, 157), 列(0, 8), 列(0, 9), 列(0, 43), 列(0, 44)})
        Assert.Equal({"1.500", "3.000", "3.000", "3.000", "3.000"}, {列(0, 77), 列(0, 78), 列(0, 93), 列(0, 95), 列(0, 111)})
        ' The plan heights in 148 to 151 start equal to the existing edge and centre heights, and
        ' 163, the longitudinal plan height, stays blank until a plan sets it.
        Assert.Equal({"9.924", "10.000", "10.000", "9.957", "", "0", "0"}, {列(0, 148), 列(0, 149), 列(0, 150), 列(0, 151), 列(0, 163), 列(0, 205), 列(0, 159)})
        f.Close()
    End Sub

    ' Left: centre planned 9.981, shoulder 9.951 over 3 m, so the planned points are 9.981 and
    ' 9.951. Milling with 50 mm: depths 69 and 50, floor(119 / 2) = 59 mm x 3 m = 0.177; the right
    ' keeps its starting plan (= existing): 50 and 50 -> 0.150. Overlay with centre 10.021: 21 and
    ' 0, floor(10.5) = 10 mm x 3 m = 0.030; the right 0.
    <Fact>
    Sub 全データ確定で計画高から左右の面積を出す()
        Dim f = 主画面()
        Dim 面積 As New List(Of String)
        Dim 記録 As New List(Of String)
        ' A message box opened inside the dialog is answered by a nested モーダル.
        モーダル(Sub() fデータ.Cmnuデータ入力.PerformClick(),
              Sub(w)
                  Dim d As frmデータ入力 = w
                  登録(d, "0", "0", "10.000 9.951", "3", "10.000 9.951", "3")
                  ' Column 149 is the left centre's plan height, so writing it before 決定 makes the
                  ' recomputation start from 9.981.
                  fデータ.ListView1.Items(0).SubItems(149).Text = "9.981"
                  記録.AddRange(モーダル(Sub() d.btn決定.PerformClick()))
                  面積.AddRange({列(0, 159), 列(0, 160)})
                  ' The same station is recomputed in overlay mode with the centre raised to
                  ' 10.021, the second case traced above.
                  d.RBオーバーレイ.Checked = True
                  fデータ.ListView1.Items(0).SubItems(149).Text = "10.021"
                  モーダル(Sub() d.btn決定.PerformClick())
                  面積.AddRange({列(0, 159), 列(0, 160)})
              End Sub)
        Assert.Equal({"0.177", "0.150", "0.030", "0.000"}, 面積.ToArray())
        Assert.Equal("2", fデータ.LV基本.Items(2).SubItems(18).Text)
        Assert.Contains("ＨＳ切削＆オーバーレイ:入力データを【再計算】しました。", 記録)
        f.Close()
    End Sub

    <Fact>
    Sub 数字以外の高さは断られて何も入らない()
        Dim f = 主画面()
        Dim 記録 As List(Of String) = Nothing
        モーダル(Sub() fデータ.Cmnuデータ入力.PerformClick(),
              Sub(w) 記録 = モーダル(Sub() 登録(w, "0", "0", "10.000 9.9x", "3", "10.000 9.9", "3")))
        ' A non-numeric height is refused before anything is stored: no row is added and the
        ' station count stays 0.
        Assert.Contains("HS切削＆オーバーレイ:入力にミス（数字以外）があります", 記録)
        Assert.Equal(0, fデータ.ListView1.Items.Count)
        Assert.Equal("0", fデータ.LV基本.Items(1).SubItems(1).Text)
        f.Close()
    End Sub

End Class
