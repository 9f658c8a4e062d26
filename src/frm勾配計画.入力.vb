' Builds a per-row editing list from the rows of fデータ.ListView1 and lets the user type a height
' (TextBox1) or a slope value (TextBox3) for each row. Load picks the source columns by the mode
' code "1" to "4" held in LV基本 row 3, column 10. Clicking a row copies its cells into the labels
' and text boxes. Pressing Enter in a text box writes the value back to the row, resets its
' marker, and selects the next row by calling the click handler directly. TextBox1 also writes its
' value into fデータ.ListView1, so the two lists stay in step.
Partial Public Class frm勾配計画
    Inherits System.Windows.Forms.Form

    Private Sub frm勾配計画_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' n is converted implicitly from text, and the loop reads source rows 0 to n-1, so
        ' fデータ.ListView1 must hold at least n rows.
        n = fデータ.LV基本.Items(1).SubItems(1).Text
        For i = 0 To n - 1

            ' Ln and Rn are 1-based offsets into a block of columns: in mode "1" with Ln=3 the
            ' ground value comes from column 6+2=8, and in mode "3" with Rn=3 it comes from column
            ' 24+2=26.
            Ln = CInt(fデータ.ListView1.Items(i).SubItems(156).Text)
            Rn = CInt(fデータ.ListView1.Items(i).SubItems(157).Text)

            ' With a mode code outside "1" to "4", none of these variables is reassigned, so the
            ' row reuses the values already held.
            If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                jiban = fデータ.ListView1.Items(i).SubItems(6 + (Ln - 1)).Text
                keikaku = fデータ.ListView1.Items(i).SubItems(148).Text
                勾配高1 = fデータ.ListView1.Items(i).SubItems(162).Text
                幅計 = fデータ.ListView1.Items(i).SubItems(93).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                jiban = fデータ.ListView1.Items(i).SubItems(6).Text
                keikaku = fデータ.ListView1.Items(i).SubItems(149).Text
                勾配高1 = fデータ.ListView1.Items(i).SubItems(163).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                jiban = fデータ.ListView1.Items(i).SubItems(24 + (Rn - 1)).Text
                keikaku = fデータ.ListView1.Items(i).SubItems(151).Text
                勾配高1 = fデータ.ListView1.Items(i).SubItems(164).Text
                幅計 = fデータ.ListView1.Items(i).SubItems(111).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                jiban = fデータ.ListView1.Items(i).SubItems(24).Text
                keikaku = fデータ.ListView1.Items(i).SubItems(150).Text
                勾配高1 = fデータ.ListView1.Items(i).SubItems(165).Text
            End If

            ' The new row's layout is number, marker, joined columns 1 to 4, keikaku, jiban,
            ' depth, 勾配高1, slope, column 5 and column 155. The labels and text boxes read these by
            ' index, so the order must stay as it is.
            With Me.ListView1.Items.Add(fデータ.ListView1.Items(i).Text) '0,列№
                ' The marker is "∧" when a height exists. Otherwise it is "NP" when the ground is
                ' "0" or empty, and "PH" when the ground has any other value.
                If 勾配高1 = "" Then
                    If jiban = "0" Or jiban = "" Then
                        .SubItems.Add("NP")
                    Else
                        .SubItems.Add("PH")
                    End If
                Else
                    .SubItems.Add("∧")
                End If
                .SubItems.Add(fデータ.ListView1.Items(i).SubItems(1).Text & fデータ.ListView1.Items(i).SubItems(2).Text _
                 & fデータ.ListView1.Items(i).SubItems(3).Text & fデータ.ListView1.Items(i).SubItems(4).Text)
                .SubItems.Add(keikaku)
                .SubItems.Add(jiban)
                ' Depth is the level difference times 1000, rounded to a whole number: planned
                ' 10.250 and ground 10.205 give 45. A row without ground gives 0.
                If jiban = "" Then
                    .SubItems.Add("0")
                Else
                    ' Math.Round with 0 digits rounds halves to even, so 44.5 gives 44 and 45.5
                    ' gives 46.
                    .SubItems.Add(Math.Round(((CSng(keikaku) - CSng(jiban)) * 1000), 0))
                End If
                .SubItems.Add(勾配高1)

                ' These cells are converted implicitly, and Load has no error handler, so an empty
                ' or non-numeric cell in any row stops the load.
                Dim narabi1塗厚 As Double = fデータ.ListView1.Items(i).SubItems(205).Text
                Dim narabi2塗厚 As Double = fデータ.ListView1.Items(i).SubItems(213).Text

                Dim Lkeikaku = CDbl(fデータ.ListView1.Items(i).SubItems(149).Text) + narabi1塗厚
                Dim Rkeikaku = CDbl(fデータ.ListView1.Items(i).SubItems(150).Text) + narabi2塗厚

                ' Slope is (column 149 + column 205 − column 148) / column 93, to one decimal:
                ' 10.300 + 0.050 − 10.200 = 0.150, and 0.150 / 1.5 = 0.1. Both sides are computed
                ' for every row, whatever the mode.
                Dim Lkoubai = Math.Round((Lkeikaku - CDbl(fデータ.ListView1.Items(i).SubItems(148).Text)) / CDbl(fデータ.ListView1.Items(i).SubItems(93).Text), 1)
                Dim Rkoubai = Math.Round((Rkeikaku - CDbl(fデータ.ListView1.Items(i).SubItems(151).Text)) / CDbl(fデータ.ListView1.Items(i).SubItems(111).Text), 1)

                ' Modes "2" and "4" always show a slope of 0.
                If fデータ.LV基本.Items(3).SubItems(10).Text = "2" Or fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                    .SubItems.Add("0")
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                    .SubItems.Add(Lkoubai)
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                    .SubItems.Add(Rkoubai)
                End If
                .SubItems.Add(fデータ.ListView1.Items(i).SubItems(5).Text)
                .SubItems.Add(fデータ.ListView1.Items(i).SubItems(155).Text)

            End With
        Next

        ' Starting with RBkoubai1 means the click handler sends focus to TextBox1.
        RBkoubai1.Checked = True
        TextBox3.Enabled = False

        If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
            RadioButton9.Checked = True
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
            RadioButton10.Checked = True
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
            RadioButton11.Checked = True
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
            RadioButton1.Checked = True
        End If


        ' Only "1" selects RBtubunNASI; any other text, including empty, selects RBtubunARI.
        If fデータ.LV基本.Items(1).SubItems(18).Text = "1" Then
            RBtubunNASI.Checked = True
            RBtubunARI.Checked = False
        Else
            RBtubunNASI.Checked = False
            RBtubunARI.Checked = True
        End If

        ' This needs at least one row; with n = 0, Items(0) throws.
        ListView1.Items(0).Selected = True
        Label1.Text = ListView1.SelectedItems(0).Text

        Label2.Text = ListView1.SelectedItems(0).SubItems(2).Text
        Label3.Text = ListView1.SelectedItems(0).SubItems(3).Text
        Label4.Text = ListView1.SelectedItems(0).SubItems(4).Text
        Label5.Text = ListView1.SelectedItems(0).SubItems(5).Text
        TextBox1.Text = ListView1.SelectedItems(0).SubItems(6).Text
        TextBox3.Text = ListView1.SelectedItems(0).SubItems(7).Text
        TextBox1.Select()
    End Sub
    ''' <summary>
    ''' The KeyPress handlers also call this directly after moving the selection, because setting
    ''' Selected in code does not raise Click.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If ListView1.SelectedItems.Count > 0 Then
            Label1.Text = ListView1.SelectedItems(0).Text

            Label2.Text = ListView1.SelectedItems(0).SubItems(2).Text
            Label3.Text = ListView1.SelectedItems(0).SubItems(3).Text
            Label4.Text = ListView1.SelectedItems(0).SubItems(4).Text
            Label5.Text = ListView1.SelectedItems(0).SubItems(5).Text
            TextBox1.Text = ListView1.SelectedItems(0).SubItems(6).Text
            TextBox3.Text = ListView1.SelectedItems(0).SubItems(7).Text
        End If
        ' With any option other than RBkoubai1, RBkoubai3 or RBkoubai4 checked, focus stays where
        ' it was.
        If RBkoubai1.Checked = True Then
            TextBox1.Focus()
        End If

        If RBkoubai3.Checked = True Or RBkoubai4.Checked = True Then
            TextBox3.Focus()
        End If

    End Sub
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Dim Zni As Integer

        n = fデータ.LV基本.Items(1).SubItems(1).Text
        ' Any failure below, such as a non-numeric entry failing the Single conversion, jumps to
        ' L0 and shows the message; the row is left as far as it got.
        On Error GoTo L0
        ' Only Enter is handled; other keys reach the text box unchanged.
        If AscW(e.KeyChar) = 13 Then '改行コード（エンター）の判断

            If ListView1.SelectedItems.Count > 0 Then
                Zni = ListView1.SelectedItems(0).Index
                If TextBox1.Text = Nothing Or TextBox1.Text = "0" Then
                    ListView1.SelectedItems(0).SubItems(6).Text = ""
                    ' Unlike Load, an empty ground value gives "PH" here, since only "0" counts as
                    ' no ground.
                    If ListView1.SelectedItems(0).SubItems(4).Text = "0" Then
                        ListView1.SelectedItems(0).SubItems(1).Text = "NP"
                    Else
                        ListView1.SelectedItems(0).SubItems(1).Text = "PH"
                    End If
                Else
                    Dim x2 As Single = TextBox1.Text
                    ' The entry is normalised to three decimals, so "10.2" becomes "10.200" in
                    ' both the box and the list.
                    TextBox1.Text = Format(x2, "0.000")
                    ListView1.SelectedItems(0).SubItems(1).Text = "∧"
                    ListView1.SelectedItems(0).SubItems(6).Text = TextBox1.Text
                    '現在の地盤のデータをリストビューにフィードバック

                End If
                ' In the clearing branch TextBox1 still holds "" or "0", and that text is what
                ' goes back to the source. Label1 holds the row number from column 0, so source
                ' row k must carry number k+1.
                If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                    fデータ.ListView1.Items(CInt(Label1.Text) - 1).SubItems(162).Text = TextBox1.Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                    fデータ.ListView1.Items(CInt(Label1.Text) - 1).SubItems(163).Text = TextBox1.Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                    fデータ.ListView1.Items(CInt(Label1.Text) - 1).SubItems(164).Text = TextBox1.Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                    fデータ.ListView1.Items(CInt(Label1.Text) - 1).SubItems(165).Text = TextBox1.Text
                End If

                ' At the last row (index n-1) the selection stays put.
                If Zni <> n - 1 Then
                    ListView1.Items(Zni + 1).Selected = True
                    Call ListView1_Click(ListView1, New System.EventArgs()) 'クリックイベントの発生

                End If
            End If
            TextBox1.Focus()
        End If
        ' This stops the success path from falling into the error message.
        Exit Sub
L0:
        MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
        TextBox1.Focus()


    End Sub
    ''' <summary>
    ''' Works like TextBox1_KeyPress, but stores the text as typed, with no numeric formatting, and
    ''' writes nothing back to fデータ.
    ''' </summary>
    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        Dim Zni As Integer

        n = fデータ.LV基本.Items(1).SubItems(1).Text

        On Error GoTo L0
        If AscW(e.KeyChar) = 13 Then '改行コード（エンター）の判断

            If ListView1.SelectedItems.Count > 0 Then
                Zni = ListView1.SelectedItems(0).Index
                If TextBox3.Text = "" Or TextBox3.Text = "0" Then
                    ListView1.SelectedItems(0).SubItems(7).Text = ""
                    If ListView1.SelectedItems(0).SubItems(4).Text = "0" Then
                        ListView1.SelectedItems(0).SubItems(1).Text = "NP"
                    Else
                        ListView1.SelectedItems(0).SubItems(1).Text = "PH"
                    End If
                Else
                    ListView1.SelectedItems(0).SubItems(7).Text = TextBox3.Text
                    ListView1.SelectedItems(0).SubItems(1).Text = "∧"
                End If
                If Zni <> n - 1 Then
                    ListView1.Items(Zni + 1).Selected = True
                    Call ListView1_Click(ListView1, New System.EventArgs()) 'クリックイベントの発生
                    ' Focus is set again only when moving on; at the last row nothing moves it.
                    TextBox3.Focus()
                End If
            End If

        End If
        Exit Sub
L0:
        MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        TextBox3.Focus()
    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress

        On Error GoTo L0
        If AscW(e.KeyChar) = 13 Then '改行コード（エンター）の判断
            ' Empty text is ignored; otherwise a non-numeric entry fails the conversion and shows
            ' the error message.
            If TextBox4.Text = "" Then Exit Sub

            Dim Tn As Single = CDbl(TextBox4.Text) * 20
        End If
        Exit Sub
L0:
        MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ",
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        TextBox4.Focus()
    End Sub

    '再計算ボタン
    Private Sub btn再計算_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn再計算.MouseEnter
        ' Highlights the recalculate button while the pointer is over it.
        btn再計算.BackColor = Color.FromArgb(180, 220, 255)
    End Sub
    Private Sub btn再計算_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn再計算.MouseLeave
        ' Restores the normal colour when the pointer leaves.
        btn再計算.BackColor = Color.WhiteSmoke
    End Sub

End Class
