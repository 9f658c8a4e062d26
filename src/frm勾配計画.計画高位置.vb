' Runs a dialog that copies planned heights and slopes from the rows of fデータ.ListView1 into this
' form's ListView1, and writes edits back. A mode code from "1" to "4" is kept as text in
' fデータ.LV基本 row 3, column 10. It picks the planned-height column (148, 149, 151 or 150) and the
' note column (162, 163, 164 or 165) that each row uses. The radio handlers set the code and
' rebuild local columns 1 and 3 to 7; the delete handler reads the code back to choose what to
' clear. Every loop takes its row count from LV基本 row 1, column 1 and indexes both ListViews up to
' that count less one. n, i and, in the radio handlers, keikaku, jiban, Ln and 勾配 are not declared
' inside these methods, so they hold whatever value the last handler left.
Partial Public Class frm勾配計画
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each button and radio button here uses the same hover pair: a light blue back colour on
    ''' enter, and its resting colour restored on leave.
    ''' </summary>
    Private Sub btn再表示_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn再表示.MouseEnter
        btn再表示.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub btn再表示_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn再表示.MouseLeave
        btn再表示.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Turning fデータ.Panel6 off and then on again makes its Visible state change twice, so any
    ''' handler or redraw tied to that change runs before this dialog closes.
    ''' </summary>
    Private Sub btn再表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn再表示.Click
        fデータ.Panel6.Visible = False
        fデータ.Panel6.Visible = True
        Me.Close()
    End Sub

    Private Sub btn横断一括_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn横断一括.MouseEnter
        btn横断一括.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub btn横断一括_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn横断一括.MouseLeave
        btn横断一括.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub btn横断一括_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn横断一括.Click
        ' The row count is stored as text and converted implicitly, so a non-numeric value throws
        ' here. A count of 0 skips the loop.
        n = fデータ.LV基本.Items(1).SubItems(1).Text

        For i = 0 To n - 1
            ' Column 7 of every local row gets the same TextBox4 text, with no check that it is a
            ' number. The value stays only in this form's list until some other code copies it
            ' back.
            Me.ListView1.Items(i).SubItems(7).Text = TextBox4.Text
        Next

    End Sub

    Private Sub btn計画高削除_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn計画高削除.MouseEnter
        btn計画高削除.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub btn計画高削除_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn計画高削除.MouseLeave
        btn計画高削除.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Clears the planned heights of the active mode in both lists, after asking for confirmation.
    ''' A mode code outside "1" to "4" skips the prompt and the mode-specific clearing, but still
    ''' blanks local columns 3, 5 and 6 for every row.
    ''' </summary>
    Private Sub btn計画高削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn計画高削除.Click
        n = fデータ.LV基本.Items(1).SubItems(1).Text
        Dim keikaku As String
        ' Declared locally here, so unlike the radio handlers this method does not touch the
        ' shared keikaku variable.
        keikaku = fデータ.LV基本.Items(3).SubItems(10).Text

        ' Each branch asks a yes/no question that names the line being cleared. Yes falls through
        ' to the clearing loop, and No leaves the method before any cell changes.
        If keikaku = "1" Then
            Select Case MessageBox.Show("路肩（Ｌ）の計画高を一括削除しますか。", _
                                  "ＨＳ切削＆オーバーレイ", _
                                  MessageBoxButtons.YesNo, _
                                  MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                Case Windows.Forms.DialogResult.No
                    Exit Sub
            End Select
        ElseIf keikaku = "2" Then
            Select Case MessageBox.Show("センター（Ｌ）の計画高を一括削除しますか。", _
                               "ＨＳ切削＆オーバーレイ", _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                Case Windows.Forms.DialogResult.No
                    Exit Sub
            End Select
        ElseIf keikaku = "3" Then
            Select Case MessageBox.Show("路肩（Ｒ）の計画高を一括削除しますか。", _
                    "ＨＳ切削＆オーバーレイ", _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                Case Windows.Forms.DialogResult.No
                    Exit Sub
            End Select
        ElseIf keikaku = "4" Then
            Select Case MessageBox.Show("センター（Ｒ）の計画高を一括削除しますか。", _
                    "ＨＳ切削＆オーバーレイ", _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                Case Windows.Forms.DialogResult.No
                    Exit Sub
            End Select
        End If

        Dim st As Integer
        Dim ed As Integer

        For i = 0 To n - 1

            ' st and ed are start and end offsets stored per row. They are converted to Integer,
            ' so blank text in columns 156 or 157 throws here even in modes that never use them.
            st = fデータ.ListView1.Items(i).SubItems(156).Text
            ed = fデータ.ListView1.Items(i).SubItems(157).Text
            ' The local planned height and difference become "0" and the note is blanked first, so
            ' the write-backs below copy these reset values rather than the old ones.
            ListView1.Items(i).SubItems(3).Text = "0"
            ListView1.Items(i).SubItems(5).Text = "0"
            ListView1.Items(i).SubItems(6).Text = ""


            If keikaku = "1" Then
                fデータ.ListView1.Items(i).SubItems(148).Text = ListView1.Items(i).SubItems(3).Text
                fデータ.ListView1.Items(i).SubItems(162).Text = ListView1.Items(i).SubItems(6).Text
                ' The target column is 167 plus st minus 1; for example, st = 3 writes to column
                ' 169. For st from 1 to 18 that cell is blanked again further down, because
                ' columns 167 to 184 are cleared for modes 1 and 2.
                fデータ.ListView1.Items(i).SubItems(167 + st - 1).Text = fデータ.ListView1.Items(i).SubItems(148).Text

            ElseIf keikaku = "2" Then
                ' Mode 2 resets its own height and note columns and zeroes columns 203 to 210.
                fデータ.ListView1.Items(i).SubItems(149).Text = ListView1.Items(i).SubItems(3).Text
                fデータ.ListView1.Items(i).SubItems(163).Text = ListView1.Items(i).SubItems(6).Text
                fデータ.ListView1.Items(i).SubItems(203).Text = "0"
                fデータ.ListView1.Items(i).SubItems(204).Text = "0"
                fデータ.ListView1.Items(i).SubItems(205).Text = "0"
                fデータ.ListView1.Items(i).SubItems(206).Text = "0"
                fデータ.ListView1.Items(i).SubItems(207).Text = "0"
                fデータ.ListView1.Items(i).SubItems(208).Text = "0"
                fデータ.ListView1.Items(i).SubItems(209).Text = "0"
                fデータ.ListView1.Items(i).SubItems(210).Text = "0"
                ' When RBtubunARI is not checked, mode 2 also resets the mode-4 columns 150, 165
                ' and 211 to 218, so both lines are cleared together.
                If RBtubunARI.Checked = True Then
                Else
                    fデータ.ListView1.Items(i).SubItems(150).Text = ListView1.Items(i).SubItems(3).Text
                    fデータ.ListView1.Items(i).SubItems(165).Text = ListView1.Items(i).SubItems(6).Text
                    fデータ.ListView1.Items(i).SubItems(211).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(212).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(213).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(214).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(215).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(216).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(217).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(218).Text = "0"
                End If

            ElseIf keikaku = "3" Then
                fデータ.ListView1.Items(i).SubItems(151).Text = ListView1.Items(i).SubItems(3).Text
                fデータ.ListView1.Items(i).SubItems(164).Text = ListView1.Items(i).SubItems(6).Text
                ' Mirrors mode 1, but is offset from column 185 by ed; for example, ed = 2 writes
                ' to column 186, and that cell is blanked later in this pass.
                fデータ.ListView1.Items(i).SubItems(185 + ed - 1).Text = fデータ.ListView1.Items(i).SubItems(151).Text

            ElseIf keikaku = "4" Then
                ' Mode 4 clears the same columns as the optional second half of mode 2.
                fデータ.ListView1.Items(i).SubItems(150).Text = ListView1.Items(i).SubItems(3).Text
                fデータ.ListView1.Items(i).SubItems(165).Text = ListView1.Items(i).SubItems(6).Text
                fデータ.ListView1.Items(i).SubItems(211).Text = "0"
                fデータ.ListView1.Items(i).SubItems(212).Text = "0"
                fデータ.ListView1.Items(i).SubItems(213).Text = "0"
                fデータ.ListView1.Items(i).SubItems(214).Text = "0"
                fデータ.ListView1.Items(i).SubItems(215).Text = "0"
                fデータ.ListView1.Items(i).SubItems(216).Text = "0"
                fデータ.ListView1.Items(i).SubItems(217).Text = "0"
                fデータ.ListView1.Items(i).SubItems(218).Text = "0"
            End If

            If keikaku = "1" Or keikaku = "2" Then
                ' Modes 1 and 2 share columns 112 to 129, which are zeroed, and columns 167 to
                ' 184, which are blanked.
                fデータ.ListView1.Items(i).SubItems(112).Text = "0"
                fデータ.ListView1.Items(i).SubItems(113).Text = "0"
                fデータ.ListView1.Items(i).SubItems(114).Text = "0"
                fデータ.ListView1.Items(i).SubItems(115).Text = "0"
                fデータ.ListView1.Items(i).SubItems(116).Text = "0"
                fデータ.ListView1.Items(i).SubItems(117).Text = "0"
                fデータ.ListView1.Items(i).SubItems(118).Text = "0"
                fデータ.ListView1.Items(i).SubItems(119).Text = "0"
                fデータ.ListView1.Items(i).SubItems(120).Text = "0"
                fデータ.ListView1.Items(i).SubItems(121).Text = "0"
                fデータ.ListView1.Items(i).SubItems(122).Text = "0"
                fデータ.ListView1.Items(i).SubItems(123).Text = "0"
                fデータ.ListView1.Items(i).SubItems(124).Text = "0"
                fデータ.ListView1.Items(i).SubItems(125).Text = "0"
                fデータ.ListView1.Items(i).SubItems(126).Text = "0"
                fデータ.ListView1.Items(i).SubItems(127).Text = "0"
                fデータ.ListView1.Items(i).SubItems(128).Text = "0"
                fデータ.ListView1.Items(i).SubItems(129).Text = "0"

                fデータ.ListView1.Items(i).SubItems(167).Text = ""
                fデータ.ListView1.Items(i).SubItems(168).Text = ""
                fデータ.ListView1.Items(i).SubItems(169).Text = ""
                fデータ.ListView1.Items(i).SubItems(170).Text = ""
                fデータ.ListView1.Items(i).SubItems(171).Text = ""
                fデータ.ListView1.Items(i).SubItems(172).Text = ""
                fデータ.ListView1.Items(i).SubItems(173).Text = ""
                fデータ.ListView1.Items(i).SubItems(174).Text = ""
                fデータ.ListView1.Items(i).SubItems(175).Text = ""
                fデータ.ListView1.Items(i).SubItems(176).Text = ""
                fデータ.ListView1.Items(i).SubItems(177).Text = ""
                fデータ.ListView1.Items(i).SubItems(178).Text = ""
                fデータ.ListView1.Items(i).SubItems(179).Text = ""
                fデータ.ListView1.Items(i).SubItems(180).Text = ""
                fデータ.ListView1.Items(i).SubItems(181).Text = ""
                fデータ.ListView1.Items(i).SubItems(182).Text = ""
                fデータ.ListView1.Items(i).SubItems(183).Text = ""
                fデータ.ListView1.Items(i).SubItems(184).Text = ""

                ' With RBtubunARI checked, Continue For skips the second block, so columns 130 to
                ' 147 and 185 to 202 keep their values for modes 1 and 2.
                If RBtubunARI.Checked = True Then
                    Continue For
                Else
                    fデータ.ListView1.Items(i).SubItems(130).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(131).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(132).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(133).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(134).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(135).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(136).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(137).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(138).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(139).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(140).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(141).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(142).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(143).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(144).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(145).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(146).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(147).Text = "0"
                    fデータ.ListView1.Items(i).SubItems(185).Text = ""
                    fデータ.ListView1.Items(i).SubItems(186).Text = ""
                    fデータ.ListView1.Items(i).SubItems(187).Text = ""
                    fデータ.ListView1.Items(i).SubItems(188).Text = ""
                    fデータ.ListView1.Items(i).SubItems(189).Text = ""
                    fデータ.ListView1.Items(i).SubItems(190).Text = ""
                    fデータ.ListView1.Items(i).SubItems(191).Text = ""
                    fデータ.ListView1.Items(i).SubItems(192).Text = ""
                    fデータ.ListView1.Items(i).SubItems(193).Text = ""
                    fデータ.ListView1.Items(i).SubItems(194).Text = ""
                    fデータ.ListView1.Items(i).SubItems(195).Text = ""
                    fデータ.ListView1.Items(i).SubItems(196).Text = ""
                    fデータ.ListView1.Items(i).SubItems(197).Text = ""
                    fデータ.ListView1.Items(i).SubItems(198).Text = ""
                    fデータ.ListView1.Items(i).SubItems(199).Text = ""
                    fデータ.ListView1.Items(i).SubItems(200).Text = ""
                    fデータ.ListView1.Items(i).SubItems(201).Text = ""
                    fデータ.ListView1.Items(i).SubItems(202).Text = ""
                End If

            ElseIf keikaku = "3" Or keikaku = "4" Then
                ' Modes 3 and 4 always clear the second block, which is the same set that modes 1
                ' and 2 clear only when RBtubunARI is off.
                fデータ.ListView1.Items(i).SubItems(130).Text = "0"
                fデータ.ListView1.Items(i).SubItems(131).Text = "0"
                fデータ.ListView1.Items(i).SubItems(132).Text = "0"
                fデータ.ListView1.Items(i).SubItems(133).Text = "0"
                fデータ.ListView1.Items(i).SubItems(134).Text = "0"
                fデータ.ListView1.Items(i).SubItems(135).Text = "0"
                fデータ.ListView1.Items(i).SubItems(136).Text = "0"
                fデータ.ListView1.Items(i).SubItems(137).Text = "0"
                fデータ.ListView1.Items(i).SubItems(138).Text = "0"
                fデータ.ListView1.Items(i).SubItems(139).Text = "0"
                fデータ.ListView1.Items(i).SubItems(140).Text = "0"
                fデータ.ListView1.Items(i).SubItems(141).Text = "0"
                fデータ.ListView1.Items(i).SubItems(142).Text = "0"
                fデータ.ListView1.Items(i).SubItems(143).Text = "0"
                fデータ.ListView1.Items(i).SubItems(144).Text = "0"
                fデータ.ListView1.Items(i).SubItems(145).Text = "0"
                fデータ.ListView1.Items(i).SubItems(146).Text = "0"
                fデータ.ListView1.Items(i).SubItems(147).Text = "0"

                fデータ.ListView1.Items(i).SubItems(185).Text = ""
                fデータ.ListView1.Items(i).SubItems(186).Text = ""
                fデータ.ListView1.Items(i).SubItems(187).Text = ""
                fデータ.ListView1.Items(i).SubItems(188).Text = ""
                fデータ.ListView1.Items(i).SubItems(189).Text = ""
                fデータ.ListView1.Items(i).SubItems(190).Text = ""
                fデータ.ListView1.Items(i).SubItems(191).Text = ""
                fデータ.ListView1.Items(i).SubItems(192).Text = ""
                fデータ.ListView1.Items(i).SubItems(193).Text = ""
                fデータ.ListView1.Items(i).SubItems(194).Text = ""
                fデータ.ListView1.Items(i).SubItems(195).Text = ""
                fデータ.ListView1.Items(i).SubItems(196).Text = ""
                fデータ.ListView1.Items(i).SubItems(197).Text = ""
                fデータ.ListView1.Items(i).SubItems(198).Text = ""
                fデータ.ListView1.Items(i).SubItems(199).Text = ""
                fデータ.ListView1.Items(i).SubItems(200).Text = ""
                fデータ.ListView1.Items(i).SubItems(201).Text = ""
                fデータ.ListView1.Items(i).SubItems(202).Text = ""
            End If

        Next

        ' The notice appears after the loop whatever the mode was, including a code outside "1" to
        ' "4".
        MessageBox.Show("横断図の数量表は非表示となります。", _
                               "ＨＳ切削＆オーバーレイ", _
                               MessageBoxButtons.OK, _
                               MessageBoxIcon.Asterisk)

    End Sub
 
    Private Sub RadioButton9_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.MouseEnter
        RadioButton9.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub RadioButton9_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.MouseLeave
        ' On leave the radio buttons go back to a light green, not the WhiteSmoke used for the
        ' command buttons.
        RadioButton9.BackColor = Color.FromArgb(192, 255, 192)
    End Sub


    ''' <summary>
    ''' Switches to mode "1". CheckedChanged is raised both when the button becomes checked and when
    ''' it becomes unchecked, and this handler does not test Checked, so it rewrites the mode code
    ''' and every row in both cases.
    ''' </summary>
    Private Sub RadioButton9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged
        fデータ.LV基本.Items(3).SubItems(10).Text = "1"
        n = fデータ.LV基本.Items(1).SubItems(1).Text
      
        For i = 0 To n - 1
            ' Ln is the same per-row offset column 156 that the delete handler reads as st. A
            ' value of 0 means the base column is used.
            Ln = fデータ.ListView1.Items(i).SubItems(156).Text
            keikaku = fデータ.ListView1.Items(i).SubItems(148).Text
            ' With Ln = 0, the existing height comes from column 6, and the difference and slope
            ' are forced to 0 without reading the planned height.
            If Ln = 0 Then
                jiban = fデータ.ListView1.Items(i).SubItems(6).Text
                勾配 = 0
                Me.ListView1.Items(i).SubItems(5).Text = "0"
            Else
                ' The offset picks one of the columns from 6 onward; for example, Ln = 3 reads
                ' column 8.
                jiban = fデータ.ListView1.Items(i).SubItems(6 + (Ln - 1)).Text
                ' The slope is the rise from the mode-1 height (column 148) to the column-149
                ' height, over the distance in column 93, as a percent rounded to one decimal. For
                ' example, 10.250 minus 10.100 over 3.0 gives 5.0. A blank or zero column 93 is
                ' not guarded.
                If keikaku = "" Then
                    勾配 = 0
                Else
                    勾配 = CStr(Math.Round(((CSng(fデータ.ListView1.Items(i).SubItems(149).Text) - CSng(keikaku)) / CSng(fデータ.ListView1.Items(i).SubItems(93).Text)) * 100, 1))
                End If
                ' The existing height just read into jiban is tested, together with the planned
                ' height, before the difference is computed.
                If keikaku = "" Or jiban = "" Or jiban = "0" Then
                    Me.ListView1.Items(i).SubItems(5).Text = "0"
                Else
                    ' The height difference is scaled by 1000 and rounded to a whole number; for
                    ' example, 10.100 minus 10.050 gives 50.
                    Me.ListView1.Items(i).SubItems(5).Text = CStr(Math.Round((CSng(keikaku) - CSng(jiban)) * 1000, 0))
                End If
            End If

            ' Local columns 3 and 4 get the raw text, even when it is blank, so a blank planned
            ' height shows as blank while the difference shows 0.
            Me.ListView1.Items(i).SubItems(3).Text = keikaku
            Me.ListView1.Items(i).SubItems(4).Text = jiban


            ' Only RBkoubai1 copies the stored mode-1 note from column 162, and only RBkoubai3
            ' shows the computed slope. The other two options blank both columns.
            If RBkoubai1.Checked = True Then
                Me.ListView1.Items(i).SubItems(6).Text = fデータ.ListView1.Items(i).SubItems(162).Text
                Me.ListView1.Items(i).SubItems(7).Text = ""
            ElseIf RBkoubai2.Checked = True Then
                Me.ListView1.Items(i).SubItems(6).Text = ""
                Me.ListView1.Items(i).SubItems(7).Text = ""
            ElseIf RBkoubai3.Checked = True Then
                Me.ListView1.Items(i).SubItems(6).Text = ""
                Me.ListView1.Items(i).SubItems(7).Text = 勾配
            ElseIf RBkoubai4.Checked = True Then
                Me.ListView1.Items(i).SubItems(6).Text = ""
                Me.ListView1.Items(i).SubItems(7).Text = ""
            End If

            ' The row label is "NP" when the existing height text is exactly "0". Otherwise it is
            ' "PH" with no note, or "∧" with one. A blank existing height is not treated as "NP".
            If Me.ListView1.Items(i).SubItems(6).Text = "" Then
                If Me.ListView1.Items(i).SubItems(4).Text = "0" Then
                    Me.ListView1.Items(i).SubItems(1).Text = "NP"
                Else
                    Me.ListView1.Items(i).SubItems(1).Text = "PH"
                End If
            Else
                If Me.ListView1.Items(i).SubItems(4).Text = "0" Then
                    Me.ListView1.Items(i).SubItems(1).Text = "NP"
                Else
                    Me.ListView1.Items(i).SubItems(1).Text = "∧"
                End If
            End If

        Next

        ' Mode 1 is the only one that offers RBkoubai3, because it is the only mode that computes
        ' a slope.
        RBkoubai4.Visible = False
        RBkoubai3.Visible = True

    End Sub

    Private Sub RadioButton10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.MouseEnter
        RadioButton10.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub RadioButton10_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.MouseLeave
        RadioButton10.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    ''' <summary>
    ''' Switches to mode "2". It reads column 149 and always takes the existing height from column
    ''' 6; no per-row offset applies.
    ''' </summary>
    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        fデータ.LV基本.Items(3).SubItems(10).Text = "2"
        n = fデータ.LV基本.Items(1).SubItems(1).Text

        For i = 0 To n - 1
            keikaku = fデータ.ListView1.Items(i).SubItems(149).Text
            jiban = fデータ.ListView1.Items(i).SubItems(6).Text

            ListView1.Items(i).SubItems(3).Text = keikaku
            ListView1.Items(i).SubItems(4).Text = jiban

            ' An empty or "0" planned height, or an empty or "0" existing height, gives a zero
            ' difference, so CSng never sees an empty value here.
            If keikaku = "" Or keikaku = "0" Then
                Me.ListView1.Items(i).SubItems(5).Text = "0"
            ElseIf Me.ListView1.Items(i).SubItems(4).Text = "0" Or jiban = "" Then
                Me.ListView1.Items(i).SubItems(5).Text = "0"
            Else
                Me.ListView1.Items(i).SubItems(5).Text = CStr(Math.Round((CSng(keikaku) - CSng(jiban)) * 1000, 0))
            End If

            If RBkoubai1.Checked = True Then
                Me.ListView1.Items(i).SubItems(6).Text = fデータ.ListView1.Items(i).SubItems(163).Text
                Me.ListView1.Items(i).SubItems(7).Text = ""
            ElseIf RBkoubai2.Checked = True Then
                Me.ListView1.Items(i).SubItems(6).Text = ""
                Me.ListView1.Items(i).SubItems(7).Text = ""
            ElseIf RBkoubai3.Checked = True Then
                Me.ListView1.Items(i).SubItems(6).Text = ""
                Me.ListView1.Items(i).SubItems(7).Text = ""
            ElseIf RBkoubai4.Checked = True Then
                Me.ListView1.Items(i).SubItems(6).Text = ""
                Me.ListView1.Items(i).SubItems(7).Text = ""
            End If

            ' Unlike mode 1, a row with a note is labelled "∧" even when its existing height is
            ' "0".
            If Me.ListView1.Items(i).SubItems(6).Text = "" Then
                If Me.ListView1.Items(i).SubItems(4).Text = "0" Then
                    Me.ListView1.Items(i).SubItems(1).Text = "NP"
                Else
                    Me.ListView1.Items(i).SubItems(1).Text = "PH"
                End If
            Else
                Me.ListView1.Items(i).SubItems(1).Text = "∧"
            End If

        Next

        ' The loop above has already filled columns 6 and 7 using whichever RBkoubai option was
        ' checked before this reset. Forcing RBkoubai1 afterwards does not refill the rows.
        RBkoubai3.Checked = False
        RBkoubai3.Visible = False
        RBkoubai4.Checked = False
        RBkoubai4.Visible = False
        RBkoubai1.Checked = True

    End Sub

    Private Sub RadioButton1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.MouseEnter
        RadioButton1.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub RadioButton1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.MouseLeave
        RadioButton1.BackColor = Color.FromArgb(192, 255, 192)
    End Sub


    ''' <summary>
    ''' Switches to mode "4". This follows the mode-2 steps, but reads the planned height from
    ''' column 150, the existing height from column 24 and the note from column 165.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        fデータ.LV基本.Items(3).SubItems(10).Text = "4"
        n = fデータ.LV基本.Items(1).SubItems(1).Text

        For i = 0 To n - 1
            keikaku = fデータ.ListView1.Items(i).SubItems(150).Text
            jiban = fデータ.ListView1.Items(i).SubItems(24).Text

            ListView1.Items(i).SubItems(3).Text = keikaku
            ListView1.Items(i).SubItems(4).Text = jiban
            ' An empty or "0" planned height, or an empty or "0" existing height, gives a zero
            ' difference.
            If keikaku = "" Or keikaku = "0" Then
                Me.ListView1.Items(i).SubItems(5).Text = "0"
            ElseIf Me.ListView1.Items(i).SubItems(4).Text = "0" Or jiban = "" Then
                Me.ListView1.Items(i).SubItems(5).Text = "0"
            Else
                Me.ListView1.Items(i).SubItems(5).Text = CStr(Math.Round((CSng(keikaku) - CSng(jiban)) * 1000, 0))
            End If

            If RBkoubai1.Checked = True Then
                Me.ListView1.Items(i).SubItems(6).Text = fデータ.ListView1.Items(i).SubItems(165).Text
                Me.ListView1.Items(i).SubItems(7).Text = ""
            ElseIf RBkoubai2.Checked = True Then
                Me.ListView1.Items(i).SubItems(6).Text = ""
                Me.ListView1.Items(i).SubItems(7).Text = ""
            ElseIf RBkoubai3.Checked = True Then
                Me.ListView1.Items(i).SubItems(6).Text = ""
                Me.ListView1.Items(i).SubItems(7).Text = ""
            ElseIf RBkoubai4.Checked = True Then
                Me.ListView1.Items(i).SubItems(6).Text = ""
                Me.ListView1.Items(i).SubItems(7).Text = ""
            End If

            If Me.ListView1.Items(i).SubItems(6).Text = "" Then
                If Me.ListView1.Items(i).SubItems(4).Text = "0" Then
                    Me.ListView1.Items(i).SubItems(1).Text = "NP"
                Else
                    Me.ListView1.Items(i).SubItems(1).Text = "PH"
                End If
            Else
                Me.ListView1.Items(i).SubItems(1).Text = "∧"
            End If

        Next

        ' The same reset as mode 2: only RBkoubai1 and RBkoubai2 stay usable, and RBkoubai1 is
        ' checked after the rows are already filled.
        RBkoubai3.Checked = False
        RBkoubai3.Visible = False
        RBkoubai4.Checked = False
        RBkoubai4.Visible = False
        RBkoubai1.Checked = True

    End Sub

    ''' <summary>
    ''' Only hover colouring is handled for RadioButton11 in this file.
    ''' </summary>
    Private Sub RadioButton11_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.MouseEnter
        RadioButton11.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub RadioButton11_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.MouseLeave
        RadioButton11.BackColor = Color.FromArgb(192, 255, 192)

    End Sub

End Class
