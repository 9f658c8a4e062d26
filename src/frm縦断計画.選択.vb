' Event handlers on frm縦断計画 copy the user's option choices into fixed cells of ListView rows held
' by fデータ (LV基本 item 3 and ListView2 item 10), where the settings are kept, and give buttons a
' hover colour. Each of five columns has a G/M pair of radio buttons. G stores code "1" with the
' font name "ＭＳ ゴシック", and M stores "2" with "ＭＳ 明朝". The code for column n goes in subitem n and
' the font in subitem n+5. The 一括 controls push one choice to all per-column controls. Closing the
' form toggles fデータ.Panel4 so it shows the updated values.
Partial Public Class frm縦断計画
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes "2" into subitem 11 of LV基本 item 3 and enables TextBox28. The handler does not test
    ''' Checked, so the same write and enable happen when RadioButton8 becomes unchecked. Nothing in
    ''' this handler disables TextBox28 again.
    ''' </summary>
    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        fデータ.LV基本.Items(3).SubItems(11).Text = "2"
        TextBox28.Enabled = True
    End Sub

    ''' <summary>
    ''' Hover feedback: entering paints the button light blue (180,220,255), and leaving paints a
    ''' fixed light green. Leaving does not restore the earlier colour, so the green must match the
    ''' designer background or the button changes colour after its first hover.
    ''' </summary>
    Private Sub RadioButton9_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.MouseEnter
        RadioButton9.BackColor = Color.FromArgb(180, 220, 255)
    End Sub
    Private Sub RadioButton9_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.MouseLeave
        RadioButton9.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    ''' <summary>
    ''' RadioButton9, 10, 11 and 1 share subitem 10 of LV基本 item 3 and write "1", "2", "3" and "4"
    ''' into it. None of these handlers tests Checked, so both the button being cleared and the one
    ''' being set write the cell. The value that remains is from whichever event fires last.
    ''' </summary>
    Private Sub RadioButton9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged
        fデータ.LV基本.Items(3).SubItems(10).Text = "1"
    End Sub

    Private Sub RadioButton10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.MouseEnter
        RadioButton10.BackColor = Color.FromArgb(180, 220, 255)
    End Sub
    Private Sub RadioButton10_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.MouseLeave
        RadioButton10.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    ''' <summary>
    ''' Stores "2" in the same cell RadioButton9 uses.
    ''' </summary>
    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        fデータ.LV基本.Items(3).SubItems(10).Text = "2"
    End Sub

    Private Sub RadioButton11_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.MouseEnter
        RadioButton11.BackColor = Color.FromArgb(180, 220, 255)
    End Sub
    Private Sub RadioButton11_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.MouseLeave
        RadioButton11.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    ''' <summary>
    ''' Stores "3" in the shared cell subitem 10.
    ''' </summary>
    Private Sub RadioButton11_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        fデータ.LV基本.Items(3).SubItems(10).Text = "3"
    End Sub

    Private Sub RadioButton1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.MouseEnter
        RadioButton1.BackColor = Color.FromArgb(180, 220, 255)
    End Sub
    Private Sub RadioButton1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.MouseLeave
        RadioButton1.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    ''' <summary>
    ''' Stores "4" in the shared cell subitem 10, the last of the four codes.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        fデータ.LV基本.Items(3).SubItems(10).Text = "4"
    End Sub

    ''' <summary>
    ''' Column 1: code in subitem 1, font name in subitem 6. Checked gives "1"/ゴシック, and cleared
    ''' gives "2"/明朝. RB縦断M1 writes the mirror image, so when the pair swaps, both handlers leave
    ''' the same result in either order. For example, checking M1 clears G1, which writes "2"/明朝,
    ''' and M1's handler then writes "2"/明朝 again.
    ''' </summary>
    Private Sub RB縦断G1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB縦断G1.CheckedChanged
        If RB縦断G1.Checked = True Then
            fデータ.ListView2.Items(10).SubItems(1).Text = "1"
            fデータ.ListView2.Items(10).SubItems(6).Text = "ＭＳ ゴシック"

        Else
            fデータ.ListView2.Items(10).SubItems(1).Text = "2"
            fデータ.ListView2.Items(10).SubItems(6).Text = "ＭＳ 明朝"

        End If
    End Sub

    ''' <summary>
    ''' Mirror of RB縦断G1 for the same cells (subitems 1 and 6). Being checked means 明朝, and being
    ''' cleared falls back to ゴシック.
    ''' </summary>
    Private Sub RB縦断M1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB縦断M1.CheckedChanged
        If RB縦断M1.Checked = True Then
            fデータ.ListView2.Items(10).SubItems(1).Text = "2"
            fデータ.ListView2.Items(10).SubItems(6).Text = "ＭＳ 明朝"
        Else
            fデータ.ListView2.Items(10).SubItems(1).Text = "1"
            fデータ.ListView2.Items(10).SubItems(6).Text = "ＭＳ ゴシック"
        End If
    End Sub

    ''' <summary>
    ''' Column 2 uses subitem 2 for the code and subitem 7 for the font, following the n and n+5
    ''' layout.
    ''' </summary>
    Private Sub RB縦断G2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB縦断G2.CheckedChanged
        If RB縦断G2.Checked = True Then
            fデータ.ListView2.Items(10).SubItems(2).Text = "1"
            fデータ.ListView2.Items(10).SubItems(7).Text = "ＭＳ ゴシック"
        Else
            fデータ.ListView2.Items(10).SubItems(2).Text = "2"
            fデータ.ListView2.Items(10).SubItems(7).Text = "ＭＳ 明朝"
        End If
    End Sub

    ''' <summary>
    ''' Partner of RB縦断G2. It writes the opposite branch values to subitems 2 and 7, so the pair
    ''' always agrees.
    ''' </summary>
    Private Sub RB縦断M2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB縦断M2.CheckedChanged
        If RB縦断M2.Checked = True Then
            fデータ.ListView2.Items(10).SubItems(2).Text = "2"
            fデータ.ListView2.Items(10).SubItems(7).Text = "ＭＳ 明朝"
        Else
            fデータ.ListView2.Items(10).SubItems(2).Text = "1"
            fデータ.ListView2.Items(10).SubItems(7).Text = "ＭＳ ゴシック"
        End If
    End Sub

    ''' <summary>
    ''' Column 3: subitems 3 and 8.
    ''' </summary>
    Private Sub RB縦断G3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB縦断G3.CheckedChanged
        If RB縦断G3.Checked = True Then
            fデータ.ListView2.Items(10).SubItems(3).Text = "1"
            fデータ.ListView2.Items(10).SubItems(8).Text = "ＭＳ ゴシック"
        Else
            fデータ.ListView2.Items(10).SubItems(3).Text = "2"
            fデータ.ListView2.Items(10).SubItems(8).Text = "ＭＳ 明朝"
        End If
    End Sub

    ''' <summary>
    ''' Partner of RB縦断G3 on subitems 3 and 8.
    ''' </summary>
    Private Sub RB縦断M3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB縦断M3.CheckedChanged
        If RB縦断M3.Checked = True Then
            fデータ.ListView2.Items(10).SubItems(3).Text = "2"
            fデータ.ListView2.Items(10).SubItems(8).Text = "ＭＳ 明朝"
        Else
            fデータ.ListView2.Items(10).SubItems(3).Text = "1"
            fデータ.ListView2.Items(10).SubItems(8).Text = "ＭＳ ゴシック"
        End If
    End Sub

    ''' <summary>
    ''' Column 4: subitems 4 and 9.
    ''' </summary>
    Private Sub RB縦断G4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB縦断G4.CheckedChanged
        If RB縦断G4.Checked = True Then
            fデータ.ListView2.Items(10).SubItems(4).Text = "1"
            fデータ.ListView2.Items(10).SubItems(9).Text = "ＭＳ ゴシック"
        Else
            fデータ.ListView2.Items(10).SubItems(4).Text = "2"
            fデータ.ListView2.Items(10).SubItems(9).Text = "ＭＳ 明朝"
        End If
    End Sub

    ''' <summary>
    ''' Partner of RB縦断G4 on subitems 4 and 9.
    ''' </summary>
    Private Sub RB縦断M4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB縦断M4.CheckedChanged
        If RB縦断M4.Checked = True Then
            fデータ.ListView2.Items(10).SubItems(4).Text = "2"
            fデータ.ListView2.Items(10).SubItems(9).Text = "ＭＳ 明朝"
        Else
            fデータ.ListView2.Items(10).SubItems(4).Text = "1"
            fデータ.ListView2.Items(10).SubItems(9).Text = "ＭＳ ゴシック"
        End If
    End Sub

    ''' <summary>
    ''' Column 5: subitems 5 and 10. This is the last column, so subitem 10 is the highest font cell
    ''' the G/M handlers touch.
    ''' </summary>
    Private Sub RB縦断G5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB縦断G5.CheckedChanged
        If RB縦断G5.Checked = True Then
            fデータ.ListView2.Items(10).SubItems(5).Text = "1"
            fデータ.ListView2.Items(10).SubItems(10).Text = "ＭＳ ゴシック"
        Else
            fデータ.ListView2.Items(10).SubItems(5).Text = "2"
            fデータ.ListView2.Items(10).SubItems(10).Text = "ＭＳ 明朝"
        End If
    End Sub

    ''' <summary>
    ''' Partner of RB縦断G5 on subitems 5 and 10.
    ''' </summary>
    Private Sub RB縦断M5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB縦断M5.CheckedChanged
        If RB縦断M5.Checked = True Then
            fデータ.ListView2.Items(10).SubItems(5).Text = "2"
            fデータ.ListView2.Items(10).SubItems(10).Text = "ＭＳ 明朝"
        Else
            fデータ.ListView2.Items(10).SubItems(5).Text = "1"
            fデータ.ListView2.Items(10).SubItems(10).Text = "ＭＳ ゴシック"
        End If
    End Sub

    ''' <summary>
    ''' Hover colour for the close button. Leaving restores WhiteSmoke, not the earlier colour.
    ''' </summary>
    Private Sub btn閉じる_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.MouseEnter
        btn閉じる.BackColor = Color.FromArgb(180, 220, 255)
    End Sub
    Private Sub btn閉じる_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.MouseLeave
        btn閉じる.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Hiding and then showing Panel4 on fデータ makes the panel and its child controls be shown
    ''' afresh, so they appear with the values just written. This runs before Me.Close, while this
    ''' form still exists.
    ''' </summary>
    Private Sub btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click


        fデータ.Panel4.Visible = False
        fデータ.Panel4.Visible = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the batch text-colour selection into the five per-column combo boxes. Only the combo
    ''' texts change here, and no ListView cell is written directly.
    ''' </summary>
    Private Sub CB縦断文字色一括_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB縦断文字色一括.SelectedIndexChanged
        CB縦断文字色1.Text = CB縦断文字色一括.Text
        CB縦断文字色2.Text = CB縦断文字色一括.Text
        CB縦断文字色3.Text = CB縦断文字色一括.Text
        CB縦断文字色4.Text = CB縦断文字色一括.Text
        CB縦断文字色5.Text = CB縦断文字色一括.Text

    End Sub

    ''' <summary>
    ''' Batch G choice. Setting RB縦断G1–G5 runs each column handler, which already writes its cells.
    ''' The explicit writes that follow repeat the same values, so the whole row ends with "1"/ゴシック
    ''' (or "2"/明朝) either way. All five G buttons can stay checked together only if each sits in
    ''' its own container with its M partner. Otherwise WinForms radio grouping would clear all but
    ''' one.
    ''' </summary>
    Private Sub RB縦断G一括_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB縦断G一括.CheckedChanged
        If RB縦断G一括.Checked = True Then
            RB縦断G1.Checked = True
            RB縦断G2.Checked = True
            RB縦断G3.Checked = True
            RB縦断G4.Checked = True
            RB縦断G5.Checked = True

            fデータ.ListView2.Items(10).SubItems(1).Text = "1"
            fデータ.ListView2.Items(10).SubItems(2).Text = "1"
            fデータ.ListView2.Items(10).SubItems(3).Text = "1"
            fデータ.ListView2.Items(10).SubItems(4).Text = "1"
            fデータ.ListView2.Items(10).SubItems(5).Text = "1"
            fデータ.ListView2.Items(10).SubItems(6).Text = "ＭＳ ゴシック"
            fデータ.ListView2.Items(10).SubItems(7).Text = "ＭＳ ゴシック"
            fデータ.ListView2.Items(10).SubItems(8).Text = "ＭＳ ゴシック"
            fデータ.ListView2.Items(10).SubItems(9).Text = "ＭＳ ゴシック"
            fデータ.ListView2.Items(10).SubItems(10).Text = "ＭＳ ゴシック"


        Else
            ' Clearing a radio button does not check its partner. After this branch, a column can
            ' show neither G nor M checked while the row still holds "2"/明朝.
            RB縦断G1.Checked = False
            RB縦断G2.Checked = False
            RB縦断G3.Checked = False
            RB縦断G4.Checked = False
            RB縦断G5.Checked = False

            fデータ.ListView2.Items(10).SubItems(1).Text = "2"
            fデータ.ListView2.Items(10).SubItems(2).Text = "2"
            fデータ.ListView2.Items(10).SubItems(3).Text = "2"
            fデータ.ListView2.Items(10).SubItems(4).Text = "2"
            fデータ.ListView2.Items(10).SubItems(5).Text = "2"
            fデータ.ListView2.Items(10).SubItems(6).Text = "ＭＳ 明朝"
            fデータ.ListView2.Items(10).SubItems(7).Text = "ＭＳ 明朝"
            fデータ.ListView2.Items(10).SubItems(8).Text = "ＭＳ 明朝"
            fデータ.ListView2.Items(10).SubItems(9).Text = "ＭＳ 明朝"
            fデータ.ListView2.Items(10).SubItems(10).Text = "ＭＳ 明朝"



        End If
    End Sub

    ''' <summary>
    ''' Batch M choice, the mirror of RB縦断G一括. If the two batch buttons form a group, checking this
    ''' one clears RB縦断G一括. Its else branch writes "2"/明朝, which is the same as this branch, so the
    ''' final row values do not depend on the order of events.
    ''' </summary>
    Private Sub RB縦断M一括_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB縦断M一括.CheckedChanged
        If RB縦断M一括.Checked = True Then
            RB縦断M1.Checked = True
            RB縦断M2.Checked = True
            RB縦断M3.Checked = True
            RB縦断M4.Checked = True
            RB縦断M5.Checked = True

            fデータ.ListView2.Items(10).SubItems(1).Text = "2"
            fデータ.ListView2.Items(10).SubItems(2).Text = "2"
            fデータ.ListView2.Items(10).SubItems(3).Text = "2"
            fデータ.ListView2.Items(10).SubItems(4).Text = "2"
            fデータ.ListView2.Items(10).SubItems(5).Text = "2"
            fデータ.ListView2.Items(10).SubItems(6).Text = "ＭＳ 明朝"
            fデータ.ListView2.Items(10).SubItems(7).Text = "ＭＳ 明朝"
            fデータ.ListView2.Items(10).SubItems(8).Text = "ＭＳ 明朝"
            fデータ.ListView2.Items(10).SubItems(9).Text = "ＭＳ 明朝"
            fデータ.ListView2.Items(10).SubItems(10).Text = "ＭＳ 明朝"
        Else
            ' As with the G batch, clearing M1–M5 checks no G button. The row is set to "1"/ゴシック
            ' while the column buttons may all appear unselected.
            RB縦断M1.Checked = False
            RB縦断M2.Checked = False
            RB縦断M3.Checked = False
            RB縦断M4.Checked = False
            RB縦断M5.Checked = False

            fデータ.ListView2.Items(10).SubItems(1).Text = "1"
            fデータ.ListView2.Items(10).SubItems(2).Text = "1"
            fデータ.ListView2.Items(10).SubItems(3).Text = "1"
            fデータ.ListView2.Items(10).SubItems(4).Text = "1"
            fデータ.ListView2.Items(10).SubItems(5).Text = "1"
            fデータ.ListView2.Items(10).SubItems(6).Text = "ＭＳ ゴシック"
            fデータ.ListView2.Items(10).SubItems(7).Text = "ＭＳ ゴシック"
            fデータ.ListView2.Items(10).SubItems(8).Text = "ＭＳ ゴシック"
            fデータ.ListView2.Items(10).SubItems(9).Text = "ＭＳ ゴシック"
            fデータ.ListView2.Items(10).SubItems(10).Text = "ＭＳ ゴシック"

        End If
    End Sub

    ''' <summary>
    ''' Copies the batch line-colour choice into all eight line-colour combo boxes. This is three
    ''' more than the text-colour batch covers.
    ''' </summary>
    Private Sub CB縦断線色一括_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB縦断線色一括.SelectedIndexChanged
        CB縦断線色1.Text = CB縦断線色一括.Text
        CB縦断線色2.Text = CB縦断線色一括.Text
        CB縦断線色3.Text = CB縦断線色一括.Text
        CB縦断線色4.Text = CB縦断線色一括.Text
        CB縦断線色5.Text = CB縦断線色一括.Text
        CB縦断線色6.Text = CB縦断線色一括.Text
        CB縦断線色7.Text = CB縦断線色一括.Text
        CB縦断線色8.Text = CB縦断線色一括.Text
    End Sub

    ''' <summary>
    ''' CheckBox2 uses the same hover blue. Leaving sets Gray, a different resting colour from
    ''' CheckBox3–5.
    ''' </summary>
    Private Sub CheckBox2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.MouseEnter
        CheckBox2.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub CheckBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.MouseLeave
        CheckBox2.BackColor = Color.Gray
    End Sub

    ''' <summary>
    ''' CheckBox3, 4 and 5 rest at lavender (192,192,255). Each MouseLeave must keep that value to
    ''' match their designer background.
    ''' </summary>
    Private Sub CheckBox3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.MouseEnter
        CheckBox3.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub CheckBox3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.MouseLeave
        CheckBox3.BackColor = Color.FromArgb(192, 192, 255)
    End Sub

    Private Sub CheckBox4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.MouseEnter
        CheckBox4.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub CheckBox4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.MouseLeave
        CheckBox4.BackColor = Color.FromArgb(192, 192, 255)
    End Sub

    Private Sub CheckBox5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.MouseEnter
        CheckBox5.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub CheckBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.MouseLeave
        CheckBox5.BackColor = Color.FromArgb(192, 192, 255)
    End Sub
End Class
