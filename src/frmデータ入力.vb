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
        Call frmバーチカル.全データ確定()
    End Sub

    Private Sub btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click
        Me.Close()
    End Sub
End Class
