' Event handlers for a planning form: they copy per-row values from the ListViews on fデータ into
' this form's ListView1, compute percentage ratios and scaled differences, and tag each row.
' RadioButton11 stores mode "3" in fデータ.LV基本 row 3 column 10, fills columns 3 and 4 (keikaku and
' jiban), and swaps RBkoubai3 for RBkoubai4. The RBkoubai handlers read that mode to pick their
' source columns, and RBkoubai3/4 test columns 3 and 4 before writing column 7. Each row handler
' takes its row count from LV基本 row 1 column 1 and ends with the same NP/PH/∧ tagging rule. The
' RBtubun pair write a flag to LV基本 row 1 column 18 and toggle controls on fMain, and the
' MouseEnter/MouseLeave pairs give hover colours.
Partial Public Class frm勾配計画
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------

    Private Sub RadioButton11_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton11.CheckedChanged

        ' Writes mode "3" into the setting the RBkoubai handlers read to choose source columns, so
        ' after this they take column 164 for column 6, and RBkoubai3/4 take columns 151 and 111
        ' for keikaku and 幅計.
        fデータ.LV基本.Items(3).SubItems(10).Text = "3"

        ' The row count is read as text and converted on assignment; a non-numeric value throws,
        ' and 0 skips the loop entirely.
        n = fデータ.LV基本.Items(1).SubItems(1).Text
        For i = 0 To n - 1

            ' Column 157 selects which column, counting from 24, holds jiban; a value of 0 falls
            ' back to column 24 and forces the column-5 difference to "0".
            Rn = fデータ.ListView1.Items(i).SubItems(157).Text
            keikaku = fデータ.ListView1.Items(i).SubItems(151).Text

            If Rn = 0 Then

                jiban = fデータ.ListView1.Items(i).SubItems(24).Text
                勾配 = 0.0
                ListView1.Items.Item(i).SubItems(5).Text = "0"

            Else

                ' Rn = 1 reads column 24, Rn = 2 reads column 25, and so on.
                jiban = fデータ.ListView1.Items(i).SubItems(24 + (Rn - 1)).Text
                ' With keikaku empty the ratio stays 0; otherwise it is (column 150 − keikaku) /
                ' column 111 × 100 to one decimal, e.g. (10.5 − 10.3) / 4 × 100 = 5.0.
                If keikaku = "" Then
                    勾配 = 0
                Else
                    勾配 = CStr(Math.Round((CSng(fデータ.ListView1.Items(i).SubItems(150).Text) - CSng(keikaku)) / CSng(fデータ.ListView1.Items(i).SubItems(111).Text) * 100, 1))
                End If

                ' Blank or zero inputs write "0" without converting anything; otherwise keikaku −
                ' jiban is scaled by 1000 and rounded to a whole number, e.g. 12.345 − 12.300
                ' gives 45.
                If keikaku = "" Or jiban = "" Or jiban = "0" Then
                    ListView1.Items.Item(i).SubItems(5).Text = "0"
                Else
                    ListView1.Items.Item(i).SubItems(5).Text = Math.Round((CSng(keikaku) - CSng(jiban)) * 1000, 0)
                End If

            End If

            ' RBkoubai3 and RBkoubai4 test these two columns against "0" before filling column 7,
            ' so what is written here decides whether their ratio is shown.
            ListView1.Items(i).SubItems(3).Text = keikaku
            ListView1.Items(i).SubItems(4).Text = jiban

            '勾配
            If RBkoubai1.Checked = True Then

                ' Only RBkoubai1 fills column 6 here, from column 164 to match mode "3"; only
                ' RBkoubai4 fills column 7, with the ratio just computed; the other two choices
                ' blank both columns.
                ListView1.Items(i).SubItems(6).Text = fデータ.ListView1.Items(i).SubItems(164).Text
                ListView1.Items(i).SubItems(7).Text = ""

            ElseIf RBkoubai2.Checked = True Then

                ListView1.Items(i).SubItems(6).Text = ""
                ListView1.Items(i).SubItems(7).Text = ""

            ElseIf RBkoubai3.Checked = True Then

                ListView1.Items(i).SubItems(6).Text = ""
                ListView1.Items(i).SubItems(7).Text = ""


            ElseIf RBkoubai4.Checked = True Then

                ListView1.Items(i).SubItems(6).Text = ""
                ListView1.Items(i).SubItems(7).Text = 勾配
            End If


            ' Tag rule shared by every row handler in this file: column 4 equal to "0" gives NP
            ' whatever column 6 holds; otherwise a blank column 6 gives PH and a filled one gives
            ' ∧. An empty column 4 is not "0", so it never yields NP.
            If ListView1.Items(i).SubItems(6).Text = "" Then

                If ListView1.Items(i).SubItems(4).Text = "0" Then
                    ListView1.Items(i).SubItems(1).Text = "NP"
                Else
                    ListView1.Items(i).SubItems(1).Text = "PH"
                End If

            Else
                If ListView1.Items(i).SubItems(4).Text = "0" Then
                    ListView1.Items(i).SubItems(1).Text = "NP"
                Else
                    ListView1.Items(i).SubItems(1).Text = "∧"
                End If
            End If

        Next

        ' The RBkoubai handlers act only while their button is visible, so hiding RBkoubai3 stops
        ' its recomputation and leaves RBkoubai4 as the choice that computes column 7.
        RBkoubai3.Visible = False
        RBkoubai4.Visible = True

    End Sub

    ''' <summary>
    ''' Copies the current mode's column-6 value onto every row, clears column 7, retags, and
    ''' enables only TextBox1. CheckedChanged also fires when the button is cleared, and the body
    ''' does not test Checked, so the rows are rewritten then too.
    ''' </summary>
    Private Sub RBkoubai1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBkoubai1.CheckedChanged

        n = fデータ.LV基本.Items(1).SubItems(1).Text

        If RBkoubai1.Visible = True Then
            For i = 0 To n - 1

                ' Modes "1" to "4" pick columns 162 to 165; any other mode leaves 勾配高1 holding
                ' whatever it held before, e.g. the previous row's value.
                If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(162).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(163).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(164).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(165).Text
                End If

                ListView1.Items(i).SubItems(6).Text = 勾配高1
                ListView1.Items(i).SubItems(7).Text = ""

                If ListView1.Items(i).SubItems(6).Text = "" Then

                    If ListView1.Items(i).SubItems(4).Text = "0" Then
                        ListView1.Items(i).SubItems(1).Text = "NP"
                    Else
                        ListView1.Items(i).SubItems(1).Text = "PH"
                    End If

                Else
                    If ListView1.Items(i).SubItems(4).Text = "0" Then
                        ListView1.Items(i).SubItems(1).Text = "NP"
                    Else
                        ListView1.Items(i).SubItems(1).Text = "∧"
                    End If
                End If

            Next

            ' Input state for this choice: TextBox1 enabled, TextBox3, TextBox4 and btn横断一括
            ' disabled, Label10 shown active and Label11 greyed.
            TextBox1.Enabled = True
            TextBox3.Enabled = False
            TextBox4.Enabled = False
            btn横断一括.Enabled = False

            Label10.ForeColor = System.Drawing.Color.Black
            Label11.ForeColor = System.Drawing.Color.Gray

        End If

    End Sub

    ''' <summary>
    ''' Hover highlight; the matching MouseLeave handler restores the resting colour 172,255,255.
    ''' </summary>
    Private Sub RBkoubai1_MouseEnter(sender As Object, e As System.EventArgs) Handles RBkoubai1.MouseEnter
        RBkoubai1.BackColor = System.Drawing.Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub RBkoubai1_MouseLeave(sender As Object, e As System.EventArgs) Handles RBkoubai1.MouseLeave
        RBkoubai1.BackColor = System.Drawing.Color.FromArgb(172, 255, 255)
    End Sub

    ''' <summary>
    ''' Same row rewrite as RBkoubai1, with the same mode-to-column mapping, but it leaves every
    ''' input box and the bulk button disabled and greys both labels.
    ''' </summary>
    Private Sub RBkoubai2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBkoubai2.CheckedChanged

        n = fデータ.LV基本.Items(1).SubItems(1).Text

        If RBkoubai2.Visible = True Then
            For i = 0 To n - 1

                If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(162).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(163).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(164).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(165).Text
                End If

                ListView1.Items(i).SubItems(6).Text = 勾配高1
                ListView1.Items(i).SubItems(7).Text = ""

                If ListView1.Items(i).SubItems(6).Text = "" Then

                    If ListView1.Items(i).SubItems(4).Text = "0" Then
                        ListView1.Items(i).SubItems(1).Text = "NP"
                    Else
                        ListView1.Items(i).SubItems(1).Text = "PH"
                    End If

                Else
                    If ListView1.Items(i).SubItems(4).Text = "0" Then
                        ListView1.Items(i).SubItems(1).Text = "NP"
                    Else
                        ListView1.Items(i).SubItems(1).Text = "∧"
                    End If
                End If

            Next

            TextBox1.Enabled = False
            TextBox3.Enabled = False
            TextBox4.Enabled = False
            btn横断一括.Enabled = False

            Label10.ForeColor = System.Drawing.Color.Gray
            Label11.ForeColor = System.Drawing.Color.Gray

        End If

    End Sub

    Private Sub RBkoubai2_MouseEnter(sender As Object, e As System.EventArgs) Handles RBkoubai2.MouseEnter
        RBkoubai2.BackColor = System.Drawing.Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub RBkoubai2_MouseLeave(sender As Object, e As System.EventArgs) Handles RBkoubai2.MouseLeave
        RBkoubai2.BackColor = System.Drawing.Color.FromArgb(172, 255, 255)
    End Sub

    ''' <summary>
    ''' Computes a ratio per row from column 149 plus column 205, formats it to the digit count set
    ''' in fデータ.ListView2 row 12, and writes it to column 7 next to the mode's column-6 value. It
    ''' then enables TextBox3, TextBox4 and btn横断一括.
    ''' </summary>
    Private Sub RBkoubai3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBkoubai3.CheckedChanged

        n = fデータ.LV基本.Items(1).SubItems(1).Text

        If RBkoubai3.Visible = True Then

            Dim 勾配値 As Double
            Dim catch計 As Double
            Dim 丸め桁 As Integer

            Dim 勾配値r As String
            Dim 勾配値rs As Single
            Dim 勾配値rt As Single
            Dim 勾配値ru As Single
            Dim 勾配値rv As Single

            For i = 0 To n - 1

                ' Only modes "1" and "3" set keikaku and 幅計 (columns 148/93 or 151/111); under "2"
                ' or "4" both keep their earlier values, which may come from the previous row or
                ' from RadioButton11.
                If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                    keikaku = fデータ.ListView1.Items(i).SubItems(148).Text
                    幅計 = fデータ.ListView1.Items(i).SubItems(93).Text
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(162).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(163).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                    keikaku = fデータ.ListView1.Items(i).SubItems(151).Text
                    幅計 = fデータ.ListView1.Items(i).SubItems(111).Text
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(164).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(165).Text
                End If

                ' Adding the column-149 text to catch計 is a numeric addition, because one operand
                ' is a Double. For example, 10.2 + 0.05 = 10.25, and with keikaku 10.0 and 幅計 3
                ' the ratio is 0.25 / 3 × 100 ≈ 8.333.
                catch計 = fデータ.ListView1.Items(i).SubItems(205).Text
                勾配値 = fデータ.ListView1.Items(i).SubItems(149).Text + catch計

                勾配値r = Math.Round((勾配値 - CSng(keikaku)) / CSng(幅計) * 100, 3)  '有効桁数３

                丸め桁 = fデータ.ListView2.Items(12).SubItems(1).Text

                ' 丸め桁 values 0 to 3 reformat the three-decimal value through a Single with that
                ' many fixed decimals, so 8.333 becomes "8", "8.3", "8.33" or "8.333". Any other
                ' setting keeps the Round output as text, which drops trailing zeros (5 stays
                ' "5").
                If 丸め桁 = 0 Then
                    勾配値rs = 勾配値r
                    勾配値r = Format(勾配値rs, "0")
                ElseIf 丸め桁 = 1 Then
                    勾配値rt = 勾配値r
                    勾配値r = Format(勾配値rt, "0.0")
                ElseIf 丸め桁 = 2 Then
                    勾配値ru = 勾配値r
                    勾配値r = Format(勾配値ru, "0.00")
                ElseIf 丸め桁 = 3 Then
                    勾配値rv = 勾配値r
                    勾配値r = Format(勾配値rv, "0.000")
                End If


                ListView1.Items(i).SubItems(6).Text = 勾配高1

                ' A "0" in column 3 or 4, as RadioButton11 writes, forces column 7 to "0". The
                ' ratio above is still computed first, so a blank keikaku or 幅計 makes the
                ' conversion throw even for such rows.
                If ListView1.Items(i).SubItems(3).Text = "0" Or ListView1.Items(i).SubItems(4).Text = "0" Then
                    ListView1.Items(i).SubItems(7).Text = "0"
                Else
                    ListView1.Items(i).SubItems(7).Text = 勾配値r
                End If

                If ListView1.Items(i).SubItems(6).Text = "" Then

                    If ListView1.Items(i).SubItems(4).Text = "0" Then
                        ListView1.Items(i).SubItems(1).Text = "NP"
                    Else
                        ListView1.Items(i).SubItems(1).Text = "PH"
                    End If

                Else
                    If ListView1.Items(i).SubItems(4).Text = "0" Then
                        ListView1.Items(i).SubItems(1).Text = "NP"
                    Else
                        ListView1.Items(i).SubItems(1).Text = "∧"
                    End If
                End If

            Next

            ' Enables TextBox3, TextBox4 and btn横断一括 and greys Label10, the reverse of RBkoubai1's
            ' input state.
            TextBox1.Enabled = False
            TextBox3.Enabled = True
            TextBox4.Enabled = True
            btn横断一括.Enabled = True

            Label10.ForeColor = System.Drawing.Color.Gray
            Label11.ForeColor = System.Drawing.Color.Black

        End If

    End Sub

    Private Sub RBkoubai3_MouseEnter(sender As Object, e As System.EventArgs) Handles RBkoubai3.MouseEnter
        RBkoubai3.BackColor = System.Drawing.Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub RBkoubai3_MouseLeave(sender As Object, e As System.EventArgs) Handles RBkoubai3.MouseLeave
        RBkoubai3.BackColor = System.Drawing.Color.FromArgb(172, 255, 255)
    End Sub

    ''' <summary>
    ''' Matches RBkoubai3 step for step except for the ratio's source columns; this is the choice
    ''' RadioButton11 leaves visible.
    ''' </summary>
    Private Sub RBkoubai4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBkoubai4.CheckedChanged

        n = fデータ.LV基本.Items(1).SubItems(1).Text

        If RBkoubai4.Visible = True Then

            Dim 勾配値 As Double
            Dim catch計 As Double

            Dim 丸め桁 As Integer

            Dim 勾配値r As String
            Dim 勾配値rs As Single
            Dim 勾配値rt As Single
            Dim 勾配値ru As Single
            Dim 勾配値rv As Single

            For i = 0 To n - 1


                If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                    keikaku = fデータ.ListView1.Items(i).SubItems(148).Text
                    幅計 = fデータ.ListView1.Items(i).SubItems(93).Text
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(162).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(163).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                    keikaku = fデータ.ListView1.Items(i).SubItems(151).Text
                    幅計 = fデータ.ListView1.Items(i).SubItems(111).Text
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(164).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                    勾配高1 = fデータ.ListView1.Items(i).SubItems(165).Text
                End If


                ' Uses column 150 plus column 213 instead of RBkoubai3's pair of 149 and 205.
                ' Column 150 is also the numerator RadioButton11 uses for its one-decimal ratio.
                catch計 = fデータ.ListView1.Items(i).SubItems(213).Text
                勾配値 = fデータ.ListView1.Items(i).SubItems(150).Text + catch計
                勾配値r = Math.Round((勾配値 - CSng(keikaku)) / CSng(幅計) * 100, 3)  '有効桁数３

                丸め桁 = fデータ.ListView2.Items(12).SubItems(1).Text

                If 丸め桁 = 0 Then
                    勾配値rs = 勾配値r
                    勾配値r = Format(勾配値rs, "0")
                ElseIf 丸め桁 = 1 Then
                    勾配値rt = 勾配値r
                    勾配値r = Format(勾配値rt, "0.0")
                ElseIf 丸め桁 = 2 Then
                    勾配値ru = 勾配値r
                    勾配値r = Format(勾配値ru, "0.00")
                ElseIf 丸め桁 = 3 Then
                    勾配値rv = 勾配値r
                    勾配値r = Format(勾配値rv, "0.000")
                End If

                ListView1.Items(i).SubItems(6).Text = 勾配高1

                If ListView1.Items(i).SubItems(3).Text = "0" Or ListView1.Items(i).SubItems(4).Text = "0" Then
                    ListView1.Items(i).SubItems(7).Text = "0"
                Else
                    ListView1.Items(i).SubItems(7).Text = 勾配値r
                End If

                If ListView1.Items(i).SubItems(6).Text = "" Then

                    If ListView1.Items(i).SubItems(4).Text = "0" Then
                        ListView1.Items(i).SubItems(1).Text = "NP"
                    Else
                        ListView1.Items(i).SubItems(1).Text = "PH"
                    End If

                Else
                    If ListView1.Items(i).SubItems(4).Text = "0" Then
                        ListView1.Items(i).SubItems(1).Text = "NP"
                    Else
                        ListView1.Items(i).SubItems(1).Text = "∧"
                    End If
                End If

            Next

            TextBox1.Enabled = False
            TextBox3.Enabled = True
            TextBox4.Enabled = True
            btn横断一括.Enabled = True

            Label10.ForeColor = System.Drawing.Color.Gray
            Label11.ForeColor = System.Drawing.Color.Black

        End If

    End Sub

    Private Sub RBkoubai4_MouseEnter(sender As Object, e As System.EventArgs) Handles RBkoubai4.MouseEnter
        RBkoubai4.BackColor = System.Drawing.Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub RBkoubai4_MouseLeave(sender As Object, e As System.EventArgs) Handles RBkoubai4.MouseLeave
        RBkoubai4.BackColor = System.Drawing.Color.FromArgb(172, 255, 255)
    End Sub

    ''' <summary>
    ''' Sets flag "2" in LV基本 row 1 column 18 together with the matching controls: RadioButton1
    ''' shown, RadioButton10 relabelled "LC", and both fMain.RBtnLC and fMain.RBtnRC visible.
    ''' </summary>
    Private Sub RBtubunARI_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBtubunARI.CheckedChanged

        RadioButton1.Visible = True
        RadioButton10.Text = "LC"
        fデータ.LV基本.Items(1).SubItems(18).Text = "2"

        fMain.RBtnLC.Visible = True
        fMain.RBtnRC.Visible = True

    End Sub

    ''' <summary>
    ''' Counterpart of RBtubunARI: writes flag "1", hides RadioButton1 and fMain.RBtnRC, and keeps
    ''' RBtnLC visible. Neither handler tests Checked, so each also runs when its own button is
    ''' cleared.
    ''' </summary>
    Private Sub RBtubunNASI_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBtubunNASI.CheckedChanged

        RadioButton1.Visible = False
        RadioButton10.Text = " C"
        fデータ.LV基本.Items(1).SubItems(18).Text = "1"

        fMain.RBtnLC.Visible = True
        fMain.RBtnRC.Visible = False

    End Sub

    Private Sub RBtubunARI_MouseEnter(sender As Object, e As System.EventArgs) Handles RBtubunARI.MouseEnter
        RBtubunARI.BackColor = System.Drawing.Color.FromArgb(180, 220, 255)
    End Sub

    ''' <summary>
    ''' Unlike the RBkoubai buttons, the RBtubun pair return to Silver when the pointer leaves.
    ''' </summary>
    Private Sub RBtubunARI_MouseLeave(sender As Object, e As System.EventArgs) Handles RBtubunARI.MouseLeave
        RBtubunARI.BackColor = System.Drawing.Color.Silver
    End Sub

    Private Sub RBtubunNASI_MouseEnter(sender As Object, e As System.EventArgs) Handles RBtubunNASI.MouseEnter
        RBtubunNASI.BackColor = System.Drawing.Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub RBtubunNASI_MouseLeave(sender As Object, e As System.EventArgs) Handles RBtubunNASI.MouseLeave
        RBtubunNASI.BackColor = System.Drawing.Color.Silver
    End Sub

    ''' <summary>
    ''' Same hover colour as the other buttons; leaving restores WhiteSmoke.
    ''' </summary>
    Private Sub btn閉じる_MouseEnter(sender As Object, e As System.EventArgs) Handles btn閉じる.MouseEnter
        btn閉じる.BackColor = System.Drawing.Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub btn閉じる_MouseLeave(sender As Object, e As System.EventArgs) Handles btn閉じる.MouseLeave
        btn閉じる.BackColor = System.Drawing.Color.WhiteSmoke
    End Sub

End Class
