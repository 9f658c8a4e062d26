''' <summary>
''' Dialog that sets vertical curves at grade-change points. Every accepted length is written
''' straight into fデータ.ListView1, and closing does not undo it.
''' </summary>
Public Class frmバーチカル
    Dim n As Integer                   '行数
    ''' <summary>
    ''' P indexes this form's ListView1 and Q indexes fデータ.ListView1.
    ''' </summary>
    Dim P, Q As Integer
    Dim 勾配高Lc, 勾配高Rc As String
    ''' <summary>
    ''' Builds ListView1 from grid rows carrying a gradient height for the active mode and adds each
    ''' row's segment to the next point. It then lists the interior rows in LVﾊﾞｰﾁｶﾙ. A mode other
    ''' than "2" or "4" leaves both lists empty.
    ''' </summary>
    Private Sub frmバーチカル_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        n = fデータ.LV基本.Items(1).SubItems(1).Text            '行数取りこみ

        ListView1.Items.Clear()

        For c = 0 To n - 1
            勾配高Lc = fデータ.ListView1.Items(c).SubItems(163).Text  '勾配高データ
            勾配高Rc = fデータ.ListView1.Items(c).SubItems(165).Text  '勾配高データ

            ' Mode "2" uses the LOD columns (149, 203-205) and mode "4" the ROD ones (150,
            ' 211-213). Rows with an empty 163 or 165 are not points.
            If fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then    'Lodワイド
                If 勾配高Lc = "" Then
                    Continue For
                Else
                    ' The curve span is column 155 ± half the stored length, so 100 with 60 gives
                    ' 70.000 to 130.000. A stored length of 0 puts start and end on column 155.
                    Dim 右f, 左f As String
                    Dim 右, 左 As Single
                    左f = fデータ.ListView1.Items(c).SubItems(155).Text - fデータ.ListView1.Items(c).SubItems(203).Text / 2
                    右f = fデータ.ListView1.Items(c).SubItems(155).Text + fデータ.ListView1.Items(c).SubItems(203).Text / 2
                    右 = 右f
                    左 = 左f
                    左f = Format(左, "0.000")
                    右f = Format(右, "0.000")

                    Dim Item As ListViewItem = ListView1.Items.Add(fデータ.ListView1.Items(c).Text)
                    ' Column 1 keeps the original grid row text, which later becomes Q. Text
                    ' itself is renumbered below.
                    Item.SubItems.Add(fデータ.ListView1.Items(c).Text)
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(1).Text & fデータ.ListView1.Items(c).SubItems(2).Text & fデータ.ListView1.Items(c).SubItems(3).Text & fデータ.ListView1.Items(c).SubItems(4).Text)
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(149).Text)  'LOD起点高
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(155).Text)  'LOD基準線位置
                    ' Columns 5 to 9 are filled by the segment loop below. The last row keeps them
                    ' at "0".
                    Item.SubItems.Add("0")
                    Item.SubItems.Add("0")
                    Item.SubItems.Add("0")
                    Item.SubItems.Add("0")
                    Item.SubItems.Add("0")
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(203).Text)  'Lodバーチカル長
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(204).Text)  'Lodバーチカル径
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(205).Text)  'Lod縦距(0)
                    Item.SubItems.Add(左f)  'Lod曲線開始位置
                    Item.SubItems.Add(右f)  'Lod曲線終了位置
                End If

            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then    'Rodワイド
                If 勾配高Rc = "" Then
                    Continue For
                Else
                    Dim 右f, 左f As String
                    Dim 右, 左 As Single
                    左f = fデータ.ListView1.Items(c).SubItems(155).Text - fデータ.ListView1.Items(c).SubItems(211).Text / 2
                    右f = fデータ.ListView1.Items(c).SubItems(155).Text + fデータ.ListView1.Items(c).SubItems(211).Text / 2
                    右 = 右f
                    左 = 左f
                    左f = Format(左, "0.000")
                    右f = Format(右, "0.000")

                    Dim Item As ListViewItem = ListView1.Items.Add(fデータ.ListView1.Items(c).Text)
                    Item.SubItems.Add(fデータ.ListView1.Items(c).Text)
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(1).Text & fデータ.ListView1.Items(c).SubItems(2).Text & fデータ.ListView1.Items(c).SubItems(3).Text & fデータ.ListView1.Items(c).SubItems(4).Text)
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(150).Text)  'Rod起点高
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(155).Text)  'Rod基準線位置
                    Item.SubItems.Add("0")
                    Item.SubItems.Add("0")
                    Item.SubItems.Add("0")
                    Item.SubItems.Add("0")
                    Item.SubItems.Add("0")
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(211).Text)  'Rodバーチカル長
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(212).Text)  'Rodバーチカル径
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(213).Text)  'Rod縦距(0)
                    Item.SubItems.Add(左f)  'Rod曲線開始位置
                    Item.SubItems.Add(右f)  'Rod曲線終了位置
                End If

            End If
        Next c

        Dim LVrow As Integer
        LVrow = ListView1.Items.Count() '行数
        ' Text becomes the 1-based ListView1 row number, which LVﾊﾞｰﾁｶﾙ shows and the Enter
        ' handler turns back into P.
        For a = 0 To LVrow - 1
            ListView1.Items(a).Text = a + 1
        Next a

        ' Row a holds the segment to row a+1. Distance and height difference are rounded to 3
        ' decimals before the gradient is taken: 20.000 m and 0.300 m give 1.500 %. The end
        ' station and height come from the next point.
        For a = 0 To LVrow - 2
            Dim 区間d, h, v As String
            Dim 区間, 縦距, 勾配 As Single
            区間d = ListView1.Items(a + 1).SubItems(4).Text - ListView1.Items(a).SubItems(4).Text
            区間 = 区間d
            区間d = Format(区間, "0.000")
            h = ListView1.Items(a + 1).SubItems(3).Text - ListView1.Items(a).SubItems(3).Text
            勾配 = h
            h = Format(勾配, "0.000")
            v = h / 区間d * 100
            縦距 = v
            v = Format(縦距, "0.000")

            ListView1.Items(a).SubItems(5).Text = ListView1.Items(a + 1).SubItems(2).Text
            ListView1.Items(a).SubItems(6).Text = ListView1.Items(a + 1).SubItems(3).Text
            ListView1.Items(a).SubItems(7).Text = 区間d
            ListView1.Items(a).SubItems(8).Text = h
            ListView1.Items(a).SubItems(9).Text = v
        Next a

        LVﾊﾞｰﾁｶﾙ.Items.Clear()

        ' Only interior rows are listed, since the first and last points lack a gradient on one
        ' side. Fewer than three points leaves the list empty.
        For b = 1 To LVrow - 2
            Dim Item As ListViewItem = LVﾊﾞｰﾁｶﾙ.Items.Add(ListView1.Items(b).SubItems(0).Text)
            Item.SubItems.Add(ListView1.Items(b).SubItems(2).Text)
            Item.SubItems.Add(ListView1.Items(b).SubItems(3).Text)
            ' A stored length of exactly "0" means no curve. Start and end then fall back to the
            ' change position, and the offset shows "バーチなし".
            If ListView1.Items(b).SubItems(10).Text = "0" Then
                Item.SubItems.Add(ListView1.Items(b).SubItems(4).Text)
            Else
                Item.SubItems.Add(ListView1.Items(b).SubItems(13).Text)
            End If
            ' The start gradient comes from the segment before this point, and the end gradient
            ' from the segment after it.
            Item.SubItems.Add(ListView1.Items(b - 1).SubItems(9).Text)
            Item.SubItems.Add(ListView1.Items(b).SubItems(4).Text)
            If ListView1.Items(b).SubItems(10).Text = "0" Then
                Item.SubItems.Add(ListView1.Items(b).SubItems(4).Text)
            Else
                Item.SubItems.Add(ListView1.Items(b).SubItems(14).Text)
            End If
            Item.SubItems.Add(ListView1.Items(b).SubItems(9).Text)
            Item.SubItems.Add(ListView1.Items(b).SubItems(10).Text)
            Item.SubItems.Add(ListView1.Items(b).SubItems(11).Text)
            If ListView1.Items(b).SubItems(10).Text = "0" Then
                Item.SubItems.Add("バーチなし")
            Else
                Item.SubItems.Add(ListView1.Items(b).SubItems(12).Text)
            End If

        Next


    End Sub

    Private Sub LVﾊﾞｰﾁｶﾙ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LVﾊﾞｰﾁｶﾙ.Click
        If LVﾊﾞｰﾁｶﾙ.SelectedItems.Count > 0 Then
            Label1.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).Text                      '行
            Label2.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(1).Text          '測点
            Label3.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(2).Text          '計画高
            Label4.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(3).Text          '開始位置
            Label5.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(4).Text          '開始勾配
            Label6.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(5).Text          '変化位置
            Label7.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(6).Text          '終了位置
            Label8.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(7).Text          '終了勾配
            TextBox1.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(8).Text        'バーチカル長
            Label9.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(9).Text          'バーチカル径
            ' "バーチなし" is shown as 0 in the detail row.
            If LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(10).Text = "バーチなし" Then
                Label10.Text = "0"
            Else
                Label10.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(10).Text      '縦距(0)
            End If
        End If
        ' Focus moves to the length box even when nothing is selected.
        TextBox1.Focus()

    End Sub

    Private Sub TextBox1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            ' Any runtime error from here on jumps to L0, including a non-numeric length or an
            ' out-of-range row index. Grid cells written before the error keep their new values.
            On Error GoTo L0
            If Label1.Text = "" Then
                MessageBox.Show("バーチカル設置箇所が選択されていません。" & vbCr & vbCr & "【操作①】のバーチカル設置箇所をマウス選択してください。" & vbCr,
                                "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TextBox1.Text = ""
                Exit Sub
            End If
            ' LVﾊﾞｰﾁｶﾙ lists only rows 1 to LVrow-2 of ListView1, so P is at least 1 and P-1 and
            ' P+1 are valid rows.
            P = CInt(Label1.Text) - 1
            ' Q is the saved grid row text minus 1 and indexes fデータ.ListView1, so that text must
            ' be the 1-based row number.
            Q = CInt(ListView1.Items(P).SubItems(1).Text) - 1
            Dim 座, 勾 As Double
            座 = ListView1.Items(P - 1).SubItems(7).Text           '前区間距離
            勾 = ListView1.Items(P).SubItems(7).Text               '当該区間距離
            Dim 縦距, 右, 左 As String
            Dim 縦 As Single
            Dim 右c, 左c As Double
            左c = 座 - ListView1.Items(P - 1).SubItems(10).Text / 2
            右c = 勾 - ListView1.Items(P + 1).SubItems(10).Text / 2
            ' The allowed length is twice the smaller room on either side. One side is the
            ' previous segment minus half the previous point's curve, the other this segment minus
            ' half the next point's curve. Example: 40 m with a 20 m curve behind gives 30, and 50
            ' m with none ahead gives 50, so at most 60 m. The room is rounded to whole metres
            ' before doubling, so 30.4 allows 60 and 30.6 allows 62.
            If 左c > 右c Then
                縦距 = 右c
            Else
                縦距 = 左c
            End If
            縦 = 縦距
            縦距 = Format(縦, "0")
            左 = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(5).Text - TextBox1.Text / 2
            右 = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(5).Text + TextBox1.Text / 2
            Dim 左p, 右p As Double
            左p = ListView1.Items(P - 1).SubItems(9).Text     '前区間勾配
            右p = ListView1.Items(P).SubItems(9).Text         '当該区間勾配
            '
            If CDbl(TextBox1.Text) > CDbl(縦距) * 2 Then
                MessageBox.Show("バーチカル長が区間距離を超えています。" & vbCr & vbCr _
                                & "この箇所でのバーチカル長は" & CDbl(縦距) * 2 & "ｍです。" & vbCr, "HS切削＆オーバーレイ",
                                     MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' After a rejection the stored length is put back and execution carries on past
                ' this If. The grid update below then runs again with that earlier length.
                TextBox1.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(8).Text
                LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(8).Text = TextBox1.Text
            Else
                '
                If TextBox1.Text = "" Or TextBox1.Text = "0" Then
                    ' "0" clears the curve. Start and end collapse onto the change position, and
                    ' the grid's curve columns for the active mode are zeroed.
                    Label4.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(5).Text
                    Label7.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(5).Text
                    Label9.Text = "0"
                    Label10.Text = "0"
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(3).Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(5).Text '開始位置
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(6).Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(5).Text '終了位置
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(8).Text = "0"
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(9).Text = "0"
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(10).Text = "バーチなし" '縦距(0)
                    ' Mode "2" also clears 211-216 when LV基本 row 1, column 18 is "1". Mode "4"
                    ' clears only 211-216.
                    If fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then    'LOD基準
                        fデータ.ListView1.Items(Q).SubItems(203).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(204).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(205).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(206).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(207).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(208).Text = "0"
                        If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then    'LOD基準ワイド
                            fデータ.ListView1.Items(Q).SubItems(211).Text = "0"
                            fデータ.ListView1.Items(Q).SubItems(212).Text = "0"
                            fデータ.ListView1.Items(Q).SubItems(213).Text = "0"
                            fデータ.ListView1.Items(Q).SubItems(214).Text = "0"
                            fデータ.ListView1.Items(Q).SubItems(215).Text = "0"
                            fデータ.ListView1.Items(Q).SubItems(216).Text = "0"
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then    'ROD基準
                        fデータ.ListView1.Items(Q).SubItems(211).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(212).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(213).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(214).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(215).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(216).Text = "0"
                    End If
                    ' Only columns 10 to 12 are reset here. Columns 13 and 14 keep the old span
                    ' for the walks below, which reset them.
                    ListView1.Items(P).SubItems(10).Text = "0"
                    ListView1.Items(P).SubItems(11).Text = "0"
                    ListView1.Items(P).SubItems(12).Text = "0"

                    '
                Else
                    Dim 後, 前 As Single
                    後 = 左
                    左 = Format(後, "0.000")
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(3).Text = 左 '開始位置
                    Label4.Text = 左

                    前 = 右
                    右 = Format(前, "0.000")
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(6).Text = 右 '終了位置
                    Label7.Text = 右

                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(8).Text = TextBox1.Text        'バーチカル長

                    ' Radius = length / difference of the two percent gradients × 100, rounded to
                    ' whole metres. For 60 m between 2 % and -1 % that is 60 / 3 × 100 = 2000 m.
                    Dim 間髪 As String
                    Dim 間 As Single
                    If 左p >= 右p Then
                        間髪 = TextBox1.Text / (左p - 右p) * 100

                    Else
                        間髪 = TextBox1.Text / (右p - 左p) * 100
                    End If
                    間 = 間髪
                    間髪 = Format(間, "0")
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(9).Text = 間髪 'バーチカル径
                    Label9.Text = 間髪

                    ' Middle ordinate = (g2 - g1) / 800 × L, with the sign kept. With 2 % behind,
                    ' -1 % ahead and L 60 this gives -0.225 m.
                    Dim 縦距値c As String
                    Dim 縦距値a As Single
                    縦距値c = (右p - 左p) / 800 * TextBox1.Text
                    縦距値a = 縦距値c
                    縦距値c = Format(縦距値a, "0.000")
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(10).Text = 縦距値c
                    Label10.Text = 縦距値c

                    If fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then    'LOD基準ワイド
                        fデータ.ListView1.Items(Q).SubItems(203).Text = TextBox1.Text
                        fデータ.ListView1.Items(Q).SubItems(204).Text = 間髪
                        fデータ.ListView1.Items(Q).SubItems(205).Text = 縦距値c
                        If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then    'LOD基準ワイド
                            fデータ.ListView1.Items(Q).SubItems(211).Text = TextBox1.Text
                            fデータ.ListView1.Items(Q).SubItems(212).Text = 間髪
                            fデータ.ListView1.Items(Q).SubItems(213).Text = 縦距値c
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then    'ROD基準
                        fデータ.ListView1.Items(Q).SubItems(211).Text = TextBox1.Text
                        fデータ.ListView1.Items(Q).SubItems(212).Text = 間髪
                        fデータ.ListView1.Items(Q).SubItems(213).Text = 縦距値c
                    End If
                    ' ListView1 keeps the new length, radius, offset and span. Later limit checks
                    ' at the neighbouring points and the walks below read them from here.
                    ListView1.Items(P).SubItems(10).Text = TextBox1.Text
                    ListView1.Items(P).SubItems(11).Text = 間髪
                    ListView1.Items(P).SubItems(12).Text = 縦距値c
                    ListView1.Items(P).SubItems(13).Text = 左
                    ListView1.Items(P).SubItems(14).Text = 右
                End If

                If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                    MessageBox.Show("バーチカル設定を解除しました。", "HS切削＆オーバーレイ",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("バーチカル長を" & TextBox1.Text & "ｍで設定しました。" & vbCr & vbCr _
                                    & "（注）次の測点にバーチカルカーブを設置している場合は" & vbCr _
                                    & "　　　次の測点のバーチカルカーブも再計算してください。", "HS切削＆オーバーレイ",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            ' The curve start and end are read from ListView1 before the walks below set them to
            ' "0" on clearing. Clearing therefore still walks the old curve span and zeroes every
            ' grid row inside it.
            Dim 前f2, 後f2 As Double
            Dim 左後, 右後 As Double
            Dim 左後v, 右後v As String
            ' n is read again because it bounds the forward walk below.
            n = fデータ.LV基本.Items(1).SubItems(1).Text  '行数取りこみ
            後f2 = ListView1.Items(P).SubItems(13).Text
            前f2 = ListView1.Items(P).SubItems(14).Text
            左後v = ListView1.Items(P - 1).SubItems(9).Text           '前区間勾配
            右後v = ListView1.Items(P).SubItems(9).Text               '当該区間勾配
            ' Tangent heights at the curve ends are the change-point height minus or plus L/2
            ' times the gradient on that side. Height 10.000, L 60, 2 % behind and -1 % ahead give
            ' 9.400 and 9.700. With "0" both equal the change-point height.
            Dim 間隔f, 計画高f As Double
            Dim 間隔d, 計画高 As Double
            間隔f = TextBox1.Text
            計画高f = ListView1.Items(P).SubItems(3).Text  '計画高
            左後 = Math.Round(計画高f - 間隔f / 2 * 左後v / 100, 3)
            右後 = Math.Round(計画高f + 間隔f / 2 * 右後v / 100, 3)

            ' Walks back from the change point, comparing column 155 (held in 計画高 here) with the
            ' curve start. Rows at or after the start get the parabola offset measured from the
            ' start. The first row before the start ends the walk, which relies on positions
            ' rising with the row index. If no row lies before the start, the walk stops at row 0
            ' without a marker.
            For i = Q To 0 Step -1
                計画高 = fデータ.ListView1.Items(i).SubItems(155).Text   '計画高
                間隔d = 計画高 - 後f2
                If fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then    'LOD基準
                    If 計画高 < 後f2 Then
                        If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                            fデータ.ListView1.Items(i + 1).SubItems(209).Text = "0"
                            If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then    'LOD基準ワイド
                                fデータ.ListView1.Items(i + 1).SubItems(217).Text = "0"
                            End If
                        Else
                            ' Row i+1 is the first row inside the curve and was handled on the
                            ' previous pass. It gets the curve start in 209, and its 208 height
                            ' from that pass is replaced by "1".
                            fデータ.ListView1.Items(i + 1).SubItems(209).Text = 左
                            fデータ.ListView1.Items(i + 1).SubItems(208).Text = "1"
                            If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then    'LOD基準ワイド
                                fデータ.ListView1.Items(i + 1).SubItems(217).Text = 左
                                fデータ.ListView1.Items(i + 1).SubItems(216).Text = "1"
                            End If

                        End If
                        Exit For
                    Else                                                  '終点位置から右端まで
                        If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                            fデータ.ListView1.Items(i).SubItems(205).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(206).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(207).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(208).Text = "0"
                            ListView1.Items(P).SubItems(13).Text = "0"
                            ListView1.Items(P).SubItems(14).Text = "0"
                            If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then    'LOD基準ワイド
                                fデータ.ListView1.Items(i).SubItems(213).Text = "0"
                                fデータ.ListView1.Items(i).SubItems(214).Text = "0"
                                fデータ.ListView1.Items(i).SubItems(215).Text = "0"
                                fデータ.ListView1.Items(i).SubItems(216).Text = "0"
                            End If
                        Else
                            ' Offset = (g2 - g1) / (200 × L) × x², where x is the distance from
                            ' the curve start. With g1 2 %, g2 -1 % and L 60: x 15 gives -0.056,
                            ' and x 30 (the change point) gives -0.225, the same as the middle
                            ' ordinate.
                            Dim LOD左 As Single
                            Dim LOD左c As String
                            '------左端----------
                            LOD左c = (右後v - 左後v) / (200 * TextBox1.Text) * (間隔d ^ 2)
                            LOD左 = LOD左c
                            LOD左c = Format(LOD左, "0.000")
                            fデータ.ListView1.Items(i).SubItems(208).Text = 計画高f
                            fデータ.ListView1.Items(i).SubItems(205).Text = LOD左c  '-----中央------
                            fデータ.ListView1.Items(i).SubItems(206).Text = 左後  '------右端----------
                            fデータ.ListView1.Items(i).SubItems(207).Text = 右後  '----------------------------
                            If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then    'LOD基準ワイド
                                fデータ.ListView1.Items(i).SubItems(216).Text = 計画高f
                                fデータ.ListView1.Items(i).SubItems(213).Text = LOD左c  '-----中央------
                                fデータ.ListView1.Items(i).SubItems(214).Text = 左後  '------右端----------
                                fデータ.ListView1.Items(i).SubItems(215).Text = 右後
                            End If
                        End If
                    End If

                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then    'ROD基準
                    If 計画高 < 後f2 Then
                        If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                            fデータ.ListView1.Items(i + 1).SubItems(217).Text = "0"
                        Else
                            fデータ.ListView1.Items(i + 1).SubItems(217).Text = 左
                            fデータ.ListView1.Items(i + 1).SubItems(216).Text = "1"
                        End If
                        Exit For
                    Else
                        If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                            fデータ.ListView1.Items(i).SubItems(213).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(214).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(215).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(216).Text = "0"
                            ListView1.Items(P).SubItems(13).Text = "0"
                            ListView1.Items(P).SubItems(14).Text = "0"
                        Else
                            Dim LOD左 As Single
                            Dim LOD左c As String
                            '------左端----------
                            LOD左c = (右後v - 左後v) / (200 * TextBox1.Text) * (間隔d ^ 2)
                            LOD左 = LOD左c
                            LOD左c = Format(LOD左, "0.000")
                            fデータ.ListView1.Items(i).SubItems(216).Text = 計画高f
                            fデータ.ListView1.Items(i).SubItems(213).Text = LOD左c  '-----中央------
                            fデータ.ListView1.Items(i).SubItems(214).Text = 左後  '------右端----------
                            fデータ.ListView1.Items(i).SubItems(215).Text = 右後  '----------------------------
                        End If
                    End If
                End If
            Next i

            ' The forward walk runs second and also writes row Q, so its values stand there. At
            ' the change point both walks give the same offset because it lies L/2 from each end.
            ' Rows up to the curve end get the offset measured back from the end, and the first
            ' row past the end stops the walk.
            For i = Q To n - 1
                計画高 = fデータ.ListView1.Items(i).SubItems(155).Text   '計画高
                間隔d = 前f2 - 計画高
                If fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then    'LOD基準
                    If 計画高 > 前f2 Then
                        If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                            fデータ.ListView1.Items(i).SubItems(206).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(207).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(210).Text = "0"
                            If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then    'LOD基準ワイド
                                fデータ.ListView1.Items(i).SubItems(214).Text = "0"
                                fデータ.ListView1.Items(i).SubItems(215).Text = "0"
                                fデータ.ListView1.Items(i).SubItems(218).Text = "0"
                            End If
                        Else
                            fデータ.ListView1.Items(i).SubItems(206).Text = 左後
                            fデータ.ListView1.Items(i).SubItems(207).Text = 右後
                            ' The first row past the curve end gets the tangent heights and the
                            ' end position in 210. Its 205 and 208 are left as they were.
                            fデータ.ListView1.Items(i).SubItems(210).Text = 右
                            If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then    'LOD基準ワイド
                                fデータ.ListView1.Items(i).SubItems(214).Text = 左後
                                fデータ.ListView1.Items(i).SubItems(215).Text = 右後
                                fデータ.ListView1.Items(i).SubItems(218).Text = 右
                            End If
                        End If
                        Exit For
                    Else
                        If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                            fデータ.ListView1.Items(i).SubItems(205).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(206).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(207).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(208).Text = "0"
                            If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then    'LOD基準ワイド
                                fデータ.ListView1.Items(i).SubItems(213).Text = "0"
                                fデータ.ListView1.Items(i).SubItems(214).Text = "0"
                                fデータ.ListView1.Items(i).SubItems(215).Text = "0"
                                fデータ.ListView1.Items(i).SubItems(216).Text = "0"
                            End If
                        Else
                            Dim LOD左 As Single
                            Dim LOD左c As String
                            '------左端----------
                            LOD左c = (右後v - 左後v) / (200 * TextBox1.Text) * (間隔d ^ 2)
                            LOD左 = LOD左c
                            LOD左c = Format(LOD左, "0.000")
                            fデータ.ListView1.Items(i).SubItems(208).Text = 計画高f
                            fデータ.ListView1.Items(i).SubItems(205).Text = LOD左c  '-----中央------
                            fデータ.ListView1.Items(i).SubItems(206).Text = 左後  '------右端----------
                            fデータ.ListView1.Items(i).SubItems(207).Text = 右後  '----------------------------
                            If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then    'LOD基準ワイド
                                fデータ.ListView1.Items(i).SubItems(216).Text = 計画高f
                                fデータ.ListView1.Items(i).SubItems(213).Text = LOD左c  '-----中央------
                                fデータ.ListView1.Items(i).SubItems(214).Text = 左後  '------右端----------
                                fデータ.ListView1.Items(i).SubItems(215).Text = 右後  '----------------------------
                            End If
                        End If
                    End If

                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then    'ROD基準
                    If 計画高 > 前f2 Then
                        If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                            fデータ.ListView1.Items(i).SubItems(214).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(215).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(218).Text = "0"
                        Else
                            fデータ.ListView1.Items(i).SubItems(214).Text = 左後
                            fデータ.ListView1.Items(i).SubItems(215).Text = 右後
                            fデータ.ListView1.Items(i).SubItems(218).Text = 右

                        End If
                        Exit For
                    Else
                        If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                            fデータ.ListView1.Items(i).SubItems(213).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(214).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(215).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(216).Text = "0"
                        Else
                            Dim LOD左 As Single
                            Dim LOD左c As String
                            '------左端----------
                            LOD左c = (右後v - 左後v) / (200 * TextBox1.Text) * (間隔d ^ 2)
                            LOD左 = LOD左c
                            LOD左c = Format(LOD左, "0.000")
                            fデータ.ListView1.Items(i).SubItems(216).Text = 計画高f
                            fデータ.ListView1.Items(i).SubItems(213).Text = LOD左c  '-----中央------
                            fデータ.ListView1.Items(i).SubItems(214).Text = 左後  '------右端----------
                            fデータ.ListView1.Items(i).SubItems(215).Text = 右後  '----------------------------
                        End If
                    End If
                End If

            Next i

            '全データ取りこみ終り
            Exit Sub

' The box is reset to "0" but not applied, so Enter must be pressed again for the curve to be
' cleared.
L0:
            MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBox1.Text = "0"
            TextBox1.Focus()


        End If
    End Sub

    Private Sub btn決定_MouseEnter(sender As Object, e As System.EventArgs) Handles btn決定.MouseEnter
        btn決定.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub btn決定_MouseLeave(sender As Object, e As System.EventArgs) Handles btn決定.MouseLeave
        btn決定.BackColor = Color.WhiteSmoke

    End Sub

    Private Sub btn決定_Click(sender As System.Object, e As System.EventArgs) Handles btn決定.Click
        frmデータ入力.全データ確定()
    End Sub

    Private Sub btn閉じる_MouseEnter(sender As Object, e As System.EventArgs) Handles btn閉じる.MouseEnter
        btn閉じる.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub btn閉じる_MouseLeave(sender As Object, e As System.EventArgs) Handles btn閉じる.MouseLeave
        btn閉じる.BackColor = Color.WhiteSmoke

    End Sub

    Private Sub btn閉じる_Click(sender As System.Object, e As System.EventArgs) Handles btn閉じる.Click
        Me.Close()


    End Sub
End Class
