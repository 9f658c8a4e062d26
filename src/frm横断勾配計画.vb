''' <summary>
''' 【横断中間点計画高】: sets the planned height of an intermediate point (2 to Ln-1) of one side of
''' one station, straight into fデータ.ListView1. The plan recompute of frm勾配計画 and frmバーチカル puts
''' every point back on the line from centre to shoulder, so a later recompute overrides it.
''' </summary>
Public Class frm横断勾配計画
    ''' <summary>
    ''' c = station row of fデータ.ListView1, s = column shift of the side (0 left, 18 right), Ln =
    ''' points of that side (col 156 or 157).
    ''' </summary>
    Dim c, s, Ln As Integer

    Private Sub frm横断勾配計画_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stations are labelled as in frm勾配計画: cols 1 to 4 joined, e.g. "No.2+0".
        For i = 0 To CInt(fデータ.LV基本.Items(1).SubItems(1).Text) - 1
            ComboBox1.Items.Add(fデータ.ListView1.Items(i).SubItems(1).Text & fデータ.ListView1.Items(i).SubItems(2).Text _
             & fデータ.ListView1.Items(i).SubItems(3).Text & fデータ.ListView1.Items(i).SubItems(4).Text)
        Next
        RadioButton1.Checked = True
        ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists the chosen side's points: offset (75+k, point 1 at 0), existing (5+k) and planned
    ''' height (111+k), each shifted by s on the right.
    ''' </summary>
    Private Sub 点の表示(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged, RadioButton1.CheckedChanged
        c = ComboBox1.SelectedIndex
        If c < 0 Then Exit Sub
        s = If(RadioButton1.Checked, 0, 18)
        Ln = CInt(fデータ.ListView1.Items(c).SubItems(156 + s \ 18).Text)
        ListView1.Items.Clear()
        TextBox1.Text = ""
        For k = 1 To Ln
            With ListView1.Items.Add(CStr(k))
                .SubItems.Add(If(k = 1, "0", fデータ.ListView1.Items(c).SubItems(75 + s + k).Text))
                .SubItems.Add(fデータ.ListView1.Items(c).SubItems(5 + s + k).Text)
                .SubItems.Add(fデータ.ListView1.Items(c).SubItems(111 + s + k).Text)
            End With
        Next
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            TextBox1.Text = ListView1.SelectedItems(0).SubItems(3).Text
            TextBox1.Focus()
        End If
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If AscW(e.KeyChar) = 13 Then '改行コード（エンター）の判断
            Call btn登録_Click(btn登録, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Writes the selected point's planned height (111+k) and drawing point (166+k), then works out
    ''' the side's depths and area (col 159, right 160) as btn再計算 does: depth in mm is existing
    ''' minus (planned - 基層厚 col 153/154 / 1000) when LV基本(2)(18) = "1" (milling), else planned
    ''' minus existing; negatives count 0; each strip adds floor(mean depth) / 1000 × its width
    ''' (col 41+k, right 58+k), rounded to 3 places. Centre and shoulder are not changed here.
    ''' </summary>
    Private Sub btn登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn登録.Click
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim k As Integer = ListView1.SelectedItems(0).Index + 1
        If k = 1 Or k = Ln Then Exit Sub
        ' A non-numeric entry stops at the conversion and leaves the data unchanged.
        On Error GoTo L0
        Dim 計画高 As Single = TextBox1.Text
        TextBox1.Text = Format(計画高, "0.000")
        With fデータ.ListView1.Items(c)
            .SubItems(111 + s + k).Text = TextBox1.Text
            .SubItems(166 + s + k).Text = TextBox1.Text
            Dim 基層厚 As Double = .SubItems(153 + s \ 18).Text
            Dim 深さ(Ln) As Integer
            Dim 面積 As Double = 0
            For p = 1 To Ln
                If fデータ.LV基本.Items(2).SubItems(18).Text = "1" Then
                    深さ(p) = CInt((CSng(.SubItems(5 + s + p).Text) - (CSng(.SubItems(111 + s + p).Text) - 基層厚 / 1000)) * 1000)
                Else
                    深さ(p) = CInt((CSng(.SubItems(111 + s + p).Text) - CSng(.SubItems(5 + s + p).Text)) * 1000)
                End If
                If 深さ(p) < 0 Then 深さ(p) = 0
                If p > 1 Then 面積 += Math.Round(Math.Floor((深さ(p - 1) + 深さ(p)) / 2) / 1000 * CSng(.SubItems(If(s = 0, 40, 57) + p).Text), 3)
            Next
            .SubItems(159 + s \ 18).Text = Format(CSng(面積), "0.000")
        End With
        ListView1.SelectedItems(0).SubItems(3).Text = TextBox1.Text

        '画面の再描画
        fデータ.Panel1.Visible = False
        fデータ.Panel1.Visible = True
        Exit Sub
L0:
        MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
        TextBox1.Focus()
    End Sub

    Private Sub btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click
        Me.Close()
    End Sub

End Class
