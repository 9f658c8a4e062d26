''' <summary>
''' Lets the user set a vertical curve length at each interior grade-change point of a profile held
''' in fデータ.ListView1, then writes the resulting curve values back into that grid. Load copies the
''' rows of the active side (mode "2" or "4" in LV基本) into ListView1, works out the segment lengths
''' and grades between neighbours, and lists each interior point in LVﾊﾞｰﾁｶﾙ. Clicking a point fills
''' the labels and TextBox1. Pressing Enter checks the length, recomputes start, end, radius and
''' middle offset, and spreads parabolic offsets over the fデータ rows inside the curve. The shared
''' 全データ確定 rebuilds per-row design heights and averaged depth sums from those stored offsets, so
''' curve edits reach those results only after it runs.
''' </summary>
Public Class frmバーチカル
    ''' <summary>
    ''' Read from LV基本 as the number of fデータ.ListView1 rows to scan, and read again before the Enter
    ''' handler's forward walk, which uses it as its upper bound.
    ''' </summary>
    Dim n As Integer                   '行数
    ''' <summary>
    ''' P is the ListView1 index of the selected change point (Label1 minus one). Q is the matching
    ''' fデータ.ListView1 row, taken from ListView1 column 1 minus one. Both are set and used only in
    ''' the Enter handler.
    ''' </summary>
    Dim P, Q As Integer
    ''' <summary>
    ''' Text of columns 163 and 165 for the row being scanned; an empty value for the active side
    ''' keeps that row out of ListView1.
    ''' </summary>
    Dim 勾配高Lc, 勾配高Rc As String
    ''' <summary>
    ''' Rebuilds both lists from fデータ on every load, in three passes: copy the candidate rows, fill
    ''' each row's segment columns from its successor, then list the interior points for selection.
    ''' There is no error trap, so a non-numeric cell read here throws.
    ''' </summary>
    Private Sub frmバーチカル_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The cell text is converted implicitly to Integer; an empty or non-numeric value throws.
        n = fデータ.LV基本.Items(1).SubItems(1).Text            '行数取りこみ

        ' Cleared first so that reopening the dialog does not stack a second copy of the rows.
        ListView1.Items.Clear()

        For c = 0 To n - 1
            勾配高Lc = fデータ.ListView1.Items(c).SubItems(163).Text  '勾配高データ
            勾配高Rc = fデータ.ListView1.Items(c).SubItems(165).Text  '勾配高データ

            ' Mode "2" uses the left-side columns 149, 155 and 203-205, and mode "4" the
            ' right-side columns 150, 155 and 211-213. Any other value adds no rows, which leaves
            ' ListView1 and LVﾊﾞｰﾁｶﾙ empty.
            If fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then    'Lodワイド
                ' Rows with no height text on this side are not curve candidates and are skipped.
                If 勾配高Lc = "" Then
                    Continue For
                Else
                    ' The arithmetic converts the cell texts to numbers, so 左f and 右f receive
                    ' numeric text, which is then rounded through Single to three places. Example:
                    ' position 12.5 with length 4 gives 10.500 and 14.500, a span centred on the
                    ' point.
                    Dim 右f, 左f As String
                    Dim 右, 左 As Single
                    左f = fデータ.ListView1.Items(c).SubItems(155).Text - fデータ.ListView1.Items(c).SubItems(203).Text / 2
                    右f = fデータ.ListView1.Items(c).SubItems(155).Text + fデータ.ListView1.Items(c).SubItems(203).Text / 2
                    右 = 右f
                    左 = 左f
                    左f = Format(左, "0.000")
                    右f = Format(右, "0.000")

                    ' ListView1 layout: 0 row number (renumbered below), 1 source row text (later
                    ' read as the fデータ row index plus one), 2 joined label, 3 start height, 4
                    ' position, 5-9 segment values, 10 length, 11 radius, 12 offset, 13 curve
                    ' start, 14 curve end.
                    Dim Item As ListViewItem = ListView1.Items.Add(fデータ.ListView1.Items(c).Text)
                    Item.SubItems.Add(fデータ.ListView1.Items(c).Text)
                    ' Columns 1-4 are joined into one label; it becomes LVﾊﾞｰﾁｶﾙ column 1 and
                    ' Label2.
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(1).Text & fデータ.ListView1.Items(c).SubItems(2).Text & fデータ.ListView1.Items(c).SubItems(3).Text & fデータ.ListView1.Items(c).SubItems(4).Text)
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(149).Text)  'LOD起点高
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(155).Text)  'LOD基準線位置
                    ' The five zeros keep the column count fixed so that indexes 10-14 line up;
                    ' they are overwritten by the segment pass for every row but the last.
                    Item.SubItems.Add("0")
                    Item.SubItems.Add("0")
                    Item.SubItems.Add("0")
                    Item.SubItems.Add("0")
                    Item.SubItems.Add("0")
                    ' Stored curve values are copied in, so a point that already has a curve shows
                    ' it when the dialog opens.
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(203).Text)  'Lodバーチカル長
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(204).Text)  'Lodバーチカル径
                    Item.SubItems.Add(fデータ.ListView1.Items(c).SubItems(205).Text)  'Lod縦距(0)
                    Item.SubItems.Add(左f)  'Lod曲線開始位置
                    Item.SubItems.Add(右f)  'Lod曲線終了位置
                End If

            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then    'Rodワイド
                ' Same test for the right side, using column 165.
                If 勾配高Rc = "" Then
                    Continue For
                Else
                    ' Start and end are worked out the same way as on the left, using the
                    ' right-side length in column 211.
                    Dim 右f, 左f As String
                    Dim 右, 左 As Single
                    左f = fデータ.ListView1.Items(c).SubItems(155).Text - fデータ.ListView1.Items(c).SubItems(211).Text / 2
                    右f = fデータ.ListView1.Items(c).SubItems(155).Text + fデータ.ListView1.Items(c).SubItems(211).Text / 2
                    右 = 右f
                    左 = 左f
                    左f = Format(左, "0.000")
                    右f = Format(右, "0.000")

                    ' Same layout as the left branch, filled from the right-side columns 150 and
                    ' 211-213.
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
        ' Number of rows kept; each pass below is bounded by it.
        LVrow = ListView1.Items.Count() '行数
        ' Numbers rows 1, 2, 3… in display order; this number becomes Label1 on click, and the
        ' Enter handler uses it as P plus one.
        For a = 0 To LVrow - 1
            ListView1.Items(a).Text = a + 1
        Next a

        ' Each adjacent pair of rows defines one segment, whose values are stored on the earlier
        ' row of the pair.
        For a = 0 To LVrow - 2
            ' Differences are worked out from cell text and kept as text formatted to three
            ' places, so the grade is computed from the already rounded interval and rise.
            Dim 区間d, h, v As String
            Dim 区間, 縦距, 勾配 As Single
            区間d = ListView1.Items(a + 1).SubItems(4).Text - ListView1.Items(a).SubItems(4).Text
            区間 = 区間d
            区間d = Format(区間, "0.000")
            h = ListView1.Items(a + 1).SubItems(3).Text - ListView1.Items(a).SubItems(3).Text
            勾配 = h
            h = Format(勾配, "0.000")
            ' Grade in percent. Example: positions 0 and 20 with heights 10.000 and 10.300 give
            ' interval 20.000, rise 0.300 and grade 1.500.
            v = h / 区間d * 100
            縦距 = v
            v = Format(縦距, "0.000")

            ' Row a receives the next point's label and height, then interval, rise and grade in
            ' columns 7-9. The Enter handler reads columns 7 and 9 of rows P-1 and P.
            ListView1.Items(a).SubItems(5).Text = ListView1.Items(a + 1).SubItems(2).Text
            ListView1.Items(a).SubItems(6).Text = ListView1.Items(a + 1).SubItems(3).Text
            ListView1.Items(a).SubItems(7).Text = 区間d
            ListView1.Items(a).SubItems(8).Text = h
            ListView1.Items(a).SubItems(9).Text = v
        Next a

        ' Cleared so that only the points from this load are listed.
        LVﾊﾞｰﾁｶﾙ.Items.Clear()

        ' Only rows 1 to LVrow-2 are listed, because a change point needs a segment on each side.
        ' With fewer than three rows the list stays empty.
        For b = 1 To LVrow - 2
            ' LVﾊﾞｰﾁｶﾙ layout: 0 row number, 1 label, 2 height, 3 curve start, 4 incoming grade, 5
            ' change position, 6 curve end, 7 outgoing grade, 8 length, 9 radius, 10 offset or the
            ' "バーチなし" marker.
            Dim Item As ListViewItem = LVﾊﾞｰﾁｶﾙ.Items.Add(ListView1.Items(b).SubItems(0).Text)
            Item.SubItems.Add(ListView1.Items(b).SubItems(2).Text)
            Item.SubItems.Add(ListView1.Items(b).SubItems(3).Text)
            ' A length of "0" means the point has no curve, so start and end both fall on the
            ' point's own position rather than on the stored columns 13 and 14.
            If ListView1.Items(b).SubItems(10).Text = "0" Then
                Item.SubItems.Add(ListView1.Items(b).SubItems(4).Text)
            Else
                Item.SubItems.Add(ListView1.Items(b).SubItems(13).Text)
            End If
            ' The incoming grade comes from the previous row, because each segment's grade is
            ' stored on its earlier row.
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
            ' The no-curve marker is text; the click handler turns it back into 0 for display.
            If ListView1.Items(b).SubItems(10).Text = "0" Then
                Item.SubItems.Add("バーチなし")
            Else
                Item.SubItems.Add(ListView1.Items(b).SubItems(12).Text)
            End If

        Next


    End Sub

    ''' <summary>
    ''' Copies the selected point into the labels and TextBox1. The Enter handler reads these
    ''' labels, Label1 above all, so the row must be clicked before a length is entered.
    ''' </summary>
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
            ' The text marker for "no curve" is shown as 0.
            If LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(10).Text = "バーチなし" Then
                Label10.Text = "0"
            Else
                Label10.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(10).Text      '縦距(0)
            End If
        End If
        ' Focus moves to the length box even when nothing is selected, so a value can be typed at
        ' once.
        TextBox1.Focus()

    End Sub

    ''' <summary>
    ''' Acts only on Enter. It checks the length, updates the selected row, ListView1 row P and the
    ''' summary columns of fデータ row Q, then walks backward and forward from Q to place offsets on
    ''' every row inside the curve.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            ' From here on, any runtime error, such as non-numeric text, no selected item or an
            ' index beyond a grid, jumps to L0. Cells written before the error keep their new
            ' values.
            On Error GoTo L0
            ' Label1 stays empty until a point has been clicked in the list.
            If Label1.Text = "" Then
                MessageBox.Show("バーチカル設置箇所が選択されていません。" & vbCr & vbCr & "【操作①】のバーチカル設置箇所をマウス選択してください。" & vbCr,
                                "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The box is cleared so that the rejected value is not taken as a length.
                TextBox1.Text = ""
                Exit Sub
            End If
            ' Listed rows run from 1 to LVrow-2, so P always has a row on each side, and P-1 and
            ' P+1 are valid indexes.
            P = CInt(Label1.Text) - 1
            ' Column 1 holds the source row number, which maps this point back to its fデータ row.
            Q = CInt(ListView1.Items(P).SubItems(1).Text) - 1
            Dim 座, 勾 As Double
            座 = ListView1.Items(P - 1).SubItems(7).Text           '前区間距離
            勾 = ListView1.Items(P).SubItems(7).Text               '当該区間距離
            Dim 縦距, 右, 左 As String
            Dim 縦 As Single
            ' The room on each side is the segment length minus half the neighbouring point's
            ' curve. The smaller side, rounded to whole units by format "0", is half the largest
            ' length allowed. Example: a segment of 30 before P with a 10 curve at P-1 leaves 25,
            ' and a segment of 40 after P with no curve leaves 40, so 縦距 is 25 and lengths up to
            ' 50 pass.
            Dim 右c, 左c As Double
            左c = 座 - ListView1.Items(P - 1).SubItems(10).Text / 2
            右c = 勾 - ListView1.Items(P + 1).SubItems(10).Text / 2
            ' The smaller of the two rooms is taken, so the curve fits on both sides.
            If 左c > 右c Then
                縦距 = 右c
            Else
                縦距 = 左c
            End If
            縦 = 縦距
            縦距 = Format(縦, "0")
            左 = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(5).Text - TextBox1.Text / 2
            右 = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(5).Text + TextBox1.Text / 2
            ' Incoming and outgoing grades in percent, used for radius, offset and tangent
            ' heights.
            Dim 左p, 右p As Double
            左p = ListView1.Items(P - 1).SubItems(9).Text     '前区間勾配
            右p = ListView1.Items(P).SubItems(9).Text         '当該区間勾配
            '
            If CDbl(TextBox1.Text) > CDbl(縦距) * 2 Then
                ' The message reports the limit as twice the rounded room.
                MessageBox.Show("バーチカル長が区間距離を超えています。" & vbCr & vbCr _
                                & "この箇所でのバーチカル長は" & CDbl(縦距) * 2 & "ｍです。" & vbCr, "HS切削＆オーバーレイ",
                                     MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' After a rejection the stored length is put back and the handler returns
                ' without updating the grid.
                TextBox1.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(8).Text
                LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(8).Text = TextBox1.Text
                Exit Sub
            Else
                '
                If TextBox1.Text = "" Or TextBox1.Text = "0" Then
                    ' A length of zero removes the curve: start and end collapse onto the change
                    ' position, and radius and offset become 0.
                    Label4.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(5).Text
                    Label7.Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(5).Text
                    Label9.Text = "0"
                    Label10.Text = "0"
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(3).Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(5).Text '開始位置
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(6).Text = LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(5).Text '終了位置
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(8).Text = "0"
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(9).Text = "0"
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(10).Text = "バーチなし" '縦距(0)
                    ' In mode "2", fデータ columns 203-208 are cleared, and 211-216 as well when
                    ' LV基本.Items(1).SubItems(18) is "1". In mode "4", only 211-216 are cleared.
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
                        ' Right-side summary columns for mode "4".
                        fデータ.ListView1.Items(Q).SubItems(211).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(212).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(213).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(214).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(215).Text = "0"
                        fデータ.ListView1.Items(Q).SubItems(216).Text = "0"
                    End If
                    ' Columns 13 and 14 of row P are left as they are here, because the loops
                    ' below read them as the span of the old curve whose offsets must be cleared.
                    ListView1.Items(P).SubItems(10).Text = "0"
                    ListView1.Items(P).SubItems(11).Text = "0"
                    ListView1.Items(P).SubItems(12).Text = "0"

                    '
                Else
                    ' For a non-zero length, the start and end positions are rounded to three
                    ' places and written to the list row and labels, then radius and middle offset
                    ' are derived from the two grades.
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

                    Dim 間髪 As String
                    Dim 間 As Single
                    ' Radius is the length divided by the absolute grade difference, times 100.
                    ' Example: length 40 with grades 2 and -3 gives 40 / 5 × 100 = 800, rounded to
                    ' whole units.
                    If 左p >= 右p Then
                        間髪 = TextBox1.Text / (左p - 右p) * 100

                    Else
                        間髪 = TextBox1.Text / (右p - 左p) * 100
                    End If
                    間 = 間髪
                    間髪 = Format(間, "0")
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(9).Text = 間髪 'バーチカル径
                    Label9.Text = 間髪

                    ' Middle offset is (outgoing minus incoming grade) / 800 × length, with grades
                    ' in percent. The same example gives -5 / 800 × 40 = -0.250, and the sign
                    ' follows the direction of the grade change.
                    Dim 縦距値c As String
                    Dim 縦距値a As Single
                    縦距値c = (右p - 左p) / 800 * TextBox1.Text
                    縦距値a = 縦距値c
                    縦距値c = Format(縦距値a, "0.000")
                    LVﾊﾞｰﾁｶﾙ.SelectedItems(0).SubItems(10).Text = 縦距値c
                    Label10.Text = 縦距値c

                    ' Length, radius and offset go to fデータ row Q on the active side; with the
                    ' LV基本.Items(1).SubItems(18) flag, mode "2" also copies them into the
                    ' right-side columns.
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
                    ' Row P is updated so that later room checks at P-1 and P+1 see this curve's
                    ' length. Columns 13 and 14 give the span for the loops below.
                    ListView1.Items(P).SubItems(10).Text = TextBox1.Text
                    ListView1.Items(P).SubItems(11).Text = 間髪
                    ListView1.Items(P).SubItems(12).Text = 縦距値c
                    ListView1.Items(P).SubItems(13).Text = 左
                    ListView1.Items(P).SubItems(14).Text = 右
                End If

                ' The box text decides whether the curve was cleared or set.
                If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                    MessageBox.Show("バーチカル設定を解除しました。", "HS切削＆オーバーレイ",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' Changing this curve changes the room left for the next point, but the next
                    ' point's values are not recomputed here, which is why the note asks for it.
                    MessageBox.Show("バーチカル長を" & TextBox1.Text & "ｍで設定しました。" & vbCr & vbCr _
                                    & "（注）次の測点にバーチカルカーブを設置している場合は" & vbCr _
                                    & "　　　次の測点のバーチカルカーブも再計算してください。", "HS切削＆オーバーレイ",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            ' 後f2 and 前f2 are the curve's start and end positions from row P. When a curve is
            ' being removed, these are still the old values.
            Dim 前f2, 後f2 As Double
            Dim 左後, 右後 As Double
            Dim 左後v, 右後v As String
            ' Row count read again; it bounds the forward walk.
            n = fデータ.LV基本.Items(1).SubItems(1).Text  '行数取りこみ
            後f2 = ListView1.Items(P).SubItems(13).Text
            前f2 = ListView1.Items(P).SubItems(14).Text
            左後v = ListView1.Items(P - 1).SubItems(9).Text           '前区間勾配
            右後v = ListView1.Items(P).SubItems(9).Text               '当該区間勾配
            ' 左後 is the height on the incoming tangent at the curve start, and 右後 the height on
            ' the outgoing tangent at the end. Example: height 10, length 40, grades 2 and -3 give
            ' 10 - 20 × 0.02 = 9.600 and 10 + 20 × (-0.03) = 9.400.
            Dim 間隔f, 計画高f As Double
            Dim 間隔d, 計画高 As Double
            間隔f = TextBox1.Text
            計画高f = ListView1.Items(P).SubItems(3).Text  '計画高
            左後 = Math.Round(計画高f - 間隔f / 2 * 左後v / 100, 3)
            右後 = Math.Round(計画高f + 間隔f / 2 * 右後v / 100, 3)

            ' Walks backward from the change row over the first half of the curve. Column 155 is
            ' compared with the start 後f2, and 間隔d is the distance from the start.
            For i = Q To 0 Step -1
                計画高 = fデータ.ListView1.Items(i).SubItems(155).Text   '計画高
                間隔d = 計画高 - 後f2
                ' In mode "2", offsets go to 205-208, and also to 213-216 when
                ' LV基本.Items(1).SubItems(18) is "1".
                If fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then    'LOD基準
                    ' The first row before the start ends the walk. Row i+1, the first row inside
                    ' the curve, gets the start position in 209 and "1" in 208, overwriting what
                    ' the previous pass wrote in 208. If no row lies before the start, the walk
                    ' reaches row 0 and no row is marked.
                    If 計画高 < 後f2 Then
                        If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                            fデータ.ListView1.Items(i + 1).SubItems(209).Text = "0"
                            If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then    'LOD基準ワイド
                                fデータ.ListView1.Items(i + 1).SubItems(217).Text = "0"
                            End If
                        Else
                            fデータ.ListView1.Items(i + 1).SubItems(209).Text = 左
                            fデータ.ListView1.Items(i + 1).SubItems(208).Text = "1"
                            If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then    'LOD基準ワイド
                                fデータ.ListView1.Items(i + 1).SubItems(217).Text = 左
                                fデータ.ListView1.Items(i + 1).SubItems(216).Text = "1"
                            End If

                        End If
                        Exit For
                    Else                                                  '終点位置から右端まで
                        ' Removing a curve clears the offset columns of each row in the old span,
                        ' and resets row P's columns 13 and 14, which were already read into 後f2
                        ' and 前f2.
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
                            ' Parabolic offset y = (g2 - g1) / (200 × length) × x², where x is the
                            ' distance from the start. With grades 2 and -3 and length 40, x = 20
                            ' gives -5 / 8000 × 400 = -0.250, the middle offset, and x = 10 gives
                            ' -0.0625 before formatting. Column 208 gets the change-point height,
                            ' and 206 and 207 get the tangent-end heights.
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
                    ' Mode "4" mirrors the left walk in columns 213-217, with no wide flag.
                    If 計画高 < 後f2 Then
                        If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                            fデータ.ListView1.Items(i + 1).SubItems(217).Text = "0"
                        Else
                            fデータ.ListView1.Items(i + 1).SubItems(217).Text = 左
                            fデータ.ListView1.Items(i + 1).SubItems(216).Text = "1"
                        End If
                        Exit For
                    Else
                        ' Clears the right-side offset columns of rows inside the old span.
                        If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                            fデータ.ListView1.Items(i).SubItems(213).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(214).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(215).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(216).Text = "0"
                            ListView1.Items(P).SubItems(13).Text = "0"
                            ListView1.Items(P).SubItems(14).Text = "0"
                        Else
                            ' Same parabola as on the left, written to 213-216.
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

            ' Walks forward from the change row over the second half of the curve. 間隔d is measured
            ' back from the end 前f2, so the offsets mirror the first half. Row Q lies half a
            ' length from both ends, so both walks give it the same value.
            For i = Q To n - 1
                計画高 = fデータ.ListView1.Items(i).SubItems(155).Text   '計画高
                間隔d = 前f2 - 計画高
                If fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then    'LOD基準
                    ' The first row past the end stops the walk. It gets the tangent-end heights
                    ' in 206 and 207 and the end position 右 in 210, or zeros when the curve is
                    ' removed.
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
                            fデータ.ListView1.Items(i).SubItems(210).Text = 右
                            If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then    'LOD基準ワイド
                                fデータ.ListView1.Items(i).SubItems(214).Text = 左後
                                fデータ.ListView1.Items(i).SubItems(215).Text = 右後
                                fデータ.ListView1.Items(i).SubItems(218).Text = 右
                            End If
                        End If
                        Exit For
                    Else
                        ' Clears the rows between the change row and the old end.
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
                            ' Same parabola, with x measured from the end.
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
                    ' Right-side version of the past-end marking, in 214, 215 and 218.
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
                        ' Clears the right-side offsets of rows inside the old span.
                        If TextBox1.Text = "0" Or TextBox1.Text = "" Then
                            fデータ.ListView1.Items(i).SubItems(213).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(214).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(215).Text = "0"
                            fデータ.ListView1.Items(i).SubItems(216).Text = "0"
                        Else
                            ' Right-side parabola for the second half, written to 213-216.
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

' Reached from any error after the trap was set. It shows a message, sets the box to 0 and
' refocuses it; nothing written before the error is rolled back.
L0:
            MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBox1.Text = "0"
            TextBox1.Focus()


        End If
    End Sub

    ''' <summary>
    ''' Hover highlight; the MouseLeave handler restores the plain colour.
    ''' </summary>
    Private Sub btn決定_MouseEnter(sender As Object, e As System.EventArgs) Handles btn決定.MouseEnter
        btn決定.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub btn決定_MouseLeave(sender As Object, e As System.EventArgs) Handles btn決定.MouseLeave
        btn決定.BackColor = Color.WhiteSmoke

    End Sub

    ''' <summary>
    ''' Rebuilds all derived values from the offsets this dialog stored.
    ''' </summary>
    Private Sub btn決定_Click(sender As System.Object, e As System.EventArgs) Handles btn決定.Click
        Call 全データ確定()
    End Sub

    ''' <summary>
    ''' Recomputes every grid row from the stored curve offsets. There is no error trap here, so an
    ''' empty or non-numeric cell read by this loop throws.
    ''' Run by [全データ確定（再計算）] of this dialog and of frmデータ入力.
    ''' </summary>
    Public Shared Sub 全データ確定()
        ' A local count is needed because a Shared method cannot reach the form's instance field
        ' n.
        Dim n As Integer                   '行数
        ' Wait cursor for the full pass; it is restored after the loop.
        Cursor.Current = Cursors.WaitCursor
        n = fデータ.LV基本.Items(1).SubItems(1).Text  '行数取りこみ
        For c As Integer = 0 To n - 1
            ' Design heights are start heights plus stored offsets: 149 + 205 on the left and 150
            ' + 213 on the right. For example, 10.000 with offset -0.250 gives 9.750. Columns 153
            ' and 154 are divided by 1000 in wide mode below.
            Dim 中央高f, 左右高f As String
            Dim 中央高, 左右高, 中央, 左右 As Double
            中央高f = fデータ.ListView1.Items(c).SubItems(205).Text
            左右高f = fデータ.ListView1.Items(c).SubItems(213).Text
            中央高 = CDbl(fデータ.ListView1.Items(c).SubItems(149).Text) + CDbl(中央高f)
            左右高 = CDbl(fデータ.ListView1.Items(c).SubItems(150).Text) + CDbl(左右高f)

            中央 = fデータ.ListView1.Items(c).SubItems(153).Text
            左右 = fデータ.ListView1.Items(c).SubItems(154).Text
            ' The left block runs only when column 6 holds a non-zero value; otherwise control
            ' skips to check1.
            If fデータ.ListView1.Items(c).SubItems(6).Text = "" Or fデータ.ListView1.Items(c).SubItems(6).Text = "0" Then
                GoTo check1
            End If
            'LOD計算
            Dim 勾1, 勾2 As Double
            勾1 = (中央高 - CSng(fデータ.ListView1.Items(c).SubItems(148).Text)) / CSng(fデータ.ListView1.Items(c).SubItems(93).Text) '測線全区間勾配
            Dim 基準高f As Double

            基準高f = 中央高  'Lod基準高
            ' Column 112 holds the height at distance 0. Columns 113-129 are filled from the
            ' distances in columns 77-93, in order.
            fデータ.ListView1.Items(c).SubItems(112).Text = Format(基準高f, "0.000")
            Dim LOD0 As Double  'LOD中央左上端
            Dim LOD1 As Double  'LOD中央左下端
            Dim LOD2 As Double  'LOD中央右上端
            Dim LOD3 As Double  'LOD中央右下端
            Dim LOD4 As Double  'LOD右上端
            Dim LOD5 As Double  'LOD右下端
            Dim LOD6 As Double  'LOD左上端
            Dim LOD7 As Double  'LOD左下端

            ' The eight corner heights come from distances 77-84.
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
            ' The nine midpoint heights come from distances 85-93; the last one equals column 148,
            ' up to rounding.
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
            Dim 差分L14, 差分L15, 差分L16, 差分L17, 差分L18, 差分L19 As Integer
            Dim LOD平均00, LOD平均01, LOD平均02, LOD平均03, LOD平均04, LOD平均05, LOD平均06 As Double
            Dim LOD平均07, LOD平均08, LOD平均09, LOD平均12, LOD平均13 As Double
            Dim LOD平均14, LOD平均15, LOD平均16, LOD平均17, LOD平均18 As Double
            ' This flag is read from LV基本.Items(2), a different row from the Items(1) flag used in
            ' the Enter handler. In wide mode, depth is measured (6-23) minus design (112-129)
            ' lowered by 中央/1000; otherwise design minus measured. Example: design 10.050,
            ' measured 10.020 gives 30.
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
            ' Like 差分L00 above, each negative depth is clamped to zero, so points where the
            ' difference runs the other way add nothing to the sums.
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
            ' Each of the 17 pairs of neighbouring depths is averaged, floored to whole
            ' millimetres, converted to metres and multiplied by that pair's factor from columns
            ' 42-58, then rounded to three places. Example: 30 and 41 give floor 35.5 = 35, so
            ' 0.035 × 2 = 0.070. The first pair, on the line above, uses column 42.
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

            ' The sum of the 17 products is held as text and compared as text with "0". When that
            ' test holds, column 159 gets "0"; otherwise it gets the sum formatted to three places
            ' through Single.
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
            ' The right block runs only when column 24 holds a non-zero value; otherwise control
            ' skips to check2.
            If fデータ.ListView1.Items(c).SubItems(24).Text = "" Or fデータ.ListView1.Items(c).SubItems(24).Text = "0" Then
                GoTo check2
            End If
            勾2 = (左右高 - CSng(fデータ.ListView1.Items(c).SubItems(151).Text)) / CSng(fデータ.ListView1.Items(c).SubItems(111).Text) '測線全区間勾配
            Dim 基準高af As Double
            基準高af = 左右高  'Rod基準高
            ' Column 130 holds the height at distance 0; columns 131-147 come from the distances
            ' in columns 95-111.
            fデータ.ListView1.Items(c).SubItems(130).Text = Format(基準高af, "0.000")
            Dim ROD0 As Double  'ROD中央左上端
            Dim ROD1 As Double  'ROD中央左下端
            Dim ROD2 As Double  'ROD中央右上端
            Dim ROD3 As Double  'ROD中央右下端
            Dim ROD4 As Double  'ROD右上端
            Dim ROD5 As Double  'ROD右下端
            Dim ROD6 As Double  'ROD左上端
            Dim ROD7 As Double  'ROD左下端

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
            ' Midpoint heights from distances 103-111; the last one comes back to column 151.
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
            Dim 差分R14, 差分R15, 差分R16, 差分R17, 差分R18, 差分R19 As Integer
            Dim ROD平均00, ROD平均01, ROD平均02, ROD平均03, ROD平均04, ROD平均05, ROD平均06 As Double
            Dim ROD平均07, ROD平均08, ROD平均09, ROD平均12, ROD平均13 As Double
            Dim ROD平均14, ROD平均15, ROD平均16, ROD平均17, ROD平均18 As Double
            ' Same flag as on the left. In wide mode, depth is measured (24-41) minus design
            ' (130-147) lowered by 左右/1000; otherwise design minus measured.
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
            ' Each negative right-side depth is clamped to zero, as on the left.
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
            ' Right-side pairs use the factors in columns 59-75, with the same averaging, flooring
            ' and rounding.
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

            ' The right-side sum goes to column 160, with the same text test against "0".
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
            ' Columns 156 and 157 are 1-based slot numbers within the blocks that start at 167 and
            ' 185; non-numeric text throws, since this method has no error trap.
            LOD開始位置 = fデータ.ListView1.Items(c).SubItems(156).Text           'Lod曲線開始位置
            ROD開始位置 = fデータ.ListView1.Items(c).SubItems(157).Text           'Rod曲線開始位置

            ' The left slot gets column 148 first, then column 167 gets 中央高; when the slot number
            ' is 1, both writes hit 167 and 中央高 is what remains.
            fデータ.ListView1.Items(c).SubItems(167 + LOD開始位置 - 1).Text = fデータ.ListView1.Items(c).SubItems(148).Text
            ''LODの終了地点
            fデータ.ListView1.Items(c).SubItems(167).Text = 中央高


            ' The right block is written in the opposite order: 185 gets 左右高 first, then the slot
            ' gets column 151, so a slot number of 1 leaves column 151 in 185.
            fデータ.ListView1.Items(c).SubItems(185).Text = 左右高

            fデータ.ListView1.Items(c).SubItems(185 + ROD開始位置 - 1).Text = fデータ.ListView1.Items(c).SubItems(151).Text
            ''ROD.Kiten 

        Next c
        ' Both slot blocks are written for every row, including rows whose left and right blocks
        ' were skipped.
        Cursor.Current = Cursors.Default
        ' Shown once, after all rows have been processed.
        MessageBox.Show("入力データを【再計算】しました。", "ＨＳ切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Hover highlight for the close button, matching the confirm button.
    ''' </summary>
    Private Sub btn閉じる_MouseEnter(sender As Object, e As System.EventArgs) Handles btn閉じる.MouseEnter
        btn閉じる.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub btn閉じる_MouseLeave(sender As Object, e As System.EventArgs) Handles btn閉じる.MouseLeave
        btn閉じる.BackColor = Color.WhiteSmoke

    End Sub

    ''' <summary>
    ''' Closes the dialog; values already written to fデータ stay in place.
    ''' </summary>
    Private Sub btn閉じる_Click(sender As System.Object, e As System.EventArgs) Handles btn閉じる.Click
        Me.Close()


    End Sub
End Class
