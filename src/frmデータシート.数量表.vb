' Paints a printable quantity sheet on Panel3: either a volume sheet or an area sheet, each in a
' split-lane layout or a combined layout, for one page of 30 survey intervals. Every repaint reads
' its inputs again from the ListViews of the fデータ form. The sheet type, layout code, decimal
' places, page number and zoom come from LV基本 and ListView2, and the per-station values come from
' ListView1. It then draws the frame, grid and headings, one row per station, per-interval
' averages and quantities, and the footer totals. Coordinates, row pitch, the station count and
' the running totals live in variables not declared in the handler, so they keep their last values
' between paints. The frame must be drawn before the page offset is applied to Y1.
Partial Public Class frmデータシート
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes and redraws the whole sheet on every paint, so edits in the data form appear on
    ''' the next repaint. LV基本 row 1 column 6 picks volume or area. Row 2 column 21 picks the split
    ''' layout ("1") or the combined layout. The page number (IB or M) picks which block of 30
    ''' intervals is listed. Any cell that does not convert to a number makes CInt, CDbl or CSng
    ''' throw inside the handler.
    ''' </summary>
    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

        Dim i As Integer
        Dim 距離 As String

        ' Black pen 1.5 wide, created for this paint only and disposed at the end. It draws the
        ' header bands, the lane dividers and the line above the footer rows.
        Dim 鼠線 As New Pen(Color.Black, 1.5)


        ' The main form's status bar hints are rewritten on every repaint of this panel, not only
        ' when the sheet is first shown.
        fMain.StatusLabel1.Text = "操作ヒント"
        fMain.StatusLabel2.Text = "F1 キーでヘルプ表示"
        fMain.StatusLabel3.Text = "マウスの右クリックでメニュー画面が表示されます"

        ' キャプション

        Me.Text = "数量表" + ChrW(12288) + ChrW(12288) + fデータ.LV基本.Items(0).SubItems(1).Text


        ' Right-aligned format. Every DrawString that passes SF treats its x coordinate as the
        ' right edge of the text, so numbers end flush at each column's right border.
        Dim SF As New StringFormat
        SF.Alignment = StringAlignment.Far


        ' Station count, taken as an integer from LV基本. The branches below clamp it so that one
        ' page lists at most 31 stations, which is 30 intervals. The clamped value stays in the
        ' variable until the next paint reads the cell again.
        n = CInt(fデータ.LV基本.Items(1).SubItems(1).Text)
        Dim T1, T2, IB As Integer
        ' T1 and T2 are counts of decimal places. T2 governs the volume figures and T1 the area
        ' figures, though the volume sheet also rounds its running area sums with T2 before
        ' combining them with T1. Only 1, 2 and 3 select a Format pattern; other values leave the
        ' raw CStr text. Math.Round throws for digit counts outside 0 to 15.
        T1 = CInt(fデータ.ListView2.Items(12).SubItems(2).Text)
        T2 = CInt(fデータ.ListView2.Items(12).SubItems(3).Text)
        ' Page number of the volume sheet. Page k lists stations 30*(k-1) through 30*k, so the
        ' boundary station appears on both pages.
        IB = CInt(fデータ.LV基本.Items(1).SubItems(16).Text)

        Dim M As Integer
        Dim 計算内容 As String
        ' Page number of the area sheet, used exactly like IB for the area branches.
        M = CInt(fデータ.LV基本.Items(1).SubItems(17).Text)
        計算内容 = fデータ.LV基本.Items(2).SubItems(21).Text

        Dim 横倍率, 縦倍率 As Double
        横倍率 = CDbl(fデータ.LV基本.Items(3).SubItems(4).Text)
        縦倍率 = CDbl(fデータ.LV基本.Items(3).SubItems(5).Text)

        ' Scales every coordinate drawn afterwards, so all positions below are in a fixed page
        ' space and the two factors only change the on-screen size. ResetTransform at the end of
        ' the handler removes it again.
        e.Graphics.ScaleTransform(CSng(横倍率), CSng(縦倍率))

        ' Page outline. The ratio 1165 / 825 is about 1.41, matching A4 portrait, which the label
        ' beside it states.
        e.Graphics.DrawRectangle(鼠線1Dot, 1, 1, 825, 1165)


        e.Graphics.DrawString("用紙サイズ：Ａ４縦", ﾌｫﾝﾄ12M, Brushes.Maroon, 500, 10)

        ' Only the two sheet types named here draw anything further. Any other text in that cell
        ' leaves the page with just its outline and the paper-size label.
        If fデータ.LV基本.Items(1).SubItems(6).Text = "体積計算書" Then
            ' "1" selects the split layout, with separate left-lane and right-lane column groups
            ' and a 25-unit row pitch. Any other value selects the combined single-quantity layout
            ' with a remarks column and a 28-unit pitch.
            If fデータ.LV基本.Items(2).SubItems(21).Text = "1" Then
                ' Split-layout frame: X2 = X1 + 685 and Y2 = Y1 + 940. Y1 is changed later for
                ' pages after the first, so everything that depends on the frame position must be
                ' drawn before that happens.
                X1 = 80
                Y1 = 100
                X2 = 765
                Y2 = 1040

                ' Column borders from the left: station 0–120 and distance 120–195. Each lane then
                ' has a cross-section column of 75, an average column of 75 and a volume column of
                ' 95, with the lanes split at X1+440. The lane-title band runs from Y1+40 to Y1+65
                ' over the lane columns only.
                With e.Graphics
                    .DrawRectangle(黒線2, X1, Y1, 685, 940)
                    .DrawLine(鼠線, X1 + 195, Y1 + 40, X2, Y1 + 40)
                    .DrawLine(鼠線, X1, Y1 + 65, X2, Y1 + 65)
                    .DrawLine(鼠線, X1, Y1 + 90, X2, Y1 + 90)

                    .DrawLine(黒線1, X1 + 120, Y1 + 65, X1 + 120, Y2 - 25)
                    .DrawLine(鼠線, X1 + 195, Y1 + 40, X1 + 195, Y2)

                    .DrawLine(黒線1, X1 + 270, Y1 + 65, X1 + 270, Y2 - 25)
                    .DrawLine(黒線1, X1 + 345, Y1 + 65, X1 + 345, Y2 - 25)
                    .DrawLine(鼠線, X1 + 440, Y1 + 40, X1 + 440, Y2)
                    .DrawLine(黒線1, X1 + 515, Y1 + 65, X1 + 515, Y2 - 25)
                    .DrawLine(黒線1, X1 + 590, Y1 + 65, X1 + 590, Y2 - 25)
                End With

                ' Row pitch 25. Thirty lines at Y1+115+25i plus the grey line at Y2-75 (= Y1+865)
                ' bound 31 station rows. Row i's text is drawn at Y1+97+25i, just below the line
                ' above it.
                h = 25
                For i = 0 To 29
                    e.Graphics.DrawLine(黒線1, X1, Y1 + 115 + h * i, X2, Y1 + 115 + h * i)
                Next i
                ' These three lines bound the footer rows (page subtotal, running total,
                ' left+right total). Their text is drawn at Y2-68, Y2-43 and Y2-18.
                e.Graphics.DrawLine(鼠線, X1, Y2 - 75, X2, Y2 - 75)
                e.Graphics.DrawLine(黒線1, X1, Y2 - 50, X2, Y2 - 50)
                e.Graphics.DrawLine(黒線1, X1, Y2 - 25, X2, Y2 - 25)

                With e.Graphics
                    ' The sheet title is spread with full-width spaces and shows the page number
                    ' in parentheses. The lane titles and column headings follow at the column
                    ' positions laid out above.
                    .DrawString("体" & ChrW(12288) & "積" & ChrW(12288) & "計" & ChrW(12288) & "算" & ChrW(12288) & "書  ( " + IB.ToString + " )", ﾌｫﾝﾄ14G, Brushes.Black, X1 + 200, Y1 + 15)

                    .DrawString("左" & ChrW(12288) & "側" & ChrW(12288) & "車" & ChrW(12288) & "線", ﾌｫﾝﾄ11G, Brushes.Black, X1 + 275, Y1 + 45)

                    .DrawString("測" & ChrW(12288) & ChrW(12288) & ChrW(12288) & "点", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 30, Y1 + 72)
                    .DrawString("単距離", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 135, Y1 + 72)
                    .DrawString("断面積", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 210, Y1 + 72)
                    .DrawString("平均断面積", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 272, Y1 + 72)
                    .DrawString("体   " & ChrW(12288) & " 積", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 365, Y1 + 72)

                    .DrawString("右" & ChrW(12288) & "側" & ChrW(12288) & "車" & ChrW(12288) & "線", ﾌｫﾝﾄ11G, Brushes.Black, X1 + 520, Y1 + 45)

                    .DrawString("断面積", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 455, Y1 + 72)
                    .DrawString("平均断面積", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 517, Y1 + 72)
                    .DrawString("体  " & ChrW(12288) & "  積", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 610, Y1 + 72)
                End With

                ' First page. Subtotal and running total cover the same stations, so one pass of
                ' sums serves both footer rows.
                If IB = 1 Then
                    ' Caps the page at 31 stations (0 to 30). For example, n = 45 becomes 31, and
                    ' station 30 is listed again as the first row of page 2.
                    If n > 30 Then
                        n = 31
                    End If
                    ' First pass draws only the per-station columns. Interval values need the
                    ' previous station, so they are drawn in the second pass.
                    For i = 0 To n - 1
                        ' Station label parts. With columns 1 to 4 holding A, B, C and D, sokuten
                        ' is "A  B" and sokuten2 is " C D".
                        sokuten = fデータ.ListView1.Items(i).SubItems(1).Text + Chr(32) + Chr(32) + fデータ.ListView1.Items(i).SubItems(2).Text
                        sokuten2 = " " + fデータ.ListView1.Items(i).SubItems(3).Text + Chr(32) + fデータ.ListView1.Items(i).SubItems(4).Text

                        距離 = fデータ.ListView1.Items(i).SubItems(5).Text


                        Dim 単距離 As String
                        Dim 単距離s As Single
                        単距離 = fデータ.ListView1.Items(i).SubItems(159).Text
                        単距離s = CSng(単距離)
                        単距離 = Format(CSng(単距離s), "0.000")

                        ' When column 4 is "0" only the first part is shown. Otherwise the label
                        ' reads "A  B C D".
                        If fデータ.ListView1.Items(i).SubItems(4).Text = "0" Then
                            NO = sokuten
                        Else
                            NO = sokuten + sokuten2
                        End If

                        ' Column 5 is the length of the interval ending at this station; the
                        ' second pass multiplies it with the average of stations i-1 and i. The
                        ' first station has no such interval, so its cell stays empty.
                        If i <> 0 Then
                            e.Graphics.DrawString(距離, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y1 + 97 + h * i, SF)
                        End If
                        ' Station labels are left-aligned at the frame's left edge. Every numeric
                        ' column uses SF and is right-aligned.
                        e.Graphics.DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 2, Y1 + 97 + h * i)
                        ' 単距離 holds column 159, drawn right-aligned at X1+265, the right edge of
                        ' the left 断面積 column. The same column is averaged into the left volumes
                        ' below.
                        e.Graphics.DrawString(単距離, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 265, Y1 + 97 + h * i, SF)
                        Dim 左断面積 As String
                        Dim L断面積 As Single
                        左断面積 = fデータ.ListView1.Items(i).SubItems(160).Text
                        ' Column 160 is drawn in the right 断面積 column, ending at X1+510. Each
                        ' value passes through Single first, so only about seven significant
                        ' digits survive before Format pads it to three decimals.
                        L断面積 = CSng(左断面積)
                        左断面積 = Format(CSng(L断面積), "0.000")

                        With e.Graphics
                            .DrawString(左断面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 510, Y1 + 97 + h * i, SF)
                        End With
                    Next i

                    ' Second pass: one iteration per interval from station i-1 to station i.
                    ' Results are drawn on row i, the row of the later station.
                    For i = 1 To n - 1
                        ' The length total starts from station 1's distance, so column 5 of
                        ' station 0 never counts.
                        If i = 1 Then
                            延長計 = fデータ.ListView1.Items(i).SubItems(5).Text
                        Else
                            延長計 = CStr(CDbl(延長計) + CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        End If

                        ' Average of the two end values in column 159, e.g. 2.000 and 3.000 give
                        ' 2.500. The formatted three-decimal string, not the raw Double, feeds the
                        ' volume, so the printed volume matches the printed average times the
                        ' printed distance.
                        Dim 左平均 As String
                        Dim L平均 As Single

                        左平均 = (CDbl(fデータ.ListView1.Items(i - 1).SubItems(159).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(159).Text)) / 2
                        L平均 = CSng(左平均)
                        左平均 = Format(CSng(L平均), "0.000")

                        ' Volume = average × interval length. An average of 2.500 over 20 gives
                        ' 50, printed as 50.0 when T2 = 1 or as 50.000 when T2 = 3.
                        Dim 左体積 As String
                        Dim L体積 As Single

                        左体積 = CStr(CDbl(左平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        L体積 = CSng(左体積)
                        ' Only T2 values 1, 2 and 3 pad the figure. Any other value keeps the CStr
                        ' text of the product, which may have many decimals.
                        If T2 = 1 Then
                            左体積 = Format(CSng(L体積), "0.0")
                        ElseIf T2 = 2 Then
                            左体積 = Format(CSng(L体積), "0.00")
                        ElseIf T2 = 3 Then
                            左体積 = Format(CSng(L体積), "0.000")
                        End If

                        With e.Graphics
                            ' Average and volume go in the left lane's average column (right edge
                            ' X1+340) and volume column (right edge X1+435).
                            .DrawString(左平均, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 340, Y1 + 97 + h * i, SF)
                            .DrawString(左体積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y1 + 97 + h * i, SF)
                        End With

                        ' Same calculation for the right lane, using column 160, drawn in the
                        ' right lane's columns ending at X1+585 and X1+680.
                        Dim 右平均 As String
                        Dim R平均 As Single

                        右平均 = (CDbl(fデータ.ListView1.Items(i - 1).SubItems(160).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(160).Text)) / 2
                        R平均 = CSng(右平均)
                        右平均 = Format(CSng(R平均), "0.000")

                        Dim 右体積 As String
                        Dim R体積 As Single

                        右体積 = CStr(CDbl(右平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        R体積 = CSng(右体積)
                        If T2 = 1 Then
                            右体積 = Format(CSng(R体積), "0.0")
                        ElseIf T2 = 2 Then
                            右体積 = Format(CSng(R体積), "0.00")
                        ElseIf T2 = 3 Then
                            右体積 = Format(CSng(R体積), "0.000")
                        End If

                        With e.Graphics
                            .DrawString(右平均, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 585, Y1 + 97 + h * i, SF)
                            .DrawString(右体積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y1 + 97 + h * i, SF)
                        End With

                        ' Lane totals add the already formatted volumes. Each total therefore
                        ' equals the sum of the printed figures, not of the unrounded products.
                        If i = 1 Then
                            L体積計 = CStr(CDbl(左体積))
                        Else
                            L体積計 = CStr(CDbl(左体積) + CDbl(L体積計))
                        End If

                        ' The right-lane total restarts on the first interval just like the left,
                        ' so values from an earlier paint are discarded here.
                        If i = 1 Then
                            R体積計 = CStr(CDbl(右体積))
                        Else
                            R体積計 = CStr(CDbl(右体積) + CDbl(R体積計))
                        End If


                        ' Plan-area sums for the thickness ratio. Each uses the average of column
                        ' 93 (left sum) or column 111 (right sum), rounded to three places and
                        ' multiplied by the interval length. From the second interval on, each
                        ' running sum is rounded to T2 places.
                        Dim 左平均2, 右平均2 As String
                        左平均2 = CStr(Math.Round((CDbl(fデータ.ListView1.Items(i - 1).SubItems(93).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(93).Text)) / 2, 3))
                        ' The first interval assigns instead of adding, which clears values left
                        ' by an earlier paint.
                        If i = 1 Then
                            L面積累計 = CStr(CDbl(左平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        Else
                            L面積累計 = CStr(Math.Round(CDbl(L面積累計) + CDbl(左平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T2))
                        End If

                        右平均2 = CStr(Math.Round((CDbl(fデータ.ListView1.Items(i - 1).SubItems(111).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(111).Text)) / 2, 3))
                        If i = 1 Then
                            R面積累計 = CStr(CDbl(右平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        Else
                            R面積累計 = CStr(Math.Round(CDbl(R面積累計) + CDbl(右平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T2))
                        End If


                    Next i
                    ' The combined plan area, rounded to T1 places, serves only as the divisor for
                    ' the average thickness in the footer.
                    LR面積累計 = CStr(Math.Round(CDbl(L面積累計) + CDbl(R面積累計), T1))


                    ' The length total is sent through Single and shown with three decimals, e.g.
                    ' 20 + 20 + 15.5 prints as 55.500.
                    Dim ss1 As Single
                    ss1 = CSng(延長計)
                    延長計 = Format(CSng(ss1), "0.000")

                    ' Both lanes' volumes are added and rounded to T2 before formatting. With T2 =
                    ' 1, 120.0 and 98.5 give 218.5.
                    LR体積累計 = CStr(Math.Round(CDbl(L体積計) + CDbl(R体積計), T2))

                    Dim bb, cc, dd As Single
                    bb = CSng(L体積計)
                    cc = CSng(R体積計)
                    dd = CSng(LR体積累計)
                    ' All three totals receive the same number of decimals, so the footer columns
                    ' line up with the per-row volumes.
                    If T2 = 1 Then
                        L体積計 = Format(CSng(bb), "0.0")
                        R体積計 = Format(CSng(cc), "0.0")
                        LR体積累計 = Format(CSng(dd), "0.0")
                    ElseIf T2 = 2 Then
                        L体積計 = Format(CSng(bb), "0.00")
                        R体積計 = Format(CSng(cc), "0.00")
                        LR体積累計 = Format(CSng(dd), "0.00")
                    ElseIf T2 = 3 Then
                        L体積計 = Format(CSng(bb), "0.000")
                        R体積計 = Format(CSng(cc), "0.000")
                        LR体積累計 = Format(CSng(dd), "0.000")
                    End If
                    With e.Graphics
                        ' Footer rows use the fixed Y2 offsets. Y1 is not involved, so these
                        ' positions are the same on every page.
                        .DrawString("小   計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 68)
                        .DrawString(延長計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y2 - 68, SF)
                        .DrawString(L体積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 68, SF)
                        .DrawString(R体積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y2 - 68, SF)

                        ' On page 1 the page subtotal and the running total cover the same
                        ' intervals, so both rows print identical values.
                        .DrawString("累   計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 43)
                        .DrawString(延長計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y2 - 43, SF)
                        .DrawString(L体積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 43, SF)
                        .DrawString(R体積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y2 - 43, SF)

                        .DrawString("累計（左右計）", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 18)

                        ' The combined volume is printed with its unit in the left part of the
                        ' last footer row.
                        .DrawString("体積 ＝  " + LR体積累計 + "  (ｍ3)", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 220, Y2 - 18)

                        ' Average thickness in millimetres = combined volume / combined plan area
                        ' × 1000, rounded to a whole number, e.g. 45.0 / 300.0 × 1000 = 150. The
                        ' division is in Double, so a zero area does not throw but yields a
                        ' non-finite value.
                        .DrawString("平均厚 ＝  " & Math.Round(CDbl(LR体積累計) / CDbl(LR面積累計) * 1000, 0) & "  (mm)", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 480, Y2 - 18)

                    End With

                Else 'EIB<>1のとき
                    ' Caps a later page at station 30*IB. For IB = 2 and n = 80, n becomes 61 and
                    ' stations 30 to 60 are listed; a smaller n is kept as is.
                    If n > 30 * IB Then
                        n = 30 * IB + 1
                    End If
                    ' Shifts Y1 so that global row index i lands on the page's own row 0. The grid
                    ' sits at Y1 = 100, so Y1 + 25*30*(IB-1) must equal 100. For IB = 2, Y1 = -650
                    ' and station 30 draws at -650+97+750 = 197. For IB = 3, Y1 = -1400 and
                    ' station 60 also lands at 197.
                    Y1 = -650 - 750 * (IB - 2)

                    ' The page starts at the boundary station shared with the previous page. Its
                    ' label and section values are repeated here.
                    For i = 30 * (IB - 1) To n - 1
                        sokuten = fデータ.ListView1.Items(i).SubItems(1).Text + Chr(32) + Chr(32) + fデータ.ListView1.Items(i).SubItems(2).Text
                        sokuten2 = " " + fデータ.ListView1.Items(i).SubItems(3).Text + Chr(32) + fデータ.ListView1.Items(i).SubItems(4).Text

                        距離 = CStr(fデータ.ListView1.Items(i).SubItems(5).Text)

                        Dim 単距離 As String
                        Dim 単距離s As Single
                        単距離 = fデータ.ListView1.Items(i).SubItems(159).Text
                        単距離s = CSng(単距離)
                        単距離 = Format(CSng(単距離s), "0.000")

                        If fデータ.ListView1.Items(i).SubItems(4).Text = "0" Then
                            NO = sokuten
                        Else
                            NO = sokuten + sokuten2
                        End If
                        e.Graphics.DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 2, Y1 + 97 + h * i)
                        e.Graphics.DrawString(単距離, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 265, Y1 + 97 + h * i, SF)
                        ' The first row's interval was already counted on the previous page, so
                        ' its distance is not repeated.
                        If i <> 30 * (IB - 1) Then
                            e.Graphics.DrawString(距離, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y1 + 97 + h * i, SF)
                        End If
                        Dim 左断面積 As String
                        Dim L断面積 As Single
                        左断面積 = fデータ.ListView1.Items(i).SubItems(160).Text
                        L断面積 = CSng(左断面積)
                        左断面積 = Format(CSng(L断面積), "0.000")

                        With e.Graphics
                            .DrawString(左断面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 510, Y1 + 97 + h * i, SF)
                        End With

                    Next i


                    ' Second pass for a later page. The first row is averaged with station i-1,
                    ' which exists because i is at least 30, but its results are neither drawn nor
                    ' summed.
                    For i = 30 * (IB - 1) To n - 1
                        ' The page length subtotal starts at the page's second row and covers only
                        ' this page's intervals.
                        If i <> 30 * (IB - 1) Then

                            If i = 30 * (IB - 1) + 1 Then
                                延長計 = fデータ.ListView1.Items(i).SubItems(5).Text
                            Else
                                延長計 = CStr(CDbl(延長計) + CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                            End If
                        End If

                        Dim 左平均 As String
                        Dim L平均 As Single

                        左平均 = (CDbl(fデータ.ListView1.Items(i - 1).SubItems(159).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(159).Text)) / 2
                        L平均 = CSng(左平均)
                        左平均 = Format(CSng(L平均), "0.000")

                        Dim 左体積 As String
                        Dim L体積 As Single

                        左体積 = CStr(CDbl(左平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        L体積 = CSng(左体積)
                        If T2 = 1 Then
                            左体積 = Format(CSng(L体積), "0.0")
                        ElseIf T2 = 2 Then
                            左体積 = Format(CSng(L体積), "0.00")
                        ElseIf T2 = 3 Then
                            左体積 = Format(CSng(L体積), "0.000")
                        End If

                        ' The first row's average and volume belong to the previous page and stay
                        ' blank here.
                        If i <> 30 * (IB - 1) Then
                            With e.Graphics
                                .DrawString(左平均, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 340, Y1 + 97 + h * i, SF)
                                .DrawString(左体積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y1 + 97 + h * i, SF)
                            End With
                        End If

                        ' The left page subtotal restarts at the second row and then adds each
                        ' formatted volume.
                        If i <> 30 * (IB - 1) Then
                            If i = 30 * (IB - 1) + 1 Then
                                L体積計 = CStr(CDbl(左体積))
                            Else
                                L体積計 = CStr(CDbl(L体積計) + CDbl(左体積))
                            End If
                        End If

                        ' The subtotal is reformatted on every iteration. The next addition reads
                        ' it back with CDbl, so the running sum is built from values rounded to T2
                        ' places.
                        Dim 分割距離 As Single
                        分割距離 = CSng(L体積計)
                        If T2 = 1 Then
                            L体積計 = Format(CSng(分割距離), "0.0")
                        ElseIf T2 = 2 Then
                            L体積計 = Format(CSng(分割距離), "0.00")
                        ElseIf T2 = 3 Then
                            L体積計 = Format(CSng(分割距離), "0.000")
                        End If

                        Dim 右平均 As String
                        Dim R平均 As Single

                        右平均 = (CDbl(fデータ.ListView1.Items(i - 1).SubItems(160).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(160).Text)) / 2
                        R平均 = CSng(右平均)
                        右平均 = Format(CSng(R平均), "0.000")

                        Dim 右体積 As String
                        Dim R体積 As Single

                        右体積 = CStr(CDbl(右平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        R体積 = CSng(右体積)
                        If T2 = 1 Then
                            右体積 = Format(CSng(R体積), "0.0")
                        ElseIf T2 = 2 Then
                            右体積 = Format(CSng(R体積), "0.00")
                        ElseIf T2 = 3 Then
                            右体積 = Format(CSng(R体積), "0.000")
                        End If

                        ' As on the left, the right lane prints nothing for the page's first row.
                        If i <> 30 * (IB - 1) Then
                            With e.Graphics
                                .DrawString(右平均, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 585, Y1 + 97 + h * i, SF)
                                .DrawString(右体積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y1 + 97 + h * i, SF)
                            End With
                        End If

                        ' The right-lane page subtotal follows the same restart rule as the left
                        ' one.
                        If i <> 30 * (IB - 1) Then
                            If i = 30 * (IB - 1) + 1 Then
                                R体積計 = CStr(CDbl(右体積))
                            Else
                                R体積計 = CStr(CDbl(R体積計) + CDbl(右体積))
                            End If
                        End If


                        ' The right subtotal is reformatted per iteration, mirroring the left
                        ' lane.
                        Dim 分割距離2 As Single
                        分割距離2 = CSng(R体積計)
                        If T2 = 1 Then
                            R体積計 = Format(CSng(分割距離2), "0.0")
                        ElseIf T2 = 2 Then
                            R体積計 = Format(CSng(分割距離2), "0.00")
                        ElseIf T2 = 3 Then
                            R体積計 = Format(CSng(分割距離2), "0.000")
                        End If
                    Next i

                    ' The page length subtotal is padded to three decimals for the 小計 row.
                    Dim sskei, sskeich As Single
                    sskei = CSng(延長計)
                    延長計 = Format(CSng(sskei), "0.000")


                    ' Cumulative pass from station 1 through this page's last station. It
                    ' recomputes every earlier interval with the same rounding as the page pass,
                    ' so the 累計 row equals the sum of all printed page subtotals up to here.
                    For i = 1 To n - 1
                        If i = 1 Then
                            延長累計 = fデータ.ListView1.Items(i).SubItems(5).Text
                        Else
                            延長累計 = CStr(CDbl(延長累計) + CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        End If

                        Dim 左平均 As String
                        Dim L平均 As Single

                        左平均 = (CDbl(fデータ.ListView1.Items(i - 1).SubItems(159).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(159).Text)) / 2
                        L平均 = CSng(左平均)
                        左平均 = Format(CSng(L平均), "0.000")

                        Dim 左体積 As String
                        Dim L体積 As Single

                        左体積 = CStr(CDbl(左平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        L体積 = CSng(左体積)
                        If T2 = 1 Then
                            左体積 = Format(CSng(L体積), "0.0")
                        ElseIf T2 = 2 Then
                            左体積 = Format(CSng(L体積), "0.00")
                        ElseIf T2 = 3 Then
                            左体積 = Format(CSng(L体積), "0.000")
                        End If
                        ' The cumulative left volume adds each formatted interval volume, starting
                        ' fresh at the first interval.
                        If i = 1 Then
                            L体積累計 = CStr(CDbl(左体積))
                        Else
                            L体積累計 = CStr(CDbl(L体積累計) + CDbl(左体積))
                        End If

                        Dim 右平均 As String
                        Dim R平均 As Single

                        右平均 = (CDbl(fデータ.ListView1.Items(i - 1).SubItems(160).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(160).Text)) / 2
                        R平均 = CSng(右平均)
                        右平均 = Format(CSng(R平均), "0.000")

                        Dim 右体積 As String
                        Dim R体積 As Single

                        右体積 = CStr(CDbl(右平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        R体積 = CSng(右体積)
                        If T2 = 1 Then
                            右体積 = Format(CSng(R体積), "0.0")
                        ElseIf T2 = 2 Then
                            右体積 = Format(CSng(R体積), "0.00")
                        ElseIf T2 = 3 Then
                            右体積 = Format(CSng(R体積), "0.000")
                        End If
                        ' The cumulative right volume uses the same pattern as the left one.
                        If i = 1 Then
                            R体積累計 = CStr(CDbl(右体積))
                        Else
                            R体積累計 = CStr(CDbl(R体積累計) + CDbl(右体積))
                        End If

                        ' Here the averages of columns 93 and 111 go into the products without
                        ' first being rounded to three places. The running sums are still rounded
                        ' to T2 after the first interval.
                        Dim 左平均2, 右平均2 As String
                        左平均2 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(93).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(93).Text)) / 2)
                        If i = 1 Then
                            L面積累計 = CStr(CDbl(左平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        Else
                            L面積累計 = CStr(Math.Round(CDbl(L面積累計) + CDbl(左平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T2))
                        End If

                        右平均2 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(111).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(111).Text)) / 2)
                        If i = 1 Then
                            R面積累計 = CStr(CDbl(右平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        Else
                            R面積累計 = CStr(Math.Round(CDbl(R面積累計) + CDbl(右平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T2))
                        End If
                    Next i

                    ' The combined plan area for the thickness divisor, rounded to T1 places.
                    LR面積累計 = CStr(Math.Round(CDbl(L面積累計) + CDbl(R面積累計), T1))


                    Dim sskei2 As Single
                    sskei2 = CSng(延長累計)
                    延長累計 = Format(CSng(sskei2), "0.000")

                    ' The combined cumulative volume is rounded to T2 before all three cumulative
                    ' volumes are formatted.
                    LR体積累計 = CStr(Math.Round(CDbl(L体積累計) + CDbl(R体積累計), T2))
                    Dim ssLRk, ssL体積累計, ssR体積累計 As Single
                    ssL体積累計 = CSng(L体積累計)
                    ssR体積累計 = CSng(R体積累計)
                    ssLRk = CSng(LR体積累計)
                    If T2 = 1 Then
                        L体積累計 = Format(CSng(ssL体積累計), "0.0")
                        R体積累計 = Format(CSng(ssR体積累計), "0.0")
                        LR体積累計 = Format(CSng(ssLRk), "0.0")
                    ElseIf T2 = 2 Then
                        L体積累計 = Format(CSng(ssL体積累計), "0.00")
                        R体積累計 = Format(CSng(ssR体積累計), "0.00")
                        LR体積累計 = Format(CSng(ssLRk), "0.00")
                    ElseIf T2 = 3 Then
                        L体積累計 = Format(CSng(ssL体積累計), "0.000")
                        R体積累計 = Format(CSng(ssR体積累計), "0.000")
                        LR体積累計 = Format(CSng(ssLRk), "0.000")
                    End If

                    ' 小計 prints this page's values. 累計 prints the totals from station 0 up to this
                    ' page.
                    With e.Graphics
                        .DrawString("小   計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 68)
                        .DrawString(延長計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y2 - 68, SF)
                        .DrawString(L体積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 68, SF)
                        .DrawString(R体積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y2 - 68, SF)

                        .DrawString("累   計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 43)
                        ' The cumulative length replaces the page length in the 累計 row.
                        .DrawString(延長累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y2 - 43, SF)
                        .DrawString(L体積累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 43, SF)
                        .DrawString(R体積累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y2 - 43, SF)

                        .DrawString("累計（左右計）", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 18)
                        .DrawString("体積 ＝  " + LR体積累計 + "  (ｍ3)", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 220, Y2 - 18)
                        ' Thickness for a later page uses the cumulative volume and area, so it
                        ' describes all stations up to this page.
                        .DrawString("平均厚 ＝  " & Math.Round(CDbl(LR体積累計) / CDbl(LR面積累計) * 1000, 0) & "  (mm)", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 480, Y2 - 18)
                    End With
                End If

            Else   '4桁
                ' Combined-layout frame: 685 wide and 1042 high from Y1 = 60. Only one quantity
                ' column is drawn, plus a remarks column.
                X1 = 80
                Y1 = 60
                X2 = 765
                Y2 = 1102

                ' Column borders: station 0–150, distance 150–240, section 240–330, average
                ' 330–420, volume 420–530 and remarks 530–685. The X1+240 line runs to Y2 through
                ' the footer; the others stop at Y2-28.
                With e.Graphics
                    .DrawRectangle(黒線2, X1, Y1, 685, 1042)
                    .DrawLine(鼠線, X1, Y1 + 65, X2, Y1 + 65)
                    .DrawLine(鼠線, X1, Y1 + 90, X2, Y1 + 90)

                    .DrawLine(黒線1, X1 + 150, Y1 + 65, X1 + 150, Y2 - 28)
                    .DrawLine(鼠線, X1 + 240, Y1 + 65, X1 + 240, Y2)
                    .DrawLine(黒線1, X1 + 330, Y1 + 65, X1 + 330, Y2 - 28)

                    .DrawLine(黒線1, X1 + 420, Y1 + 65, X1 + 420, Y2 - 28)
                    .DrawLine(鼠線, X1 + 530, Y1 + 65, X1 + 530, Y2 - 28)
                End With

                ' Row pitch 28. Thirty lines from Y1+115 plus the grey line at Y2-84 bound 31
                ' station rows, and the lines at Y2-84, Y2-56 and Y2-28 bound the footer rows.
                h = 28
                For i = 0 To 29
                    e.Graphics.DrawLine(黒線1, X1, Y1 + 115 + h * i, X2, Y1 + 115 + h * i)
                Next i
                e.Graphics.DrawLine(鼠線, X1, Y2 - 84, X2, Y2 - 84)
                e.Graphics.DrawLine(黒線1, X1, Y2 - 56, X2, Y2 - 56)
                e.Graphics.DrawLine(黒線1, X1, Y2 - 28, X2, Y2 - 28)


                ' The title is spaced with full-width spaces and carries the page number. The
                ' headings state their units, and the remarks column gets only a heading.
                With e.Graphics
                    .DrawString("体" & ChrW(12288) & "積" & ChrW(12288) & "計" & ChrW(12288) & "算" & ChrW(12288) & "書  ( " + IB.ToString + " )", ﾌｫﾝﾄ14G, Brushes.Black, X1 + 240, Y1 + 25)

                    .DrawString("測" & ChrW(12288) & ChrW(12288) & "    " & ChrW(12288) & ChrW(12288) & "点", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 28, Y1 + 72)
                    .DrawString("単距離(m)", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 165, Y1 + 72)
                    .DrawString("断面積(m2)", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 255, Y1 + 72)
                    .DrawString("平均断面積(m2)", ﾌｫﾝﾄ9M, Brushes.Black, X1 + 333, Y1 + 72)
                    .DrawString("体    積(m3)", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 440, Y1 + 72)
                    .DrawString("摘" & ChrW(12288) & ChrW(12288) & ChrW(12288) & ChrW(12288) & ChrW(12288) & ChrW(12288) & "要", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 560, Y1 + 72)
                End With

                ' First page of the combined volume sheet. Page and running totals coincide here.
                If IB = 1 Then

                    ' Same 31-station cap as the split layout.
                    If n > 30 Then
                        n = 31
                    End If

                    ' First pass: labels, section sums and distances. Numbers sit 5 units lower
                    ' than the labels (Y1+102 versus Y1+97).
                    For i = 0 To n - 1
                        sokuten = fデータ.ListView1.Items(i).SubItems(1).Text + Chr(32) + Chr(32) + fデータ.ListView1.Items(i).SubItems(2).Text
                        sokuten2 = " " + fデータ.ListView1.Items(i).SubItems(3).Text + Chr(32) + fデータ.ListView1.Items(i).SubItems(4).Text

                        距離 = fデータ.ListView1.Items(i).SubItems(5).Text

                        ' Columns 159 and 160 are added into one section value per station, e.g. 2
                        ' + 3 prints as 5.000.
                        Dim 平均断面 As String
                        Dim 平均断面m As Single
                        平均断面 = CStr(CDbl(fデータ.ListView1.Items(i).SubItems(159).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(160).Text))
                        平均断面m = CSng(平均断面)
                        平均断面 = Format(CSng(平均断面m), "0.000")

                        If fデータ.ListView1.Items(i).SubItems(4).Text = "0" Then
                            NO = sokuten
                        Else
                            NO = sokuten + sokuten2
                        End If
                        e.Graphics.DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 3, Y1 + 97 + h * i)
                        ' The section sum is right-aligned at X1+324, just inside the column
                        ' border at X1+330.
                        e.Graphics.DrawString(平均断面, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 324, Y1 + 102 + h * i, SF)
                        If i <> 0 Then
                            ' The distance is right-aligned at X1+234 and omitted for the first
                            ' station, which ends no interval.
                            e.Graphics.DrawString(距離, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y1 + 102 + h * i, SF)
                        End If
                    Next i


                    ' Second pass over intervals, drawn on the row of the later station.
                    For i = 1 To n - 1


                        ' Average of the two station sums: (2+3 + 4+5) / 2 = 7.000 for a previous
                        ' station with 2 and 3 and a current one with 4 and 5. The three-decimal
                        ' string is what gets multiplied.
                        Dim 平均面積, 体積, 平均断面m2, 体積m2 As String
                        平均面積 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(159).Text) + CDbl(fデータ.ListView1.Items(i - 1).SubItems(160).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(159).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(160).Text)) / 2)
                        Dim 体積左s As Single
                        体積左s = CSng(平均面積)
                        平均面積 = Format(CSng(体積左s), "0.000")

                        体積 = CStr(Math.Round(CDbl(平均面積) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T2))

                        Dim 体積関数, 体積関数m As Single
                        体積関数 = CSng(体積)
                        If T2 = 1 Then
                            体積 = Format(CSng(体積関数), "0.0")
                        ElseIf T2 = 2 Then
                            体積 = Format(CSng(体積関数), "0.00")
                        ElseIf T2 = 3 Then
                            体積 = Format(CSng(体積関数), "0.000")
                        End If


                        With e.Graphics
                            ' The average and volume are right-aligned at X1+414 and X1+524,
                            ' inside the borders at X1+420 and X1+530.
                            .DrawString(平均面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 414, Y1 + 102 + h * i, SF)
                            .DrawString(体積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y1 + 102 + h * i, SF)
                        End With

                        ' The first interval assigns the length and volume totals, and later
                        ' intervals add to them. This clears whatever an earlier paint left in
                        ' these variables.
                        If i = 1 Then
                            延長計 = fデータ.ListView1.Items(i).SubItems(5).Text
                            LR体積計 = CStr(CDbl(体積))
                        Else
                            延長計 = CStr(CDbl(延長計) + CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                            LR体積計 = CStr(CDbl(LR体積計) + CDbl(体積))
                        End If

                        ' The volume total is reformatted after each addition, so the next CDbl
                        ' reads a value already rounded to T2 places.
                        Dim 分割距離 As Single
                        分割距離 = CSng(LR体積計)
                        If T2 = 1 Then
                            LR体積計 = Format(CSng(分割距離), "0.0")
                        ElseIf T2 = 2 Then
                            LR体積計 = Format(CSng(分割距離), "0.00")
                        ElseIf T2 = 3 Then
                            LR体積計 = Format(CSng(分割距離), "0.000")
                        End If

                        ' Plan-area sums for the thickness divisor, built exactly as in the split
                        ' layout from columns 93 and 111.
                        Dim 左平均2, 右平均2 As String
                        左平均2 = CStr(Math.Round((CDbl(fデータ.ListView1.Items(i - 1).SubItems(93).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(93).Text)) / 2, 3))
                        If i = 1 Then
                            L面積累計 = CStr(CDbl(左平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        Else
                            L面積累計 = CStr(Math.Round(CDbl(L面積累計) + CDbl(左平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T2))
                        End If


                        右平均2 = CStr(Math.Round((CDbl(fデータ.ListView1.Items(i - 1).SubItems(111).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(111).Text)) / 2, 3))
                        If i = 1 Then
                            R面積累計 = CStr(CDbl(右平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        Else
                            R面積累計 = CStr(Math.Round(CDbl(R面積累計) + CDbl(右平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T2))
                        End If

                    Next i
                    ' The combined plan area, rounded to T1, used only in the thickness row.
                    LR面積累計 = CStr(Math.Round(CDbl(L面積累計) + CDbl(R面積累計), T1))

                    ' The length total is padded to three decimals before printing.
                    Dim sskei, sskeich As Single
                    sskei = CSng(延長計)
                    延長計 = Format(CSng(sskei), "0.000")

                    ' Labels are "計" and "合計"; on page 1 both rows print the same length and
                    ' volume.
                    With e.Graphics
                        .DrawString("計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 68)
                        .DrawString(延長計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y2 - 68, SF)
                        .DrawString(LR体積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y2 - 68, SF)

                        .DrawString("合" & ChrW(12288) & "計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 43)
                        .DrawString(延長計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y2 - 43, SF)
                        .DrawString(LR体積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y2 - 43, SF)

                        .DrawString("（平均厚）", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 18)
                        ' The thickness is printed beside the "（平均厚）" label without a prefix. It
                        ' is volume / area × 1000 rounded to whole millimetres, e.g. 140.0 / 700.0
                        ' → 200.
                        .DrawString(Math.Round(CDbl(LR体積計) / CDbl(LR面積累計) * 1000, 0) & "  (mm)", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 300, Y2 - 18)
                    End With

                Else 'EIB<>1のとき

                    ' Caps a later page at station 30*IB, as in the split layout.
                    If n > 30 * IB Then
                        n = 30 * IB + 1
                    End If
                    ' Page offset for the 28 pitch: Y1 + 28*30*(IB-1) must equal 60. For IB = 2,
                    ' Y1 = -780 and station 30 lands at 60; for IB = 3, Y1 = -1620 and station 60
                    ' also lands at 60.
                    Y1 = -780 - 840 * (IB - 2)

                    For i = 30 * (IB - 1) To n - 1
                        sokuten = fデータ.ListView1.Items(i).SubItems(1).Text + Chr(32) + Chr(32) + fデータ.ListView1.Items(i).SubItems(2).Text
                        sokuten2 = " " + fデータ.ListView1.Items(i).SubItems(3).Text + Chr(32) + fデータ.ListView1.Items(i).SubItems(4).Text

                        距離 = CStr(fデータ.ListView1.Items(i).SubItems(5).Text)
                        Dim 平均断面 As String
                        Dim 平均断面m As Single
                        平均断面 = CStr(CDbl(fデータ.ListView1.Items(i).SubItems(159).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(160).Text))
                        平均断面m = CSng(平均断面)
                        平均断面 = Format(CSng(平均断面m), "0.000")
                        If fデータ.ListView1.Items(i).SubItems(4).Text = "0" Then
                            NO = sokuten
                        Else
                            NO = sokuten + sokuten2
                        End If
                        e.Graphics.DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 3, Y1 + 97 + h * i)
                        e.Graphics.DrawString(平均断面, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 324, Y1 + 102 + h * i, SF)
                        ' The boundary station's distance was printed on the previous page, so it
                        ' is left out here.
                        If i <> 30 * (IB - 1) Then
                            e.Graphics.DrawString(距離, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y1 + 102 + h * i, SF)
                        End If

                    Next i

                    ' Second pass for a later page. The first row computes an interval with the
                    ' previous page's last station, but nothing is drawn for it.
                    For i = 30 * (IB - 1) To n - 1
                        Dim 平均面積, 体積, 平均断面m2, 体積m2 As String
                        平均面積 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(159).Text) + CDbl(fデータ.ListView1.Items(i - 1).SubItems(160).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(159).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(160).Text)) / 2)
                        Dim 体積左s As Single
                        体積左s = CSng(平均面積)
                        平均面積 = Format(CSng(体積左s), "0.000")
                        体積 = CStr(Math.Round(CDbl(平均面積) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T2))
                        ' Rounds the volume to T2 and pads it with Format. The same volume is then
                        ' built again by identical steps before use.
                        Dim 体積関数, 体積関数m As Single
                        体積関数 = CSng(体積)
                        If T2 = 1 Then
                            体積 = Format(CSng(体積関数), "0.0")
                        ElseIf T2 = 2 Then
                            体積 = Format(CSng(体積関数), "0.00")
                        ElseIf T2 = 3 Then
                            体積 = Format(CSng(体積関数), "0.000")
                        End If
                        体積 = CStr(Math.Round(CDbl(平均面積) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T2))
                        体積関数 = CSng(体積)
                        If T2 = 1 Then
                            体積 = Format(CSng(体積関数), "0.0")
                        ElseIf T2 = 2 Then
                            体積 = Format(CSng(体積関数), "0.00")
                        ElseIf T2 = 3 Then
                            体積 = Format(CSng(体積関数), "0.000")
                        End If
                        ' Nothing is drawn in the interval columns for the page's first row.
                        If i <> 30 * (IB - 1) Then
                            With e.Graphics
                                .DrawString(平均面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 414, Y1 + 102 + h * i, SF)
                                .DrawString(体積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y1 + 102 + h * i, SF)
                            End With
                        End If

                        ' Page totals restart at the page's second row. On the first row the Else
                        ' branch adds to whatever the variables held, and that sum is replaced one
                        ' iteration later.
                        If i = 30 * (IB - 1) + 1 Then
                            延長計 = fデータ.ListView1.Items(i).SubItems(5).Text
                            LR体積計 = CStr(CDbl(体積))
                        Else
                            延長計 = CStr(CDbl(延長計) + CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                            LR体積計 = CStr(CDbl(LR体積計) + CDbl(体積))
                        End If

                    Next i
                    ' The page volume total is formatted once after the loop. Inside the loop it
                    ' accumulates the formatted per-interval volumes.
                    Dim 分割距離 As Single
                    分割距離 = CSng(LR体積計)
                    If T2 = 1 Then
                        LR体積計 = Format(CSng(分割距離), "0.0")
                    ElseIf T2 = 2 Then
                        LR体積計 = Format(CSng(分割距離), "0.00")
                    ElseIf T2 = 3 Then
                        LR体積計 = Format(CSng(分割距離), "0.000")
                    End If

                    ' The page length total is padded to three decimals for the 計 row.
                    Dim sskei, sskeich As Single
                    sskei = CSng(延長計)
                    延長計 = Format(CSng(sskei), "0.000")

                    ' Cumulative pass from station 1 through this page's last station, repeating
                    ' the page pass's rounding.
                    For i = 1 To n - 1
                        If i = 1 Then
                            延長累計 = fデータ.ListView1.Items(i).SubItems(5).Text
                        Else
                            延長累計 = CStr(CDbl(延長累計) + CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        End If


                        ' The same four-value average as the page pass, so cumulative volumes
                        ' agree with the printed per-row figures.
                        Dim 平均面積, 体積, 平均面積m2, 体積m2 As String
                        平均面積 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(159).Text) + CDbl(fデータ.ListView1.Items(i - 1).SubItems(160).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(159).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(160).Text)) / 2)
                        Dim 面積左s As Single
                        面積左s = CSng(平均面積)
                        平均面積 = Format(CSng(面積左s), "0.000")
                        体積 = CStr(Math.Round(CDbl(平均面積) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T2))
                        Dim 面積関数, 面積関数m As Single
                        面積関数 = CSng(体積)
                        If T2 = 1 Then
                            体積 = Format(CSng(面積関数), "0.0")
                        ElseIf T2 = 2 Then
                            体積 = Format(CSng(面積関数), "0.00")
                        ElseIf T2 = 3 Then
                            体積 = Format(CSng(面積関数), "0.000")
                        End If
                        ' The cumulative volume adds formatted interval volumes and is reformatted
                        ' after each step.
                        If i = 1 Then
                            LR体積累計 = CStr(CDbl(体積))
                        Else
                            LR体積累計 = CStr(CDbl(LR体積累計) + CDbl(体積))
                        End If
                        Dim 体積関数L As Single
                        体積関数L = CSng(LR体積累計)
                        If T2 = 1 Then
                            LR体積累計 = Format(CSng(体積関数L), "0.0")
                        ElseIf T2 = 2 Then
                            LR体積累計 = Format(CSng(体積関数L), "0.00")
                        ElseIf T2 = 3 Then
                            LR体積累計 = Format(CSng(体積関数L), "0.000")
                        End If

                        ' Plan-area sums for the thickness divisor. Here the averages are used
                        ' without the three-place rounding of the first-page branch.
                        Dim 左平均2, 右平均2 As String
                        左平均2 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(93).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(93).Text)) / 2)
                        If i = 1 Then
                            L面積累計 = CStr(CDbl(左平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        Else
                            L面積累計 = CStr(Math.Round(CDbl(L面積累計) + CDbl(左平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T2))
                        End If
                        右平均2 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(111).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(111).Text)) / 2)
                        If i = 1 Then
                            R面積累計 = CStr(CDbl(右平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        Else
                            R面積累計 = CStr(Math.Round(CDbl(R面積累計) + CDbl(右平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T2))
                        End If
                    Next i

                    ' The combined plan area is rounded to T1 for the thickness row.
                    LR面積累計 = CStr(Math.Round(CDbl(L面積累計) + CDbl(R面積累計), T1))


                    Dim sskei2 As Single
                    sskei2 = CSng(延長累計)
                    延長累計 = Format(CSng(sskei2), "0.000")


                    ' 計 prints this page's length and volume; 累計 prints the totals from the first
                    ' station.
                    With e.Graphics
                        .DrawString("計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 68)
                        .DrawString(延長計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y2 - 68, SF)
                        .DrawString(LR体積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y2 - 68, SF)

                        .DrawString("累" & ChrW(12288) & "計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 43)
                        .DrawString(延長累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y2 - 43, SF)
                        .DrawString(LR体積累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y2 - 43, SF)

                        .DrawString("（平均厚）", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 18)
                        ' The thickness uses cumulative volume over cumulative plan area, in whole
                        ' millimetres.
                        .DrawString(Math.Round(CDbl(LR体積累計) / CDbl(LR面積累計) * 1000, 0) & "  (mm)", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 300, Y2 - 18)
                    End With
                End If
            End If

        ElseIf fデータ.LV基本.Items(1).SubItems(6).Text = "面積計算書" Then
            ' Area sheet. Page selection and both layouts mirror the volume sheet. Quantities are
            ' width averages × interval length, digits come from T1, and there is no thickness
            ' row.
            If fデータ.LV基本.Items(2).SubItems(21).Text = "1" Then
                X1 = 80
                Y1 = 100
                X2 = 765
                Y2 = 1040

                ' Same frame and column borders as the split volume layout, except that the lane
                ' divider at X1+440 stops at Y2-25.
                With e.Graphics
                    .DrawRectangle(黒線2, X1, Y1, 685, 940)
                    .DrawLine(鼠線, X1 + 195, Y1 + 40, X2, Y1 + 40)
                    .DrawLine(鼠線, X1, Y1 + 65, X2, Y1 + 65)
                    .DrawLine(鼠線, X1, Y1 + 90, X2, Y1 + 90)

                    .DrawLine(黒線1, X1 + 120, Y1 + 65, X1 + 120, Y2 - 25)
                    .DrawLine(鼠線, X1 + 195, Y1 + 40, X1 + 195, Y2)

                    .DrawLine(黒線1, X1 + 270, Y1 + 65, X1 + 270, Y2 - 25)
                    .DrawLine(黒線1, X1 + 345, Y1 + 65, X1 + 345, Y2 - 25)
                    .DrawLine(鼠線, X1 + 440, Y1 + 40, X1 + 440, Y2 - 25)
                    .DrawLine(黒線1, X1 + 515, Y1 + 65, X1 + 515, Y2 - 25)
                    .DrawLine(黒線1, X1 + 590, Y1 + 65, X1 + 590, Y2 - 25)

                End With

                ' Same 25-unit grid of 31 station rows and three footer rows as the split volume
                ' layout.
                h = 25
                For i = 0 To 29
                    e.Graphics.DrawLine(黒線1, X1, Y1 + 115 + h * i, X2, Y1 + 115 + h * i)
                Next i
                e.Graphics.DrawLine(鼠線, X1, Y2 - 75, X2, Y2 - 75)
                e.Graphics.DrawLine(黒線1, X1, Y2 - 50, X2, Y2 - 50)
                e.Graphics.DrawLine(黒線1, X1, Y2 - 25, X2, Y2 - 25)

                With e.Graphics
                    ' Area title with the area page number M in parentheses.
                    .DrawString("面" & ChrW(12288) & "積" & ChrW(12288) & "計" & ChrW(12288) & "算" & ChrW(12288) & "書  ( " + M.ToString + " )", ﾌｫﾝﾄ14G, Brushes.Black, X1 + 200, Y1 + 15)           'キャプション

                    .DrawString("左" & ChrW(12288) & "側" & ChrW(12288) & "車" & ChrW(12288) & "線", ﾌｫﾝﾄ11G, Brushes.Black, X1 + 275, Y1 + 45)

                    .DrawString("測" & ChrW(12288) & ChrW(12288) & ChrW(12288) & "点", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 30, Y1 + 72)
                    .DrawString("単距離", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 135, Y1 + 72)
                    .DrawString("幅" & ChrW(12288) & "員", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 210, Y1 + 72)
                    .DrawString("　平均幅員", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 272, Y1 + 72)
                    .DrawString("面    積", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 365, Y1 + 72)

                    .DrawString("右" & ChrW(12288) & "側" & ChrW(12288) & "車" & ChrW(12288) & "線", ﾌｫﾝﾄ11G, Brushes.Black, X1 + 520, Y1 + 45)

                    .DrawString("幅" & ChrW(12288) & "員", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 455, Y1 + 72)
                    .DrawString("　平均幅員", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 517, Y1 + 72)
                    .DrawString("面    積", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 610, Y1 + 72)
                End With

                ' First page of the split area sheet.
                If M = 1 Then
                    ' Capping at 31 when n exceeds 31 has the same effect as the volume sheet's
                    ' check: at most stations 0 to 30.
                    If n > 31 Then
                        n = 31
                    End If
                    For i = 0 To n - 1
                        sokuten = fデータ.ListView1.Items(i).SubItems(1).Text + Chr(32) + Chr(32) + fデータ.ListView1.Items(i).SubItems(2).Text
                        sokuten2 = " " + fデータ.ListView1.Items(i).SubItems(3).Text + Chr(32) + fデータ.ListView1.Items(i).SubItems(4).Text

                        距離 = fデータ.ListView1.Items(i).SubItems(5).Text

                        ' Column 93 is drawn in the left lane's width column, right-aligned at
                        ' X1+265.
                        Dim 幅員 As String
                        Dim 幅員単 As Single
                        幅員 = fデータ.ListView1.Items(i).SubItems(93).Text
                        幅員単 = CSng(幅員)
                        幅員 = Format(CSng(幅員単), "0.000")

                        If fデータ.ListView1.Items(i).SubItems(4).Text = "0" Then
                            NO = sokuten
                        Else
                            NO = sokuten + sokuten2
                        End If

                        If i <> 0 Then
                            e.Graphics.DrawString(距離, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y1 + 97 + h * i, SF)
                        End If
                        e.Graphics.DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 2, Y1 + 97 + h * i)
                        e.Graphics.DrawString(幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 265, Y1 + 97 + h * i, SF)


                        ' Column 111 is drawn in the right lane's width column, right-aligned at
                        ' X1+510.
                        Dim L幅員 As String
                        Dim 左断面積 As Single
                        L幅員 = fデータ.ListView1.Items(i).SubItems(111).Text
                        左断面積 = CSng(L幅員)
                        L幅員 = Format(CSng(左断面積), "0.000")

                        With e.Graphics
                            .DrawString(L幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 510, Y1 + 97 + h * i, SF)
                        End With
                    Next i

                    ' Second pass per interval; the length total starts from station 1 as in the
                    ' volume sheet.
                    For i = 1 To n - 1
                        If i = 1 Then
                            延長計 = fデータ.ListView1.Items(i).SubItems(5).Text
                        Else
                            延長計 = CStr(CDbl(延長計) + CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        End If

                        ' Average of column 93 at both ends, e.g. 3.0 and 3.4 give 3.200. The area
                        ' is that three-decimal value × the interval length: 3.200 × 20 = 64.0
                        ' when T1 = 1.
                        Dim 左平均 As String
                        Dim L平均 As Single
                        左平均 = (CDbl(fデータ.ListView1.Items(i - 1).SubItems(93).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(93).Text)) / 2
                        L平均 = CSng(左平均)
                        左平均 = Format(CSng(L平均), "0.000")

                        Dim 左面積 As String
                        Dim L面積 As Single
                        左面積 = CStr(CDbl(左平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        L面積 = CSng(左面積)
                        ' Only T1 values 1, 2 and 3 pad the area. Other values leave the raw
                        ' product text.
                        If T1 = 1 Then
                            左面積 = Format(CSng(L面積), "0.0")
                        ElseIf T1 = 2 Then
                            左面積 = Format(CSng(L面積), "0.00")
                        ElseIf T1 = 3 Then
                            左面積 = Format(CSng(L面積), "0.000")
                        End If
                        With e.Graphics
                            .DrawString(左平均, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 340, Y1 + 97 + h * i, SF)
                            .DrawString(左面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y1 + 97 + h * i, SF)
                        End With

                        ' The right lane uses column 111 with the same steps and is drawn in the
                        ' right lane's columns.
                        Dim 右平均 As String
                        Dim R平均 As Single
                        右平均 = (CDbl(fデータ.ListView1.Items(i - 1).SubItems(111).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(111).Text)) / 2
                        R平均 = CSng(右平均)
                        右平均 = Format(CSng(R平均), "0.000")

                        Dim 右面積 As String
                        Dim R面積 As Single
                        右面積 = CStr(CDbl(右平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        R面積 = CSng(右面積)

                        If T1 = 1 Then
                            右面積 = Format(CSng(R面積), "0.0")
                        ElseIf T1 = 2 Then
                            右面積 = Format(CSng(R面積), "0.00")
                        ElseIf T1 = 3 Then
                            右面積 = Format(CSng(R面積), "0.000")
                        End If
                        With e.Graphics
                            .DrawString(右平均, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 585, Y1 + 97 + h * i, SF)
                            .DrawString(右面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y1 + 97 + h * i, SF)
                        End With

                        ' Lane totals add the formatted areas. From the second interval on, each
                        ' sum is rounded to T1 places.
                        If i = 1 Then
                            L面積計 = CStr(CDbl(左面積))
                            R面積計 = CStr(CDbl(右面積))
                        Else
                            L面積計 = CStr(Math.Round(CDbl(L面積計) + CDbl(左面積), T1))
                            R面積計 = CStr(Math.Round(CDbl(R面積計) + CDbl(右面積), T1))
                        End If
                    Next i

                    Dim 延長計単 As Single
                    延長計単 = CSng(延長計)
                    延長計 = Format(CSng(延長計単), "0.000")

                    ' The combined area of both lanes, rounded to T1.
                    LR面積計 = CStr(Math.Round(CDbl(L面積計) + CDbl(R面積計), T1))

                    Dim L面積計単 As Single
                    Dim LR面積計単 As Single
                    Dim R面積計単 As Single
                    L面積計単 = CSng(L面積計)
                    R面積計単 = CSng(R面積計)
                    LR面積計単 = CSng(LR面積計)

                    ' All three totals are padded to T1 decimals to match the per-row areas.
                    If T1 = 1 Then
                        L面積計 = Format(CSng(L面積計単), "0.0")
                        R面積計 = Format(CSng(R面積計単), "0.0")
                        LR面積計 = Format(CSng(LR面積計単), "0.0")
                    ElseIf T1 = 2 Then
                        L面積計 = Format(CSng(L面積計単), "0.00")
                        R面積計 = Format(CSng(R面積計単), "0.00")
                        LR面積計 = Format(CSng(LR面積計単), "0.00")
                    ElseIf T1 = 3 Then
                        L面積計 = Format(CSng(L面積計単), "0.000")
                        R面積計 = Format(CSng(R面積計単), "0.000")
                        LR面積計 = Format(CSng(LR面積計単), "0.000")
                    End If

                    ' On page 1, 小計 and 累計 print the same values. The last row shows the combined
                    ' area in square metres.
                    With e.Graphics
                        .DrawString("小   計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 68)
                        .DrawString(延長計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y2 - 68, SF)
                        .DrawString(L面積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 68, SF)
                        .DrawString(R面積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y2 - 68, SF)

                        .DrawString("累   計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 43)
                        .DrawString(延長計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y2 - 43, SF)
                        .DrawString(L面積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 43, SF)
                        .DrawString(R面積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y2 - 43, SF)

                        .DrawString("累計（左右計）", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 18)
                        .DrawString(LR面積計 + "  (ｍ2)", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 230, Y2 - 18)
                    End With

                Else 'EMのとき
                    ' Caps a later page at station 30*M, e.g. M = 2 with n = 80 gives 61.
                    If n > 30 * M Then
                        n = 30 * M + 1
                    End If
                    ' Same offset as the split volume layout: for M = 2, Y1 = -650 puts station 30
                    ' at -650+97+750 = 197.
                    Y1 = -650 - 750 * (M - 2)

                    ' First pass over the page's stations, beginning with the boundary station
                    ' repeated from the previous page.
                    For i = 30 * (M - 1) To n - 1
                        sokuten = fデータ.ListView1.Items(i).SubItems(1).Text + Chr(32) + Chr(32) + fデータ.ListView1.Items(i).SubItems(2).Text
                        sokuten2 = " " + fデータ.ListView1.Items(i).SubItems(3).Text + Chr(32) + fデータ.ListView1.Items(i).SubItems(4).Text

                        距離 = fデータ.ListView1.Items(i).SubItems(5).Text

                        Dim 幅員 As String
                        Dim 幅員単 As Single
                        幅員 = fデータ.ListView1.Items(i).SubItems(93).Text
                        幅員単 = CSng(幅員)
                        幅員 = Format(CSng(幅員単), "0.000")

                        If fデータ.ListView1.Items(i).SubItems(4).Text = "0" Then
                            NO = sokuten
                        Else
                            NO = sokuten + sokuten2
                        End If
                        e.Graphics.DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 2, Y1 + 97 + h * i)
                        e.Graphics.DrawString(幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 265, Y1 + 97 + h * i, SF)

                        ' The boundary station's distance was printed on the previous page, so it
                        ' is skipped.
                        If i <> 30 * (M - 1) Then
                            e.Graphics.DrawString(距離, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y1 + 97 + h * i, SF)
                        End If

                        Dim L幅員 As String
                        Dim 左断面積 As Single
                        L幅員 = fデータ.ListView1.Items(i).SubItems(111).Text
                        左断面積 = CSng(L幅員)
                        L幅員 = Format(CSng(左断面積), "0.000")

                        With e.Graphics
                            .DrawString(L幅員, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 510, Y1 + 97 + h * i, SF)
                        End With

                    Next i

                    ' Second pass for a later page. The first row's interval reaches back into the
                    ' previous page and is neither drawn nor counted.
                    For i = 30 * (M - 1) To n - 1
                        ' The page length subtotal starts at the page's second row.
                        If i <> 30 * (M - 1) Then
                            If i = 30 * (M - 1) + 1 Then
                                延長計 = fデータ.ListView1.Items(i).SubItems(5).Text
                            Else
                                延長計 = CStr(CDbl(延長計) + CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                            End If
                        End If

                        ' 右平均 averages column 93 and is drawn in the left lane's columns at X1+340
                        ' and X1+435, keeping page 1's mapping of column 93 to the left lane.
                        Dim 右平均 As String
                        Dim R平均 As Single
                        右平均 = (CDbl(fデータ.ListView1.Items(i - 1).SubItems(93).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(93).Text)) / 2
                        R平均 = CSng(右平均)
                        右平均 = Format(CSng(R平均), "0.000")

                        Dim 右面積 As String
                        Dim R面積 As Single
                        右面積 = CStr(CDbl(右平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        R面積 = CSng(右面積)
                        If T1 = 1 Then
                            右面積 = Format(CSng(R面積), "0.0")
                        ElseIf T1 = 2 Then
                            右面積 = Format(CSng(R面積), "0.00")
                        ElseIf T1 = 3 Then
                            右面積 = Format(CSng(R面積), "0.000")
                        End If

                        If i <> 30 * (M - 1) Then

                            With e.Graphics
                                .DrawString(右平均, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 340, Y1 + 97 + h * i, SF)
                                .DrawString(右面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y1 + 97 + h * i, SF)
                            End With

                        End If

                        ' L面積計 sums the column 93 areas and restarts at the page's second row. On
                        ' the first row the Else branch adds to the previous value, which is
                        ' replaced one iteration later.
                        If i = 30 * (M - 1) + 1 Then
                            L面積計 = CStr(CDbl(右面積))
                        Else
                            L面積計 = CStr(Math.Round(CDbl(L面積計) + CSng(右面積), T1))
                        End If


                        ' 左平均 averages column 111 and is drawn in the right lane's columns at
                        ' X1+585 and X1+680.
                        Dim 左平均 As String
                        Dim L平均 As Single
                        左平均 = (CDbl(fデータ.ListView1.Items(i - 1).SubItems(111).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(111).Text)) / 2
                        L平均 = CSng(左平均)
                        左平均 = Format(CSng(L平均), "0.000")

                        Dim 左面積 As String
                        Dim L面積 As Single
                        左面積 = CStr(CDbl(左平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        L面積 = CSng(左面積)
                        If T1 = 1 Then
                            左面積 = Format(CSng(L面積), "0.0")
                        ElseIf T1 = 2 Then
                            左面積 = Format(CSng(L面積), "0.00")
                        ElseIf T1 = 3 Then
                            左面積 = Format(CSng(L面積), "0.000")
                        End If
                        If i <> 30 * (M - 1) Then
                            With e.Graphics
                                .DrawString(左平均, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 585, Y1 + 97 + h * i, SF)
                                .DrawString(左面積, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y1 + 97 + h * i, SF)
                            End With
                        End If

                        ' R面積計 sums the column 111 areas with the same restart rule.
                        If i = 30 * (M - 1) + 1 Then
                            R面積計 = CStr(CDbl(左面積))
                        Else
                            R面積計 = CStr(Math.Round(CDbl(R面積計) + CDbl(左面積), T1))
                        End If
                    Next i

                    Dim 延長計単 As Single
                    延長計単 = CSng(延長計)
                    延長計 = Format(CSng(延長計単), "0.000")

                    ' Cumulative pass from station 1 through this page's last station, using the
                    ' same per-interval rounding as the page pass.
                    For i = 1 To n - 1
                        If i = 1 Then
                            延長累計 = fデータ.ListView1.Items(i).SubItems(5).Text
                        Else
                            延長累計 = CStr(CDbl(延長累計) + CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        End If

                        Dim 左平均2 As String
                        Dim L平均2 As Single
                        左平均2 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(93).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(93).Text)) / 2)
                        L平均2 = CSng(左平均2)
                        左平均2 = Format(CSng(L平均2), "0.000")

                        Dim 左面積2 As String
                        Dim L面積2 As Single
                        左面積2 = CStr(CDbl(左平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        L面積2 = CSng(左面積2)
                        If T1 = 1 Then
                            左面積2 = Format(CSng(L面積2), "0.0")
                        ElseIf T1 = 2 Then
                            左面積2 = Format(CSng(L面積2), "0.00")
                        ElseIf T1 = 3 Then
                            左面積2 = Format(CSng(L面積2), "0.000")
                        End If
                        ' The cumulative sums add formatted areas without rounding after each
                        ' step. The combined total is rounded after the loop.
                        If i = 1 Then
                            L面積累計 = CStr(CDbl(左面積2))
                        Else
                            L面積累計 = CStr(CDbl(L面積累計) + CDbl(左面積2))
                        End If

                        Dim 右平均2 As String
                        Dim R平均2 As Single
                        右平均2 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(111).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(111).Text)) / 2)
                        R平均2 = CSng(右平均2)
                        右平均2 = Format(CSng(R平均2), "0.000")

                        Dim 右面積2 As String
                        Dim R面積2 As Single
                        右面積2 = CStr(CDbl(右平均2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        R面積2 = CSng(右面積2)
                        If T1 = 1 Then
                            右面積2 = Format(CSng(R面積2), "0.0")
                        ElseIf T1 = 2 Then
                            右面積2 = Format(CSng(R面積2), "0.00")
                        ElseIf T1 = 3 Then
                            右面積2 = Format(CSng(R面積2), "0.000")
                        End If
                        If i = 1 Then
                            R面積累計 = CStr(CDbl(右面積2))
                        Else
                            R面積累計 = CStr(CDbl(R面積累計) + CDbl(右面積2))
                        End If
                    Next i

                    Dim 延長累計単 As Single
                    延長累計単 = CSng(延長累計)
                    延長累計 = Format(CSng(延長累計単), "0.000")

                    ' The combined cumulative area is rounded to T1 before the five totals are
                    ' formatted.
                    LR面積累計 = CStr(Math.Round(CDbl(L面積累計) + CDbl(R面積累計), T1))
                    Dim LRair, Lair, Rair, L累計air, R累計air As Single
                    Lair = CSng(L面積計)
                    Rair = CSng(R面積計)
                    L累計air = CSng(L面積累計)
                    R累計air = CSng(R面積累計)
                    LRair = CSng(LR面積累計)
                    ' Page subtotals and cumulative totals all receive T1 decimals, so the footer
                    ' matches the per-row areas.
                    If T1 = 1 Then
                        L面積計 = Format(CSng(Lair), "0.0")
                        R面積計 = Format(CSng(Rair), "0.0")
                        L面積累計 = Format(CSng(L累計air), "0.0")
                        R面積累計 = Format(CSng(R累計air), "0.0")
                        LR面積累計 = Format(CSng(LRair), "0.0")
                    ElseIf T1 = 2 Then
                        L面積計 = Format(CSng(Lair), "0.00")
                        R面積計 = Format(CSng(Rair), "0.00")
                        L面積累計 = Format(CSng(L累計air), "0.00")
                        R面積累計 = Format(CSng(R累計air), "0.00")
                        LR面積累計 = Format(CSng(LRair), "0.00")
                    ElseIf T1 = 3 Then
                        L面積計 = Format(CSng(Lair), "0.000")
                        R面積計 = Format(CSng(Rair), "0.000")
                        L面積累計 = Format(CSng(L累計air), "0.000")
                        R面積累計 = Format(CSng(R累計air), "0.000")
                        LR面積累計 = Format(CSng(LRair), "0.000")
                    End If
                    ' 小計 prints this page's length and areas; 累計 prints the totals from the first
                    ' station; the last row prints the combined area.
                    With e.Graphics
                        .DrawString("小" & ChrW(12288) & ChrW(12288) & "計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 68)
                        .DrawString(延長計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y2 - 68, SF)
                        .DrawString(L面積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 68, SF)
                        .DrawString(R面積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y2 - 68, SF)

                        .DrawString("累   計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 43)
                        .DrawString(延長累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 190, Y2 - 43, SF)
                        .DrawString(L面積累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 435, Y2 - 43, SF)
                        .DrawString(R面積累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 680, Y2 - 43, SF)

                        .DrawString("累計（左右計）", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 5, Y2 - 18)
                        .DrawString(LR面積累計 + "  (ｍ2)", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 230, Y2 - 18)

                    End With
                End If

            Else   '4桁
                ' Combined area layout on the same 685 by 1042 frame as the combined volume
                ' layout.
                X1 = 80
                Y1 = 60
                X2 = 765
                Y2 = 1102

                With e.Graphics
                    .DrawRectangle(黒線2, X1, Y1, 685, 1042)
                    .DrawLine(鼠線, X1, Y1 + 65, X2, Y1 + 65)
                    .DrawLine(鼠線, X1, Y1 + 90, X2, Y1 + 90)

                    ' Here both the X1+150 and X1+240 borders run down to Y2; the other borders
                    ' stop at Y2-28.
                    .DrawLine(黒線1, X1 + 150, Y1 + 65, X1 + 150, Y2)
                    .DrawLine(鼠線, X1 + 240, Y1 + 65, X1 + 240, Y2)
                    .DrawLine(黒線1, X1 + 330, Y1 + 65, X1 + 330, Y2 - 28)

                    .DrawLine(黒線1, X1 + 420, Y1 + 65, X1 + 420, Y2 - 28)
                    .DrawLine(鼠線, X1 + 530, Y1 + 65, X1 + 530, Y2 - 28)

                End With

                ' Same 28-unit grid of 31 station rows and three footer rows as the combined
                ' volume layout.
                h = 28
                For i = 0 To 29
                    e.Graphics.DrawLine(黒線1, X1, Y1 + 115 + h * i, X2, Y1 + 115 + h * i)
                Next i
                e.Graphics.DrawLine(鼠線, X1, Y2 - 84, X2, Y2 - 84)
                e.Graphics.DrawLine(黒線1, X1, Y2 - 56, X2, Y2 - 56)
                e.Graphics.DrawLine(黒線1, X1, Y2 - 28, X2, Y2 - 28)


                With e.Graphics
                    ' Area title with page number M. The headings state metres and square metres.
                    .DrawString("面" & ChrW(12288) & "積" & ChrW(12288) & "計" & ChrW(12288) & "算" & ChrW(12288) & "書  ( " + M.ToString + " )", ﾌｫﾝﾄ14G, Brushes.Black, X1 + 240, Y1 + 25)

                    .DrawString("測" & ChrW(12288) & ChrW(12288) & "    " & ChrW(12288) & ChrW(12288) & "点", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 28, Y1 + 72)
                    .DrawString("単距離(m)", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 165, Y1 + 72)
                    .DrawString("幅" & ChrW(12288) & "員(m)", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 255, Y1 + 72)
                    .DrawString("平均幅員(m)", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 335, Y1 + 72)
                    .DrawString("面    積(m2)", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 440, Y1 + 72)
                    .DrawString("摘" & ChrW(12288) & ChrW(12288) & ChrW(12288) & ChrW(12288) & ChrW(12288) & ChrW(12288) & "要", ﾌｫﾝﾄ10M, Brushes.Black, X1 + 560, Y1 + 72)
                End With


                ' First page of the combined area sheet.
                If M = 1 Then

                    ' At most stations 0 to 30 are listed.
                    If n > 31 Then
                        n = 31
                    End If

                    For i = 0 To n - 1
                        sokuten = fデータ.ListView1.Items(i).SubItems(1).Text + Chr(32) + Chr(32) + fデータ.ListView1.Items(i).SubItems(2).Text
                        sokuten2 = " " + fデータ.ListView1.Items(i).SubItems(3).Text + Chr(32) + fデータ.ListView1.Items(i).SubItems(4).Text
                        距離 = fデータ.ListView1.Items(i).SubItems(5).Text

                        ' Total width per station = column 93 + column 111, e.g. 3.0 + 2.5 prints
                        ' as 5.500 in the width column ending at X1+330.
                        Dim 面積計算, 面積関数, 平均幅員, 面積m2 As String
                        面積計算 = CStr(CDbl(fデータ.ListView1.Items(i).SubItems(93).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(111).Text))
                        Dim 体積左s As Single
                        体積左s = CSng(面積計算)
                        面積計算 = Format(CSng(体積左s), "0.000")

                        If fデータ.ListView1.Items(i).SubItems(4).Text = "0" Then
                            NO = sokuten
                        Else
                            NO = sokuten + sokuten2
                        End If
                        e.Graphics.DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 3, Y1 + 97 + h * i)
                        e.Graphics.DrawString(面積計算, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 324, Y1 + 102 + h * i, SF)
                        If i <> 0 Then
                            e.Graphics.DrawString(距離, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y1 + 102 + h * i, SF)
                        End If
                    Next i

                    ' Second pass over intervals, drawn on the row of the later station.
                    For i = 1 To n - 1

                        ' Each lane is averaged separately and the two averages are added for the
                        ' printed average width. With column 93 going 3.0→3.4 and column 111 going
                        ' 2.0→2.4, the average width is 3.2 + 2.2 = 5.400. Over 20 the area is 64
                        ' + 44 = 108.0.
                        Dim 平均幅員, 右平均, 平均幅員m, 面積, 面積m As String
                        平均幅員 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(93).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(93).Text)) / 2)
                        右平均 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(111).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(111).Text)) / 2)
                        平均幅員m = CStr(CDbl(平均幅員) + CDbl(右平均))
                        Dim L面積平均関数 As Single
                        L面積平均関数 = CSng(平均幅員m)
                        平均幅員m = Format(CSng(L面積平均関数), "0.000")
                        面積 = CStr(CDbl(平均幅員) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        面積m = CStr(CDbl(右平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        Dim R面積関数 As String
                        R面積関数 = CStr(CDbl(面積) + CDbl(面積m))
                        Dim 面積関数 As Single
                        面積関数 = CSng(R面積関数)
                        ' The row area is padded to T1 decimals. The lane products used for the
                        ' totals stay unformatted.
                        If T1 = 1 Then
                            R面積関数 = Format(CSng(面積関数), "0.0")
                        ElseIf T1 = 2 Then
                            R面積関数 = Format(CSng(面積関数), "0.00")
                        ElseIf T1 = 3 Then
                            R面積関数 = Format(CSng(面積関数), "0.000")
                        End If


                        With e.Graphics
                            .DrawString(平均幅員m, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 414, Y1 + 102 + h * i, SF)
                            .DrawString(R面積関数, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y1 + 102 + h * i, SF)
                        End With

                        ' Totals accumulate the unformatted lane products. From the second
                        ' interval on, each sum is rounded to T1 places.
                        If i = 1 Then
                            延長計 = fデータ.ListView1.Items(i).SubItems(5).Text
                            L面積計 = CStr(CDbl(平均幅員) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                            R面積計 = CStr(CDbl(右平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        Else
                            延長計 = CStr(CDbl(延長計) + CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                            L面積計 = CStr(Math.Round(CDbl(L面積計) + CDbl(平均幅員) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T1))
                            R面積計 = CStr(Math.Round(CDbl(R面積計) + CDbl(右平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T1))
                        End If

                    Next i

                    Dim sskei, sskeich As Single
                    sskei = CSng(延長計)
                    延長計 = Format(CSng(sskei), "0.000")

                    ' Combined area of both lanes, rounded and then padded to T1 decimals.
                    LR面積計 = CStr(Math.Round(CDbl(L面積計) + CDbl(R面積計), T1))
                    Dim LR面積sku As Single
                    LR面積sku = CSng(LR面積計)
                    If T1 = 1 Then
                        LR面積計 = Format(CSng(LR面積sku), "0.0")
                    ElseIf T1 = 2 Then
                        LR面積計 = Format(CSng(LR面積sku), "0.00")
                    ElseIf T1 = 3 Then
                        LR面積計 = Format(CSng(LR面積sku), "0.000")
                    End If
                    ' Only two footer rows are used, at Y2-43 and Y2-15, because the area sheet
                    ' has no thickness row.
                    With e.Graphics
                        .DrawString("計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 43)
                        .DrawString(延長計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y2 - 43, SF)
                        .DrawString(LR面積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y2 - 43, SF)

                        .DrawString("合" & ChrW(12288) & "計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 15)
                        .DrawString(延長計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y2 - 15, SF)
                        .DrawString(LR面積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 424, Y2 - 15, SF)
                    End With

                Else
                    ' Caps a later page at station 30*M.
                    If n > 30 * M Then
                        n = 30 * M + 1
                    End If
                    ' Same 28-pitch offset as the combined volume layout: for M = 2, Y1 = -780
                    ' places station 30 at Y1 = 60.
                    Y1 = -780 - 840 * (M - 2)


                    ' A single pass draws both the station columns and the interval columns for
                    ' each row of the page.
                    For i = 30 * (M - 1) To n - 1
                        sokuten = fデータ.ListView1.Items(i).SubItems(1).Text + Chr(32) + Chr(32) + fデータ.ListView1.Items(i).SubItems(2).Text
                        sokuten2 = " " + fデータ.ListView1.Items(i).SubItems(3).Text + Chr(32) + fデータ.ListView1.Items(i).SubItems(4).Text
                        距離 = fデータ.ListView1.Items(i).SubItems(5).Text

                        Dim 面積計算 As String
                        面積計算 = CStr(CDbl(fデータ.ListView1.Items(i).SubItems(93).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(111).Text))
                        Dim 体積左s As Single
                        体積左s = CSng(面積計算)
                        面積計算 = Format(CSng(体積左s), "0.000")

                        If fデータ.ListView1.Items(i).SubItems(4).Text = "0" Then
                            NO = sokuten
                        Else
                            NO = sokuten + sokuten2
                        End If
                        e.Graphics.DrawString(NO, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 3, Y1 + 97 + h * i)
                        e.Graphics.DrawString(面積計算, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 324, Y1 + 102 + h * i, SF)
                        ' The boundary station's distance belongs to the previous page and is
                        ' omitted.
                        If i <> 30 * (M - 1) Then
                            e.Graphics.DrawString(距離, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y1 + 102 + h * i, SF)
                        End If

                        ' The interval uses station i-1, which for the first row is the previous
                        ' page's last station. Its values are computed but not drawn.
                        Dim 平均幅員, 右平均, 平均幅員m, 左面積, 右面積, 面積LR As String
                        平均幅員 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(93).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(93).Text)) / 2)
                        右平均 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(111).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(111).Text)) / 2)
                        平均幅員m = CStr(CDbl(平均幅員) + CDbl(右平均))
                        Dim L面積平均関数 As Single
                        L面積平均関数 = CSng(平均幅員m)
                        平均幅員m = Format(CSng(L面積平均関数), "0.000")
                        左面積 = CStr(CDbl(平均幅員) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        右面積 = CStr(CDbl(右平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        面積LR = CStr(CDbl(左面積) + CDbl(右面積))
                        Dim 面積関数 As Single
                        面積関数 = CSng(面積LR)
                        If T1 = 1 Then
                            面積LR = Format(CSng(面積関数), "0.0")
                        ElseIf T1 = 2 Then
                            面積LR = Format(CSng(面積関数), "0.00")
                        ElseIf T1 = 3 Then
                            面積LR = Format(CSng(面積関数), "0.000")
                        End If
                        ' The average width and area of the page's first row are left blank.
                        If i <> 30 * (M - 1) Then
                            e.Graphics.DrawString(平均幅員m, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 414, Y1 + 102 + h * i, SF)
                            e.Graphics.DrawString(面積LR, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y1 + 102 + h * i, SF)
                        End If

                        ' Page totals cover only the intervals ending on this page's second row
                        ' and later. They restart at that second row, so the first row adds
                        ' nothing.
                        If i <> 30 * (M - 1) Then
                            If i = 30 * (M - 1) + 1 Then
                                延長計 = fデータ.ListView1.Items(i).SubItems(5).Text
                                L面積計 = CStr(CDbl(平均幅員) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                                R面積計 = CStr(CDbl(右平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                            Else
                                延長計 = CStr(CDbl(延長計) + CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                                L面積計 = CStr(Math.Round(CDbl(L面積計) + CDbl(平均幅員) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T1))
                                R面積計 = CStr(Math.Round(CDbl(R面積計) + CDbl(右平均) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text), T1))
                            End If
                        End If
                    Next i

                    Dim sskei, sskeich As Single
                    sskei = CSng(延長計)
                    延長計 = Format(CSng(sskei), "0.000")

                    ' The page's combined area is rounded and then padded to T1 decimals for the 計
                    ' row.
                    LR面積計 = CStr(Math.Round(CDbl(L面積計) + CDbl(R面積計), T1))
                    Dim LR面積sku As Single
                    LR面積sku = CSng(LR面積計)
                    If T1 = 1 Then
                        LR面積計 = Format(CSng(LR面積sku), "0.0")
                    ElseIf T1 = 2 Then
                        LR面積計 = Format(CSng(LR面積sku), "0.00")
                    ElseIf T1 = 3 Then
                        LR面積計 = Format(CSng(LR面積sku), "0.000")
                    End If


                    ' Cumulative pass from station 1 through this page's last station.
                    For i = 1 To n - 1
                        Dim 面積計算LR, 平均幅員m2, 平均幅員m3 As String
                        If i = 1 Then
                            延長累計 = fデータ.ListView1.Items(i).SubItems(5).Text
                        Else
                            延長累計 = CStr(CDbl(延長累計) + CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        End If

                        平均幅員m2 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(93).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(93).Text)) / 2)
                        平均幅員m3 = CStr((CDbl(fデータ.ListView1.Items(i - 1).SubItems(111).Text) + CDbl(fデータ.ListView1.Items(i).SubItems(111).Text)) / 2)
                        ' The cumulative lane sums add raw products with no rounding per step.
                        ' Rounding happens only on their combined total.
                        If i = 1 Then
                            L面積累計 = CStr(CDbl(平均幅員m2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                            R面積累計 = CStr(CDbl(平均幅員m3) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        Else
                            L面積累計 = CStr(CDbl(L面積累計) + CDbl(平均幅員m2) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                            R面積累計 = CStr(CDbl(R面積累計) + CDbl(平均幅員m3) * CDbl(fデータ.ListView1.Items(i).SubItems(5).Text))
                        End If

                    Next i
                    Dim 延長累計単 As Single
                    延長累計単 = CSng(延長累計)
                    延長累計 = Format(CSng(延長累計単), "0.000")


                    ' The combined cumulative area is rounded to T1 and padded to T1 decimals.
                    LR面積累計 = CStr(Math.Round(CDbl(L面積累計) + CDbl(R面積累計), T1))
                    Dim LR面積累計単 As Single
                    LR面積累計単 = CSng(LR面積累計)
                    If T1 = 1 Then
                        LR面積累計 = Format(CSng(LR面積累計単), "0.0")
                    ElseIf T1 = 2 Then
                        LR面積累計 = Format(CSng(LR面積累計単), "0.00")
                    ElseIf T1 = 3 Then
                        LR面積累計 = Format(CSng(LR面積累計単), "0.000")
                    End If
                    ' 計 prints this page's length and area; 累計 prints the totals from the first
                    ' station.
                    With e.Graphics
                        .DrawString("計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 43)
                        .DrawString(延長計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y2 - 43, SF)
                        .DrawString(LR面積計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 524, Y2 - 43, SF)

                        .DrawString("累" & ChrW(12288) & "計", ﾌｫﾝﾄ10G, Brushes.Black, X1 + 15, Y2 - 15)
                        .DrawString(延長累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 234, Y2 - 15, SF)
                        .DrawString(LR面積累計, ﾌｫﾝﾄ10G, Brushes.Black, X1 + 424, Y2 - 15, SF)
                    End With
                End If

            End If
        End If

        ' Removes the zoom transform set at the start so that it does not stay on the Graphics
        ' object after this handler.
        e.Graphics.ResetTransform()

        鼠線.Dispose()
        ' Only the pen and format created in this handler are disposed. The other pens and fonts
        ' used here are not created in this method and are left alone.
        SF.Dispose()

    End Sub

End Class
