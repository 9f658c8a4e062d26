''' <summary>
''' Data entry: puts the survey stations into fデータ.ListView1, one row per station in chainage
''' order, and recomputes every station with [全データ確定（再計算）].
''' </summary>
Public Class frmデータ入力

    Private Sub frmデータ入力_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TB測点間隔.Text = fデータ.LV基本.Items(1).SubItems(3).Text
        ' "1" is milling (切削); anything else is overlay.
        If fデータ.LV基本.Items(2).SubItems(18).Text = "1" Then
            RB切削.Checked = True
        Else
            RBオーバーレイ.Checked = True
        End If
        Call 一覧表示()
    End Sub

    ''' <summary>
    ''' Lists the stored stations. Clicking one puts its values back into the boxes.
    ''' </summary>
    Private Sub 一覧表示()
        ListView1.Items.Clear()
        For c As Integer = 0 To fデータ.ListView1.Items.Count - 1
            With fデータ.ListView1.Items(c)
                Dim Item As ListViewItem = ListView1.Items.Add(.Text)
                Item.SubItems.Add(.SubItems(1).Text & .SubItems(2).Text & .SubItems(3).Text & .SubItems(4).Text)
                Item.SubItems.Add(.SubItems(155).Text)
            End With
        Next c
    End Sub

    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim 行 As ListViewItem = fデータ.ListView1.Items(ListView1.SelectedItems(0).Index)
        TB測点.Text = 行.SubItems(2).Text
        TB追加距離.Text = 行.SubItems(4).Text
        TB基層厚L.Text = 行.SubItems(153).Text
        TB基層厚R.Text = 行.SubItems(154).Text
        TB現況高L.Text = 点の列(行, 6, 行.SubItems(156).Text)
        TB幅L.Text = 点の列(行, 42, 行.SubItems(156).Text - 1)
        TB現況高R.Text = 点の列(行, 24, 行.SubItems(157).Text)
        TB幅R.Text = 点の列(行, 59, 行.SubItems(157).Text - 1)
    End Sub

    Private Function 点の列(ByVal 行 As ListViewItem, ByVal 列 As Integer, ByVal 数 As Integer) As String
        Dim s As String = ""
        For k As Integer = 0 To 数 - 1
            s = s & 行.SubItems(列 + k).Text & " "
        Next k
        Return Trim(s)
    End Function

    ' The values of one box, separated by blanks or commas. Non-numeric text throws.
    Private Function 数値(ByVal 文字 As String) As Double()
        Dim 語() As String = 文字.Split(New Char() {" "c, ","c}, StringSplitOptions.RemoveEmptyEntries)
        Dim 値(語.Length - 1) As Double
        For k As Integer = 0 To 語.Length - 1
            値(k) = CDbl(語(k))
        Next k
        Return 値
    End Function

    ''' <summary>
    ''' Stores the station in the boxes. A station with the same number and plus distance is
    ''' overwritten in its inputs and keeps its computed cells; a new one is inserted in chainage
    ''' order with the starting values of the computed cells. Every value is converted before
    ''' anything is written, so a mistake stores nothing.
    ''' </summary>
    Private Sub btn登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn登録.Click
        Dim 間隔, 測点, 追加, 基層L, 基層R As Double
        Dim 高L(), 幅L(), 高R(), 幅R() As Double
        Dim 行 As ListViewItem = Nothing
        Dim i As Integer

        On Error GoTo L0
        間隔 = CDbl(TB測点間隔.Text)
        測点 = CDbl(TB測点.Text)
        追加 = CDbl(TB追加距離.Text)
        基層L = CDbl(TB基層厚L.Text)
        基層R = CDbl(TB基層厚R.Text)
        高L = 数値(TB現況高L.Text)
        幅L = 数値(TB幅L.Text)
        高R = 数値(TB現況高R.Text)
        幅R = 数値(TB幅R.Text)

        For i = 0 To fデータ.ListView1.Items.Count - 1
            With fデータ.ListView1.Items(i)
                If CDbl(.SubItems(2).Text) = 測点 And CDbl(.SubItems(4).Text) = 追加 Then
                    行 = fデータ.ListView1.Items(i)
                    Exit For
                End If
                If CDbl(.SubItems(2).Text) * 間隔 + CDbl(.SubItems(4).Text) > 測点 * 間隔 + 追加 Then Exit For
            End With
        Next i
        If 行 Is Nothing Then
            ' Starting values: no plan yet, the planned heights are the existing ones at the
            ' left shoulder, the two centres and the right shoulder.
            Dim 値(218) As String
            For k As Integer = 0 To 218
                値(k) = ""
            Next k
            For k As Integer = 112 To 147
                値(k) = "0"
            Next k
            値(148) = Format(高L(高L.Length - 1), "0.000")
            値(149) = Format(高L(0), "0.000")
            値(150) = Format(高R(0), "0.000")
            値(151) = Format(高R(高R.Length - 1), "0.000")
            値(159) = "0"
            値(160) = "0"
            For k As Integer = 203 To 218
                値(k) = "0"
            Next k
            行 = fデータ.ListView1.Items.Insert(i, New ListViewItem(値))
        End If

        行.SubItems(1).Text = "No."
        行.SubItems(2).Text = CStr(測点)
        行.SubItems(3).Text = "+"
        行.SubItems(4).Text = CStr(追加)
        行.SubItems(153).Text = CStr(基層L)
        行.SubItems(154).Text = CStr(基層R)
        Call 点を書く(行, 高L, 幅L, 6, 42, 77, 156)
        Call 点を書く(行, 高R, 幅R, 24, 59, 95, 157)

        ' Row number, chainage and the distance from the previous row, for every row.
        For i = 0 To fデータ.ListView1.Items.Count - 1
            With fデータ.ListView1.Items(i)
                .Text = CStr(i + 1)
                .SubItems(155).Text = Format(CDbl(.SubItems(2).Text) * 間隔 + CDbl(.SubItems(4).Text), "0.000")
                If i = 0 Then
                    .SubItems(5).Text = "0"
                Else
                    .SubItems(5).Text = Format(CDbl(.SubItems(155).Text) - CDbl(fデータ.ListView1.Items(i - 1).SubItems(155).Text), "0.000")
                End If
            End With
        Next i
        fデータ.LV基本.Items(1).SubItems(1).Text = CStr(fデータ.ListView1.Items.Count)
        fデータ.LV基本.Items(1).SubItems(3).Text = CStr(間隔)
        Call 一覧表示()
        Exit Sub
L0:
        MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Writes one side: heights from the centre line outward, strip widths, cumulative offsets
    ''' (the total width repeated to the last cell) and the number of points. Unused cells get "0".
    ''' </summary>
    Private Sub 点を書く(ByVal 行 As ListViewItem, ByVal 高() As Double, ByVal 幅() As Double, ByVal 高列 As Integer, ByVal 幅列 As Integer, ByVal 距離列 As Integer, ByVal 数列 As Integer)
        Dim 計 As Double = 0
        For k As Integer = 0 To 17
            行.SubItems(高列 + k).Text = If(k < 高.Length, Format(高(k), "0.000"), "0")
            If k < 17 Then
                If k < 幅.Length Then 計 = 計 + 幅(k)
                行.SubItems(幅列 + k).Text = If(k < 幅.Length, Format(幅(k), "0.000"), "0")
                行.SubItems(距離列 + k).Text = Format(計, "0.000")
            End If
        Next k
        行.SubItems(数列).Text = CStr(高.Length)
    End Sub

    Private Sub RB切削_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB切削.CheckedChanged
        If RB切削.Checked Then
            fデータ.LV基本.Items(2).SubItems(18).Text = "1"
        Else
            fデータ.LV基本.Items(2).SubItems(18).Text = "2"
        End If
    End Sub

    Private Sub btn決定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn決定.Click
        Call 全データ確定()
    End Sub

    Private Sub btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Recomputes every grid row from the stored curve offsets. There is no error trap here, so an
    ''' empty or non-numeric cell read by this loop throws. Run by [全データ確定（再計算）] of this
    ''' dialog and of frmバーチカル.
    ''' </summary>
    Public Shared Sub 全データ確定()
        Dim n As Integer                   '行数
        Cursor.Current = Cursors.WaitCursor
        n = fデータ.LV基本.Items(1).SubItems(1).Text  '行数取りこみ
        For c As Integer = 0 To n - 1
            ' 中央高 and 左右高 add the curve offsets in 205 and 213 to the base heights in 149 and 150.
            ' They are computed before the skips below and are written at the end of the loop
            ' either way.
            Dim 中央高f, 左右高f As String
            Dim 中央高, 左右高, 中央, 左右 As Double
            中央高f = fデータ.ListView1.Items(c).SubItems(205).Text
            左右高f = fデータ.ListView1.Items(c).SubItems(213).Text
            中央高 = CDbl(fデータ.ListView1.Items(c).SubItems(149).Text) + CDbl(中央高f)
            左右高 = CDbl(fデータ.ListView1.Items(c).SubItems(150).Text) + CDbl(左右高f)

            中央 = fデータ.ListView1.Items(c).SubItems(153).Text
            左右 = fデータ.ListView1.Items(c).SubItems(154).Text
            ' A row with an empty or "0" column 6 skips the LOD part, so 112-129 and 159 keep
            ' their previous values.
            If fデータ.ListView1.Items(c).SubItems(6).Text = "" Or fデータ.ListView1.Items(c).SubItems(6).Text = "0" Then
                GoTo check1
            End If
            'LOD計算
            Dim 勾1, 勾2 As Double
            勾1 = (中央高 - CSng(fデータ.ListView1.Items(c).SubItems(148).Text)) / CSng(fデータ.ListView1.Items(c).SubItems(93).Text) '測線全区間勾配
            Dim 基準高f As Double

            基準高f = 中央高  'Lod基準高
            fデータ.ListView1.Items(c).SubItems(112).Text = Format(基準高f, "0.000")
            Dim LOD0 As Double  'LOD中央左上端
            Dim LOD1 As Double  'LOD中央左下端
            Dim LOD2 As Double  'LOD中央右上端
            Dim LOD3 As Double  'LOD中央右下端
            Dim LOD4 As Double  'LOD右上端
            Dim LOD5 As Double  'LOD右下端
            Dim LOD6 As Double  'LOD左上端
            Dim LOD7 As Double  'LOD左下端

            ' Each reference height is 中央高 minus an offset times 勾1, where 勾1 = (中央高 - column 148)
            ' / column 93. Example: 10.200, 10.050 and 7.5 give 0.02, and an offset of 3.0 gives
            ' 10.140. Since 129 uses column 93 itself, it comes back equal to column 148 within
            ' rounding.
            LOD0 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(77).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(113).Text = Format(LOD0, "0.000")
            LOD1 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(78).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(114).Text = Format(LOD1, "0.000")
            LOD2 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(79).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(115).Text = Format(LOD2, "0.000")
            LOD3 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(80).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(116).Text = Format(LOD3, "0.000")
            LOD4 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(81).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(117).Text = Format(LOD4, "0.000")
            LOD5 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(82).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(118).Text = Format(LOD5, "0.000")
            LOD6 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(83).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(119).Text = Format(LOD6, "0.000")
            LOD7 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(84).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(120).Text = Format(LOD7, "0.000")
            'LOD0-1平均
            Dim LOD01, LOD12, LOD23, LOD34, LOD45, LOD56, LOD67, LOD70, LOD14 As Double
            LOD01 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(85).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(121).Text = Format(LOD01, "0.000")
            LOD12 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(86).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(122).Text = Format(LOD12, "0.000")
            LOD23 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(87).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(123).Text = Format(LOD23, "0.000")
            LOD34 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(88).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(124).Text = Format(LOD34, "0.000")
            LOD45 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(89).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(125).Text = Format(LOD45, "0.000")
            LOD56 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(90).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(126).Text = Format(LOD56, "0.000")
            LOD67 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(91).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(127).Text = Format(LOD67, "0.000")
            LOD70 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(92).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(128).Text = Format(LOD70, "0.000")
            LOD14 = Math.Round(中央高 - CSng(fデータ.ListView1.Items(c).SubItems(93).Text) * 勾1, 3)
            fデータ.ListView1.Items(c).SubItems(129).Text = Format(LOD14, "0.000")

            ''LOD計算終り
            Dim 差分L00, 差分L01, 差分L02, 差分L03, 差分L04, 差分L05, 差分L06, 差分L07, 差分L08, 差分L09, 差分L12, 差分L13 As Integer
            ' Differences are in millimetres and are rounded to whole numbers when stored as
            ' Integer, and negatives are set to 0 below. With "1" in LV基本 row 2, column 18 the
            ' difference is columns 6-23 minus (reference - 中央 / 1000). Otherwise it is the
            ' reference minus columns 6-23, e.g. 10.200 - 10.130 gives 70.
            Dim 差分L14, 差分L15, 差分L16, 差分L17, 差分L18, 差分L19 As Integer
            Dim LOD平均00, LOD平均01, LOD平均02, LOD平均03, LOD平均04, LOD平均05, LOD平均06 As Double
            Dim LOD平均07, LOD平均08, LOD平均09, LOD平均12, LOD平均13 As Double
            Dim LOD平均14, LOD平均15, LOD平均16, LOD平均17, LOD平均18 As Double
            If fデータ.LV基本.Items(2).SubItems(18).Text = "1" Then     'Lodワイド
                差分L00 = (CSng(fデータ.ListView1.Items(c).SubItems(6).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(112).Text) - 中央 / 1000)) * 1000
                差分L01 = (CSng(fデータ.ListView1.Items(c).SubItems(7).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(113).Text) - 中央 / 1000)) * 1000
                差分L02 = (CSng(fデータ.ListView1.Items(c).SubItems(8).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(114).Text) - 中央 / 1000)) * 1000
                差分L03 = (CSng(fデータ.ListView1.Items(c).SubItems(9).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(115).Text) - 中央 / 1000)) * 1000
                差分L04 = (CSng(fデータ.ListView1.Items(c).SubItems(10).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(116).Text) - 中央 / 1000)) * 1000
                差分L05 = (CSng(fデータ.ListView1.Items(c).SubItems(11).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(117).Text) - 中央 / 1000)) * 1000
                差分L06 = (CSng(fデータ.ListView1.Items(c).SubItems(12).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(118).Text) - 中央 / 1000)) * 1000
                差分L07 = (CSng(fデータ.ListView1.Items(c).SubItems(13).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(119).Text) - 中央 / 1000)) * 1000
                差分L08 = (CSng(fデータ.ListView1.Items(c).SubItems(14).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(120).Text) - 中央 / 1000)) * 1000
                差分L09 = (CSng(fデータ.ListView1.Items(c).SubItems(15).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(121).Text) - 中央 / 1000)) * 1000
                差分L12 = (CSng(fデータ.ListView1.Items(c).SubItems(16).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(122).Text) - 中央 / 1000)) * 1000
                差分L13 = (CSng(fデータ.ListView1.Items(c).SubItems(17).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(123).Text) - 中央 / 1000)) * 1000
                差分L14 = (CSng(fデータ.ListView1.Items(c).SubItems(18).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(124).Text) - 中央 / 1000)) * 1000
                差分L15 = (CSng(fデータ.ListView1.Items(c).SubItems(19).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(125).Text) - 中央 / 1000)) * 1000
                差分L16 = (CSng(fデータ.ListView1.Items(c).SubItems(20).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(126).Text) - 中央 / 1000)) * 1000
                差分L17 = (CSng(fデータ.ListView1.Items(c).SubItems(21).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(127).Text) - 中央 / 1000)) * 1000
                差分L18 = (CSng(fデータ.ListView1.Items(c).SubItems(22).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(128).Text) - 中央 / 1000)) * 1000
                差分L19 = (CSng(fデータ.ListView1.Items(c).SubItems(23).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(129).Text) - 中央 / 1000)) * 1000
            Else
                差分L00 = (CSng(fデータ.ListView1.Items(c).SubItems(112).Text) - CSng(fデータ.ListView1.Items(c).SubItems(6).Text)) * 1000
                差分L01 = (CSng(fデータ.ListView1.Items(c).SubItems(113).Text) - CSng(fデータ.ListView1.Items(c).SubItems(7).Text)) * 1000
                差分L02 = (CSng(fデータ.ListView1.Items(c).SubItems(114).Text) - CSng(fデータ.ListView1.Items(c).SubItems(8).Text)) * 1000
                差分L03 = (CSng(fデータ.ListView1.Items(c).SubItems(115).Text) - CSng(fデータ.ListView1.Items(c).SubItems(9).Text)) * 1000
                差分L04 = (CSng(fデータ.ListView1.Items(c).SubItems(116).Text) - CSng(fデータ.ListView1.Items(c).SubItems(10).Text)) * 1000
                差分L05 = (CSng(fデータ.ListView1.Items(c).SubItems(117).Text) - CSng(fデータ.ListView1.Items(c).SubItems(11).Text)) * 1000
                差分L06 = (CSng(fデータ.ListView1.Items(c).SubItems(118).Text) - CSng(fデータ.ListView1.Items(c).SubItems(12).Text)) * 1000
                差分L07 = (CSng(fデータ.ListView1.Items(c).SubItems(119).Text) - CSng(fデータ.ListView1.Items(c).SubItems(13).Text)) * 1000
                差分L08 = (CSng(fデータ.ListView1.Items(c).SubItems(120).Text) - CSng(fデータ.ListView1.Items(c).SubItems(14).Text)) * 1000
                差分L09 = (CSng(fデータ.ListView1.Items(c).SubItems(121).Text) - CSng(fデータ.ListView1.Items(c).SubItems(15).Text)) * 1000
                差分L12 = (CSng(fデータ.ListView1.Items(c).SubItems(122).Text) - CSng(fデータ.ListView1.Items(c).SubItems(16).Text)) * 1000
                差分L13 = (CSng(fデータ.ListView1.Items(c).SubItems(123).Text) - CSng(fデータ.ListView1.Items(c).SubItems(17).Text)) * 1000
                差分L14 = (CSng(fデータ.ListView1.Items(c).SubItems(124).Text) - CSng(fデータ.ListView1.Items(c).SubItems(18).Text)) * 1000
                差分L15 = (CSng(fデータ.ListView1.Items(c).SubItems(125).Text) - CSng(fデータ.ListView1.Items(c).SubItems(19).Text)) * 1000
                差分L16 = (CSng(fデータ.ListView1.Items(c).SubItems(126).Text) - CSng(fデータ.ListView1.Items(c).SubItems(20).Text)) * 1000
                差分L17 = (CSng(fデータ.ListView1.Items(c).SubItems(127).Text) - CSng(fデータ.ListView1.Items(c).SubItems(21).Text)) * 1000
                差分L18 = (CSng(fデータ.ListView1.Items(c).SubItems(128).Text) - CSng(fデータ.ListView1.Items(c).SubItems(22).Text)) * 1000
                差分L19 = (CSng(fデータ.ListView1.Items(c).SubItems(129).Text) - CSng(fデータ.ListView1.Items(c).SubItems(23).Text)) * 1000
            End If
            ''左0
            If 差分L00 < 0 Then
                差分L00 = 0
            End If
            If 差分L01 < 0 Then
                差分L01 = 0
            End If
            If 差分L02 < 0 Then
                差分L02 = 0
            End If
            If 差分L03 < 0 Then
                差分L03 = 0
            End If
            If 差分L04 < 0 Then
                差分L04 = 0
            End If
            If 差分L05 < 0 Then
                差分L05 = 0
            End If
            If 差分L06 < 0 Then
                差分L06 = 0
            End If
            If 差分L07 < 0 Then
                差分L07 = 0
            End If
            If 差分L08 < 0 Then
                差分L08 = 0
            End If
            If 差分L09 < 0 Then
                差分L09 = 0
            End If
            If 差分L12 < 0 Then
                差分L12 = 0
            End If
            If 差分L13 < 0 Then
                差分L13 = 0
            End If
            If 差分L14 < 0 Then
                差分L14 = 0
            End If
            If 差分L15 < 0 Then
                差分L15 = 0
            End If
            If 差分L16 < 0 Then
                差分L16 = 0
            End If
            If 差分L17 < 0 Then
                差分L17 = 0
            End If
            If 差分L18 < 0 Then
                差分L18 = 0
            End If
            If 差分L19 < 0 Then
                差分L19 = 0
            End If
            'LodLeft
            LOD平均00 = Math.Round(Math.Floor((差分L00 + 差分L01) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(42).Text), 3)
            LOD平均01 = Math.Round(Math.Floor((差分L01 + 差分L02) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(43).Text), 3)
            LOD平均02 = Math.Round(Math.Floor((差分L02 + 差分L03) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(44).Text), 3)
            LOD平均03 = Math.Round(Math.Floor((差分L03 + 差分L04) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(45).Text), 3)
            LOD平均04 = Math.Round(Math.Floor((差分L04 + 差分L05) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(46).Text), 3)
            LOD平均05 = Math.Round(Math.Floor((差分L05 + 差分L06) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(47).Text), 3)
            LOD平均06 = Math.Round(Math.Floor((差分L06 + 差分L07) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(48).Text), 3)
            LOD平均07 = Math.Round(Math.Floor((差分L07 + 差分L08) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(49).Text), 3)
            LOD平均08 = Math.Round(Math.Floor((差分L08 + 差分L09) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(50).Text), 3)
            LOD平均09 = Math.Round(Math.Floor((差分L09 + 差分L12) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(51).Text), 3)
            LOD平均12 = Math.Round(Math.Floor((差分L12 + 差分L13) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(52).Text), 3)
            LOD平均13 = Math.Round(Math.Floor((差分L13 + 差分L14) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(53).Text), 3)
            LOD平均14 = Math.Round(Math.Floor((差分L14 + 差分L15) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(54).Text), 3)
            LOD平均15 = Math.Round(Math.Floor((差分L15 + 差分L16) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(55).Text), 3)
            LOD平均16 = Math.Round(Math.Floor((差分L16 + 差分L17) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(56).Text), 3)
            LOD平均17 = Math.Round(Math.Floor((差分L17 + 差分L18) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(57).Text), 3)
            LOD平均18 = Math.Round(Math.Floor((差分L18 + 差分L19) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(58).Text), 3)   'end

            ' Each of the 18 terms above averages two neighbouring depths and floors the mean to
            ' whole mm. It then converts back to metres and multiplies by one of columns 42-58: 12
            ' and 15 give 13, and 0.013 × 2.0 = 0.026. The sum goes to column 159.
            Dim 縦距0は As String
            縦距0は = LOD平均00 + LOD平均01 + LOD平均02 + LOD平均03 + LOD平均04 + LOD平均05 + LOD平均06 + LOD平均07 _
                         + LOD平均08 + LOD平均09 + LOD平均12 + LOD平均13 + LOD平均14 + LOD平均15 + LOD平均16 + LOD平均17 _
                         + LOD平均18
            If 縦距0は < "0" Then
                fデータ.ListView1.Items(c).SubItems(159).Text = "0" '左端
            Else
                Dim 縦距0a As Single
                縦距0a = 縦距0は
                縦距0は = Format(縦距0a, "0.000")
                fデータ.ListView1.Items(c).SubItems(159).Text = 縦距0は
            End If

check1:
            ' The same rule applies to the ROD part via column 24. Skipping leaves 130-147 and 160
            ' unchanged.
            If fデータ.ListView1.Items(c).SubItems(24).Text = "" Or fデータ.ListView1.Items(c).SubItems(24).Text = "0" Then
                GoTo check2
            End If
            勾2 = (左右高 - CSng(fデータ.ListView1.Items(c).SubItems(151).Text)) / CSng(fデータ.ListView1.Items(c).SubItems(111).Text) '測線全区間勾配
            Dim 基準高af As Double
            基準高af = 左右高  'Rod基準高
            fデータ.ListView1.Items(c).SubItems(130).Text = Format(基準高af, "0.000")
            Dim ROD0 As Double  'ROD中央左上端
            Dim ROD1 As Double  'ROD中央左下端
            Dim ROD2 As Double  'ROD中央右上端
            Dim ROD3 As Double  'ROD中央右下端
            Dim ROD4 As Double  'ROD右上端
            Dim ROD5 As Double  'ROD右下端
            Dim ROD6 As Double  'ROD左上端
            Dim ROD7 As Double  'ROD左下端

            ' ROD mirrors LOD: 勾2 = (左右高 - column 151) / column 111, and offsets 95-111 go into
            ' 131-147. Column 147 therefore comes back equal to column 151.
            ROD0 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(95).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(131).Text = Format(ROD0, "0.000")
            ROD1 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(96).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(132).Text = Format(ROD1, "0.000")
            ROD2 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(97).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(133).Text = Format(ROD2, "0.000")
            ROD3 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(98).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(134).Text = Format(ROD3, "0.000")
            ROD4 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(99).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(135).Text = Format(ROD4, "0.000")
            ROD5 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(100).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(136).Text = Format(ROD5, "0.000")
            ROD6 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(101).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(137).Text = Format(ROD6, "0.000")
            ROD7 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(102).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(138).Text = Format(ROD7, "0.000")
            'ROD0-1平均
            Dim ROD01, ROD12, ROD23, ROD34, ROD45, ROD56, ROD67, ROD70, ROD14 As Double
            ROD01 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(103).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(139).Text = Format(ROD01, "0.000")
            ROD12 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(104).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(140).Text = Format(ROD12, "0.000")
            ROD23 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(105).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(141).Text = Format(ROD23, "0.000")
            ROD34 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(106).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(142).Text = Format(ROD34, "0.000")
            ROD45 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(107).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(143).Text = Format(ROD45, "0.000")
            ROD56 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(108).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(144).Text = Format(ROD56, "0.000")
            ROD67 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(109).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(145).Text = Format(ROD67, "0.000")
            ROD70 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(110).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(146).Text = Format(ROD70, "0.000")
            ROD14 = Math.Round(左右高 - CSng(fデータ.ListView1.Items(c).SubItems(111).Text) * 勾2, 3)
            fデータ.ListView1.Items(c).SubItems(147).Text = Format(ROD14, "0.000")
            ''ROD計算

            Dim 差分R00, 差分R01, 差分R02, 差分R03, 差分R04, 差分R05, 差分R06, 差分R07, 差分R08, 差分R09, 差分R12, 差分R13 As Integer
            ' As for LOD, but with 左右 in mm, the same LV基本 flag, and surface columns 24-41.
            Dim 差分R14, 差分R15, 差分R16, 差分R17, 差分R18, 差分R19 As Integer
            Dim ROD平均00, ROD平均01, ROD平均02, ROD平均03, ROD平均04, ROD平均05, ROD平均06 As Double
            Dim ROD平均07, ROD平均08, ROD平均09, ROD平均12, ROD平均13 As Double
            Dim ROD平均14, ROD平均15, ROD平均16, ROD平均17, ROD平均18 As Double
            If fデータ.LV基本.Items(2).SubItems(18).Text = "1" Then     'Rodワイド
                差分R00 = (CSng(fデータ.ListView1.Items(c).SubItems(24).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(130).Text) - 左右 / 1000)) * 1000
                差分R01 = (CSng(fデータ.ListView1.Items(c).SubItems(25).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(131).Text) - 左右 / 1000)) * 1000
                差分R02 = (CSng(fデータ.ListView1.Items(c).SubItems(26).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(132).Text) - 左右 / 1000)) * 1000
                差分R03 = (CSng(fデータ.ListView1.Items(c).SubItems(27).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(133).Text) - 左右 / 1000)) * 1000
                差分R04 = (CSng(fデータ.ListView1.Items(c).SubItems(28).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(134).Text) - 左右 / 1000)) * 1000
                差分R05 = (CSng(fデータ.ListView1.Items(c).SubItems(29).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(135).Text) - 左右 / 1000)) * 1000
                差分R06 = (CSng(fデータ.ListView1.Items(c).SubItems(30).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(136).Text) - 左右 / 1000)) * 1000
                差分R07 = (CSng(fデータ.ListView1.Items(c).SubItems(31).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(137).Text) - 左右 / 1000)) * 1000
                差分R08 = (CSng(fデータ.ListView1.Items(c).SubItems(32).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(138).Text) - 左右 / 1000)) * 1000
                差分R09 = (CSng(fデータ.ListView1.Items(c).SubItems(33).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(139).Text) - 左右 / 1000)) * 1000
                差分R12 = (CSng(fデータ.ListView1.Items(c).SubItems(34).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(140).Text) - 左右 / 1000)) * 1000
                差分R13 = (CSng(fデータ.ListView1.Items(c).SubItems(35).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(141).Text) - 左右 / 1000)) * 1000
                差分R14 = (CSng(fデータ.ListView1.Items(c).SubItems(36).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(142).Text) - 左右 / 1000)) * 1000
                差分R15 = (CSng(fデータ.ListView1.Items(c).SubItems(37).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(143).Text) - 左右 / 1000)) * 1000
                差分R16 = (CSng(fデータ.ListView1.Items(c).SubItems(38).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(144).Text) - 左右 / 1000)) * 1000
                差分R17 = (CSng(fデータ.ListView1.Items(c).SubItems(39).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(145).Text) - 左右 / 1000)) * 1000
                差分R18 = (CSng(fデータ.ListView1.Items(c).SubItems(40).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(146).Text) - 左右 / 1000)) * 1000
                差分R19 = (CSng(fデータ.ListView1.Items(c).SubItems(41).Text) - (CSng(fデータ.ListView1.Items(c).SubItems(147).Text) - 左右 / 1000)) * 1000
            Else
                差分R00 = (CSng(fデータ.ListView1.Items(c).SubItems(130).Text) - CSng(fデータ.ListView1.Items(c).SubItems(24).Text)) * 1000
                差分R01 = (CSng(fデータ.ListView1.Items(c).SubItems(131).Text) - CSng(fデータ.ListView1.Items(c).SubItems(25).Text)) * 1000
                差分R02 = (CSng(fデータ.ListView1.Items(c).SubItems(132).Text) - CSng(fデータ.ListView1.Items(c).SubItems(26).Text)) * 1000
                差分R03 = (CSng(fデータ.ListView1.Items(c).SubItems(133).Text) - CSng(fデータ.ListView1.Items(c).SubItems(27).Text)) * 1000
                差分R04 = (CSng(fデータ.ListView1.Items(c).SubItems(134).Text) - CSng(fデータ.ListView1.Items(c).SubItems(28).Text)) * 1000
                差分R05 = (CSng(fデータ.ListView1.Items(c).SubItems(135).Text) - CSng(fデータ.ListView1.Items(c).SubItems(29).Text)) * 1000
                差分R06 = (CSng(fデータ.ListView1.Items(c).SubItems(136).Text) - CSng(fデータ.ListView1.Items(c).SubItems(30).Text)) * 1000
                差分R07 = (CSng(fデータ.ListView1.Items(c).SubItems(137).Text) - CSng(fデータ.ListView1.Items(c).SubItems(31).Text)) * 1000
                差分R08 = (CSng(fデータ.ListView1.Items(c).SubItems(138).Text) - CSng(fデータ.ListView1.Items(c).SubItems(32).Text)) * 1000
                差分R09 = (CSng(fデータ.ListView1.Items(c).SubItems(139).Text) - CSng(fデータ.ListView1.Items(c).SubItems(33).Text)) * 1000
                差分R12 = (CSng(fデータ.ListView1.Items(c).SubItems(140).Text) - CSng(fデータ.ListView1.Items(c).SubItems(34).Text)) * 1000
                差分R13 = (CSng(fデータ.ListView1.Items(c).SubItems(141).Text) - CSng(fデータ.ListView1.Items(c).SubItems(35).Text)) * 1000
                差分R14 = (CSng(fデータ.ListView1.Items(c).SubItems(142).Text) - CSng(fデータ.ListView1.Items(c).SubItems(36).Text)) * 1000
                差分R15 = (CSng(fデータ.ListView1.Items(c).SubItems(143).Text) - CSng(fデータ.ListView1.Items(c).SubItems(37).Text)) * 1000
                差分R16 = (CSng(fデータ.ListView1.Items(c).SubItems(144).Text) - CSng(fデータ.ListView1.Items(c).SubItems(38).Text)) * 1000
                差分R17 = (CSng(fデータ.ListView1.Items(c).SubItems(145).Text) - CSng(fデータ.ListView1.Items(c).SubItems(39).Text)) * 1000
                差分R18 = (CSng(fデータ.ListView1.Items(c).SubItems(146).Text) - CSng(fデータ.ListView1.Items(c).SubItems(40).Text)) * 1000
                差分R19 = (CSng(fデータ.ListView1.Items(c).SubItems(147).Text) - CSng(fデータ.ListView1.Items(c).SubItems(41).Text)) * 1000
            End If

            ''左0
            If 差分R00 < 0 Then
                差分R00 = 0
            End If
            If 差分R01 < 0 Then
                差分R01 = 0
            End If
            If 差分R02 < 0 Then
                差分R02 = 0
            End If
            If 差分R03 < 0 Then
                差分R03 = 0
            End If
            If 差分R04 < 0 Then
                差分R04 = 0
            End If
            If 差分R05 < 0 Then
                差分R05 = 0
            End If
            If 差分R06 < 0 Then
                差分R06 = 0
            End If
            If 差分R07 < 0 Then
                差分R07 = 0
            End If
            If 差分R08 < 0 Then
                差分R08 = 0
            End If
            If 差分R09 < 0 Then
                差分R09 = 0
            End If
            If 差分R12 < 0 Then
                差分R12 = 0
            End If
            If 差分R13 < 0 Then
                差分R13 = 0
            End If
            If 差分R14 < 0 Then
                差分R14 = 0
            End If
            If 差分R15 < 0 Then
                差分R15 = 0
            End If
            If 差分R16 < 0 Then
                差分R16 = 0
            End If
            If 差分R17 < 0 Then
                差分R17 = 0
            End If
            If 差分R18 < 0 Then
                差分R18 = 0
            End If
            If 差分R19 < 0 Then
                差分R19 = 0
            End If
            'RodRight
            ROD平均00 = Math.Round(Math.Floor((差分R00 + 差分R01) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(59).Text), 3)
            ROD平均01 = Math.Round(Math.Floor((差分R01 + 差分R02) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(60).Text), 3)
            ROD平均02 = Math.Round(Math.Floor((差分R02 + 差分R03) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(61).Text), 3)
            ROD平均03 = Math.Round(Math.Floor((差分R03 + 差分R04) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(62).Text), 3)
            ROD平均04 = Math.Round(Math.Floor((差分R04 + 差分R05) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(63).Text), 3)
            ROD平均05 = Math.Round(Math.Floor((差分R05 + 差分R06) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(64).Text), 3)
            ROD平均06 = Math.Round(Math.Floor((差分R06 + 差分R07) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(65).Text), 3)
            ROD平均07 = Math.Round(Math.Floor((差分R07 + 差分R08) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(66).Text), 3)
            ROD平均08 = Math.Round(Math.Floor((差分R08 + 差分R09) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(67).Text), 3)
            ROD平均09 = Math.Round(Math.Floor((差分R09 + 差分R12) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(68).Text), 3)
            ROD平均12 = Math.Round(Math.Floor((差分R12 + 差分R13) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(69).Text), 3)
            ROD平均13 = Math.Round(Math.Floor((差分R13 + 差分R14) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(70).Text), 3)
            ROD平均14 = Math.Round(Math.Floor((差分R14 + 差分R15) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(71).Text), 3)
            ROD平均15 = Math.Round(Math.Floor((差分R15 + 差分R16) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(72).Text), 3)
            ROD平均16 = Math.Round(Math.Floor((差分R16 + 差分R17) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(73).Text), 3)
            ROD平均17 = Math.Round(Math.Floor((差分R17 + 差分R18) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(74).Text), 3)
            ROD平均18 = Math.Round(Math.Floor((差分R18 + 差分R19) / 2) / 1000 * CSng(fデータ.ListView1.Items(c).SubItems(75).Text), 3)   'end

            ' The weights come from columns 59-75, and the sum goes to column 160.
            Dim 縦距0R As String
            縦距0R = ROD平均00 + ROD平均01 + ROD平均02 + ROD平均03 + ROD平均04 + ROD平均05 + ROD平均06 + ROD平均07 _
                         + ROD平均08 + ROD平均09 + ROD平均12 + ROD平均13 + ROD平均14 + ROD平均15 + ROD平均16 + ROD平均17 _
                         + ROD平均18
            If 縦距0R < "0" Then
                fデータ.ListView1.Items(c).SubItems(160).Text = "0"  '右端
            Else
                Dim 縦距0Ra As Single
                縦距0Ra = 縦距0R
                縦距0R = Format(縦距0Ra, "0.000")
                fデータ.ListView1.Items(c).SubItems(160).Text = 縦距0R
            End If
            ''上記縦距(0)平均計算終り

check2:
            '取り込み計算     終わり
            '---------変え杭（1）に全データ取り込み--------------//

            Dim LOD開始位置, ROD開始位置 As Integer
            ' The start positions are used as column offsets and converted to Integer. A start of
            ' 3 writes column 148 into column 169.
            LOD開始位置 = fデータ.ListView1.Items(c).SubItems(156).Text           'Lod曲線開始位置
            ROD開始位置 = fデータ.ListView1.Items(c).SubItems(157).Text           'Rod曲線開始位置

            ' This runs before 167 is set, so with a start of 1 the next line overwrites it with
            ' 中央高.
            fデータ.ListView1.Items(c).SubItems(167 + LOD開始位置 - 1).Text = fデータ.ListView1.Items(c).SubItems(148).Text
            ''LODの終了地点
            fデータ.ListView1.Items(c).SubItems(167).Text = 中央高


            ' This runs before the start-position column is written, so with a ROD start of 1 the
            ' next line overwrites 185 with column 151.
            fデータ.ListView1.Items(c).SubItems(185).Text = 左右高

            fデータ.ListView1.Items(c).SubItems(185 + ROD開始位置 - 1).Text = fデータ.ListView1.Items(c).SubItems(151).Text
            ''ROD.Kiten 

        Next c
        Cursor.Current = Cursors.Default
        MessageBox.Show("入力データを【再計算】しました。", "ＨＳ切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
