Partial Public Class frm勾配計画
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recalculates planned heights in this list from the chosen RBkoubai mode. It then writes them
    ''' into fデータ and derives per-point depths and left/right areas (cols 159/160). The three loops
    ''' must run in this order.
    ''' </summary>
    Private Sub btn再計算_Click(sender As System.Object, e As System.EventArgs) Handles btn再計算.Click


        ' The wait cursor is set once here and set back to Default only after the third loop; the
        ' three MessageBox exits in the first loop return before reaching that line.
        Cursor.Current = Cursors.WaitCursor
        ' Station count from LV基本. Zero skips every loop but still shows the confirmation message.
        n = CInt(fデータ.LV基本.Items(1).SubItems(1).Text)
        ' First of three passes over the stations. It rewrites only this form's ListView1, with
        ' the planned height in col 3 and the gradient height in col 6, choosing the formula by
        ' whichever RBkoubai button is checked. With none checked, a row passes through unchanged.
        ' The counter is the form's field i, not a local, so after a full run it holds n.
        For Me.i = 0 To n - 1


            'データより計画高を取り込み

            Dim 追加幅L As String = fデータ.ListView1.Items(Me.i).SubItems(205).Text
            ' Cols 205 and 213 are the same per-station offsets that RBkoubai3_CheckedChanged and
            ' RBkoubai4_CheckedChanged add to cols 149 and 150 when they fill the gradient column.
            ' CLL and CLR here therefore start from the same base those handlers used.
            Dim 追加幅R As String = fデータ.ListView1.Items(Me.i).SubItems(213).Text


            ' CLL and CLR come from the data table as it stood before this click. The RBkoubai3/4
            ' branches below use these values, not the heights this click writes back later. CDbl
            ' throws on an empty column 205 or 213; an empty column 149 or 150 counts as 0 here.
            Dim CLL As Double = If(fデータ.ListView1.Items(Me.i).SubItems(149).Text = "", 0.0, CDbl(fデータ.ListView1.Items(Me.i).SubItems(149).Text)) + CDbl(追加幅L)
            ' The If operator evaluates only the branch it picks, so CDbl is never handed the
            ' empty col 149 or 150 text.
            Dim CLR As Double = If(fデータ.ListView1.Items(Me.i).SubItems(150).Text = "", 0.0, CDbl(fデータ.ListView1.Items(Me.i).SubItems(150).Text)) + CDbl(追加幅R)

            '計画高が勾配組込の高さの場合
            If RBkoubai1.Checked = True Then
                ' Checked on every row. The first pass (i = 0) already exits before any row is
                ' changed, so a missing start or end height leaves both tables untouched.
                If Me.ListView1.Items(0).SubItems(6).Text = "" Or Me.ListView1.Items(n - 1).SubItems(6).Text = "" Then  '最初と最後の計画高未入力の場合
                    ' Both end rows need a col 6 height because the anchor searches below fall
                    ' back toward row 0 and row n − 1 when no "∧" row lies between them and this
                    ' row.
                    MessageBox.Show("任意の計画高を入力する場合は必ず起点、終点に" & vbCr & "計画高を入力してください。", "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Information)


                    ' Leaving here also skips the write-back loop, the area loop and the final
                    ' confirmation message.
                    Exit Sub
                End If

                ' A "∧" row keeps its own entered height from col 6 instead of being interpolated.
                If Me.ListView1.Items(Me.i).SubItems(1).Text = "∧" Then
                    ' The col 6 text is copied as typed, so a "∧" row keeps its own decimals
                    ' instead of the three-decimal form that interpolated rows get.
                    Me.ListView1.Items(Me.i).SubItems(3).Text = Me.ListView1.Items(Me.i).SubItems(6).Text
                Else
                    '前の変曲点を調査
                    For P = Me.i To 0 Step -1
                        ' Backward anchor search from this row down to row 0. "PH" rows are passed
                        ' over. Every other row overwrites 勾配高1 and 追加距離1 with its col 6 and col
                        ' 9, but only a "∧" row stops the search. The anchor is therefore the
                        ' nearest "∧" before this row, or, if there is none, the non-"PH" row
                        ' closest to row 0.
                        If Me.ListView1.Items(P).SubItems(1).Text = "PH" Then
                            Continue For
                        Else
                            勾配高1 = Me.ListView1.Items(P).SubItems(6).Text
                            追加距離1 = Me.ListView1.Items(P).SubItems(9).Text
                            If Me.ListView1.Items(P).SubItems(1).Text = "∧" Then
                                Exit For
                            End If
                        End If
                    Next
                    '次の変曲点を調査
                    For P = Me.i To n - 1
                        ' Forward search, mirrored: the anchor is the nearest "∧" after this row
                        ' or, with none, the last non-"PH" row reached toward row n − 1. 勾配高2 and
                        ' 追加距離2 are form fields, so they carry whatever was found last into the
                        ' slope below.
                        If Me.ListView1.Items(P).SubItems(1).Text = "PH" Then
                            Continue For
                        Else
                            勾配高2 = Me.ListView1.Items(P).SubItems(6).Text
                            追加距離2 = Me.ListView1.Items(P).SubItems(9).Text
                            If Me.ListView1.Items(P).SubItems(1).Text = "∧" Then
                                Exit For
                            End If
                        End If
                    Next
                    勾配 = (CSng(勾配高2) - CSng(勾配高1)) / (CSng(追加距離2) - CSng(追加距離1))
                    ' Math.Round gives a Double that is turned into a String here and back into a
                    ' Single. Format then pads to three decimals, so 10.2 becomes "10.200".
                    Dim buf11 As String = Math.Round(CSng(勾配高1) + 勾配 * (CSng(Me.ListView1.Items(Me.i).SubItems(9).Text) - CSng(追加距離1)), 3)
                    ' The interpolated height is 勾配高1 plus the slope between the two anchors,
                    ' times this row's col 9 less 追加距離1. Example: anchors of 10.000 at col 9 = 0
                    ' and 10.400 at col 9 = 40 give a slope of 0.01, so a row at 25 gets 10.000 +
                    ' 0.25 = 10.250.
                    Dim Y3 As Single = CSng(buf11)
                    buf11 = Format(Y3, "0.000")
                    ' With RadioButton1 or RadioButton10 the interpolated height is always
                    ' written. Otherwise rows with no col 4 value get "0".
                    If RadioButton1.Checked = True Or RadioButton10.Checked = True Then
                        ' RadioButton10 is the button the split handlers relabel "LC" or " C", and
                        ' RadioButton1 is shown only when RBtubunARI is checked. With either
                        ' checked, every interpolated row gets a height, even one with no col 4
                        ' value.
                        Me.ListView1.Items(Me.i).SubItems(3).Text = buf11
                    Else
                        If Me.ListView1.Items(Me.i).SubItems(4).Text = "0" Or Me.ListView1.Items(Me.i).SubItems(4).Text = "" Then
                            ' A "0" here marks a row with no planned height. The second loop turns
                            ' the same empty or "0" col 4 into a col 5 of "0".
                            Me.ListView1.Items(Me.i).SubItems(3).Text = "0"
                        Else
                            Me.ListView1.Items(Me.i).SubItems(3).Text = buf11
                        End If
                    End If
                End If
            End If

            ' An entered col 4 wins. When col 4 is empty or "0", the height comes from data col 24
            ' (RadioButton10) or data col 6 (RadioButton1), and is 0 otherwise.
            If RBkoubai2.Checked = True Then
                If Me.ListView1.Items(Me.i).SubItems(4).Text = "" Or Me.ListView1.Items(Me.i).SubItems(4).Text = "0" Then
                    ' RadioButton10 is tested first, so if both it and RadioButton1 are checked,
                    ' data col 24 is the source.
                    If RadioButton10.Checked = True Then
                        ' The data column text is copied without formatting into both col 3 and
                        ' col 6, so col 6 ends up equal to the planned height in this mode.
                        Me.ListView1.Items(Me.i).SubItems(3).Text = fデータ.ListView1.Items(Me.i).SubItems(24).Text
                        Me.ListView1.Items(Me.i).SubItems(6).Text = fデータ.ListView1.Items(Me.i).SubItems(24).Text
                    ElseIf RadioButton1.Checked = True Then
                        ' Data col 6 is read here, not this list's col 6, which is simply
                        ' overwritten with it.
                        Me.ListView1.Items(Me.i).SubItems(3).Text = fデータ.ListView1.Items(Me.i).SubItems(6).Text
                        Me.ListView1.Items(Me.i).SubItems(6).Text = fデータ.ListView1.Items(Me.i).SubItems(6).Text
                    Else
                        ' With neither RadioButton10 nor RadioButton1 checked, a row with no col 4
                        ' value is zeroed in both columns.
                        Me.ListView1.Items(Me.i).SubItems(3).Text = "0"
                        Me.ListView1.Items(Me.i).SubItems(6).Text = "0"
                    End If
                Else
                    ' Col 4 text goes into both columns unchanged, so this mode keeps the user's
                    ' decimals rather than forcing three places.
                    Me.ListView1.Items(Me.i).SubItems(3).Text = Me.ListView1.Items(Me.i).SubItems(4).Text
                    Me.ListView1.Items(Me.i).SubItems(6).Text = Me.ListView1.Items(Me.i).SubItems(4).Text
                End If
            End If

            '計画高がセンターLを基準に設定
            If RBkoubai3.Checked = True Then
                ' This check runs per row. Exiting here leaves earlier rows of this form's list
                ' already rewritten in cols 3 and 6. Nothing has yet been written to fデータ, because
                ' the write-back loop has not run.
                If fデータ.ListView1.Items(Me.i).SubItems(149).Text = "" Or fデータ.ListView1.Items(Me.i).SubItems(149).Text = "0" Then
                    ' Mode 3 needs data col 149 on every row. The check runs row by row, so the
                    ' first row lacking it ends the click with the message.
                    MessageBox.Show("センター(LC)の計画高が未入力です、センター(LC)の計画高を先に設定してください。", "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    ' Rows with no col 4 value are zeroed before the formula runs. Col 93 and this
                    ' list's col 7, the gradient text filled by RBkoubai3_CheckedChanged, are only
                    ' converted for rows that have a col 4 value, and CSng on an empty col 7 would
                    ' throw.
                    If Me.ListView1.Items(Me.i).SubItems(4).Text = "" Or Me.ListView1.Items(Me.i).SubItems(4).Text = "0" Then
                        Me.ListView1.Items(Me.i).SubItems(3).Text = "0"
                        Me.ListView1.Items(Me.i).SubItems(6).Text = "0"
                    Else
                        ' Height = CLL − col 93 × col 7 / 100, with col 7 taken as a percentage.
                        ' Example: CLL 10.500, col 93 = 3.5, col 7 = 2 gives 10.500 − 0.070 =
                        ' 10.430.
                        Dim buf22 As String = Math.Round(CSng(CLL) - CSng(fデータ.ListView1.Items(Me.i).SubItems(93).Text) * CSng(Me.ListView1.Items(Me.i).SubItems(7).Text) / 100, 3)
                        Dim Y6 As Single = CSng(buf22)
                        buf22 = Format(Y6, "0.000")
                        ' Both columns get the same computed text. The write-back loop then stores
                        ' col 3 in the planned-height column of fデータ and col 6 in its
                        ' gradient-height column.
                        Me.ListView1.Items(Me.i).SubItems(3).Text = buf22
                        Me.ListView1.Items(Me.i).SubItems(6).Text = buf22
                    End If
                End If
            End If
            ' Each RBkoubai mode is tested in its own If, not ElseIf. Should more than one be
            ' checked, a later block's writes to cols 3 and 6 replace an earlier block's.
            If RBkoubai4.Checked = True Then
                ' Same per-row exit as the LC check: earlier rows of this list are already
                ' changed, the data table is not.
                If fデータ.ListView1.Items(Me.i).SubItems(150).Text = "" Or fデータ.ListView1.Items(Me.i).SubItems(150).Text = "0" Then
                    MessageBox.Show("センター(RC)の計画高が未入力です、センター(RC)の計画高を先に設定してください。", "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    ' As in the LC case, only rows with a col 4 value are computed; the others are
                    ' set to "0" in both columns.
                    If Me.ListView1.Items(Me.i).SubItems(4).Text = "" Or Me.ListView1.Items(Me.i).SubItems(4).Text = "0" Then
                        Me.ListView1.Items(Me.i).SubItems(3).Text = "0"
                        Me.ListView1.Items(Me.i).SubItems(6).Text = "0"
                    Else
                        ' Same as the LC case, using CLR and col 111. Example: CLR 10.500, col 111
                        ' = 3.0, col 7 = 2 gives 10.440.
                        Dim buf33 As String = Math.Round(CSng(CLR) - CSng(fデータ.ListView1.Items(Me.i).SubItems(111).Text) * CSng(Me.ListView1.Items(Me.i).SubItems(7).Text) / 100, 3)
                        Dim Y9 As Single = CSng(buf33)
                        buf33 = Format(Y9, "0.000")
                        ' Uses data col 111, the same width column RadioButton11_CheckedChanged
                        ' divides by when it shows a gradient in col 7.
                        Me.ListView1.Items(Me.i).SubItems(3).Text = buf33
                        Me.ListView1.Items(Me.i).SubItems(6).Text = buf33
                    End If
                End If
            End If
        Next

        ' The second pass runs only after every row has cleared the first, so fデータ is changed only
        ' when no check failed. It fills col 5 and copies cols 3 and 6 into the data columns
        ' picked by the mode in LV基本.
        For Me.i = 0 To n - 1
            If Me.ListView1.Items(Me.i).SubItems(4).Text = "0" Or Me.ListView1.Items(Me.i).SubItems(4).Text = "" Then
                ' Col 5 follows col 4 alone here: a missing col 4 gives "0" whatever col 3 holds.
                Me.ListView1.Items(Me.i).SubItems(5).Text = "0"
            Else
                ' Difference between col 3 and col 4, times 1000 and rounded. Example: 10.200 −
                ' 10.150 gives 50. The string operands are converted implicitly, so an empty col 3
                ' throws.
                Me.ListView1.Items(Me.i).SubItems(5).Text = Math.Round((Me.ListView1.Items(Me.i).SubItems(3).Text - Me.ListView1.Items(Me.i).SubItems(4).Text) * 1000, 0)
            End If

            ' LV基本 row 3 col 10 picks which data columns receive the result. "1" → 148/162, "2" →
            ' 149/163, "3" → 151/164, "4" → 150/165. Any other value writes nothing. This must run
            ' before the next loop, which reads cols 148–151.
            If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                ' Cols 162 to 165 are where the RBkoubai handlers read 勾配高1 back from, chosen by
                ' this same mode value. The next change of mode button therefore shows the heights
                ' written here in col 6.
                fデータ.ListView1.Items(Me.i).SubItems(148).Text = Me.ListView1.Items(Me.i).SubItems(3).Text
                fデータ.ListView1.Items(Me.i).SubItems(162).Text = Me.ListView1.Items(Me.i).SubItems(6).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                ' With RBtubunNASI checked, the same height goes to both 149 and 150. CLL and CLR
                ' in the next loop then share one base.
                If RBtubunNASI.Checked = True Then
                    fデータ.ListView1.Items(Me.i).SubItems(149).Text = Me.ListView1.Items(Me.i).SubItems(3).Text
                    fデータ.ListView1.Items(Me.i).SubItems(163).Text = Me.ListView1.Items(Me.i).SubItems(6).Text
                    ' Writing col 150 as well makes the RC centre equal to the LC one, and col 165
                    ' receives the same gradient height as col 163.
                    fデータ.ListView1.Items(Me.i).SubItems(150).Text = Me.ListView1.Items(Me.i).SubItems(3).Text
                    fデータ.ListView1.Items(Me.i).SubItems(165).Text = Me.ListView1.Items(Me.i).SubItems(6).Text
                Else
                    ' With a split, mode 2 fills only cols 149 and 163; cols 150 and 165 keep what
                    ' the RC side last stored.
                    fデータ.ListView1.Items(Me.i).SubItems(149).Text = Me.ListView1.Items(Me.i).SubItems(3).Text
                    fデータ.ListView1.Items(Me.i).SubItems(163).Text = Me.ListView1.Items(Me.i).SubItems(6).Text
                End If
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                ' Col 151 is the value RadioButton11_CheckedChanged loads as keikaku, and col 164
                ' is what the RBkoubai handlers read in mode 3.
                fデータ.ListView1.Items(Me.i).SubItems(151).Text = Me.ListView1.Items(Me.i).SubItems(3).Text
                fデータ.ListView1.Items(Me.i).SubItems(164).Text = Me.ListView1.Items(Me.i).SubItems(6).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                ' Col 150 is read again as the CLR base in the next loop, so RC heights written
                ' here feed directly into the right-side points.
                fデータ.ListView1.Items(Me.i).SubItems(150).Text = Me.ListView1.Items(Me.i).SubItems(3).Text
                fデータ.ListView1.Items(Me.i).SubItems(165).Text = Me.ListView1.Items(Me.i).SubItems(6).Text
            End If
        Next

        ' Cols 149 and 150 may have just been overwritten by the write-back loop above, so CLL and
        ' CLR are read again here. The values from the first loop would be stale for the cut
        ' calculation.
        For Me.i = 0 To n - 1


            Dim 追加幅L As String = fデータ.ListView1.Items(Me.i).SubItems(205).Text
            Dim 追加幅R As String = fデータ.ListView1.Items(Me.i).SubItems(213).Text
            ' CDbl is applied here with no empty-text guard, so an empty col 149 or 150 throws in
            ' this loop even though the first loop counted it as 0.
            Dim CLL As Double = CDbl(fデータ.ListView1.Items(Me.i).SubItems(149).Text) + CDbl(追加幅L)
            Dim CLR As Double = CDbl(fデータ.ListView1.Items(Me.i).SubItems(150).Text) + CDbl(追加幅R)


            ' Cols 153 and 154 are converted implicitly from text. They are used only in the depth
            ' mode where LV基本 row 2 col 18 is "1", divided by 1000 to match the heights.
            Dim 基層厚L As Double = fデータ.ListView1.Items(Me.i).SubItems(153).Text
            Dim 基層厚R As Double = fデータ.ListView1.Items(Me.i).SubItems(154).Text

            ' With no existing height at col 6, the left side is skipped. Cols 112–129 and 159
            ' then keep their previous values.
            If fデータ.ListView1.Items(Me.i).SubItems(6).Text = "" Or fデータ.ListView1.Items(Me.i).SubItems(6).Text = "0" Then
                ' The jump goes straight to the right-side check. A row with no left existing
                ' height can still get a right area, and it always reaches the station writes.
                GoTo 9999
            End If


            ' Cross slope per unit offset from CLL down to col 148, across offset col 93. Example:
            ' (10.500 − 10.430) / 3.5 = 0.02. Text columns are converted implicitly.
            Dim 勾配L As Double = (CLL - fデータ.ListView1.Items(Me.i).SubItems(148).Text) / fデータ.ListView1.Items(Me.i).SubItems(93).Text


            ' CLL already includes the col 205 offset, so col 112 holds the planned centre height
            ' plus that offset, written to three decimals. Every left point below is measured from
            ' it.
            Dim TMKL As Double = CLL

            fデータ.ListView1.Items(Me.i).SubItems(112).Text = Format(TMKL, "0.000")
            ' Each point height is CLL minus its offset (cols 77–93) times the slope. At offset
            ' col 93 this returns col 148, up to rounding. Col 112 holds offset zero, giving 18
            ' points in cols 112–129.
            Dim buf5 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(77).Text) * 勾配L, 3)

            fデータ.ListView1.Items(Me.i).SubItems(113).Text = Format(buf5, "0.000")
            Dim buf6 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(78).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(114).Text = Format(buf6, "0.000")
            Dim buf7 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(79).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(115).Text = Format(buf7, "0.000")
            ' Example: CLL 10.500, 勾配L 0.02 and an offset of 1.5 in col 80 give 10.500 − 0.030 =
            ' 10.470, stored as "10.470" in col 116.
            Dim buf8 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(80).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(116).Text = Format(buf8, "0.000")
            Dim buf9 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(81).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(117).Text = Format(buf9, "0.000")
            Dim buf10 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(82).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(118).Text = Format(buf10, "0.000")
            Dim buf11 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(83).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(119).Text = Format(buf11, "0.000")
            Dim buf12 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(84).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(120).Text = Format(buf12, "0.000")
            Dim buf13 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(85).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(121).Text = Format(buf13, "0.000")
            Dim buf14 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(86).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(122).Text = Format(buf14, "0.000")
            Dim buf15 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(87).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(123).Text = Format(buf15, "0.000")
            Dim buf16 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(88).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(124).Text = Format(buf16, "0.000")
            Dim buf17 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(89).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(125).Text = Format(buf17, "0.000")
            Dim buf18 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(90).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(126).Text = Format(buf18, "0.000")
            Dim buf19 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(91).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(127).Text = Format(buf19, "0.000")
            Dim buf20 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(92).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(128).Text = Format(buf20, "0.000")
            Dim buf21 As Double = Math.Round(CLL - CSng(fデータ.ListView1.Items(Me.i).SubItems(93).Text) * 勾配L, 3)
            fデータ.ListView1.Items(Me.i).SubItems(129).Text = Format(buf21, "0.000")

            ' Each of the eighteen Integers holds one point's height difference times 1000. The
            ' names step by six, but they map in order to existing cols 6 to 23 and planned cols
            ' 112 to 129.
            Dim L1, L7, L13, L19, L25, L31, L37, L43, L49, L55, L61, L67, L73, L79, L85, L91, L97, L103 As Integer
            ' LV基本 row 2 col 18 = "1" measures existing height (cols 6–23) minus the planned
            ' height lowered by 基層厚L / 1000. Otherwise it is planned minus existing, with the sign
            ' reversed. Example for "1": 10.480 − (10.430 − 50/1000) = 0.100 → 100. CInt rounds
            ' half to even.
            If fデータ.LV基本.Items(2).SubItems(18).Text = "1" Then
                L1 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(6).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(112).Text) - 基層厚L / 1000)) * 1000)
                L7 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(7).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(113).Text) - 基層厚L / 1000)) * 1000)
                L13 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(8).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(114).Text) - 基層厚L / 1000)) * 1000)
                L19 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(9).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(115).Text) - 基層厚L / 1000)) * 1000)
                L25 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(10).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(116).Text) - 基層厚L / 1000)) * 1000)
                L31 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(11).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(117).Text) - 基層厚L / 1000)) * 1000)
                L37 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(12).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(118).Text) - 基層厚L / 1000)) * 1000)
                L43 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(13).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(119).Text) - 基層厚L / 1000)) * 1000)
                L49 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(14).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(120).Text) - 基層厚L / 1000)) * 1000)
                L55 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(15).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(121).Text) - 基層厚L / 1000)) * 1000)
                L61 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(16).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(122).Text) - 基層厚L / 1000)) * 1000)
                L67 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(17).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(123).Text) - 基層厚L / 1000)) * 1000)
                L73 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(18).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(124).Text) - 基層厚L / 1000)) * 1000)
                L79 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(19).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(125).Text) - 基層厚L / 1000)) * 1000)
                L85 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(20).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(126).Text) - 基層厚L / 1000)) * 1000)
                L91 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(21).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(127).Text) - 基層厚L / 1000)) * 1000)
                L97 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(22).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(128).Text) - 基層厚L / 1000)) * 1000)
                L103 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(23).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(129).Text) - 基層厚L / 1000)) * 1000)

            Else
                ' Example for this mode: planned 10.430 and existing 10.380 give 0.050 × 1000 =
                ' 50. An existing point above the plan gives a negative value, which is clamped to
                ' 0 below.
                L1 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(112).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(6).Text)) * 1000)
                L7 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(113).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(7).Text)) * 1000)
                L13 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(114).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(8).Text)) * 1000)
                L19 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(115).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(9).Text)) * 1000)
                L25 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(116).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(10).Text)) * 1000)
                L31 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(117).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(11).Text)) * 1000)
                L37 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(118).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(12).Text)) * 1000)
                L43 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(119).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(13).Text)) * 1000)
                L49 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(120).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(14).Text)) * 1000)
                L55 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(121).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(15).Text)) * 1000)
                L61 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(122).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(16).Text)) * 1000)
                L67 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(123).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(17).Text)) * 1000)
                L73 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(124).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(18).Text)) * 1000)
                L79 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(125).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(19).Text)) * 1000)
                L85 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(126).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(20).Text)) * 1000)
                L91 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(127).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(21).Text)) * 1000)
                L97 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(128).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(22).Text)) * 1000)
                L103 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(129).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(23).Text)) * 1000)
            End If

            ' Negative depths are clamped to zero, so points where the planned line is on the
            ' other side add no area.
            If L1 < 0 Then L1 = 0
            If L7 < 0 Then L7 = 0
            If L13 < 0 Then L13 = 0
            If L19 < 0 Then L19 = 0
            If L25 < 0 Then L25 = 0
            If L31 < 0 Then L31 = 0
            If L37 < 0 Then L37 = 0
            If L43 < 0 Then L43 = 0
            If L49 < 0 Then L49 = 0
            If L55 < 0 Then L55 = 0
            If L61 < 0 Then L61 = 0
            If L67 < 0 Then L67 = 0
            If L73 < 0 Then L73 = 0
            If L79 < 0 Then L79 = 0
            If L85 < 0 Then L85 = 0
            If L91 < 0 Then L91 = 0
            If L97 < 0 Then L97 = 0
            If L103 < 0 Then L103 = 0
            ' Trapezoid per strip: the mean of neighbouring depths is floored, divided by 1000 and
            ' multiplied by the strip width (cols 42–58). Example: (100 + 61) / 2 = 80.5 → 80 →
            ' 0.080 × 3.0 = 0.240. VB "/" gives a Double here, so Floor is what drops the half.
            Dim bufW1 As Double = Math.Round(Math.Floor((L1 + L7) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(42).Text), 3)
            ' Strip k pairs point k with point k + 1 and width col 41 + k. The first strip
            ' therefore uses col 42 and the seventeenth uses col 58, one width for each gap
            ' between neighbouring points.
            Dim bufW7 As Double = Math.Round(Math.Floor((L7 + L13) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(43).Text), 3)
            Dim bufW13 As Double = Math.Round(Math.Floor((L13 + L19) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(44).Text), 3)
            Dim bufW19 As Double = Math.Round(Math.Floor((L19 + L25) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(45).Text), 3)
            Dim bufW25 As Double = Math.Round(Math.Floor((L25 + L31) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(46).Text), 3)
            Dim bufW31 As Double = Math.Round(Math.Floor((L31 + L37) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(47).Text), 3)
            Dim bufW37 As Double = Math.Round(Math.Floor((L37 + L43) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(48).Text), 3)
            Dim bufW43 As Double = Math.Round(Math.Floor((L43 + L49) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(49).Text), 3)
            Dim bufW49 As Double = Math.Round(Math.Floor((L49 + L55) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(50).Text), 3)
            Dim bufW55 As Double = Math.Round(Math.Floor((L55 + L61) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(51).Text), 3)
            Dim bufW61 As Double = Math.Round(Math.Floor((L61 + L67) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(52).Text), 3)
            Dim bufW67 As Double = Math.Round(Math.Floor((L67 + L73) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(53).Text), 3)
            Dim bufW73 As Double = Math.Round(Math.Floor((L73 + L79) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(54).Text), 3)
            Dim bufW79 As Double = Math.Round(Math.Floor((L79 + L85) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(55).Text), 3)
            Dim bufW85 As Double = Math.Round(Math.Floor((L85 + L91) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(56).Text), 3)
            Dim bufW91 As Double = Math.Round(Math.Floor((L91 + L97) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(57).Text), 3)
            Dim bufW97 As Double = Math.Round(Math.Floor((L97 + L103) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(58).Text), 3)
            ' Seventeen strips lie between the eighteen points. The Double sum is stored as text,
            ' so the comparison below is a string comparison.
            Dim bufW As String = bufW1 + bufW7 + bufW13 + bufW19 + bufW25 + bufW31 + bufW37 + bufW43 + bufW49 + bufW55 + bufW61 + bufW67 + bufW73 + bufW79 + bufW85 + bufW91 + bufW97
            ' With the default binary comparison, a sum whose text starts with "-" sorts before
            ' "0" and is stored as "0". Text that starts with a digit, such as "0.24", does not
            ' compare as less.
            If bufW < "0" Then
                fデータ.ListView1.Items(Me.i).SubItems(159).Text = "0"
            Else
                ' Re-reads the text sum and pads it to three decimals, so 1.2 becomes "1.200" in
                ' col 159.
                Dim Ymen As Single = CSng(bufW)
                bufW = Format(Ymen, "0.000")
                fデータ.ListView1.Items(Me.i).SubItems(159).Text = bufW
            End If
9999:

            ' With no existing height at col 24, the right side is skipped. Cols 130–147 and 160
            ' then keep their previous values.
            If fデータ.ListView1.Items(Me.i).SubItems(24).Text = "" Or fデータ.ListView1.Items(Me.i).SubItems(24).Text = "0" Then
                ' The jump lands on the station-height writes, which therefore run for every row.
                GoTo 8888
            End If

            ' Mirror of the left slope: CLR down to col 151 across offset col 111.
            Dim 勾配R As Double = (CLR - fデータ.ListView1.Items(Me.i).SubItems(151).Text) / fデータ.ListView1.Items(Me.i).SubItems(111).Text

            ' As on the left, CLR includes the col 213 offset, so col 130 holds the right centre
            ' height plus that offset.
            Dim TMKR As Double = CLR
            fデータ.ListView1.Items(Me.i).SubItems(130).Text = Format(TMKR, "0.000")

            ' Right offsets are cols 95–111 and heights are written to cols 131–147. Col 130 holds
            ' CLR at offset zero.
            Dim bufR5 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(95).Text) * 勾配R, 3)
            ' Right offsets start at col 95, so the pairs run from col 95 → 131 up to col 111 →
            ' 147, giving seventeen points after col 130.
            fデータ.ListView1.Items(Me.i).SubItems(131).Text = Format(bufR5, "0.000")
            Dim bufR6 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(96).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(132).Text = Format(bufR6, "0.000")
            Dim bufR7 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(97).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(133).Text = Format(bufR7, "0.000")
            Dim bufR8 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(98).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(134).Text = Format(bufR8, "0.000")
            Dim bufR9 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(99).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(135).Text = Format(bufR9, "0.000")
            Dim bufR10 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(100).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(136).Text = Format(bufR10, "0.000")
            Dim bufR11 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(101).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(137).Text = Format(bufR11, "0.000")
            Dim bufR12 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(102).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(138).Text = Format(bufR12, "0.000")
            Dim bufR13 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(103).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(139).Text = Format(bufR13, "0.000")
            Dim bufR14 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(104).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(140).Text = Format(bufR14, "0.000")
            Dim bufR15 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(105).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(141).Text = Format(bufR15, "0.000")
            Dim bufR16 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(106).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(142).Text = Format(bufR16, "0.000")
            Dim bufR17 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(107).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(143).Text = Format(bufR17, "0.000")
            Dim bufR18 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(108).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(144).Text = Format(bufR18, "0.000")
            Dim bufR19 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(109).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(145).Text = Format(bufR19, "0.000")
            Dim bufR20 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(110).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(146).Text = Format(bufR20, "0.000")
            ' Example: CLR 10.500, col 151 at 10.440 and col 111 at 3.0 give 勾配R 0.02, so this
            ' last point is 10.500 − 0.060 = 10.440.
            Dim bufR21 As Double = Math.Round(CLR - CSng(fデータ.ListView1.Items(Me.i).SubItems(111).Text) * 勾配R, 3)
            fデータ.ListView1.Items(Me.i).SubItems(147).Text = Format(bufR21, "0.000")

            Dim R1, R7, R13, R19, R25, R31, R37, R43, R49, R55, R61, R67, R73, R79, R85, R91, R97, R103 As Integer
            ' Same two depth modes as the left side, using 基層厚R and existing heights in cols
            ' 24–41.
            If fデータ.LV基本.Items(2).SubItems(18).Text = "1" Then
                ' Example: existing 10.500, planned 10.440 and 基層厚R 40 give 10.500 − (10.440 −
                ' 0.040) = 0.100, stored as 100.
                R1 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(24).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(130).Text) - 基層厚R / 1000)) * 1000)
                R7 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(25).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(131).Text) - 基層厚R / 1000)) * 1000)
                R13 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(26).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(132).Text) - 基層厚R / 1000)) * 1000)
                R19 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(27).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(133).Text) - 基層厚R / 1000)) * 1000)
                R25 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(28).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(134).Text) - 基層厚R / 1000)) * 1000)
                R31 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(29).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(135).Text) - 基層厚R / 1000)) * 1000)
                R37 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(30).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(136).Text) - 基層厚R / 1000)) * 1000)
                R43 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(31).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(137).Text) - 基層厚R / 1000)) * 1000)
                R49 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(32).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(138).Text) - 基層厚R / 1000)) * 1000)
                R55 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(33).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(139).Text) - 基層厚R / 1000)) * 1000)
                R61 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(34).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(140).Text) - 基層厚R / 1000)) * 1000)
                R67 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(35).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(141).Text) - 基層厚R / 1000)) * 1000)
                R73 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(36).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(142).Text) - 基層厚R / 1000)) * 1000)
                R79 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(37).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(143).Text) - 基層厚R / 1000)) * 1000)
                R85 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(38).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(144).Text) - 基層厚R / 1000)) * 1000)
                R91 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(39).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(145).Text) - 基層厚R / 1000)) * 1000)
                R97 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(40).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(146).Text) - 基層厚R / 1000)) * 1000)
                R103 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(41).Text) - (CSng(fデータ.ListView1.Items(Me.i).SubItems(147).Text) - 基層厚R / 1000)) * 1000)
            Else
                ' Existing cols 24 to 41 pair in order with planned cols 130 to 147. A planned
                ' point 0.025 above the existing one gives 25.
                R1 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(130).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(24).Text)) * 1000)
                R7 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(131).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(25).Text)) * 1000)
                R13 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(132).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(26).Text)) * 1000)
                R19 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(133).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(27).Text)) * 1000)
                R25 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(134).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(28).Text)) * 1000)
                R31 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(135).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(29).Text)) * 1000)
                R37 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(136).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(30).Text)) * 1000)
                R43 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(137).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(31).Text)) * 1000)
                R49 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(138).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(32).Text)) * 1000)
                R55 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(139).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(33).Text)) * 1000)
                R61 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(140).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(34).Text)) * 1000)
                R67 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(141).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(35).Text)) * 1000)
                R73 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(142).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(36).Text)) * 1000)
                R79 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(143).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(37).Text)) * 1000)
                R85 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(144).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(38).Text)) * 1000)
                R91 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(145).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(39).Text)) * 1000)
                R97 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(146).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(40).Text)) * 1000)
                R103 = CInt((CSng(fデータ.ListView1.Items(Me.i).SubItems(147).Text) - CSng(fデータ.ListView1.Items(Me.i).SubItems(41).Text)) * 1000)
            End If

            If R1 < 0 Then R1 = 0
            If R7 < 0 Then R7 = 0
            If R13 < 0 Then R13 = 0
            If R19 < 0 Then R19 = 0
            If R25 < 0 Then R25 = 0
            If R31 < 0 Then R31 = 0
            If R37 < 0 Then R37 = 0
            If R43 < 0 Then R43 = 0
            If R49 < 0 Then R49 = 0
            If R55 < 0 Then R55 = 0
            If R61 < 0 Then R61 = 0
            If R67 < 0 Then R67 = 0
            If R73 < 0 Then R73 = 0
            If R79 < 0 Then R79 = 0
            If R85 < 0 Then R85 = 0
            If R91 < 0 Then R91 = 0
            If R97 < 0 Then R97 = 0
            If R103 < 0 Then R103 = 0
            ' Right strip widths are cols 59–75. Otherwise this is the same floored trapezoid as
            ' the left side, and the total goes to col 160.
            Dim bufWR1 As Double = Math.Round(Math.Floor((R1 + R7) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(59).Text), 3)
            ' Right strip k uses width col 58 + k, so strip 17 uses col 75. The half-sum of the
            ' two depths is floored before the division by 1000, as on the left.
            Dim bufWR7 As Double = Math.Round(Math.Floor((R7 + R13) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(60).Text), 3)
            Dim bufWR13 As Double = Math.Round(Math.Floor((R13 + R19) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(61).Text), 3)
            Dim bufWR19 As Double = Math.Round(Math.Floor((R19 + R25) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(62).Text), 3)
            Dim bufWR25 As Double = Math.Round(Math.Floor((R25 + R31) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(63).Text), 3)
            Dim bufWR31 As Double = Math.Round(Math.Floor((R31 + R37) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(64).Text), 3)
            Dim bufWR37 As Double = Math.Round(Math.Floor((R37 + R43) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(65).Text), 3)
            Dim bufWR43 As Double = Math.Round(Math.Floor((R43 + R49) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(66).Text), 3)
            Dim bufWR49 As Double = Math.Round(Math.Floor((R49 + R55) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(67).Text), 3)
            Dim bufWR55 As Double = Math.Round(Math.Floor((R55 + R61) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(68).Text), 3)
            Dim bufWR61 As Double = Math.Round(Math.Floor((R61 + R67) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(69).Text), 3)
            Dim bufWR67 As Double = Math.Round(Math.Floor((R67 + R73) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(70).Text), 3)
            Dim bufWR73 As Double = Math.Round(Math.Floor((R73 + R79) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(71).Text), 3)
            Dim bufWR79 As Double = Math.Round(Math.Floor((R79 + R85) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(72).Text), 3)
            Dim bufWR85 As Double = Math.Round(Math.Floor((R85 + R91) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(73).Text), 3)
            Dim bufWR91 As Double = Math.Round(Math.Floor((R91 + R97) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(74).Text), 3)
            Dim bufWR97 As Double = Math.Round(Math.Floor((R97 + R103) / 2) / 1000 * CSng(fデータ.ListView1.Items(Me.i).SubItems(75).Text), 3)
            Dim bufwmen As String = bufWR1 + bufWR7 + bufWR13 + bufWR19 + bufWR25 + bufWR31 + bufWR37 + bufWR43 + bufWR49 + bufWR55 + bufWR61 + bufWR67 + bufWR73 + bufWR79 + bufWR85 + bufWR91 + bufWR97
            ' The same text comparison as the left total applies: a sum whose text starts with "-"
            ' is stored as "0" in col 160.
            If bufwmen < "0" Then
                fデータ.ListView1.Items(Me.i).SubItems(160).Text = "0"
            Else
                ' Converting back to Single and formatting pads the total, so 0.24 becomes "0.240"
                ' in col 160.
                Dim Ymen2 As Single = CSng(bufwmen)
                bufwmen = Format(Ymen2, "0.000")
                fデータ.ListView1.Items(Me.i).SubItems(160).Text = bufwmen
            End If
8888:

            ' This runs for every row, including rows whose left or right calculation was skipped
            ' by the GoTo jumps. CInt throws if col 156 or 157 is empty.
            Dim keisoi1 As Integer = CInt(fデータ.ListView1.Items(Me.i).SubItems(156).Text)
            ' Col 157 is the same value RadioButton11_CheckedChanged reads as Rn to pick its
            ' ground column. Here it offsets the target column for the copy of col 151.
            Dim keisoi2 As Integer = CInt(fデータ.ListView1.Items(Me.i).SubItems(157).Text)
            ' 166 + keisoi1 and 184 + keisoi2 are computed targets. When either index is 1, the
            ' target is col 167 or 185, which the next lines overwrite with CLL or CLR. This write
            ' must stay before them for that to hold.
            fデータ.ListView1.Items(Me.i).SubItems(166 + keisoi1).Text = fデータ.ListView1.Items(Me.i).SubItems(148).Text

            ' CLL is a Double assigned to Text without Format, so 10.5 is stored as "10.5", not
            ' padded like the point heights.
            fデータ.ListView1.Items(Me.i).SubItems(167).Text = CLL '測点高
            ' Example: keisoi2 = 3 copies col 151 into col 187; likewise keisoi1 = 0 puts col 148
            ' into col 166.
            fデータ.ListView1.Items(Me.i).SubItems(184 + keisoi2).Text = fデータ.ListView1.Items(Me.i).SubItems(151).Text
            ' Like col 167, col 185 gets the unformatted value, here CLR including the col 213
            ' offset.
            fデータ.ListView1.Items(Me.i).SubItems(185).Text = CLR

        Next

        ' Reached only when all three loops finish, so the cursor is back to normal before the
        ' message appears.
        Cursor.Current = Cursors.Default
        Dim buf40 As String

        ' The label in the message depends only on RadioButton9/11, not on the RBkoubai choice.
        If RadioButton9.Checked = True Then
            buf40 = "Ｌ路肩"
        ElseIf RadioButton11.Checked = True Then
            buf40 = "Ｒ路肩"
        Else
            buf40 = "センター"
        End If
        ' By the time this message appears, every row has been through all three loops and its
        ' results are in fデータ.
        MessageBox.Show(buf40 & "の入力データを【確定】しました。", "ＨＳ切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
