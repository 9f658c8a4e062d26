' Draws a longitudinal profile of a gradient plan on Panel6, reading every value from list views:
' fデータ's LV基本 holds the header settings (scales, station count, pitch, side mode, datum level DL),
' and ListView1 holds one row per station. A first pass over the stations draws the grid, the
' baseline, the ground ticks, the blue ground line and the red plan line between each pair of
' neighbouring stations, and the start and end markers. A middle block writes the DL caption, the
' elevation labels and the side caption. A second pass writes rotated labels for each station
' (name, ground, plan, fill depth) and the start and end captions. Coordinates, loop counters and
' the ground and plan values are not declared in this method, so later steps reuse values left by
' earlier ones.
Partial Public Class frmデータシート
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every repaint. The status hints and the window title are set before the mode check,
    ''' so they change even when nothing is plotted.
    ''' </summary>
    Private Sub Panel6_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel6.Paint

        fMain.StatusLabel1.Text = "操作ヒント"
        fMain.StatusLabel2.Text = "F1 キーでヘルプ表示"
        fMain.StatusLabel3.Text = "マウスの右クリックでメニュー画面が表示されます"

        ' Indexing LV基本 rows 0, 1 and 3 throws ArgumentOutOfRangeException when the list has fewer
        ' rows, so it must be filled before the panel paints.
        Me.Text = "縦断図　" & fデータ.LV基本.Items(0).SubItems(1).Text

        Dim 画面幅, 画面高 As Double
        Dim SF As New System.Drawing.StringFormat

        SF.Alignment = StringAlignment.Center
        画面幅 = fデータ.Width
        画面高 = fデータ.Height

        ' The X and Y scale factors come from LV基本 row 3, columns 4 and 5. They shrink or enlarge
        ' the whole chart through the ScaleTransform below.
        Dim 縮小率X As Double = CDbl(fデータ.LV基本.Items(3).SubItems(4).Text)
        Dim 縮小率Y As Double = CDbl(fデータ.LV基本.Items(3).SubItems(5).Text)
        ' n is the station count from LV基本 row 1, column 1. With n = 0 neither station loop runs,
        ' but the DL caption, the elevation labels and the side caption are still drawn.
        n = CInt(fデータ.LV基本.Items(1).SubItems(1).Text)
        ' One unit of distance spans 7.875 * sita = 7.875 drawing units. One unit of elevation
        ' spans 7.875 * tate = 39.375, so heights are exaggerated five times against distances.
        Dim sita As Single = 1
        Dim tate As Single = 5

        鼠線1Dot.DashStyle = Drawing2D.DashStyle.Dash
        緑線1Dot.DashStyle = Drawing2D.DashStyle.Dash


        ' Every drawing call below works in these scaled units. Each rotated label later calls
        ' ResetTransform, which also drops this scale, so the scale is applied again after each
        ' label.
        e.Graphics.ScaleTransform(縮小率X, 縮小率Y)

        ' Only the "勾配計画" type in LV基本 row 1, column 6 is plotted. Any other value leaves the
        ' panel blank after the hints are set.
        If fデータ.LV基本.Items(1).SubItems(6).Text <> "勾配計画" Then
            Exit Sub
        End If

        ' The baseline Y - 400 stands for the level DL. Higher elevations get smaller Y, so they
        ' plot upward. The chart's left edge is X + 7.875 * 18 = 241.75.
        X = 100
        Y = 2000

        '*--------------------------データの描画--------------------------

        For i = 0 To n - 1

            ' For i > 0 the segment runs from station i-1 to station i. 距離計 is the chainage of
            ' station i-1: column 2 times the pitch in LV基本 row 1 column 3, plus column 4, minus
            ' the same sum for station 0, times 7.875. 単距離 is column 5 of row i times 7.875. For
            ' example, pitch 20 with station 0 at 0 + 0 and station i-1 at 2 + 5 gives 45, so 距離計
            ' = 354.375.
            If i = 0 Then
                距離計 = 0
                単距離 = 0
            Else
                測点 = ListView1.Items(i - 1).SubItems(2).text
                距離 = CSng(ListView1.Items(i - 1).SubItems(4).Text)
                単距離 = Math.Round(CSng(ListView1.Items(i).SubItems(5).text) * 7.875 * sita, 3)

                距離計 = Math.Round(((測点 * CSng(LV基本.Items(1).SubItems(3).Text) + 距離) - (CSng(ListView1.Items(0).SubItems(2).Text) * CSng(LV基本.Items(1).SubItems(3).Text) + CSng(ListView1.Items(0).SubItems(4).Text))) * 7.875 * sita, 3)
            End If

            ' 150 dashed grid lines span this segment, one per unit of elevation. Line P sits at Y
            ' - 400 - P * 39.375, the same formula the ground uses, so line P marks the level DL +
            ' P.
            For P = 1 To 150
                X1 = Math.Round(X + 7.875 * 18 + 距離計, 3)
                X2 = X1 + 単距離
                Y1 = Math.Round(Y - 400 - P * 7.875 * tate, 3)
                Y2 = Y1
                e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
            Next
            ' Levels 1 to 30 also get solid lines, both over the segment and in a 150-unit strip
            ' left of the chart edge. The elevation labels written later cover the same 30 levels.
            For P = 1 To 30
                X1 = Math.Round(X + 7.875 * 18, 3)
                X2 = X1 - 150
                Y1 = Math.Round(Y - 400 - P * 7.875 * tate, 3)
                Y2 = Y1
                e.Graphics.DrawLine(鼠線1, X1, Y1, X2, Y2)

                X1 = Math.Round(X + 7.875 * 18 + 距離計, 3)
                X2 = X1 + 単距離
                e.Graphics.DrawLine(鼠線1, X1, Y1, X2, Y2)
            Next

            測点A = CSng(ListView1.Items(i).SubItems(2).Text)
            距離A = CSng(ListView1.Items(i).SubItems(4).Text)
            距離計A = Math.Round(((測点A * CSng(LV基本.Items(1).SubItems(3).Text) + 距離A) - (CSng(ListView1.Items(0).SubItems(2).Text) * CSng(LV基本.Items(1).SubItems(3).Text) + CSng(ListView1.Items(0).SubItems(4).Text))) * 7.875 * sita, 3)


            '高低チェック
            X1 = Math.Round(X + 7.875 * 18 + 距離計, 3)
            X2 = X1 + 単距離
            Y1 = Y - 400
            Y2 = Y1
            e.Graphics.DrawLine(黒線2, X1, Y1, X2, Y2)

            ' The remaining baseline pieces run from X + 63 to the chart edge, as a 39.375 stub
            ' past this segment's end, and 157.5 units left from X + 63. The fixed pieces are
            ' redrawn the same way on every pass.
            X1 = Math.Round(X + 7.875 * 8, 3)
            X2 = Math.Round(X1 + 7.875 * 10, 3)
            Y1 = Y - 400
            Y2 = Y1
            e.Graphics.DrawLine(黒線2, X1, Y1, X2, Y2)
            X1 = Math.Round(X + 7.875 * 18 + 距離計 + 単距離, 3)
            X2 = Math.Round(X1 + 7.875 * 5, 3)
            Y1 = Y - 400
            Y2 = Y1
            e.Graphics.DrawLine(黒線2, X1, Y1, X2, Y2)
            X1 = Math.Round(X + 7.875 * 8, 3)
            X2 = Math.Round(X1 - 7.875 * 20, 3)
            Y1 = Y - 400
            Y2 = Y1
            e.Graphics.DrawLine(黒線2, X1, Y1, X2, Y2)

            '--------------------------------------

            Ln = CInt(ListView1.Items.Item(i).SubItems(156).Text)
            Rn = CInt(ListView1.Items.Item(i).SubItems(157).Text)
            ' The side mode in LV基本 row 3, column 10 picks the ground and plan columns. Mode 1
            ' takes ground from column 6 + (Ln - 1), so Ln = 3 gives column 8, and plan from 148.
            ' Mode 2 takes column 6, or column 24 when Ln is 0, and plan 149. Mode 3 takes column
            ' 24 + (Rn - 1) and plan 151. Mode 4 takes column 24, or column 6 when Rn is 0, and
            ' plan 150. Any other mode leaves jiban and keikaku as the previous pass set them.
            If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                If Ln = 0 Then
                    jiban = ("0")
                Else
                    jiban = ListView1.Items.Item(i).SubItems(6 + (Ln - 1)).Text
                End If
                keikaku = ListView1.Items.Item(i).SubItems(148).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                If Ln = 0 Then
                    jiban = ListView1.Items.Item(i).SubItems(24).Text
                Else
                    jiban = ListView1.Items.Item(i).SubItems(6).Text
                End If
                keikaku = ListView1.Items.Item(i).SubItems(149).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                If Rn = 0 Then
                    jiban = ("0")
                Else
                    jiban = ListView1.Items.Item(i).SubItems(24 + (Rn - 1)).Text
                End If
                keikaku = ListView1.Items.Item(i).SubItems(151).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                If Rn = 0 Then
                    jiban = ListView1.Items.Item(i).SubItems(6).Text
                Else
                    jiban = ListView1.Items.Item(i).SubItems(24).Text
                End If
                keikaku = ListView1.Items.Item(i).SubItems(150).Text
            End If
            ' A blank ground counts as "0", no ground, here and below.
            If jiban = "" Then jiban = "0"
            ' The green dashed tick stands at station i's own chainage and rises (ground - DL) *
            ' 39.375 above the baseline. Ground 12.5 with DL 10 gives 98.4375. For station 0, 距離計A
            ' is 0, so the tick sits on the chart edge.
            X1 = Math.Round(X + 7.875 * 18 + 距離計A, 3)
            X2 = X1

            Y1 = Y - 400

            If jiban = "" Or jiban = "0" Then
                Y2 = Y1
            Else
                Y2 = Math.Round(Y1 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate, 3)
            End If

            e.Graphics.DrawLine(緑線1Dot, X1, Y1, X2, Y2)

            ' Station 0 has no predecessor, so no ground or plan segment is drawn for it. For i >
            ' 0 the ground and plan of station i-1 are rebuilt with the same mode rules.
            If i = 0 Then
                距離計 = 0
                単距離 = 0
            Else

                LnA = ListView1.Items.Item(i - 1).SubItems(156).Text
                RnA = ListView1.Items.Item(i - 1).SubItems(157).Text
                If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                    If LnA = 0 Then
                        jibanA = ("0")
                    Else
                        jibanA = ListView1.Items.Item(i - 1).SubItems(6 + (LnA - 1)).Text
                    End If
                    keikakuA = ListView1.Items.Item(i - 1).SubItems(148).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                    If LnA = 0 Then
                        jibanA = ListView1.Items.Item(i - 1).SubItems(24).Text
                    Else
                        jibanA = ListView1.Items.Item(i - 1).SubItems(6).Text
                    End If
                    keikakuA = ListView1.Items.Item(i - 1).SubItems(149).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                    If RnA = 0 Then
                        jibanA = ("0")
                    Else
                        jibanA = ListView1.Items.Item(i - 1).SubItems(24 + (RnA - 1)).Text
                    End If
                    keikakuA = ListView1.Items.Item(i - 1).SubItems(151).Text
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                    If RnA = 0 Then
                        jibanA = ListView1.Items.Item(i - 1).SubItems(6).Text
                    Else
                        jibanA = ListView1.Items.Item(i - 1).SubItems(24).Text
                    End If
                    keikakuA = ListView1.Items.Item(i - 1).SubItems(150).Text
                End If
                If jibanA = "" Then jibanA = "0"

                'データが0なら部材を表示しない
                If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                    ' Mode 1 tests column 6 of this row and then of the previous row. Mode 3 tests
                    ' column 24 the same way. A blank column does not skip the line, and modes 2
                    ' and 4 never skip it.
                    If ListView1.Items.Item(i).SubItems(6).Text = "0" Then
                        GoTo L0
                    Else
                        If ListView1.Items.Item(i - 1).SubItems(6).Text = "0" Then
                            GoTo L0
                        End If
                    End If
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                    If ListView1.Items.Item(i).SubItems(24).Text = "0" Then
                        GoTo L0
                    Else
                        If ListView1.Items.Item(i - 1).SubItems(24).Text = "0" Then
                            GoTo L0
                        End If
                    End If
                End If
                ' The blue ground line joins the previous station's ground to this one's. Each end
                ' is (value - DL) * 39.375 above the baseline.
                X1 = Math.Round(X + 7.875 * 18 + 距離計, 3)
                X2 = X1 + 単距離
                Y1 = Math.Round(Y - 400 - (CSng(jibanA) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate, 3)
                Y2 = Math.Round(Y - 400 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate, 3)
                e.Graphics.DrawLine(青線2, X1, Y1, X2, Y2)
L0:
                ' The plan line needs a plan value other than blank or "0" at both stations.
                If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                    If ListView1.Items.Item(i).SubItems(148).Text = "" Or ListView1.Items.Item(i).SubItems(148).Text = "0" Then
                        GoTo L2
                    End If
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                    If ListView1.Items.Item(i).SubItems(149).Text = "" Or ListView1.Items.Item(i).SubItems(149).Text = "0" Then
                        GoTo L2
                    End If
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                    If ListView1.Items.Item(i).SubItems(151).Text = "" Or ListView1.Items.Item(i).SubItems(151).Text = "0" Then
                        GoTo L2
                    End If
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                    If ListView1.Items.Item(i).SubItems(150).Text = "" Or ListView1.Items.Item(i).SubItems(150).Text = "0" Then
                        GoTo L2
                    End If
                End If
                ' The plan check above looks only at station i, so the previous station's plan is
                ' tested here.
                If keikakuA = "" Or keikakuA = "0" Then
                    GoTo L2
                End If
                ' The red plan line uses the same geometry as the ground line. It is reached only
                ' for i > 0.
                X1 = Math.Round(X + 7.875 * 18 + 距離計, 3)
                X2 = X1 + 単距離
                Y1 = Math.Round(Y - 400 - (CSng(keikakuA) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate, 3)
                Y2 = Math.Round(Y - 400 - (CSng(keikaku) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate, 3)

                e.Graphics.DrawLine(赤線2, X1, Y1, X2, Y2)

            End If


L2:

            ' The start and end markers are a 50-unit vertical tick beginning 200 above the
            ' station's ground height, and a stroke slanting 100 right and 80 up beginning 250
            ' above. With n = 1 both branches run for the same station.
            If i = 0 Then
                X1 = Math.Round(X + 7.875 * 18 + 距離計A, 3)
                X2 = X1
                Y1 = Math.Round(Y - 400 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 200, 3)
                Y2 = Y1 - 50
                e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)

                X1 = Math.Round(X + 7.875 * 18 + 距離計A, 3)
                X2 = X1 + 100
                Y1 = Math.Round(Y - 400 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 250, 3)
                Y2 = Y1 - 80
                e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
            End If
            If i = n - 1 Then
                X1 = Math.Round(X + 7.875 * 18 + 距離計A, 3)
                X2 = X1
                Y1 = Math.Round(Y - 400 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 200, 3)
                Y2 = Y1 - 50
                e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)

                X1 = Math.Round(X + 7.875 * 18 + 距離計A, 3)
                X2 = X1 + 100
                Y1 = Math.Round(Y - 400 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 250, 3)
                Y2 = Y1 - 80
                e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
            End If

        Next

        ' The DL caption sits 80 left of the origin and 20 above the baseline. ".000" is appended
        ' to the raw DL text.
        X1 = X - 80
        Y1 = Y - 420
        e.Graphics.DrawString(("ＤＬ＝　" & fデータ.LV基本.Items(3).SubItems(12).Text & ".000"), ﾌｫﾝﾄ12G, Brushes.Blue, X1, Y1)



        ' These are labels for DL + 1 through DL + 30, each 15 units above its grid line. Adding
        ' 19 inside the loop makes i step by 20, so the label columns fall at X, X + 1000, X +
        ' 2000 and so on. With n = 45, i takes 0, 20 and 40.
        For i = 0 To n - 1
            For P = 1 To 30
                X1 = X + 50 * i
                Y1 = Math.Round(Y - 415 - P * 7.875 * tate, 3)
                ' The sum is numeric before ".000" is appended, so DL "10" and P = 1 give
                ' "11.000".
                e.Graphics.DrawString(CSng(fデータ.LV基本.Items(3).SubItems(12).Text) + P & ".000", ﾌｫﾝﾄ12G, Brushes.Gray, X1, Y1)
            Next
            i = i + 19
        Next


        '-------------------------------------------
        '2500上がって文字を入れる
        X1 = X + 300
        Y1 = Y - 2500
        Dim moziA As String
        Dim mozi As String
        ' The caption names which side's values are plotted, matching the column choice made for
        ' each station. An unknown mode gives an empty caption.
        If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
            moziA = "（左路肩）計画高"
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
            moziA = "（左センター）計画高"
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
            moziA = "（右路肩）計画高"
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
            moziA = "（右センター）計画高"
        Else
            moziA = ""
        End If
        e.Graphics.DrawString((moziA), ﾌｫﾝﾄ20G, Brushes.Green, X1, Y1)

        '--------------------------------------------

        For i = 0 To n - 1

            ' The second pass recomputes the same segment values as the first, so each label
            ' anchor lines up with the end of its segment.
            If i = 0 Then
                距離計 = 0
                単距離 = 0
            Else
                測点 = ListView1.Items(i - 1).SubItems(2).text
                距離 = CSng(ListView1.Items(i - 1).SubItems(4).Text)
                単距離 = Math.Round(CSng(ListView1.Items(i).SubItems(5).text) * 7.875 * sita, 3)
                距離計 = Math.Round(((測点 * CSng(LV基本.Items(1).SubItems(3).Text) + 距離) - (CSng(ListView1.Items(0).SubItems(2).Text) * CSng(LV基本.Items(1).SubItems(3).Text) + CSng(ListView1.Items(0).SubItems(4).Text))) * 7.875 * sita, 3)
            End If


            ' The station label is columns 1 and 2 when column 4 is "0", otherwise columns 3 and
            ' 4.
            sokuten = fデータ.ListView1.Items(i).SubItems(1).Text & "" &
                   fデータ.ListView1.Items(i).SubItems(2).Text

            sokuten2 = fデータ.ListView1.Items(i).SubItems(3).Text & "" &
                   fデータ.ListView1.Items(i).SubItems(4).Text
            If fデータ.ListView1.Items(i).SubItems(4).Text = "0" Then
                NO = sokuten
            Else
                NO = sokuten2
            End If

            ' Each label follows the same steps: translate to its anchor in scaled units, rotate
            ' -90 so the text reads upward, draw at the new origin, reset, then scale again.
            ' Without the rescale, the next label and every later line would come out unscaled.
            With e.Graphics

                If ListView1.Items(i).SubItems(6).Text = "0" Or ListView1.Items(i).SubItems(6).Text = "" Then
                    ' Label anchors use column 6, or column 24 when column 6 is blank or "0", not
                    ' the selected side's ground. The anchor sits 7.875 units left of the segment
                    ' end. Offsets: +100 for the station name, -10 for fill depth, -70 for ground,
                    ' -140 for plan.
                    .TranslateTransform(Math.Round(X + 7.875 * 17 + 距離計 + 単距離, 3), Math.Round(Y - 400 - (CSng(ListView1.Items(i).SubItems(24).Text) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate + 100, 3))
                Else
                    .TranslateTransform(Math.Round(X + 7.875 * 17 + 距離計 + 単距離, 3), Math.Round(Y - 400 - (CSng(ListView1.Items(i).SubItems(6).Text) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate + 100, 3))
                End If

                X1 = 0
                Y1 = 0
                .RotateTransform(-90)
                .DrawString(NO, ﾌｫﾝﾄ16G, Brushes.Black, X1, Y1)
                .ResetTransform()
                .ScaleTransform(縮小率X, 縮小率Y)

            End With


            SF.Alignment = StringAlignment.Far

            ' Ground and plan for station i are picked again with the first pass's mode rules. The
            ' labels below need them because the values left by the first pass belong to the last
            ' station.
            Ln = CInt(ListView1.Items.Item(i).SubItems(156).Text)
            Rn = CInt(ListView1.Items.Item(i).SubItems(157).Text)
            If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                If Ln = 0 Then
                    jiban = ("0")
                Else
                    jiban = ListView1.Items.Item(i).SubItems(6 + (Ln - 1)).Text
                End If
                keikaku = ListView1.Items.Item(i).SubItems(148).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                If Ln = 0 Then
                    jiban = ListView1.Items.Item(i).SubItems(24).Text
                Else
                    jiban = ListView1.Items.Item(i).SubItems(6).Text
                End If
                keikaku = ListView1.Items.Item(i).SubItems(149).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                If Rn = 0 Then
                    jiban = ("0")
                Else
                    jiban = ListView1.Items.Item(i).SubItems(24 + (Rn - 1)).Text
                End If
                keikaku = ListView1.Items.Item(i).SubItems(151).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                If Rn = 0 Then
                    jiban = ListView1.Items.Item(i).SubItems(6).Text
                Else
                    jiban = ListView1.Items.Item(i).SubItems(24).Text
                End If
                keikaku = ListView1.Items.Item(i).SubItems(150).Text
            End If
            If jiban = "" Then jiban = "0"

            With e.Graphics

                If ListView1.Items(i).SubItems(6).Text = "0" Or ListView1.Items(i).SubItems(6).Text = "" Then
                    .TranslateTransform(Math.Round(X + 7.875 * 17 + 距離計 + 単距離, 3), Math.Round(Y - 400 - (CSng(ListView1.Items(i).SubItems(24).Text) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 70, 3))
                Else
                    .TranslateTransform(Math.Round(X + 7.875 * 17 + 距離計 + 単距離, 3), Math.Round(Y - 400 - (CSng(ListView1.Items(i).SubItems(6).Text) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 70, 3))
                End If

                X1 = 0
                Y1 = 0
                .RotateTransform(-90)
                .DrawString(jiban, ﾌｫﾝﾄ16G, Brushes.Blue, X1, Y1)
                .ResetTransform()
                .ScaleTransform(縮小率X, 縮小率Y)

            End With


            With e.Graphics
                If ListView1.Items(i).SubItems(6).Text = "0" Or ListView1.Items(i).SubItems(6).Text = "" Then
                    .TranslateTransform(Math.Round(X + 7.875 * 17 + 距離計 + 単距離, 3), Math.Round(Y - 400 - (CSng(ListView1.Items(i).SubItems(24).Text) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 140, 3))
                Else
                    .TranslateTransform(Math.Round(X + 7.875 * 17 + 距離計 + 単距離, 3), Math.Round(Y - 400 - (CSng(ListView1.Items(i).SubItems(6).Text) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 140, 3))
                End If
                X1 = 0
                Y1 = 0
                .RotateTransform(-90)
                .DrawString(keikaku, ﾌｫﾝﾄ16G, Brushes.Red, X1, Y1)
                .ResetTransform()
                .ScaleTransform(縮小率X, 縮小率Y)

            End With

            ' Plan minus ground, times 1000, rounded to a whole number. For example, 12.345 and
            ' 12.100 give 245. A plan below ground gives a negative value, and no plan gives 0.
            If keikaku = "" Then
                morido = "0"
            Else
                morido = CStr(Math.Round(((CSng(keikaku) - CSng(jiban)) * 1000), 0))
            End If

            With e.Graphics
                If ListView1.Items(i).SubItems(6).Text = "0" Or ListView1.Items(i).SubItems(6).Text = "" Then
                    .TranslateTransform(Math.Round(X + 7.875 * 17 + 距離計 + 単距離, 3), Math.Round(Y - 400 - (CSng(ListView1.Items(i).SubItems(24).Text) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 10, 3))
                Else
                    .TranslateTransform(Math.Round(X + 7.875 * 17 + 距離計 + 単距離, 3), Math.Round(Y - 400 - (CSng(ListView1.Items(i).SubItems(6).Text) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 10, 3))
                End If
                X1 = 0
                Y1 = 0
                .RotateTransform(-90)
                .DrawString(CStr(morido), ﾌｫﾝﾄ16G, Brushes.DarkGreen, X1, Y1)
                .ResetTransform()
                .ScaleTransform(縮小率X, 縮小率Y)

            End With

            ' mozi joins columns 1 to 4 with two spaces. It is used only in the start and end
            ' captions.
            mozi = fデータ.ListView1.Items(i).SubItems(1).Text & "  " & fデータ.ListView1.Items(i).SubItems(2).Text & "  " & fデータ.ListView1.Items(i).SubItems(3).Text & "  " & fデータ.ListView1.Items(i).SubItems(4).Text

            ' The start captions are tilted -39 degrees at the chart edge. The fixed text sits 275
            ' above ground height, and mozi sits 15.75 further right and 255 above, beside the
            ' start marker.
            If i = 0 Then
                With e.Graphics
                    .TranslateTransform(Math.Round(X + 7.875 * 18, 3), Math.Round(Y - 400 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 275, 3))
                    X1 = 0
                    Y1 = 0
                    .RotateTransform(-39)
                    .DrawString("工事起点", ﾌｫﾝﾄ12G, Brushes.Blue, X1, Y1)
                    .ResetTransform()
                    .ScaleTransform(縮小率X, 縮小率Y)

                End With
                With e.Graphics
                    .TranslateTransform(Math.Round(X + 7.875 * 20, 3), Math.Round(Y - 400 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 255, 3))
                    X1 = 0
                    Y1 = 0
                    .RotateTransform(-39)
                    .DrawString((mozi), ﾌｫﾝﾄ12G, Brushes.Blue, X1, Y1)
                    .ResetTransform()
                    .ScaleTransform(縮小率X, 縮小率Y)
                End With

            End If
            ' The end captions use 距離計A, which this pass never sets. It still holds station n-1's
            ' chainage from the first pass's last iteration, so the captions land at the last
            ' station. jiban is this pass's value for station n-1.
            If i = n - 1 Then
                With e.Graphics
                    .TranslateTransform(Math.Round(X + 7.875 * 18 + 距離計A, 3), Math.Round(Y - 400 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 275, 3))
                    X1 = 0
                    Y1 = 0
                    .RotateTransform(-39)
                    .DrawString("工事終点", ﾌｫﾝﾄ12G, Brushes.Blue, X1, Y1)
                    .ResetTransform()
                    .ScaleTransform(縮小率X, 縮小率Y)
                End With
                With e.Graphics
                    .TranslateTransform(Math.Round(X + 7.875 * 20 + 距離計A, 3), Math.Round(Y - 400 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * tate - 255, 3))
                    X1 = 0
                    Y1 = 0
                    .RotateTransform(-39)
                    .DrawString((mozi), ﾌｫﾝﾄ12G, Brushes.Blue, X1, Y1)
                    .ResetTransform()
                    .ScaleTransform(縮小率X, 縮小率Y)
                End With

            End If


        Next


    End Sub

End Class
