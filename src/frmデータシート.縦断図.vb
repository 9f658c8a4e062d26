' Draws an elevation-versus-distance sheet on Panel4 from list-view data on fデータ each time the
' panel repaints. Settings in LV基本 and ListView2 pick the scales, colours, fonts and optional
' blocks, and also the slice of ListView1 rows, A to n - 1, that makes up this sheet. Two passes
' walk that slice: the first draws bands, ground and planned lines, markers and grade notes, and
' the second writes per-station figures and the start and end labels. Pens, fonts, A, n and the X,
' Y origin live outside the method, and each rotated label resets the transform and reapplies
' ScaleTransform(s, b).
Imports System.Drawing.Drawing2D

Partial Public Class frmデータシート
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because this is the Paint handler, the whole drawing is rebuilt from the list views on every
    ''' repaint and nothing drawn is cached. All coordinates are in one unscaled sheet space, about
    ''' 3250 by 2290 units, which a single ScaleTransform maps onto the panel, so changing s or b
    ''' zooms everything together. The method writes class-level fields such as n, A, X, Y, X1 to
    ''' Y2, Ln and Rn as scratch storage, so after a paint they hold the last values written here.
    ''' </summary>
    Private Sub Panel4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel4.Paint

        Dim asa As Integer
        Dim b As Double
        Dim c As Integer
        Dim KM2 As Single
        Dim KM3 As Single
        Dim pl1 As Single
        Dim g As Double
        Dim j As Double
        Dim k1, k2, k3, k4, k5, k6, k7, k8, k9, k10 As Integer
        Dim k11, k12, k13, k14, k15, k16, k17, k18, k19, k20 As Integer
        Dim z As Integer
        Dim MojiBrush As Brush
        Dim pn1, pn15, pn15DDot, pn1DDot, pn1Dot, pn2 As Pen
        Dim pn2Dot As Pen
        Dim fnt10, fnt11, fnt12, fnt14, fnt20 As Font
        Dim ms1, ms2, LY00, LY, RY As String
        Dim s1, re10 As Integer
        Dim liney As String
        Dim EP, SP, mm0A, Cpt2, dR1, TashR3, dL1, TashL3, T2, T3, dR1s, TashR2, SR2 As Double
        Dim LY1, RY1 As String
        Dim dL2, dL1s, TashL2, SL2 As Double
        Dim LY0, RY0 As String
        Dim KSSS, 横縮尺 As Integer
        Dim mbl1 As Single
        Dim sin1, 冗, LY2, RY2 As String
        Dim fk, ckeikaku1 As Single
        Dim Ls As Double
        Dim yy, Hari2 As String
        Dim tx, ty As Single
        Dim RR1, LL1, ﾊﾘLL As Double

        ' The three status bar texts on fMain are rewritten on every paint, not only once when the
        ' form opens.
        fMain.StatusLabel1.Text = "操作ヒント"
        fMain.StatusLabel2.Text = "F1 キーでヘルプ表示"
        fMain.StatusLabel3.Text = "マウスの右クリックでメニュー画面が表示されます"
        ' The caption appends LV基本 row 0, column 1, so it follows that cell each time the panel
        ' repaints.
        Me.Text = ("縦断図　　" & fデータ.LV基本.Items(0).SubItems(1).Text)

        ' sf is created here and disposed only at the very end. Its Alignment is changed several
        ' times below and is never reset between rows, so every DrawString that passes sf uses the
        ' alignment most recently set before it. It starts Centered, which the heading and all
        ' first-pass labels rely on.
        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Center
        j = fデータ.Width
        g = fデータ.Height
        ' s and b come from LV基本 row 3, columns 4 and 5, and are the x and y factors of every
        ' ScaleTransform call in this method. The implicit conversion from the cell text throws
        ' InvalidCastException if the text is not numeric.
        Dim s As Double = fデータ.LV基本.Items(3).SubItems(4).Text
        b = fデータ.LV基本.Items(3).SubItems(5).Text

        ' n starts as the value in LV基本 row 1, column 1. The sheet-code chain further down
        ' replaces it when a code matches; otherwise this value stays as the upper bound of both
        ' row loops.
        n = fデータ.LV基本.Items(1).SubItems(1).Text   '終点測点番号

        黒線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        赤線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        青線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        黄線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        緑線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        茶線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        紫線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        鼠線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        金線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        水線1DDot.DashStyle = Drawing2D.DashStyle.DashDot
        白線1DDot.DashStyle = Drawing2D.DashStyle.DashDot

        黒線15DDot.DashStyle = Drawing2D.DashStyle.DashDot
        赤線15DDot.DashStyle = Drawing2D.DashStyle.DashDot
        青線15DDot.DashStyle = Drawing2D.DashStyle.DashDot
        黄線15DDot.DashStyle = Drawing2D.DashStyle.DashDot
        緑線15DDot.DashStyle = Drawing2D.DashStyle.DashDot
        茶線15DDot.DashStyle = Drawing2D.DashStyle.DashDot
        紫線15DDot.DashStyle = Drawing2D.DashStyle.DashDot
        鼠線15DDot.DashStyle = Drawing2D.DashStyle.DashDot
        金線15DDot.DashStyle = Drawing2D.DashStyle.DashDot
        水線15DDot.DashStyle = Drawing2D.DashStyle.DashDot
        白線15DDot.DashStyle = Drawing2D.DashStyle.DashDot

        黒線1Dot.DashStyle = Drawing2D.DashStyle.Dash
        赤線1Dot.DashStyle = Drawing2D.DashStyle.Dash
        青線1Dot.DashStyle = Drawing2D.DashStyle.Dash
        黄線1Dot.DashStyle = Drawing2D.DashStyle.Dash
        緑線1Dot.DashStyle = Drawing2D.DashStyle.Dash
        茶線1Dot.DashStyle = Drawing2D.DashStyle.Dash
        紫線1Dot.DashStyle = Drawing2D.DashStyle.Dash
        鼠線1Dot.DashStyle = Drawing2D.DashStyle.Dash
        金線1Dot.DashStyle = Drawing2D.DashStyle.Dash
        水線1Dot.DashStyle = Drawing2D.DashStyle.Dash
        白線1Dot.DashStyle = Drawing2D.DashStyle.Dash

        黒線2Dot.DashStyle = Drawing2D.DashStyle.Dash
        赤線2Dot.DashStyle = Drawing2D.DashStyle.Dash
        青線2Dot.DashStyle = Drawing2D.DashStyle.Dash
        黄線2Dot.DashStyle = Drawing2D.DashStyle.Dash
        緑線2Dot.DashStyle = Drawing2D.DashStyle.Dash
        茶線2Dot.DashStyle = Drawing2D.DashStyle.Dash
        紫線2Dot.DashStyle = Drawing2D.DashStyle.Dash
        鼠線2Dot.DashStyle = Drawing2D.DashStyle.Dash
        金線2Dot.DashStyle = Drawing2D.DashStyle.Dash
        水線2Dot.DashStyle = Drawing2D.DashStyle.Dash
        白線2Dot.DashStyle = Drawing2D.DashStyle.Dash

        背景色 = fデータ.ListView2.Items(11).SubItems(2).Text
        ' Codes 1 to 12 pick the panel background; any other code leaves BackColor as it was.
        If 背景色 = 1 Then
            Me.Panel4.BackColor = Color.White
        ElseIf 背景色 = 2 Then
            Me.Panel4.BackColor = Color.Silver
        ElseIf 背景色 = 3 Then
            Me.Panel4.BackColor = Color.Gainsboro
        ElseIf 背景色 = 4 Then
            Me.Panel4.BackColor = Color.SkyBlue
        ElseIf 背景色 = 5 Then
            Me.Panel4.BackColor = Color.LightCyan
        ElseIf 背景色 = 6 Then
            Me.Panel4.BackColor = Color.Azure
        ElseIf 背景色 = 7 Then
            Me.Panel4.BackColor = Color.Green
        ElseIf 背景色 = 8 Then
            Me.Panel4.BackColor = Color.LightGreen
        ElseIf 背景色 = 9 Then
            Me.Panel4.BackColor = Color.RosyBrown
        ElseIf 背景色 = 10 Then
            Me.Panel4.BackColor = Color.PaleGoldenrod
        ElseIf 背景色 = 11 Then
            Me.Panel4.BackColor = Color.LemonChiffon
        ElseIf 背景色 = 12 Then
            Me.Panel4.BackColor = Color.Thistle
        End If

        ' Everything below is drawn in unscaled sheet units, and this transform maps them onto the
        ' panel. Every later ResetTransform also drops this scale, which is why each reset is
        ' followed by ScaleTransform(s, b) again.
        e.Graphics.ScaleTransform(s, b)
        ' Outer sheet border, 3250 by 2290 units, drawn first so every later line paints over it.
        e.Graphics.DrawRectangle(赤線1Dot, 1, 1, 3250, 2290)

        ' A value of "2" in ListView2 row 19, column 2 turns the background grid off; any other
        ' value draws it.
        If fデータ.ListView2.Items(19).SubItems(2).Text = "2" Then
        Else
            For c = 0 To 277
                X1 = 50
                X2 = 3200
                Y1 = Math.Round(50 + (1 * c) * 7.875, 3)
                Y2 = Y1
                e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
            Next
            ' Every fifth line is redrawn with the solid pen on top of its dotted copy, giving a
            ' heavier line every 39.375 units.
            For c = 0 To 277 Step 5
                X1 = 50
                X2 = 3200
                Y1 = Math.Round(50 + (1 * c) * 7.875, 3)
                Y2 = Y1
                e.Graphics.DrawLine(鼠線1, X1, Y1, X2, Y2)
            Next
            ' 401 vertical lines on the same 7.875 pitch run from x = 50 to 50 + 400 × 7.875 =
            ' 3200, with y from 50 to 2230.
            For c = 0 To 400
                X1 = Math.Round(50 + (1 * c) * 7.875, 3)
                X2 = X1
                Y1 = 50
                Y2 = 2230
                e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
            Next
            ' The same every-fifth solid overdraw is applied to the vertical lines.
            For c = 0 To 400 Step 5
                X1 = Math.Round(50 + (1 * c) * 7.875, 3)
                X2 = X1
                Y1 = 50
                Y2 = 2230
                e.Graphics.DrawLine(鼠線1, X1, Y1, X2, Y2)
            Next
        End If

        線色 = fデータ.ListView2.Items(9).SubItems(1).Text

        ' Maps ListView2 row 9, column 1 to the pn1, pn15 and pn2 pens of one colour. Codes 1 to
        ' 11 pick a colour, and anything else falls back to black. Later chains repeat this
        ' pattern with other columns, and some of them have no Else, so an unknown code there
        ' keeps whatever pen was chosen before.
        If 線色 = 1 Then
            pn1 = 黒線1
            pn15 = 黒線15
            pn2 = 黒線2
        ElseIf 線色 = 2 Then
            pn1 = 赤線1
            pn15 = 赤線15
            pn2 = 赤線2
        ElseIf 線色 = 3 Then
            pn1 = 青線1
            pn15 = 青線15
            pn2 = 青線2
        ElseIf 線色 = 4 Then
            pn1 = 黄線1
            pn15 = 黄線15
            pn2 = 黄線2
        ElseIf 線色 = 5 Then
            pn1 = 緑線1
            pn15 = 緑線15
            pn2 = 緑線2
        ElseIf 線色 = 6 Then
            pn1 = 茶線1
            pn15 = 茶線15
            pn2 = 茶線2
        ElseIf 線色 = 7 Then
            pn1 = 紫線1
            pn15 = 紫線15
            pn2 = 紫線2
        ElseIf 線色 = 8 Then
            pn1 = 鼠線1
            pn15 = 鼠線15
            pn2 = 鼠線2
        ElseIf 線色 = 9 Then
            pn1 = 金線1
            pn15 = 金線15
            pn2 = 金線2
        ElseIf 線色 = 10 Then
            pn1 = 水線1
            pn15 = 水線15
            pn2 = 水線2
        ElseIf 線色 = 11 Then
            pn1 = 白線1
            pn15 = 白線15
            pn2 = 白線2
        Else
            pn1 = 黒線1
            pn15 = 黒線15
            pn2 = 黒線2
        End If

        ' A value of "2" in LV基本 row 1, column 14 suppresses the inner frame.
        If fデータ.LV基本.Items(1).SubItems(14).Text = "2" Then
        Else

            ' DrawRectangle takes a width and a height, so this frame covers x 50 to 3200 and y 50
            ' to 2230, matching the grid extent.
            X1 = 50
            X2 = 3150
            Y1 = 50
            Y2 = 2180
            e.Graphics.DrawRectangle(pn2, X1, Y1, X2, Y2)
        End If

        ' A value of "2" in LV基本 row 1, column 15 suppresses the whole block below, including its
        ' font and brush selection.
        If fデータ.LV基本.Items(1).SubItems(15).Text = "2" Then
        Else

            With e.Graphics
                ' The block spans x 2766 to 3160 and y 1914 to 2190. The inner lines split it into
                ' rows at 1992, 2051, 2090 and 2129, with a column divider at 2884 and a short
                ' divider at 2960 in the row from 2090 to 2129.
                .DrawRectangle(pn2, 2766, 1914, 394, 276)
                .DrawLine(pn1, 2766, 1992, 3160, 1992)
                .DrawLine(pn1, 2766, 2051, 3160, 2051)
                .DrawLine(pn1, 2766, 2090, 3160, 2090)
                .DrawLine(pn1, 2766, 2129, 3160, 2129)
                .DrawLine(pn1, 2884, 1914, 2884, 2090)
                .DrawLine(pn1, 2884, 2129, 2884, 2190)
                .DrawLine(pn1, 2960, 2090, 2960, 2129)
            End With

            ﾌｫﾝﾄ = fデータ.ListView2.Items(10).SubItems(1).Text
            ' ListView2 row 10, column 1 chooses the font set for this block: 1 picks the ...G
            ' fonts, and anything else picks the ...M fonts.
            If ﾌｫﾝﾄ = 1 Then
                fnt12 = ﾌｫﾝﾄ12G
                fnt11 = ﾌｫﾝﾄ11G
            Else
                fnt12 = ﾌｫﾝﾄ12M
                fnt11 = ﾌｫﾝﾄ11M
            End If

            字色 = fデータ.ListView2.Items(10).SubItems(11).Text
            ' The text colour code comes from ListView2 row 10, column 11. Codes 1 to 10 map to
            ' named brushes, and every other value, 11 included, gives white. The same mapping
            ' repeats below for other text groups, each reading a different column.
            If 字色 = 1 Then
                MojiBrush = Brushes.Black
            ElseIf 字色 = 2 Then
                MojiBrush = Brushes.Red
            ElseIf 字色 = 3 Then
                MojiBrush = Brushes.Blue
            ElseIf 字色 = 4 Then
                MojiBrush = Brushes.Yellow
            ElseIf 字色 = 5 Then
                MojiBrush = Brushes.Green
            ElseIf 字色 = 6 Then
                MojiBrush = Brushes.Brown
            ElseIf 字色 = 7 Then
                MojiBrush = Brushes.DarkViolet
            ElseIf 字色 = 8 Then
                MojiBrush = Brushes.Gainsboro
            ElseIf 字色 = 9 Then
                MojiBrush = Brushes.Gold
            ElseIf 字色 = 10 Then
                MojiBrush = Brushes.Aqua
            Else
                MojiBrush = Brushes.White
            End If

            With e.Graphics
                ' Text positions are absolute and line up with the divider rows drawn above. The
                ' values come from LV基本 rows 1 and 3, and the drawing-number text puts column 7
                ' before column 6.
                .DrawString(fデータ.LV基本.Items(1).SubItems(9).Text, fnt12, MojiBrush, 2900, 1925)
                .DrawString("工　　事　　名", fnt12, MojiBrush, 2770, 1945)
                .DrawString(fデータ.LV基本.Items(1).SubItems(10).Text, fnt12, MojiBrush, 2900, 1945)
                .DrawString(fデータ.LV基本.Items(1).SubItems(11).Text, fnt12, MojiBrush, 2900, 1965)
                .DrawString("施 工 箇 所 名 　　" & fデータ.LV基本.Items(1).SubItems(12).Text, fnt12, MojiBrush, 2770, 2013)
                .DrawString("図　面　種　類　　　" & fデータ.LV基本.Items(3).SubItems(3).Text, fnt12, MojiBrush, 2770, 2063)
                .DrawString("横 Ｓ ＝ 1 / " & fデータ.LV基本.Items(3).SubItems(8).Text, fnt11, MojiBrush, 2840, 2095)
                .DrawString("縦 Ｓ ＝ 1 / " & fデータ.LV基本.Items(3).SubItems(9).Text, fnt11, MojiBrush, 2840, 2113)
                .DrawString("縮　  尺", fnt12, MojiBrush, 2770, 2102)
                .DrawString("図面番号  " & fデータ.LV基本.Items(3).SubItems(7).Text & "　／　" & fデータ.LV基本.Items(3).SubItems(6).Text, fnt12, MojiBrush, 2965, 2102)
                .DrawString("事　務　所　名　　　" & fデータ.LV基本.Items(1).SubItems(13).Text, fnt12, MojiBrush, 2770, 2150)
            End With
        End If

        ' This heading is drawn whatever the flags say, always in magenta with ﾌｫﾝﾄ14G, and names
        ' the text in ListView2 row 6, column 1.
        e.Graphics.DrawString("現在表示図面は：　" & fデータ.ListView2.Items(6).SubItems(1).Text, ﾌｫﾝﾄ14G, Brushes.Magenta, 100, 30)

        ' A value of "2" in LV基本 row 2, column 9 hides the centred heading and its scale line.
        If fデータ.LV基本.Items(2).SubItems(9).Text = "2" Then
        Else

            ﾌｫﾝﾄ = fデータ.ListView2.Items(10).SubItems(2).Text
            If ﾌｫﾝﾄ = 1 Then
                fnt20 = ﾌｫﾝﾄ20G
                fnt14 = ﾌｫﾝﾄ14G
            Else
                fnt20 = ﾌｫﾝﾄ20M
                fnt14 = ﾌｫﾝﾄ14M
            End If

            字色 = fデータ.ListView2.Items(10).SubItems(12).Text
            If 字色 = 1 Then
                MojiBrush = Brushes.Black
            ElseIf 字色 = 2 Then
                MojiBrush = Brushes.Red
            ElseIf 字色 = 3 Then
                MojiBrush = Brushes.Blue
            ElseIf 字色 = 4 Then
                MojiBrush = Brushes.Yellow
            ElseIf 字色 = 5 Then
                MojiBrush = Brushes.Green
            ElseIf 字色 = 6 Then
                MojiBrush = Brushes.Brown
            ElseIf 字色 = 7 Then
                MojiBrush = Brushes.DarkViolet
            ElseIf 字色 = 8 Then
                MojiBrush = Brushes.Gainsboro
            ElseIf 字色 = 9 Then
                MojiBrush = Brushes.Gold
            ElseIf 字色 = 10 Then
                MojiBrush = Brushes.Aqua
            Else
                MojiBrush = Brushes.White
            End If

            With e.Graphics
                ' x = 1625 is half of the 3250-unit border width, and sf is still Centered here,
                ' so both lines are centred on the sheet.
                .DrawString(fデータ.LV基本.Items(3).SubItems(2).Text, fnt20, MojiBrush, 1625, 120, sf)
                .DrawString("横 Ｓ ＝ 1 / " & fデータ.LV基本.Items(3).SubItems(8).Text & "　　縦 Ｓ ＝ 1 / " & fデータ.LV基本.Items(3).SubItems(9).Text, fnt14, MojiBrush, 1625, 160, sf)
            End With

        End If

        ' Origin for the band area and the profile: every later position is an offset from X = 200
        ' and Y = 2150. Useful anchors are Y - 800 = 1350, the datum line; Y - 1800 = 350, the top
        ' line; and X + 141.75 = 341.75, where station offset 0 starts.
        X = 200
        Y = 2150

        線色 = fデータ.ListView2.Items(9).SubItems(5).Text

        ' This chain reads the same column 5 that the first pass reads again for each row. This
        ' copy supplies the pens for the band heads and the elevation ticks drawn before the loop.
        If 線色 = 1 Then
            pn1 = 黒線1
            pn15 = 黒線15
            pn2 = 黒線2
        ElseIf 線色 = 2 Then
            pn1 = 赤線1
            pn15 = 赤線15
            pn2 = 赤線2
        ElseIf 線色 = 3 Then
            pn1 = 青線1
            pn15 = 青線15
            pn2 = 青線2
        ElseIf 線色 = 4 Then
            pn1 = 黄線1
            pn15 = 黄線15
            pn2 = 黄線2
        ElseIf 線色 = 5 Then
            pn1 = 緑線1
            pn15 = 緑線15
            pn2 = 緑線2
        ElseIf 線色 = 6 Then
            pn1 = 茶線1
            pn15 = 茶線15
            pn2 = 茶線2
        ElseIf 線色 = 7 Then
            pn1 = 紫線1
            pn15 = 紫線15
            pn2 = 紫線2
        ElseIf 線色 = 8 Then
            pn1 = 鼠線1
            pn15 = 鼠線15
            pn2 = 鼠線2
        ElseIf 線色 = 9 Then
            pn1 = 金線1
            pn15 = 金線15
            pn2 = 金線2
        ElseIf 線色 = 10 Then
            pn1 = 水線1
            pn15 = 水線15
            pn2 = 水線2
        ElseIf 線色 = 11 Then
            pn1 = 白線1
            pn15 = 白線15
            pn2 = 白線2
        Else
            pn1 = 黒線1
            pn15 = 黒線15
            pn2 = 黒線2
        End If

        ' Two narrow boxes sit at X - 59.0625. This one runs from Y - 472.5 down 385.875 units
        ' (1677.5 to 2063.375), and the next runs from Y - 787.5 down 307.125 units (1362.5 to
        ' 1669.625). They hold the four single characters drawn after the loops at X - 43.3125.
        X1 = Math.Round(X - 59.0625, 3)
        X2 = 27.5625
        Y1 = Math.Round(Y - 472.5, 3)
        Y2 = 385.875
        e.Graphics.DrawRectangle(pn1, X1, Y1, X2, Y2)
        X1 = Math.Round(X - 59.0625, 3)
        X2 = 27.5625
        Y1 = Math.Round(Y - 787.5, 3)
        Y2 = 307.125
        e.Graphics.DrawRectangle(pn1, X1, Y1, X2, Y2)
        ' Bottom band head, from X - 23.625 to X + 55.125 and from Y - 78.75 to Y + 15.75 (94.5
        ' units high). The lines that follow carry its top and bottom edges from X + 63 to X +
        ' 141.75, where the per-station part of the band begins.
        X1 = Math.Round(X - 23.625, 3)
        X2 = 78.75
        Y1 = Math.Round(Y - 78.75, 3)
        Y2 = 94.5
        e.Graphics.DrawRectangle(pn1, X1, Y1, X2, Y2)
        X1 = Math.Round(X + 63, 3)
        X2 = X1
        Y1 = Math.Round(Y - 78.75, 3)
        Y2 = Math.Round(Y1 + 94.5, 3)
        e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
        X1 = Math.Round(X + 63, 3)
        X2 = Math.Round(X1 + 78.75, 3)
        Y1 = Math.Round(Y - 78.75, 3)
        Y2 = Y1
        e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
        X1 = Math.Round(X + 63, 3)
        X2 = Math.Round(X1 + 78.75, 3)
        Y1 = Math.Round(Y - 78.75 + 94.5, 3)
        Y2 = Y1
        e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)

        ' Bands 2 to 10 each have their top at Y - z × 78.75 and a height of 70.875, which leaves
        ' a 7.875 gap below. For z = 2 the box spans 1992.5 to 2063.375, and band 1 starts at
        ' 2071.25, so the gap is exactly one 7.875 step. Band 10 tops out at Y - 787.5 = 1362.5.
        For z = 2 To 10
            X1 = Math.Round(X - 23.625, 3)
            X2 = 78.75
            Y1 = Math.Round(Y - ((z * 10) * 7.875), 3)
            Y2 = Math.Round(70.875, 3)
            e.Graphics.DrawRectangle(pn1, X1, Y1, X2, Y2)
            X1 = Math.Round(X + 63, 3)
            X2 = X1
            Y1 = Math.Round(Y - ((z * 10) * 7.875), 3)
            Y2 = Math.Round(Y1 + 70.875, 3)
            e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
            X1 = Math.Round(X + 63, 3)
            X2 = Math.Round(X1 + 78.75, 3)
            Y1 = Math.Round(Y - ((z * 10) * 7.875), 3)
            Y2 = Y1
            e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
            X1 = Math.Round(X + 63, 3)
            X2 = Math.Round(X1 + 78.75, 3)
            Y1 = Math.Round(Y - ((z * 10) * 7.875) + 70.875, 3)
            Y2 = Y1
            e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
        Next

        ' Tick count for the elevation scale: the vertical denominator × 3 / 10, rounded when
        ' stored in an Integer. One tick is 7.875 × KM3 tall, so the column stays 1181.25 units
        ' high at any scale. For example, 1/100 gives 30 ticks of 39.375, and 1/500 gives 150
        ' ticks of 7.875.
        asa = CInt(fデータ.LV基本.Items(3).SubItems(9).Text) * 3 / 10

        ' KM2 and KM3 turn metres into sheet units as metres × 7.875 × KM. A horizontal scale of
        ' 1/500 gives KM2 = 1, so 1 m is 7.875 units; 1/100 gives KM2 = 5, so 1 m is 39.375 units.
        ' Non-numeric scale text throws InvalidCastException here.
        KM2 = 500 / CSng(fデータ.LV基本.Items(3).SubItems(8).Text)
        KM3 = 500 / CSng(fデータ.LV基本.Items(3).SubItems(9).Text)

        ' Draws one tick per metre up the scale column at X + 63, each 23.625 units long toward
        ' the left, joined by short vertical pieces. Tick z sits at Y - 800 - z × 7.875 × KM3, the
        ' same height the profile uses for an elevation of DL + z.
        For z = 1 To asa
            X1 = Math.Round(X + 63, 3)
            X2 = Math.Round(X1 - 23.625, 3)
            Y1 = Math.Round(Y - 800 - z * 7.875 * KM3, 3)
            Y2 = Y1
            e.Graphics.DrawLine(pn15, X1, Y1, X2, Y2)
            X1 = Math.Round(X + 63, 3)
            X2 = X1
            Y1 = Math.Round(Y - 800 - (z - 1) * 7.875 * KM3, 3)
            Y2 = Math.Round(Y - 800 - z * 7.875 * KM3, 3)
            e.Graphics.DrawLine(pn15, X1, Y1, X2, Y2)
        Next

        ' Every fifth tick is lengthened to 78.75 units. These are the ticks labelled after the
        ' loops with DL + z.
        For z = 5 To asa Step 5
            X1 = Math.Round(X + 63, 3)
            X2 = Math.Round(X1 - 78.75, 3)
            Y1 = Math.Round(Y - 800 - z * 7.875 * KM3, 3)
            Y2 = Y1
            e.Graphics.DrawLine(pn15, X1, Y1, X2, Y2)
        Next

        ' Small right triangle to the left of the scale: a 118.125-unit vertical at X - 40 rising
        ' from Y - 850, a 59.0625-unit base to its left, and the hypotenuse. The two "1:" texts
        ' drawn after the loops sit below its base and along its vertical side.
        X1 = X - 40
        X2 = X1
        Y1 = Y - 850
        Y2 = Math.Round(Y1 - 118.125, 3)
        e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
        X1 = X - 40
        X2 = Math.Round(X1 - 59.0625, 3)
        Y1 = Y - 850
        Y2 = Y1
        e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
        X1 = Math.Round(X - 40 - 59.0625, 3)
        X2 = X - 40
        Y1 = Y - 850
        Y2 = Math.Round(Y1 - 118.125, 3)
        e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)

        ' k1 to k20 are running totals of the row counts in LV基本 row 3, columns 13 to 32. For
        ' example, counts of 10, 8 and 12 give k1 = 10, k2 = 18 and k3 = 30.
        k1 = fデータ.LV基本.Items(3).SubItems(13).Text
        k2 = k1 + CInt(fデータ.LV基本.Items(3).SubItems(14).Text)
        k3 = k2 + CInt(fデータ.LV基本.Items(3).SubItems(15).Text)
        k4 = k3 + CInt(fデータ.LV基本.Items(3).SubItems(16).Text)
        k5 = k4 + CInt(fデータ.LV基本.Items(3).SubItems(17).Text)
        k6 = k5 + CInt(fデータ.LV基本.Items(3).SubItems(18).Text)
        k7 = k6 + CInt(fデータ.LV基本.Items(3).SubItems(19).Text)
        k8 = k7 + CInt(fデータ.LV基本.Items(3).SubItems(20).Text)
        k9 = k8 + CInt(fデータ.LV基本.Items(3).SubItems(21).Text)
        k10 = k9 + CInt(fデータ.LV基本.Items(3).SubItems(22).Text)
        k11 = k10 + CInt(fデータ.LV基本.Items(3).SubItems(23).Text)
        k12 = k11 + CInt(fデータ.LV基本.Items(3).SubItems(24).Text)
        k13 = k12 + CInt(fデータ.LV基本.Items(3).SubItems(25).Text)
        k14 = k13 + CInt(fデータ.LV基本.Items(3).SubItems(26).Text)
        k15 = k14 + CInt(fデータ.LV基本.Items(3).SubItems(27).Text)
        k16 = k15 + CInt(fデータ.LV基本.Items(3).SubItems(28).Text)
        k17 = k16 + CInt(fデータ.LV基本.Items(3).SubItems(29).Text)
        k18 = k17 + CInt(fデータ.LV基本.Items(3).SubItems(30).Text)
        k19 = k18 + CInt(fデータ.LV基本.Items(3).SubItems(31).Text)
        k20 = k19 + CInt(fデータ.LV基本.Items(3).SubItems(32).Text)

        ' The sheet code in LV基本 row 3, column 1 picks the row slice A to n - 1. With k1 = 10 and
        ' k2 = 18, "1A" gives rows 0 to 9 and "2B" gives A = 9, n = 18, rows 9 to 17, so each
        ' later sheet starts on the last row of the sheet before it. An unmatched code leaves A
        ' unchanged and n as read earlier from LV基本 row 1.
        If fデータ.LV基本.Items(3).SubItems(1).Text = "1A" Then
            A = 0
            n = k1
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "2B" Then
            A = k1 - 1
            n = k2
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "3C" Then
            A = k2 - 1
            n = k3
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "4D" Then
            A = k3 - 1
            n = k4
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "5E" Then
            A = k4 - 1
            n = k5
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "6F" Then
            A = k5 - 1
            n = k6
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "7G" Then
            A = k6 - 1
            n = k7
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "8H" Then
            A = k7 - 1
            n = k8
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "9I" Then
            A = k8 - 1
            n = k9
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "10J" Then
            A = k9 - 1
            n = k10
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "11K" Then
            A = k10 - 1
            n = k11
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "12L" Then
            A = k11 - 1
            n = k12
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "13M" Then
            A = k12 - 1
            n = k13
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "14N" Then
            A = k13 - 1
            n = k14
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "15O" Then
            A = k14 - 1
            n = k15
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "16P" Then
            A = k15 - 1
            n = k16
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "17Q" Then
            A = k16 - 1
            n = k17
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "18R" Then
            A = k17 - 1
            n = k18
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "19S" Then
            A = k18 - 1
            n = k19
        ElseIf fデータ.LV基本.Items(3).SubItems(1).Text = "20T" Then
            A = k19 - 1
            n = k20
        End If

        ' First pass over the sheet's rows. 距離計 is row c - 1's running distance minus row A's, in
        ' sheet units, and 単距離 is row c's column 5 length scaled the same way; for c = A both are
        ' 0. For example, with row c - 1 at station 3 plus 5, a multiplier of 20 in LV基本 row 1
        ' column 3, row A at 0 plus 0, and KM2 = 1: (3 × 20 + 5 - 0) × 7.875 = 511.875.
        For c = A To n - 1
            '距離計
            If c = A Then
                距離計 = 0
                単距離 = 0
            Else
                測点 = fデータ.ListView1.Items(c - 1).SubItems(2).Text
                距離 = fデータ.ListView1.Items(c - 1).SubItems(4).Text
                単距離 = Math.Round(CSng(fデータ.ListView1.Items(c).SubItems(5).Text) * 7.875 * KM2, 3)
                距離計 = Math.Round((測点 * CSng(fデータ.LV基本.Items(1).SubItems(3).Text) + 距離 - (CSng(fデータ.ListView1.Items(A).SubItems(2).Text) * CSng(fデータ.LV基本.Items(1).SubItems(3).Text) + CSng(fデータ.ListView1.Items(A).SubItems(4).Text))) * 7.875 * KM2, 3) '小数点3位
            End If

            線色 = fデータ.ListView2.Items(9).SubItems(5).Text

            ' Band pens come from ListView2 row 9, column 5. This chain has no Else, so an unknown
            ' code keeps the pens chosen by the earlier chain on the same column.
            If 線色 = 1 Then
                pn1 = 黒線1
                pn15 = 黒線15
                pn2 = 黒線2
                pn1Dot = 黒線1Dot
                pn2Dot = 黒線2Dot
            ElseIf 線色 = 2 Then
                pn1 = 赤線1
                pn15 = 赤線15
                pn2 = 赤線2
                pn1Dot = 赤線1Dot
                pn2Dot = 赤線2Dot
            ElseIf 線色 = 3 Then
                pn1 = 青線1
                pn15 = 青線15
                pn2 = 青線2
                pn1Dot = 青線1Dot
                pn2Dot = 青線2Dot
            ElseIf 線色 = 4 Then
                pn1 = 黄線1
                pn15 = 黄線15
                pn2 = 黄線2
                pn1Dot = 黄線1Dot
                pn2Dot = 黄線2Dot
            ElseIf 線色 = 5 Then
                pn1 = 緑線1
                pn15 = 緑線15
                pn2 = 緑線2
                pn1Dot = 緑線1Dot
                pn2Dot = 緑線2Dot
            ElseIf 線色 = 6 Then
                pn1 = 茶線1
                pn15 = 茶線15
                pn2 = 茶線2
                pn1Dot = 茶線1Dot
                pn2Dot = 茶線2Dot
            ElseIf 線色 = 7 Then
                pn1 = 紫線1
                pn15 = 紫線15
                pn2 = 紫線2
                pn1Dot = 紫線1Dot
                pn2Dot = 紫線2Dot
            ElseIf 線色 = 8 Then
                pn1 = 鼠線1
                pn15 = 鼠線15
                pn2 = 鼠線2
                pn1Dot = 鼠線1Dot
                pn2Dot = 鼠線2Dot
            ElseIf 線色 = 9 Then
                pn1 = 金線1
                pn15 = 金線15
                pn2 = 金線2
                pn1Dot = 金線1Dot
                pn2Dot = 金線2Dot
            ElseIf 線色 = 10 Then
                pn1 = 水線1
                pn15 = 水線15
                pn2 = 水線2
                pn1Dot = 水線1Dot
                pn2Dot = 水線2Dot
            ElseIf 線色 = 11 Then
                pn1 = 白線1
                pn15 = 白線15
                pn2 = 白線2
                pn1Dot = 白線1Dot
                pn2Dot = 白線2Dot
            End If

            ' Draws the top and bottom edges of the bottom band for this segment, from 距離計 to 距離計
            ' + 単距離.
            X1 = Math.Round(X + 141.75 + 距離計, 3)
            X2 = X1 + 単距離
            Y1 = Math.Round(Y - 78.75, 3)
            Y2 = Y1
            e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
            X1 = Math.Round(X + 141.75 + 距離計, 3)
            X2 = X1 + 単距離
            Y1 = Math.Round(Y - 78.75 + 94.5, 3)
            Y2 = Y1
            e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)

            ' On the sheet's last row only, the edges run on 39.375 units past the segment and a
            ' vertical line closes the band.
            If c = n - 1 Then

                X1 = Math.Round(X + 141.75 + 距離計 + 単距離, 3)
                X2 = Math.Round(X1 + 39.375, 3)
                Y1 = Math.Round(Y - 78.75, 3)
                Y2 = Y1
                e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
                X1 = Math.Round(X + 141.75 + 距離計 + 単距離, 3)
                X2 = Math.Round(X1 + 39.375, 3)
                Y1 = Math.Round(Y - 78.75 + 94.5, 3)
                Y2 = Y1
                e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)

                X1 = Math.Round(X + 141.75 + 距離計 + 単距離 + 39.375, 3)
                X2 = X1
                Y1 = Math.Round(Y - 78.75, 3)
                Y2 = Math.Round(Y1 + 94.5, 3)
                e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
            End If

            ' Draws the same top and bottom edges for bands 2 to 10, with the same last-row
            ' extension and closing vertical.
            For z = 2 To 10
                X1 = Math.Round(X + 141.75 + 距離計, 3)
                X2 = X1 + 単距離
                Y1 = Math.Round(Y - ((z * 10) * 7.875), 3)
                Y2 = Y1
                e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)

                X1 = Math.Round(X + 141.75 + 距離計, 3)
                X2 = X1 + 単距離
                Y1 = Math.Round(Y - ((z * 10) * 7.875) + 70.875, 3)
                Y2 = Y1
                e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)

                If c = n - 1 Then

                    X1 = Math.Round(X + 141.75 + 距離計 + 単距離, 3)
                    X2 = Math.Round(X1 + 39.375, 3)
                    Y1 = Math.Round(Y - ((z * 10) * 7.875), 3)
                    Y2 = Y1
                    e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
                    X1 = Math.Round(X + 141.75 + 距離計 + 単距離, 3)
                    X2 = Math.Round(X1 + 39.375, 3)
                    Y1 = Math.Round(Y - ((z * 10) * 7.875) + 70.875, 3)
                    Y2 = Y1
                    e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)

                    X1 = Math.Round(X + 141.75 + 距離計 + 単距離 + 39.375, 3)
                    X2 = X1
                    Y1 = Math.Round(Y - ((z * 10) * 7.875), 3)
                    Y2 = Math.Round(Y1 + 70.875, 3)
                    e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
                End If
            Next

            測点A = fデータ.ListView1.Items(c).SubItems(2).Text
            距離A = fデータ.ListView1.Items(c).SubItems(4).Text
            距離計A = Math.Round((測点A * CSng(fデータ.LV基本.Items(1).SubItems(3).Text) + 距離A - (CSng(fデータ.ListView1.Items(A).SubItems(2).Text) * CSng(fデータ.LV基本.Items(1).SubItems(3).Text) + CSng(fデータ.ListView1.Items(A).SubItems(4).Text))) * 7.875 * KM2, 3) '小数点3位

            ' 距離計A, computed just above from row c itself rather than from c - 1, is row c's own x
            ' offset; station ticks and vertical markers use it. 距離計 with 単距離 spans the segment
            ' starting at row c - 1's offset. This line draws the datum line at Y - 800 along that
            ' segment.
            X1 = Math.Round(X + 141.75 + 距離計, 3)
            X2 = X1 + 単距離
            Y1 = Y - 800
            Y2 = Y1
            e.Graphics.DrawLine(pn15, X1, Y1, X2, Y2)
            ' The datum line also runs left from X + 63 across the band heads and 39.375 units
            ' past the segment end. The pieces starting at X + 63 have the same coordinates on
            ' every pass.
            X1 = Math.Round(X + 63, 3)
            X2 = Math.Round(X1 + 78.75, 3)
            Y1 = Y - 800
            Y2 = Y1
            e.Graphics.DrawLine(pn15, X1, Y1, X2, Y2)
            X1 = Math.Round(X + 141.75 + 距離計 + 単距離, 3)
            X2 = Math.Round(X1 + 39.375, 3)
            Y1 = Y - 800
            Y2 = Y1
            e.Graphics.DrawLine(pn15, X1, Y1, X2, Y2)
            X1 = Math.Round(X + 63, 3)
            X2 = Math.Round(X1 - 157.5, 3)
            Y1 = Y - 800
            Y2 = Y1
            e.Graphics.DrawLine(pn15, X1, Y1, X2, Y2)

            ' Station ticks fill the 7.875-unit gap below each band. For z = 1 the tick runs from
            ' Y - 78.75 up to Y - 86.625, which is exactly the bottom of band 2.
            For z = 1 To 9
                X1 = Math.Round(X + 141.75 + 距離計A, 3)
                X2 = X1
                Y1 = Math.Round(Y - ((z * 10) * 7.875), 3)
                Y2 = Math.Round(Y1 - 7.875, 3)
                e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
            Next

            ' ms1 (LV基本 row 3, column 10) selects which ListView1 columns supply the ground and
            ' planned values. Modes 1 and 2 read the group starting at column 6, with planned
            ' values in 148 or 149. Modes 3 and 4 read the group starting at column 24, with 150
            ' or 151. Ln and Rn (columns 156 and 157) pick an entry within a group, and 0 means no
            ' entry.
            ms1 = fデータ.LV基本.Items(3).SubItems(10).Text
            Ln = fデータ.ListView1.Items(c).SubItems(156).Text
            Rn = fデータ.ListView1.Items(c).SubItems(157).Text
            LY = fデータ.ListView1.Items(c).SubItems(205).Text
            RY = fデータ.ListView1.Items(c).SubItems(213).Text

            ' Mode 1 reads ground from column 6 + Ln - 1 and the planned value from 148, so Ln = 3
            ' reads column 8. Mode 2 reads ground from column 6 and adds LY (column 205) to column
            ' 149. Modes 3 and 4 do the same with columns 24, 151, 150 and RY. An unknown mode
            ' sets ms2 and jiban to "0" and leaves keikaku as it was.
            If ms1 = "1" Then
                If Ln = 0 Then
                    jiban = "0"
                Else
                    jiban = fデータ.ListView1.Items(c).SubItems(6 + (Ln - 1)).Text
                End If
                keikaku = fデータ.ListView1.Items(c).SubItems(148).Text
                ms2 = fデータ.ListView1.Items(c).SubItems(148).Text
            ElseIf ms1 = "2" Then
                If Ln = 0 Then
                    jiban = "0"
                Else
                    jiban = fデータ.ListView1.Items(c).SubItems(6).Text
                End If
                keikaku = CDbl(fデータ.ListView1.Items(c).SubItems(149).Text) + CDbl(LY)
                ms2 = fデータ.ListView1.Items(c).SubItems(149).Text
            ElseIf ms1 = "3" Then
                If Rn = 0 Then
                    jiban = "0"
                Else
                    jiban = fデータ.ListView1.Items(c).SubItems(24 + (Rn - 1)).Text
                End If
                keikaku = fデータ.ListView1.Items(c).SubItems(151).Text
                ms2 = fデータ.ListView1.Items(c).SubItems(151).Text
            ElseIf ms1 = "4" Then
                If Rn = 0 Then
                    jiban = "0"
                Else
                    jiban = fデータ.ListView1.Items(c).SubItems(24).Text
                End If
                keikaku = CDbl(fデータ.ListView1.Items(c).SubItems(150).Text) + CDbl(RY)
                ms2 = fデータ.ListView1.Items(c).SubItems(150).Text
            Else
                ms2 = "0"
                jiban = "0"
            End If

            線色 = fデータ.ListView2.Items(9).SubItems(4).Text

            ' Pens for the ground tick come from ListView2 row 9, column 4. Unlike the other
            ' chains, every code outside 1 to 10 lands on white.
            If 線色 = 1 Then
                pn1 = 黒線1
                pn2 = 黒線2
                pn1Dot = 黒線1Dot
                pn2Dot = 黒線2Dot
            ElseIf 線色 = 2 Then
                pn1 = 赤線1
                pn2 = 赤線2
                pn1Dot = 赤線1Dot
                pn2Dot = 赤線2Dot
            ElseIf 線色 = 3 Then
                pn1 = 青線1
                pn2 = 青線2
                pn1Dot = 青線1Dot
                pn2Dot = 青線2Dot
            ElseIf 線色 = 4 Then
                pn1 = 黄線1
                pn2 = 黄線2
                pn1Dot = 黄線1Dot
                pn2Dot = 黄線2Dot
            ElseIf 線色 = 5 Then
                pn1 = 緑線1
                pn2 = 緑線2
                pn1Dot = 緑線1Dot
                pn2Dot = 緑線2Dot
            ElseIf 線色 = 6 Then
                pn1 = 茶線1
                pn2 = 茶線2
                pn1Dot = 茶線1Dot
                pn2Dot = 茶線2Dot
            ElseIf 線色 = 7 Then
                pn1 = 紫線1
                pn2 = 紫線2
                pn1Dot = 紫線1Dot
                pn2Dot = 紫線2Dot
            ElseIf 線色 = 8 Then
                pn1 = 鼠線1
                pn2 = 鼠線2
                pn1Dot = 鼠線1Dot
                pn2Dot = 鼠線2Dot
            ElseIf 線色 = 9 Then
                pn1 = 金線1
                pn2 = 金線2
                pn1Dot = 金線1Dot
                pn2Dot = 金線2Dot
            ElseIf 線色 = 10 Then
                pn1 = 水線1
                pn2 = 水線2
                pn1Dot = 水線1Dot
                pn2Dot = 水線2Dot
            Else
                pn1 = 白線1
                pn2 = 白線2
                pn1Dot = 白線1Dot
                pn2Dot = 白線2Dot
            End If

            ' Vertical ground tick at the station, from the datum at Y - 800 up to the ground
            ' elevation. Its height is (jiban - DL) × 7.875 × KM3, with DL from LV基本 row 3, column
            ' 12. For example, DL 10, jiban 12.5 and a 1/100 scale give 2.5 × 39.375 = 98.4375, so
            ' the tick ends at y = 1251.5625. An empty or "0" jiban gives a zero-length line.
            X1 = Math.Round(X + 141.75 + 距離計A, 3)
            X2 = X1
            Y1 = Y - 800
            If jiban = "" Or jiban = "0" Then
                Y2 = Y1
            Else
                Y2 = Math.Round(Y1 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
            End If
            e.Graphics.DrawLine(pn1Dot, X1, Y1, X2, Y2)

            ' The first row has no previous row, so the connecting lines and the marker work below
            ' run only for later rows. For those rows, the previous row's values (names ending in
            ' A or 1) are loaded with the same mode rules as the current row.
            If c = A Then
                距離計 = 0
                単距離 = 0
            Else

                LnA = fデータ.ListView1.Items(c - 1).SubItems(156).Text
                RnA = fデータ.ListView1.Items(c - 1).SubItems(157).Text
                LY1 = fデータ.ListView1.Items(c - 1).SubItems(205).Text
                RY1 = fデータ.ListView1.Items(c - 1).SubItems(213).Text

                ' liney is the previous row's planned value as text. In modes 2 and 4 it leaves
                ' out the LY or RY addition that keikakuA includes, and an unknown mode leaves it
                ' empty.
                If ms1 = "1" Then
                    If LnA = 0 Then
                        jibanA = "0"
                    Else
                        jibanA = fデータ.ListView1.Items(c - 1).SubItems(6 + (LnA - 1)).Text
                    End If
                    keikakuA = fデータ.ListView1.Items(c - 1).SubItems(148).Text
                    liney = fデータ.ListView1.Items(c - 1).SubItems(148).Text
                ElseIf ms1 = "2" Then
                    If LnA = 0 Then
                        jibanA = "0"
                    Else
                        jibanA = fデータ.ListView1.Items(c - 1).SubItems(6).Text
                    End If
                    keikakuA = CDbl(fデータ.ListView1.Items(c - 1).SubItems(149).Text) + CDbl(LY1)
                    liney = CStr(CDbl(fデータ.ListView1.Items(c - 1).SubItems(149).Text))
                ElseIf ms1 = "3" Then
                    If RnA = 0 Then
                        jibanA = "0"
                    Else
                        jibanA = fデータ.ListView1.Items(c - 1).SubItems(24 + (RnA - 1)).Text
                    End If
                    keikakuA = fデータ.ListView1.Items(c - 1).SubItems(151).Text
                    liney = fデータ.ListView1.Items(c - 1).SubItems(151).Text
                ElseIf ms1 = "4" Then
                    If RnA = 0 Then
                        jibanA = "0"
                    Else
                        jibanA = fデータ.ListView1.Items(c - 1).SubItems(24).Text
                    End If
                    keikakuA = CDbl(fデータ.ListView1.Items(c - 1).SubItems(150).Text) + CDbl(RY1)
                    liney = CStr(CDbl(fデータ.ListView1.Items(c - 1).SubItems(150).Text))
                Else
                    liney = ""
                End If

                線色 = fデータ.ListView2.Items(9).SubItems(2).Text

                ' The ground-line pen comes from ListView2 row 9, column 2. There is no Else, so
                ' an unknown code keeps pn2 from the previous chain.
                If 線色 = 1 Then
                    pn2 = 黒線2
                ElseIf 線色 = 2 Then
                    pn2 = 赤線2
                ElseIf 線色 = 3 Then
                    pn2 = 青線2
                ElseIf 線色 = 4 Then
                    pn2 = 黄線2
                ElseIf 線色 = 5 Then
                    pn2 = 緑線2
                ElseIf 線色 = 6 Then
                    pn2 = 茶線2
                ElseIf 線色 = 7 Then
                    pn2 = 紫線2
                ElseIf 線色 = 8 Then
                    pn2 = 鼠線2
                ElseIf 線色 = 9 Then
                    pn2 = 金線2
                ElseIf 線色 = 10 Then
                    pn2 = 水線2
                ElseIf 線色 = 11 Then
                    pn2 = 白線2
                End If

                ' The ground segment is skipped when the current row has no entry (Ln or Rn is 0)
                ' or when the previous row's first value in the group (column 6 or 24) is "0".
                ' GoTo L0 skips only this segment and continues with the planned line.
                If ms1 = "1" Or ms1 = "2" Then
                    If Ln = 0 Then
                        GoTo L0
                    End If
                    If fデータ.ListView1.Items(c - 1).SubItems(6).Text = "0" Then
                        GoTo L0
                    End If

                ElseIf ms1 = "3" Or ms1 = "4" Then
                    If Rn = 0 Then
                        GoTo L0
                    End If
                    If fデータ.ListView1.Items(c - 1).SubItems(24).Text = "0" Then
                        GoTo L0
                    End If
                End If

                ' Draws the ground line from the previous row's elevation at 距離計 to this row's
                ' elevation at 距離計 + 単距離. Both ends use the datum formula Y - 800 - (h - DL) ×
                ' 7.875 × KM3.
                X1 = X + 141.75 + 距離計
                X2 = X1 + 単距離
                Y1 = Math.Round(Y - 800 - (CSng(jibanA) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                Y2 = Math.Round(Y - 800 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                e.Graphics.DrawLine(pn2, X1, Y1, X2, Y2)

L0:
                '計画高
                If ms1 = "1" Or ms1 = "2" Then
                    ' The planned line and all of the marker work need an entry on both rows.
                    ' Otherwise control jumps to L2, and only the top line and the grade band are
                    ' drawn for this row.
                    If Ln = 0 Or LnA = 0 Then
                        GoTo L2
                    End If
                ElseIf ms1 = "3" Or ms1 = "4" Then
                    If Rn = 0 Or RnA = 0 Then
                        GoTo L2
                    End If
                End If

                線色 = fデータ.ListView2.Items(9).SubItems(3).Text

                ' Planned-line pens come from ListView2 row 9, column 3, defaulting to black.
                If 線色 = 1 Then
                    pn1 = 黒線1
                    pn2 = 黒線2
                    pn1Dot = 黒線1Dot
                    pn2Dot = 黒線2Dot
                    pn1DDot = 黒線1DDot
                    pn15DDot = 黒線15DDot
                ElseIf 線色 = 2 Then
                    pn1 = 赤線1
                    pn2 = 赤線2
                    pn1Dot = 赤線1Dot
                    pn2Dot = 赤線2Dot
                    pn1DDot = 赤線1DDot
                    pn15DDot = 赤線15DDot
                ElseIf 線色 = 3 Then
                    pn1 = 青線1
                    pn2 = 青線2
                    pn1Dot = 青線1Dot
                    pn2Dot = 青線2Dot
                    pn1DDot = 青線1DDot
                    pn15DDot = 青線15DDot
                ElseIf 線色 = 4 Then
                    pn1 = 黄線1
                    pn2 = 黄線2
                    pn1Dot = 黄線1Dot
                    pn2Dot = 黄線2Dot
                    pn1DDot = 黄線1DDot
                    pn15DDot = 黄線15DDot
                ElseIf 線色 = 5 Then
                    pn1 = 緑線1
                    pn2 = 緑線2
                    pn1Dot = 緑線1Dot
                    pn2Dot = 緑線2Dot
                    pn1DDot = 緑線1DDot
                    pn15DDot = 緑線15DDot
                ElseIf 線色 = 6 Then
                    pn1 = 茶線1
                    pn2 = 茶線2
                    pn1Dot = 茶線1Dot
                    pn2Dot = 茶線2Dot
                    pn1DDot = 茶線1DDot
                    pn15DDot = 茶線15DDot
                ElseIf 線色 = 7 Then
                    pn1 = 紫線1
                    pn2 = 紫線2
                    pn1Dot = 紫線1Dot
                    pn2Dot = 紫線2Dot
                    pn1DDot = 紫線1DDot
                    pn15DDot = 紫線15DDot
                ElseIf 線色 = 8 Then
                    pn1 = 鼠線1
                    pn2 = 鼠線2
                    pn1Dot = 鼠線1Dot
                    pn2Dot = 鼠線2Dot
                    pn1DDot = 鼠線1DDot
                    pn15DDot = 鼠線15DDot
                ElseIf 線色 = 9 Then
                    pn1 = 金線1
                    pn2 = 金線2
                    pn1Dot = 金線1Dot
                    pn2Dot = 金線2Dot
                    pn1DDot = 金線1DDot
                    pn15DDot = 金線15DDot
                ElseIf 線色 = 10 Then
                    pn1 = 水線1
                    pn2 = 水線2
                    pn1Dot = 水線1Dot
                    pn2Dot = 水線2Dot
                    pn1DDot = 水線1DDot
                    pn15DDot = 水線15DDot
                ElseIf 線色 = 11 Then
                    pn1 = 白線1
                    pn2 = 白線2
                    pn1Dot = 白線1Dot
                    pn2Dot = 白線2Dot
                    pn1DDot = 白線1DDot
                    pn15DDot = 白線15DDot
                Else
                    pn1 = 黒線1
                    pn2 = 黒線2
                    pn1Dot = 黒線1Dot
                    pn2Dot = 黒線2Dot
                    pn1DDot = 黒線1DDot
                    pn15DDot = 黒線15DDot
                End If

                X1 = X + 141.75 + 距離計
                X2 = X1 + 単距離
                Y1 = Math.Round(Y - 800 - (CSng(keikakuA) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                Y2 = Math.Round(Y - 800 - (CSng(keikaku) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                ' Draws the planned line between the two rows, using the dash-dot pen whose
                ' DashStyle is set at the start of this method.
                e.Graphics.DrawLine(pn15DDot, X1, Y1, X2, Y2)

                ' s1 is the value in LV基本 row 1, column 1, so s1 - 1 is the last row of the whole
                ' list, not the last row of this sheet.
                s1 = fデータ.LV基本.Items(1).SubItems(1).Text

                ' SP is row A's running distance from column 155. EP is read from row n - 1.
                SP = fデータ.ListView1.Items(A).SubItems(155).Text
                EP = fデータ.ListView1.Items(n - 1).SubItems(155).Text

                ' Mode 4 reads the marker data from columns 214 to 218, and every other mode reads
                ' columns 206 to 210. The current row supplies TashL2, TashR2, Cpt2, TashL3 and
                ' TashR3, and the previous row supplies SL2 and SR2.
                If ms1 = "2" Then
                    TashL2 = fデータ.ListView1.Items(c).SubItems(206).Text
                    SL2 = fデータ.ListView1.Items(c - 1).SubItems(206).Text
                    TashR2 = fデータ.ListView1.Items(c).SubItems(207).Text
                    SR2 = fデータ.ListView1.Items(c - 1).SubItems(207).Text
                    Cpt2 = fデータ.ListView1.Items(c).SubItems(208).Text
                    TashL3 = fデータ.ListView1.Items(c).SubItems(209).Text
                    TashR3 = fデータ.ListView1.Items(c).SubItems(210).Text
                ElseIf ms1 = "4" Then
                    TashL2 = fデータ.ListView1.Items(c).SubItems(214).Text
                    SL2 = fデータ.ListView1.Items(c - 1).SubItems(214).Text
                    TashR2 = fデータ.ListView1.Items(c).SubItems(215).Text
                    SR2 = fデータ.ListView1.Items(c - 1).SubItems(215).Text
                    Cpt2 = fデータ.ListView1.Items(c).SubItems(216).Text
                    TashL3 = fデータ.ListView1.Items(c).SubItems(217).Text
                    TashR3 = fデータ.ListView1.Items(c).SubItems(218).Text
                Else
                    TashL2 = fデータ.ListView1.Items(c).SubItems(206).Text
                    SL2 = fデータ.ListView1.Items(c - 1).SubItems(206).Text
                    TashR2 = fデータ.ListView1.Items(c).SubItems(207).Text
                    SR2 = fデータ.ListView1.Items(c - 1).SubItems(207).Text
                    Cpt2 = fデータ.ListView1.Items(c).SubItems(208).Text
                    TashL3 = fデータ.ListView1.Items(c).SubItems(209).Text
                    TashR3 = fデータ.ListView1.Items(c).SubItems(210).Text

                End If

                ' dL1 and dR1 are distances in metres from row A (SP) to the positions held in
                ' TashL3 and TashR3. Multiplied by 7.875 × KM2, they give x offsets on the same
                ' footing as 距離計. For example, SP 100 and TashL3 130 give 30 m, so x = 341.75 +
                ' 236.25 = 578 at 1/500.
                dL1 = TashL3 - SP
                dR1 = TashR3 - SP

                dL2 = 0
                ' dL2 reaches from TashL3 to the next row's column 155. On the list's last row (c
                ' = s1 - 1) it stays 0 and row c + 1 is never read.
                If c <> s1 - 1 Then
                    dL2 = Math.Round((CDbl(fデータ.ListView1.Items(c + 1).SubItems(155).Text) - TashL3) * 7.875 * KM2, 3)
                End If

                ' dL1s runs from TashL3 forward to this row's column 155, and dR1s runs from the
                ' previous row's column 155 forward to TashR3. Both are already in sheet units.
                ' mm0A is the previous row's column 155, and re10 is this row's column 203.
                dL1s = Math.Round((CDbl(fデータ.ListView1.Items(c).SubItems(155).Text) - TashL3) * 7.875 * KM2, 3)
                dR1s = Math.Round((TashR3 - CDbl(fデータ.ListView1.Items(c - 1).SubItems(155).Text)) * 7.875 * KM2, 3)
                mm0A = fデータ.ListView1.Items(c - 1).SubItems(155).Text
                re10 = fデータ.ListView1.Items(c).SubItems(203).Text

                ' Modes 1 and 3 stop here, so the markers and planned adjustments below apply only
                ' in modes 2 and 4.
                If ms1 = "1" Or ms1 = "3" Then
                    GoTo L2
                End If

                ' T2 ends up as the smaller of TashL2 and TashR2, because when TashL2 > TashR2,
                ' TashL2 - (TashL2 - TashR2) equals TashR2. In that same case T3 becomes SR2, and
                ' otherwise SL2; the test is on the current row's values, not on SL2 and SR2.
                If TashL2 > TashR2 Then
                    T2 = TashL2 - (TashL2 - TashR2)
                    T3 = SL2 - (SL2 - SR2)
                Else
                    T2 = TashL2
                    T3 = SL2
                End If

                ' A TashL3 of 0 means no marker for it. Otherwise a vertical is drawn at the x
                ' given by dL1, from 120 units below the T2 level (Y - 680 instead of Y - 800) up
                ' to the TashL2 level.
                If TashL3 = 0 Then
                Else
                    X1 = Math.Round(X + 141.75 + dL1 * 7.875 * KM2, 3)
                    X2 = X1
                    Y1 = Math.Round(Y - 680 - (T2 - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                    Y2 = Math.Round(Y - 800 - (TashL2 - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                    e.Graphics.DrawLine(黒線05, X1, Y1, X2, Y2)

                    ' Two short strokes from that lower end, 10.2375 units across and 2.3625 units
                    ' up and down, form a V whose tip sits on the vertical and which opens toward
                    ' +x.
                    X2 = Math.Round(X1 + 10.2375, 3)
                    Y2 = Math.Round(Y1 + 2.3625, 3)
                    e.Graphics.DrawLine(黒線05, X1, Y1, X2, Y2)

                    Y2 = Math.Round(Y1 - 2.3625, 3)
                    e.Graphics.DrawLine(黒線05, X1, Y1, X2, Y2)

                    ' The horizontal from the V reaches this row (dL1s) when TashL3 lies beyond
                    ' the previous row's distance. Otherwise it reaches the next row (dL2).
                    If TashL3 > mm0A Then
                        X2 = X1 + dL1s
                    Else
                        X2 = X1 + dL2
                    End If

                    Y2 = Y1
                    e.Graphics.DrawLine(黒線05, X1, Y1, X2, Y2)
                End If

                ' Marker for TashR3, mirrored: its V opens toward -x, and its horizontal runs back
                ' by dR1s to the previous row.
                If TashR3 = 0 Then
                Else
                    X1 = Math.Round(X + 141.75 + dR1 * 7.875 * KM2, 3)
                    X2 = X1
                    ' A positive value in this row's column 203 switches the marker to the
                    ' previous row's levels: the V end uses the smaller of SL2 and SR2, and the
                    ' other end uses SR2. Otherwise the marker uses T2 and TashR2.
                    If re10 > 0 Then
                        If SL2 > SR2 Then
                            T3 = SL2 - (SL2 - SR2)
                        Else
                            T3 = SL2
                        End If
                        Y1 = Math.Round(Y - 680 - (T3 - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                        Y2 = Math.Round(Y - 800 - (SR2 - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                    Else
                        Y1 = Math.Round(Y - 680 - (T2 - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                        Y2 = Math.Round(Y - 800 - (TashR2 - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                    End If
                    e.Graphics.DrawLine(黒線05, X1, Y1, X2, Y2)

                    X2 = Math.Round(X1 - 10.2375, 3)
                    Y2 = Math.Round(Y1 + 2.3625, 3)
                    e.Graphics.DrawLine(黒線05, X1, Y1, X2, Y2)

                    Y2 = Math.Round(Y1 - 2.3625, 3)
                    e.Graphics.DrawLine(黒線05, X1, Y1, X2, Y2)

                    X2 = X1 - dR1s
                    Y2 = Y1
                    e.Graphics.DrawLine(黒線05, X1, Y1, X2, Y2)
                End If

                '計画変更
                If Cpt2 <= 1 Then
                ElseIf TashL3 > mm0A Then
                Else
                    ' Reached only when Cpt2 > 1 and TashL3 is not beyond the previous row's
                    ' distance. It draws a horizontal across the whole segment at the height of
                    ' the markers' V end, then a solid line from the previous row's planned value
                    ' (liney) to this row's value (ms2).
                    X1 = Math.Round(X + 141.75 + 距離計, 3)
                    X2 = X1 + 単距離
                    Y1 = Math.Round(Y - 680 - (T2 - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                    Y2 = Y1
                    e.Graphics.DrawLine(黒線05, X1, Y1, X2, Y2)
                    Y1 = Math.Round(Y - 800 - (CDbl(liney) - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                    Y2 = Math.Round(Y - 800 - (CDbl(ms2) - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                End If

                ' Draws a solid line from the TashL3 position at the TashL2 level to this row at
                ' the ms2 level.
                If TashL3 = 0 Then
                Else
                    X1 = Math.Round(X + 141.75 + dL1 * 7.875 * KM2, 3)
                    X2 = X1 + dL1s
                    Y1 = Math.Round(Y - 800 - (TashL2 - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                    Y2 = Math.Round(Y - 800 - (CDbl(ms2) - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                End If

                ' Without TashR3 the last line is skipped. Otherwise a solid line runs from the
                ' TashR3 position back to the previous row, from the SR2 or TashR2 level (chosen
                ' by column 203) to the liney level.
                If TashR3 = 0 Then
                    GoTo L2
                End If

                X1 = Math.Round(X + 141.75 + dR1 * 7.875 * KM2, 3)
                X2 = X1 - dR1s
                If re10 > 0 Then
                    Y1 = Math.Round(Y - 800 - (SR2 - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                    Y2 = Math.Round(Y - 800 - (CDbl(liney) - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                Else
                    Y1 = Math.Round(Y - 800 - (TashR2 - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                    Y2 = Math.Round(Y - 800 - (CDbl(liney) - CDbl(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                End If
                e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)

            End If
' Every path through the block above ends here, including the first row, so everything below is
' drawn for each row of the sheet.
L2:

            線色 = fデータ.ListView2.Items(9).SubItems(6).Text

            ' The top-line pen comes from ListView2 row 9, column 6. There is no Else.
            If 線色 = 1 Then
                pn1 = 黒線1
            ElseIf 線色 = 2 Then
                pn1 = 赤線1
            ElseIf 線色 = 3 Then
                pn1 = 青線1
            ElseIf 線色 = 4 Then
                pn1 = 黄線1
            ElseIf 線色 = 5 Then
                pn1 = 緑線1
            ElseIf 線色 = 6 Then
                pn1 = 茶線1
            ElseIf 線色 = 7 Then
                pn1 = 紫線1
            ElseIf 線色 = 8 Then
                pn1 = 鼠線1
            ElseIf 線色 = 9 Then
                pn1 = 金線1
            ElseIf 線色 = 10 Then
                pn1 = 水線1
            ElseIf 線色 = 11 Then
                pn1 = 白線1
            End If

            ' Draws the top line at Y - 1800 = 350 across each segment, so over the whole sheet it
            ' runs from the first station to the last.
            X1 = Math.Round(X + 141.75 + 距離計, 3)
            X2 = X1 + 単距離
            Y1 = Y - 1800
            Y2 = Y1
            e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)

            ' At row 0 only, a V at the start of the line (15.75 units across, ±3.9375) opens
            ' toward +x. On the list's last row (LV基本 row 1 column 1, minus 1) a mirrored V is
            ' drawn at that row's own x.
            If c = 0 Then
                X1 = Math.Round(X + 141.75 + 距離計, 3)
                X2 = X1 + 単距離
                Y1 = Y - 1800
                X2 = Math.Round(X1 + 15.75, 3)
                Y2 = Math.Round(Y1 + 3.9375, 3)
                e.Graphics.DrawLine(黒線05, X1, Y1, X2, Y2)
                Y2 = Math.Round(Y1 - 3.9375, 3)
                e.Graphics.DrawLine(黒線05, X1, Y1, X2, Y2)
            End If

            If c = CInt(fデータ.LV基本.Items(1).SubItems(1).Text) - 1 Then
                X1 = Math.Round(X + 141.75 + 距離計A, 3)
                Y1 = Y - 1800
                X2 = Math.Round(X1 - 15.75, 3)
                Y2 = Math.Round(Y1 + 3.9375, 3)
                e.Graphics.DrawLine(黒線05, X1, Y1, X2, Y2)
                Y2 = Math.Round(Y1 - 3.9375, 3)
                e.Graphics.DrawLine(黒線05, X1, Y1, X2, Y2)
            End If

            ' Leader lines at the first and last rows of the list run from 200 units above the
            ' ground point (Y - 950 - … - 50 compared with the datum's Y - 800) up to Y - 1850.
            ' From there a diagonal runs 100 units right and 80 units up.
            If c = 0 Then
                X1 = Math.Round(X + 141.75 + 距離計A, 3)
                X2 = X1
                Y1 = Math.Round(Y - 950 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3 - 50, 3)
                Y2 = Y - 1850
                e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
                X1 = Math.Round(X + 141.75 + 距離計A, 3)
                X2 = X1 + 100
                Y1 = Y - 1850
                Y2 = Y1 - 80
                e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
            End If

            If c = CInt(fデータ.LV基本.Items(1).SubItems(1).Text) - 1 Then
                X1 = Math.Round(X + 141.75 + 距離計A, 3)
                X2 = X1
                Y1 = Math.Round(Y - 950 - (CSng(jiban) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3 - 50, 3)
                Y2 = Y - 1850
                e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
                X1 = Math.Round(X + 141.75 + 距離計A, 3)
                X2 = X1 + 100
                Y1 = Y - 1850
                Y2 = Y1 - 80
                e.Graphics.DrawLine(pn1, X1, Y1, X2, Y2)
            End If

            ' Second band line at Y - 31.5, which is the 0 % level of the grade band.
            X1 = Math.Round(X + 141.75 + 距離計, 3)
            X2 = X1 + 単距離
            Y1 = Math.Round(Y - 31.5, 3)
            Y2 = Y1
            黒線1.DashStyle = Drawing2D.DashStyle.DashDot       '2段目
            ' 黒線1 is a shared pen that is solid everywhere else, so its style is switched to
            ' DashDot only for this call and set back to Solid right after. Leaving it as DashDot
            ' would change every later 黒線1 line.
            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)      '水平線
            黒線1.DashStyle = Drawing2D.DashStyle.Solid

            ' Five dotted guides are drawn at Y, Y - 15.75, Y - 31.5, Y - 47.25 and Y - 63.
            For z = 0 To 4
                Y1 = Math.Round(Y - ((z * 2) * 7.875), 3)
                Y2 = Y1
                e.Graphics.DrawLine(鼠線1Dot, X1, Y1, X2, Y2)
            Next

            ' Band line for the column-6 group, skipped when this row's column 6 is empty or "0".
            ' Each row's rate is (column 149 + column 205 - column 148) ÷ column 93 × 100; for
            ' example, 10.20 + 0.05 - 10.10 over 3.0 gives 5.0. A previous row with no value uses
            ' 0.
            If fデータ.ListView1.Items(c).SubItems(6).Text = "" Or fデータ.ListView1.Items(c).SubItems(6).Text = "0" Then
            Else
                If c = 0 Then
                Else
                    LY0 = fデータ.ListView1.Items(c - 1).SubItems(205).Text
                    ' The previous row's rate uses its own column 205 (LY0), and the current row's
                    ' rate uses LY, read from column 205 earlier in this pass.
                    If fデータ.ListView1.Items(c - 1).SubItems(6).Text = "" Or fデータ.ListView1.Items(c - 1).SubItems(6).Text = "0" Then
                        勾配左 = 0
                    Else
                        勾配左 = ((CSng(fデータ.ListView1.Items(c - 1).SubItems(149).Text) + CSng(LY0) - CSng(fデータ.ListView1.Items(c - 1).SubItems(148).Text)) / CSng(fデータ.ListView1.Items(c - 1).SubItems(93).Text)) * 100
                    End If
                    勾配左A = ((CSng(fデータ.ListView1.Items(c).SubItems(149).Text) + CSng(LY) - CSng(fデータ.ListView1.Items(c).SubItems(148).Text)) / CSng(fデータ.ListView1.Items(c).SubItems(93).Text)) * 100
                End If

                線色 = fデータ.ListView2.Items(9).SubItems(7).Text

                ' The pen for that line comes from ListView2 row 9, column 7. There is no Else.
                If 線色 = 1 Then
                    pn2Dot = 黒線2Dot
                ElseIf 線色 = 2 Then
                    pn2Dot = 赤線2Dot
                ElseIf 線色 = 3 Then
                    pn2Dot = 青線2Dot
                ElseIf 線色 = 4 Then
                    pn2Dot = 黄線2Dot
                ElseIf 線色 = 5 Then
                    pn2Dot = 緑線2Dot
                ElseIf 線色 = 6 Then
                    pn2Dot = 茶線2Dot
                ElseIf 線色 = 7 Then
                    pn2Dot = 紫線2Dot
                ElseIf 線色 = 8 Then
                    pn2Dot = 鼠線2Dot
                ElseIf 線色 = 9 Then
                    pn2Dot = 金線2Dot
                ElseIf 線色 = 10 Then
                    pn2Dot = 水線2Dot
                ElseIf 線色 = 11 Then
                    pn2Dot = 白線2Dot
                End If

                X1 = Math.Round(X + 141.75 + 距離計, 3)
                X2 = X1 + 単距離
                ' The band maps percent to y as Y - 31.5 + 5.25 * percent, so positive values plot
                ' lower. Example: 6 plots at Y, 3 at Y - 15.75, -6 at Y - 63, matching the
                ' guides and the labels at 2268.
                Y1 = Math.Round(Y - 31.5 + (勾配左 * 5.25), 3)
                ' A rate of 5.0, for example, plots at Y - 31.5 + 26.25 = Y - 5.25.
                Y2 = Math.Round(Y - 31.5 + (勾配左A * 5.25), 3)
                ' The line is left out when either planned column, 148 or 149, is "0" on this row.
                If fデータ.ListView1.Items(c).SubItems(148).Text = "0" Or fデータ.ListView1.Items(c).SubItems(149).Text = "0" Then
                Else
                    e.Graphics.DrawLine(pn2Dot, X1, Y1, X2, Y2)       '傾斜線
                End If
            End If

            ' Same band line for the column-24 group, using columns 150, 151, 213 and 111. Its pen
            ' comes from ListView2 row 9, column 8, and it is left out when column 150 or 151 is
            ' "0".
            If fデータ.ListView1.Items(c).SubItems(24).Text = "" Or fデータ.ListView1.Items(c).SubItems(24).Text = "0" Then
            Else
                If c = 0 Then
                Else
                    RY0 = fデータ.ListView1.Items(c - 1).SubItems(213).Text
                    If fデータ.ListView1.Items(c - 1).SubItems(24).Text = "" Or fデータ.ListView1.Items(c - 1).SubItems(24).Text = "0" Then
                        勾配右 = 0
                    Else
                        勾配右 = ((CSng(fデータ.ListView1.Items(c - 1).SubItems(150).Text) + CSng(RY0) - CSng(fデータ.ListView1.Items(c - 1).SubItems(151).Text)) / CSng(fデータ.ListView1.Items(c - 1).SubItems(111).Text)) * 100
                    End If
                    勾配右A = ((CSng(fデータ.ListView1.Items(c).SubItems(150).Text) + CSng(RY) - CSng(fデータ.ListView1.Items(c).SubItems(151).Text)) / CSng(fデータ.ListView1.Items(c).SubItems(111).Text)) * 100
                End If

                線色 = fデータ.ListView2.Items(9).SubItems(8).Text

                If 線色 = 1 Then
                    pn2 = 黒線2
                ElseIf 線色 = 2 Then
                    pn2 = 赤線2
                ElseIf 線色 = 3 Then
                    pn2 = 青線2
                ElseIf 線色 = 4 Then
                    pn2 = 黄線2
                ElseIf 線色 = 5 Then
                    pn2 = 緑線2
                ElseIf 線色 = 6 Then
                    pn2 = 茶線2
                ElseIf 線色 = 7 Then
                    pn2 = 紫線2
                ElseIf 線色 = 8 Then
                    pn2 = 鼠線2
                ElseIf 線色 = 9 Then
                    pn2 = 金線2
                ElseIf 線色 = 10 Then
                    pn2 = 水線2
                ElseIf 線色 = 11 Then
                    pn2 = 白線2
                End If

                X1 = Math.Round(X + 141.75 + 距離計, 3)
                X2 = X1 + 単距離
                Y1 = Math.Round(Y - 31.5 + (勾配右 * 5.25), 3)
                Y2 = Math.Round(Y - 31.5 + (勾配右A * 5.25), 3)
                If fデータ.ListView1.Items(c).SubItems(150).Text = "0" Or fデータ.ListView1.Items(c).SubItems(151).Text = "0" Then
                Else
                    e.Graphics.DrawLine(pn2, X1, Y1, X2, Y2)       '傾斜線
                End If
            End If

            '勾配高
            If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                勾配高 = fデータ.ListView1.Items(c).SubItems(162).Text
                LY00 = fデータ.ListView1.Items(n - 1).SubItems(162).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                勾配高 = fデータ.ListView1.Items(c).SubItems(163).Text
                LY00 = fデータ.ListView1.Items(n - 1).SubItems(163).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                勾配高 = fデータ.ListView1.Items(c).SubItems(164).Text
                LY00 = fデータ.ListView1.Items(n - 1).SubItems(164).Text
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                勾配高 = fデータ.ListView1.Items(c).SubItems(165).Text
                LY00 = fデータ.ListView1.Items(n - 1).SubItems(165).Text
            Else
                勾配高 = "0"
            End If

            ﾌｫﾝﾄ = fデータ.ListView2.Items(10).SubItems(3).Text
            ' Fonts for the station annotations are chosen by ListView2 row 10, column 3.
            If ﾌｫﾝﾄ = 1 Then
                fnt10 = ﾌｫﾝﾄ10G
                fnt11 = ﾌｫﾝﾄ11G
                fnt12 = ﾌｫﾝﾄ12G
            Else
                fnt10 = ﾌｫﾝﾄ10M
                fnt11 = ﾌｫﾝﾄ11M
                fnt12 = ﾌｫﾝﾄ12M
            End If

            字色 = fデータ.ListView2.Items(10).SubItems(13).Text
            If 字色 = 1 Then
                MojiBrush = Brushes.Black
            ElseIf 字色 = 2 Then
                MojiBrush = Brushes.Red
            ElseIf 字色 = 3 Then
                MojiBrush = Brushes.Blue
            ElseIf 字色 = 4 Then
                MojiBrush = Brushes.Yellow
            ElseIf 字色 = 5 Then
                MojiBrush = Brushes.Green
            ElseIf 字色 = 6 Then
                MojiBrush = Brushes.Brown
            ElseIf 字色 = 7 Then
                MojiBrush = Brushes.DarkViolet
            ElseIf 字色 = 8 Then
                MojiBrush = Brushes.Gainsboro
            ElseIf 字色 = 9 Then
                MojiBrush = Brushes.Gold
            ElseIf 字色 = 10 Then
                MojiBrush = Brushes.Aqua
            Else
                MojiBrush = Brushes.White
            End If

            ' 勾配高, chosen just above from column 162 to 165 by mode, is empty when the row carries
            ' no grade point. Such rows skip the circle and the forward grade note and go straight
            ' to L5.
            If 勾配高 = "" Then
                GoTo L5
            End If

            '右
            追加距離 = CStr(CSng(fデータ.ListView1.Items(c).SubItems(155).Text))

            ' Searches forward from the next row up to n - 1 for the first row with a grade value
            ' in the same column. 勾配高B and 追加距離B keep that row's value and its column 155. The
            ' grade is their difference over the distance × 100: 10.000 at 20.0 and 10.300 at 50.0
            ' give 0.3 / 30 × 100 = 1.0 % with 距離 = 30.
            For z = (c + 1) To n - 1      'nは終点
                追加距離B = CStr(CSng(fデータ.ListView1.Items(z).SubItems(155).Text))
                ' The inner "<> """ test repeats the outer one, so the loop exits on the first
                ' non-empty cell.
                If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                    If fデータ.ListView1.Items(z).SubItems(162).Text = "" Then
                    Else
                        勾配高B = fデータ.ListView1.Items(z).SubItems(162).Text
                        If fデータ.ListView1.Items(z).SubItems(162).Text <> "" Then
                            Exit For
                        End If
                    End If
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                    If fデータ.ListView1.Items(z).SubItems(163).Text = "" Then
                    Else
                        勾配高B = fデータ.ListView1.Items(z).SubItems(163).Text
                        If fデータ.ListView1.Items(z).SubItems(163).Text <> "" Then
                            Exit For
                        End If
                    End If
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                    If fデータ.ListView1.Items(z).SubItems(164).Text = "" Then
                    Else
                        勾配高B = fデータ.ListView1.Items(z).SubItems(164).Text
                        If fデータ.ListView1.Items(z).SubItems(164).Text <> "" Then
                            Exit For
                        End If
                    End If
                ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                    If fデータ.ListView1.Items(z).SubItems(165).Text = "" Then
                    Else
                        勾配高B = fデータ.ListView1.Items(z).SubItems(165).Text
                        If fデータ.ListView1.Items(z).SubItems(165).Text <> "" Then
                            Exit For
                        End If
                    End If
                End If
            Next

            勾配 = Math.Round((CSng(勾配高B) - CSng(勾配高)) / (CSng(追加距離B) - CSng(追加距離)) * 100, 3)
            距離 = Math.Round(CSng(追加距離B) - CSng(追加距離), 3)

            Ln = fデータ.ListView1.Items(c).SubItems(156).Text
            Rn = fデータ.ListView1.Items(c).SubItems(157).Text

            ' A circle of diameter 70 sits centred on the station inside band 10 (Y - 787.5 to Y -
            ' 717.5). The long grade lines later start and stop 35 units from a station, so they
            ' clear it.
            X1 = Math.Round(X + 141.75 + 距離計A - 35, 3)
            Y1 = Math.Round(Y - 787.5, 3)

            ' And binds tighter than Or, so this reads (mode 1 and Ln = 0) or (mode 3 and Rn = 0).
            ' Modes 2 and 4 therefore always draw the circle and its text.
            If ms1 = "1" And Ln = 0 Or ms1 = "3" And Rn = 0 Then
            Else
                e.Graphics.DrawEllipse(黒線1, X1, Y1, 70, 70)
            End If

            ' The text inside the circle is rotated to read upward: the origin moves 7 units left
            ' of the station and 60 below the circle's top, then rotates by -90. The translation
            ' is prepended to the existing scale, so its offsets are in sheet units.
            e.Graphics.TranslateTransform(Math.Round(X + 141.75 + 距離計A - 7, 3), Math.Round(Y - 787.5 + 60, 3))
            X1 = 0
            Y1 = 0
            e.Graphics.RotateTransform(-90)
            If ms1 = "1" And Ln = 0 Or ms1 = "3" And Rn = 0 Then
            Else
                e.Graphics.DrawString(ms2, fnt12, MojiBrush, X1, Y1)
            End If
            ' ResetTransform also removes the panel scale, so the scale is put back at once. Every
            ' rotated label in this method uses this same reset-then-rescale pair.
            e.Graphics.ResetTransform()
            e.Graphics.ScaleTransform(s, b)

            横縮尺 = fデータ.LV基本.Items(3).SubItems(8).Text
            ' KSSS is the distance in metres below which a grade segment uses the compact layout,
            ' stepped by horizontal scale: up to 1/50 gives 2, 1/100 gives 4, 1/200 gives 9, and
            ' anything beyond 1/500 gives 20. For example, 1/250 gives 12, so a 10 m segment is
            ' drawn compact.
            Select Case 横縮尺
                Case Is <= 50
                    KSSS = 2
                Case Is <= 100
                    KSSS = 4
                Case Is <= 200
                    KSSS = 9
                Case Is <= 300
                    KSSS = 12
                Case Is <= 400
                    KSSS = 16
                Case Is <= 500
                    KSSS = 19
                Case Else
                    KSSS = 20
            End Select

            ' A For loop that runs to completion leaves its counter at n, and the counter is also
            ' n when this is the sheet's last row. So z > n - 1 means no later grade row was
            ' found, and the grade just computed is not drawn.
            If z > n - 1 Then
                GoTo L5
            Else
                ' Nothing is drawn either for a zero distance or for the same no-entry cases as
                ' the circle.
                If ms1 = "1" And Ln = 0 Or ms1 = "3" And Rn = 0 Or 距離 = 0 Then
                Else
                    ' Compact layout: a bracket above band 10, made of two verticals 5 units
                    ' inside each station and a joining line, all rising from Y - 787.5.
                    If 距離 < KSSS Then

                        ' The bracket shape follows the sign of the grade. When level, both sides
                        ' are 50 units high. A negative grade makes the left side 60 and the
                        ' joining line drop 10 toward the right; a positive grade makes the right
                        ' side 60 and the line rise.
                        If 勾配 = "0" Then
                            X1 = Math.Round(X + 141.75 + 距離計A + 5, 3)
                            Y1 = Math.Round(Y - 787.5, 3)
                            X2 = X1
                            Y2 = Y1 - 50
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                            X1 = Math.Round(X + 141.75 + 距離計A + 距離 * 7.875 * KM2 - 5, 3)
                            Y1 = Math.Round(Y - 787.5, 3)
                            X2 = X1
                            Y2 = Y1 - 50
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                            X1 = Math.Round(X + 141.75 + 距離計A + 5, 3)
                            Y1 = Math.Round(Y - 787.5 - 50, 3)
                            X2 = Math.Round(X1 + 距離 * 7.875 * KM2 - 10, 3)
                            Y2 = Y1
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                        ElseIf 勾配 < "0" Then
                            X1 = Math.Round(X + 141.75 + 距離計A + 5, 3)
                            Y1 = Math.Round(Y - 787.5, 3)
                            X2 = X1
                            Y2 = Y1 - 60
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                            X1 = Math.Round(X + 141.75 + 距離計A + 距離 * 7.875 * KM2 - 5, 3)
                            Y1 = Math.Round(Y - 787.5, 3)
                            X2 = X1
                            Y2 = Y1 - 50
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                            X1 = Math.Round(X + 141.75 + 距離計A + 5, 3)
                            Y1 = Math.Round(Y - 787.5 - 60, 3)
                            X2 = Math.Round(X1 + 距離 * 7.875 * KM2 - 10, 3)
                            Y2 = Y1 + 10
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                        ElseIf 勾配 > "0" Then
                            X1 = Math.Round(X + 141.75 + 距離計A + 5, 3)
                            Y1 = Math.Round(Y - 787.5, 3)
                            X2 = X1
                            Y2 = Y1 - 50
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                            X1 = Math.Round(X + 141.75 + 距離計A + 距離 * 7.875 * KM2 - 5, 3)
                            Y1 = Math.Round(Y - 787.5, 3)
                            X2 = X1
                            Y2 = Y1 - 60
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                            X1 = Math.Round(X + 141.75 + 距離計A + 5, 3)
                            Y1 = Math.Round(Y - 787.5 - 50, 3)
                            X2 = Math.Round(X1 + 距離 * 7.875 * KM2 - 10, 3)
                            Y2 = Y1 - 10
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                        End If
                    Else
                        ' Wide layout inside band 10 at Y - 754.625. One line runs from 35 units
                        ' past this station to 40 before the midpoint, and another from 40 past
                        ' the midpoint to 35 before the next grade station. That leaves an 80-unit
                        ' gap at the midpoint for the grade symbol.
                        X1 = Math.Round(X + 141.75 + 距離計A + 35, 3)
                        Y1 = Math.Round(Y - 779.625 + 25, 3)
                        X2 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 40, 3)
                        Y2 = Y1
                        e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                        X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 + 40, 3)
                        Y1 = Math.Round(Y - 779.625 + 25, 3)
                        X2 = Math.Round(X + 141.75 + 距離計A + 距離 * 7.875 * KM2 - 35, 3)
                        Y2 = Y1
                        e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)

                        ' The symbol in the gap is a flat line when level. A negative grade gets a
                        ' 10-unit tick up at the gap's left, one down at its right, and a diagonal
                        ' falling 20 units across the gap; a positive grade gets the mirror image,
                        ' with the diagonal rising.
                        If 勾配 = "0" Then
                            X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 40, 3)
                            Y1 = Math.Round(Y - 779.625 + 25, 3)
                            X2 = X1 + 80
                            Y2 = Y1
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                        ElseIf 勾配 < "0" Then
                            X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 40, 3)
                            Y1 = Math.Round(Y - 779.625 + 25, 3)
                            X2 = X1
                            Y2 = Y1 - 10
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                            X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 + 40, 3)
                            Y1 = Math.Round(Y - 779.625 + 25, 3)
                            X2 = X1
                            Y2 = Y1 + 10
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                            X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 40, 3)
                            Y1 = Math.Round(Y - 779.625 + 15, 3)
                            X2 = X1 + 80
                            Y2 = Y1 + 20
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                        ElseIf 勾配 > "0" Then
                            X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 40, 3)
                            Y1 = Math.Round(Y - 779.625 + 25, 3)
                            X2 = X1
                            Y2 = Y1 + 10
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                            X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 + 40, 3)
                            Y1 = Math.Round(Y - 779.625 + 25, 3)
                            X2 = X1
                            Y2 = Y1 - 10
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                            X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 40, 3)
                            Y1 = Math.Round(Y - 779.625 + 35, 3)
                            X2 = X1 + 80
                            Y2 = Y1 - 20
                            e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                        End If
                    End If

                    ' Compact labels go above the bracket, centred on the midpoint with sf, which
                    ' is still Centered during this pass: "i=" at Y - 858.375 and "L=" at Y -
                    ' 838.6875.
                    If 距離 < KSSS Then
                        With e.Graphics
                            .TranslateTransform(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2, Y - 858.375)
                            If 勾配 > "0" Then
                                X1 = 0
                                Y1 = 0

                                ' Shorter segments get a steeper tilt: under 3 m, 20 degrees;
                                ' under 6 m, 12; under 9 m, 8; under 12 m, 5; under 15 m, 4; from
                                ' 15 m on, 3. A negative angle tilts text upward to the right on
                                ' the panel, and that is the direction used for rising grades.
                                If 距離 < 3 Then
                                    .RotateTransform(-20)
                                ElseIf 距離 < 6 Then
                                    .RotateTransform(-12)
                                ElseIf 距離 < 9 Then
                                    .RotateTransform(-8)
                                ElseIf 距離 < 12 Then
                                    .RotateTransform(-5)
                                ElseIf 距離 < 15 Then
                                    .RotateTransform(-4)
                                ElseIf 距離 < 18 Then
                                    .RotateTransform(-3)
                                Else
                                    .RotateTransform(-3)
                                End If

                            ElseIf 勾配 < "0" Then
                                X1 = 0
                                Y1 = 0
                                If 距離 < 3 Then
                                    .RotateTransform(20)
                                ElseIf 距離 < 6 Then
                                    .RotateTransform(12)
                                ElseIf 距離 < 9 Then
                                    .RotateTransform(8)
                                ElseIf 距離 < 12 Then
                                    .RotateTransform(5)
                                ElseIf 距離 < 15 Then
                                    .RotateTransform(4)
                                ElseIf 距離 < 18 Then
                                    .RotateTransform(3)
                                Else
                                    .RotateTransform(3)
                                End If

                            ElseIf 勾配 = "0" Then
                                X1 = 0
                                Y1 = 0
                                .RotateTransform(0)

                            End If

                            ' The label shows the grade as rounded to three places and turned into
                            ' text by the concatenation.
                            .DrawString("i=" & 勾配 & "%", fnt10, MojiBrush, X1, Y1, sf)
                            .ResetTransform()
                            .ScaleTransform(s, b)

                            ' The distance label repeats the same translation, rotation table and
                            ' rescale, placed 19.6875 units lower.
                            .TranslateTransform(Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2, 3), Math.Round(Y - 838.6875, 3))
                            If 勾配 > "0" Then
                                X1 = 0
                                Y1 = 0
                                If 距離 < 3 Then
                                    .RotateTransform(-20)
                                ElseIf 距離 < 6 Then
                                    .RotateTransform(-12)
                                ElseIf 距離 < 9 Then
                                    .RotateTransform(-8)
                                ElseIf 距離 < 12 Then
                                    .RotateTransform(-5)
                                ElseIf 距離 < 15 Then
                                    .RotateTransform(-4)
                                ElseIf 距離 < 18 Then
                                    .RotateTransform(-3)
                                Else
                                    .RotateTransform(-3)
                                End If

                            ElseIf 勾配 < "0" Then
                                X1 = 0
                                Y1 = 0
                                If 距離 < 3 Then
                                    .RotateTransform(20)
                                ElseIf 距離 < 6 Then
                                    .RotateTransform(12)
                                ElseIf 距離 < 9 Then
                                    .RotateTransform(8)
                                ElseIf 距離 < 12 Then
                                    .RotateTransform(5)
                                ElseIf 距離 < 15 Then
                                    .RotateTransform(4)
                                ElseIf 距離 < 18 Then
                                    .RotateTransform(3)
                                Else
                                    .RotateTransform(3)
                                End If
                            ElseIf 勾配 = "0" Then
                                X1 = 0
                                Y1 = 0
                                .RotateTransform(0)
                            End If

                            .DrawString("L=" & 距離 & "m", fnt10, MojiBrush, X1, Y1, sf)
                            .ResetTransform()
                            .ScaleTransform(s, b)
                        End With
                    Else
                        With e.Graphics
                            ' Wide-layout labels are drawn left-aligned, without sf, starting 30
                            ' units left of the midpoint and tilted a fixed 13 degrees. The small
                            ' X1 and Y1 offsets move them off the symbol depending on the sign of
                            ' the grade.
                            .TranslateTransform(Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 30, 3), Math.Round(Y - 779.625 + 14, 3))
                            If 勾配 > "0" Then
                                X1 = 3
                                Y1 = 3

                                .RotateTransform(-13)

                            ElseIf 勾配 < "0" Then
                                X1 = 3
                                Y1 = -10

                                .RotateTransform(13)

                            ElseIf 勾配 = "0" Then
                                X1 = 3
                                Y1 = -6

                                .RotateTransform(0)

                            End If

                            .DrawString("i=" & 勾配 & "%", fnt10, MojiBrush, X1, Y1)
                            .ResetTransform()
                            .ScaleTransform(s, b)

                            .TranslateTransform(Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 30, 3), Math.Round(Y - 779.625 + 30, 3))
                            If 勾配 > "0" Then
                                X1 = 5
                                Y1 = 3

                                .RotateTransform(-13)

                            ElseIf 勾配 < "0" Then
                                X1 = 5
                                Y1 = -10

                                .RotateTransform(13)

                            ElseIf 勾配 = "0" Then
                                X1 = 5
                                Y1 = 0

                                .RotateTransform(0)

                            End If
                            .DrawString("L=" & 距離 & "m", fnt10, MojiBrush, X1, Y1)
                            .ResetTransform()
                            .ScaleTransform(s, b)

                        End With
                    End If
                End If
            End If
' L5 handles the sheet's first row when it carries no grade value of its own. The grade is taken
' from the nearest grade rows on either side, so the annotation still starts at the edge of the
' sheet.
L5:
            ' A first row that has its own grade value was fully handled above, so it skips
            ' straight to L6.
            If c = A Then
                If 勾配高 <> "" Then
                    GoTo L6
                End If

                ' Forward search for the nearest grade row. Its bound is the whole list's last
                ' row, so it can look past this sheet.
                For z = (c + 1) To (CInt(fデータ.LV基本.Items(1).SubItems(1).Text) - 1)
                    追加距離 = CStr(CSng(fデータ.ListView1.Items(z).SubItems(155).Text))

                    If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                        If fデータ.ListView1.Items(z).SubItems(162).Text = "" Then
                        Else
                            勾配高 = fデータ.ListView1.Items(z).SubItems(162).Text
                            If fデータ.ListView1.Items(z).SubItems(162).Text <> "" Then
                                Exit For
                            End If
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                        If fデータ.ListView1.Items(z).SubItems(163).Text = "" Then
                        Else
                            勾配高 = fデータ.ListView1.Items(z).SubItems(163).Text
                            If fデータ.ListView1.Items(z).SubItems(163).Text <> "" Then
                                Exit For
                            End If
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                        If fデータ.ListView1.Items(z).SubItems(164).Text = "" Then
                        Else
                            勾配高 = fデータ.ListView1.Items(z).SubItems(164).Text
                            If fデータ.ListView1.Items(z).SubItems(164).Text <> "" Then
                                Exit For
                            End If
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                        If fデータ.ListView1.Items(z).SubItems(165).Text = "" Then
                        Else
                            勾配高 = fデータ.ListView1.Items(z).SubItems(165).Text
                            If fデータ.ListView1.Items(z).SubItems(165).Text <> "" Then
                                Exit For
                            End If
                        End If

                    End If
                Next

                ' Backward search from row c - 1 toward row 0, which can reach rows of earlier
                ' sheets. For c = 0 it does not run at all.
                For z = (c - 1) To 0 Step -1
                    追加距離A = CStr(CSng(fデータ.ListView1.Items(z).SubItems(155).Text))

                    If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                        If fデータ.ListView1.Items(z).SubItems(162).Text = "" Then
                        Else
                            勾配高A = fデータ.ListView1.Items(z).SubItems(162).Text
                            If fデータ.ListView1.Items(z).SubItems(162).Text <> "" Then
                                Exit For
                            End If
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                        If fデータ.ListView1.Items(z).SubItems(163).Text = "" Then
                        Else
                            勾配高A = fデータ.ListView1.Items(z).SubItems(163).Text
                            If fデータ.ListView1.Items(z).SubItems(163).Text <> "" Then
                                Exit For
                            End If
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                        If fデータ.ListView1.Items(z).SubItems(164).Text = "" Then
                        Else
                            勾配高A = fデータ.ListView1.Items(z).SubItems(164).Text
                            If fデータ.ListView1.Items(z).SubItems(164).Text <> "" Then
                                Exit For
                            End If
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                        If fデータ.ListView1.Items(z).SubItems(165).Text = "" Then
                        Else
                            勾配高A = fデータ.ListView1.Items(z).SubItems(165).Text
                            If fデータ.ListView1.Items(z).SubItems(165).Text <> "" Then
                                Exit For
                            End If
                        End If
                    End If
                Next

                ' Without a value on both sides, Continue For skips the rest of this row's work,
                ' including the L6 part.
                If 勾配高 = "" Or 勾配高A = "" Then
                    Continue For
                End If
                距離A = Math.Round(CSng(追加距離) - CSng(追加距離A), 3)
                勾配 = Math.Round((CSng(勾配高) - CSng(勾配高A)) / 距離A * 100, 3)
                距離 = Math.Round(CSng(追加距離) - CSng(fデータ.ListView1.Items(c).SubItems(155).Text), 3)

                ' 勾配 spans the two rows found (勾配高A to 勾配高 over 距離A), while 距離 runs only from this
                ' row forward. For example, with grade rows at 0 m and 60 m and this row at 20 m,
                ' the lines cover 40 m but the label reads L=60m. The first line starts at the
                ' station itself, because this path skipped the circle.
                X1 = Math.Round(X + 141.75 + 距離計A, 3)
                Y1 = Math.Round(Y - 779.625 + 25, 3)
                X2 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 40, 3)
                Y2 = Y1
                e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 + 40, 3)
                Y1 = Math.Round(Y - 779.625 + 25, 3)
                X2 = Math.Round(X + 141.75 + 距離計A + 距離 * 7.875 * KM2 - 35, 3)
                Y2 = Y1
                e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)

                If 勾配 = "0" Then
                    X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 25, 3)
                    X2 = X1 + 80
                    Y2 = Y1
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)

                ElseIf 勾配 < "0" Then
                    X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 25, 3)
                    X2 = X1
                    Y2 = Y1 - 10
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                    X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 + 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 25, 3)
                    X2 = X1
                    Y2 = Y1 + 10
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                    X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 15, 3)
                    X2 = X1 + 80
                    Y2 = Y1 + 20
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                ElseIf 勾配 > "0" Then
                    X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 25, 3)
                    X2 = X1
                    Y2 = Y1 + 10
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                    X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 + 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 25, 3)
                    X2 = X1
                    Y2 = Y1 - 10
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                    X1 = Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 35, 3)
                    X2 = X1 + 80
                    Y2 = Y1 - 20
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                End If

                ' The labels sit left-aligned 30 units left of the midpoint with the fixed
                ' 13-degree tilt, as in the wide layout.
                With e.Graphics
                    .TranslateTransform(Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 30, 3), Math.Round(Y - 779.625 + 14, 3))
                    If 勾配 > "0" Then
                        X1 = 0
                        Y1 = 2

                        .RotateTransform(-13)

                    ElseIf 勾配 < "0" Then
                        X1 = 0
                        Y1 = -10

                        .RotateTransform(13)

                    ElseIf 勾配 = "0" Then
                        X1 = 0
                        Y1 = -6

                        .RotateTransform(0)

                    End If

                    .DrawString("i=" & 勾配 & "%", fnt10, MojiBrush, X1, Y1)
                    .ResetTransform()
                    .ScaleTransform(s, b)

                    .TranslateTransform(Math.Round(X + 141.75 + 距離計A + 距離 / 2 * 7.875 * KM2 - 30, 3), Math.Round(Y - 779.625 + 30, 3))
                    If 勾配 > "0" Then
                        X1 = 0
                        Y1 = 4

                        .RotateTransform(-13)

                    ElseIf 勾配 < "0" Then
                        X1 = 0
                        Y1 = -10

                        .RotateTransform(13)

                    ElseIf 勾配 = "0" Then
                        X1 = 0
                        Y1 = 0

                        .RotateTransform(0)
                    End If
                    ' Prints 距離A, the full distance between the two grade rows, rather than the
                    ' shorter span actually drawn.
                    .DrawString("L=" & 距離A & "m", fnt10, MojiBrush, X1, Y1)
                    .ResetTransform()
                    .ScaleTransform(s, b)
                End With

            End If
' L6 mirrors L5 for the sheet's last row. When that row has no grade value of its own, the nearest
' grade rows before and after it are found and the annotation is drawn leftward from this row.
L6:

            ' A last row that has its own grade value needs nothing more, so the loop moves on.
            If c = n - 1 Then
                If 勾配高 <> "" Then
                    Continue For
                End If

                ' The backward search fills 勾配高 and 追加距離. The forward search below fills 勾配高B and
                ' 追加距離B and can run up to the last row of the whole list.
                For z = (c - 1) To 0 Step -1
                    追加距離 = CStr(CSng(fデータ.ListView1.Items(z).SubItems(155).Text))

                    If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                        If fデータ.ListView1.Items(z).SubItems(162).Text = "" Then
                        Else
                            勾配高 = fデータ.ListView1.Items(z).SubItems(162).Text
                            If fデータ.ListView1.Items(z).SubItems(162).Text <> "" Then
                                Exit For
                            End If
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                        If fデータ.ListView1.Items(z).SubItems(163).Text = "" Then
                        Else
                            勾配高 = fデータ.ListView1.Items(z).SubItems(163).Text
                            If fデータ.ListView1.Items(z).SubItems(163).Text <> "" Then
                                Exit For
                            End If
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                        If fデータ.ListView1.Items(z).SubItems(164).Text = "" Then
                        Else
                            勾配高 = fデータ.ListView1.Items(z).SubItems(164).Text
                            If fデータ.ListView1.Items(z).SubItems(164).Text <> "" Then
                                Exit For
                            End If
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                        If fデータ.ListView1.Items(z).SubItems(165).Text = "" Then
                        Else
                            勾配高 = fデータ.ListView1.Items(z).SubItems(165).Text
                            If fデータ.ListView1.Items(z).SubItems(165).Text <> "" Then
                                Exit For
                            End If
                        End If

                    End If
                Next

                For z = (c + 1) To (CInt(fデータ.LV基本.Items(1).SubItems(1).Text) - 1)
                    追加距離B = CStr(CSng(fデータ.ListView1.Items(z).SubItems(155).Text))

                    If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                        If fデータ.ListView1.Items(z).SubItems(162).Text = "" Then
                        Else
                            勾配高B = fデータ.ListView1.Items(z).SubItems(162).Text
                            If fデータ.ListView1.Items(z).SubItems(162).Text <> "" Then
                                Exit For
                            End If
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                        If fデータ.ListView1.Items(z).SubItems(163).Text = "" Then
                        Else
                            勾配高B = fデータ.ListView1.Items(z).SubItems(163).Text
                            If fデータ.ListView1.Items(z).SubItems(163).Text <> "" Then
                                Exit For
                            End If
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                        If fデータ.ListView1.Items(z).SubItems(164).Text = "" Then
                        Else
                            勾配高B = fデータ.ListView1.Items(z).SubItems(164).Text
                            If fデータ.ListView1.Items(z).SubItems(164).Text <> "" Then
                                Exit For
                            End If
                        End If
                    ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                        If fデータ.ListView1.Items(z).SubItems(165).Text = "" Then
                        Else
                            勾配高B = fデータ.ListView1.Items(z).SubItems(165).Text
                            If fデータ.ListView1.Items(z).SubItems(165).Text <> "" Then
                                Exit For
                            End If
                        End If
                    End If
                Next

                ' Without a value on both sides, the loop moves on to the next row without
                ' drawing.
                If 勾配高 = "" Or 勾配高B = "" Then
                    Continue For
                End If
                距離A = Math.Round(CSng(追加距離B) - CSng(追加距離), 3)
                勾配 = Math.Round((CSng(勾配高B) - CSng(勾配高)) / 距離A * 100, 3)
                距離 = Math.Round(CSng(fデータ.ListView1.Items(c).SubItems(155).Text) - CSng(追加距離), 3)

                ' The lines run leftward: one from this station to 40 units past the midpoint, and
                ' one from 35 units after the earlier grade row to 40 before the midpoint. Here 距離
                ' is the span from the earlier grade row to this row, and 距離A is the full span
                ' between the two grade rows.
                X1 = Math.Round(X + 141.75 + 距離計A, 3)
                Y1 = Math.Round(Y - 779.625 + 25, 3)
                X2 = Math.Round(X + 141.75 + 距離計A - 距離 / 2 * 7.875 * KM2 + 40, 3)
                Y2 = Y1
                e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                X1 = Math.Round(X + 141.75 + 距離計A - 距離 * 7.875 * KM2 + 35, 3)
                Y1 = Math.Round(Y - 779.625 + 25, 3)
                X2 = Math.Round(X + 141.75 + 距離計A - 距離 / 2 * 7.875 * KM2 - 40, 3)
                Y2 = Y1
                e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)

                If 勾配 = "0" Then
                    X1 = Math.Round(X + 141.75 + 距離計A - 距離 / 2 * 7.875 * KM2 - 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 25, 3)
                    X2 = X1 + 80
                    Y2 = Y1
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)

                ElseIf 勾配 < "0" Then

                    X1 = Math.Round(X + 141.75 + 距離計A - 距離 / 2 * 7.875 * KM2 - 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 25, 3)
                    X2 = X1
                    Y2 = Y1 - 10
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)

                    X1 = Math.Round(X + 141.75 + 距離計A - 距離 / 2 * 7.875 * KM2 + 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 25, 3)
                    X2 = X1
                    Y2 = Y1 + 10
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)

                    X1 = Math.Round(X + 141.75 + 距離計A - 距離 / 2 * 7.875 * KM2 - 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 15, 3)
                    X2 = X1 + 80
                    Y2 = Y1 + 20
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)
                ElseIf 勾配 > "0" Then

                    X1 = Math.Round(X + 141.75 + 距離計A - 距離 / 2 * 7.875 * KM2 - 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 25, 3)
                    X2 = X1
                    Y2 = Y1 + 10
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)

                    X1 = Math.Round(X + 141.75 + 距離計A - 距離 / 2 * 7.875 * KM2 + 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 25, 3)
                    X2 = X1
                    Y2 = Y1 - 10
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)

                    X1 = Math.Round(X + 141.75 + 距離計A - 距離 / 2 * 7.875 * KM2 - 40, 3)
                    Y1 = Math.Round(Y - 779.625 + 35, 3)
                    X2 = X1 + 80
                    Y2 = Y1 - 20
                    e.Graphics.DrawLine(黒線1, X1, Y1, X2, Y2)

                End If
                ' Label placement is the same as in L5, centred on the midpoint of the leftward
                ' span.
                With e.Graphics
                    .TranslateTransform(Math.Round(X + 141.75 + 距離計A - 距離 / 2 * 7.875 * KM2 - 30, 3), Math.Round(Y - 779.625 + 14, 3))
                    If 勾配 > "0" Then
                        X1 = 0
                        Y1 = 2

                        .RotateTransform(-13)

                    ElseIf 勾配 < "0" Then
                        X1 = 0
                        Y1 = -10

                        .RotateTransform(13)

                    ElseIf 勾配 = "0" Then
                        X1 = 0
                        Y1 = -6

                        .RotateTransform(0)

                    End If

                    .DrawString("i=" & 勾配 & "%", fnt10, MojiBrush, X1, Y1)
                    .ResetTransform()
                    .ScaleTransform(s, b)

                    .TranslateTransform(Math.Round(X + 141.75 + 距離計A - 距離 / 2 * 7.875 * KM2 - 30, 3), Math.Round(Y - 779.625 + 30, 3))
                    If 勾配 > "0" Then
                        X1 = 0
                        Y1 = 4

                        .RotateTransform(-13)

                    ElseIf 勾配 < "0" Then
                        X1 = 0
                        Y1 = -10

                        .RotateTransform(13)

                    ElseIf 勾配 = "0" Then
                        X1 = 0
                        Y1 = 0

                        .RotateTransform(0)
                    End If
                    .DrawString("L=" & 距離A & "m", fnt10, MojiBrush, X1, Y1)
                    .ResetTransform()
                    .ScaleTransform(s, b)
                End With
            End If

        Next

        ﾌｫﾝﾄ = fデータ.ListView2.Items(10).SubItems(4).Text
        ' Fonts for the left-column labels come from ListView2 row 10, column 4.
        If ﾌｫﾝﾄ = 1 Then
            fnt12 = ﾌｫﾝﾄ12G
        Else
            fnt12 = ﾌｫﾝﾄ12M
        End If

        字色 = fデータ.ListView2.Items(10).SubItems(14).Text
        If 字色 = 1 Then
            MojiBrush = Brushes.Black
        ElseIf 字色 = 2 Then
            MojiBrush = Brushes.Red
        ElseIf 字色 = 3 Then
            MojiBrush = Brushes.Blue
        ElseIf 字色 = 4 Then
            MojiBrush = Brushes.Yellow
        ElseIf 字色 = 5 Then
            MojiBrush = Brushes.Green
        ElseIf 字色 = 6 Then
            MojiBrush = Brushes.Brown
        ElseIf 字色 = 7 Then
            MojiBrush = Brushes.DarkViolet
        ElseIf 字色 = 8 Then
            MojiBrush = Brushes.Gainsboro
        ElseIf 字色 = 9 Then
            MojiBrush = Brushes.Gold
        ElseIf 字色 = 10 Then
            MojiBrush = Brushes.Aqua
        Else
            MojiBrush = Brushes.White
        End If

        ' Band names 1 to 9 come from ListView2 row 3, columns 1 to 9. Name z is drawn 51.1875
        ' units above the top of band z, which places it inside band z + 1; for example, z = 1
        ' lands at y = 2020.06, within band 2 (1992.5 to 2063.375).
        For z = 1 To 9
            X1 = Math.Round(X + 15.75, 3)
            Y1 = Math.Round(Y - 51.1875 - (10 * z) * 7.875, 3)
            e.Graphics.DrawString(fデータ.ListView2.Items(3).SubItems(z).Text, fnt12, MojiBrush, X1, Y1, sf)
        Next

        ' Draws two fixed labels in the bottom band, four single characters in the two narrow
        ' boxes, and the grade-band scale.
        With e.Graphics
            X1 = Math.Round(X + 15.75, 3)
            Y1 = Math.Round(Y - 51.1875, 3)
            .DrawString("片勾配", fnt12, MojiBrush, X1, Y1, sf)
            X1 = Math.Round(X + 15.75, 3)
            Y1 = Math.Round(Y - 51.1875 + 23.625, 3)
            .DrawString("摺付図", fnt12, MojiBrush, X1, Y1, sf)
            X1 = Math.Round(X - 43.3125, 3)
            Y1 = Math.Round(Y - 708.75, 3)
            .DrawString("計", fnt12, MojiBrush, X1, Y1, sf)
            X1 = Math.Round(X - 43.3125, 3)
            Y1 = Math.Round(Y - 567, 3)
            .DrawString("画", fnt12, MojiBrush, X1, Y1, sf)
            X1 = Math.Round(X - 43.3125, 3)
            Y1 = Math.Round(Y - 393.75, 3)
            .DrawString("現", fnt12, MojiBrush, X1, Y1, sf)
            X1 = Math.Round(X - 43.3125, 3)
            Y1 = Math.Round(Y - 173.25, 3)
            .DrawString("況", fnt12, MojiBrush, X1, Y1, sf)

            ' Each grade-band label is placed 7.875 units above its guide: 6 % at Y - 7.875 for
            ' the guide at Y, down to -6 % at Y - 70.875 for the guide at Y - 63.
            X1 = Math.Round(X + 102.375, 3)
            Y1 = Math.Round(Y - 7.875, 3)
            .DrawString("6%", fnt12, MojiBrush, X1, Y1)
            X1 = Math.Round(X + 102.375, 3)
            Y1 = Math.Round(Y - 23.625, 3)
            .DrawString("3%", fnt12, MojiBrush, X1, Y1)
            X1 = Math.Round(X + 102.375, 3)
            Y1 = Math.Round(Y - 39.375, 3)
            .DrawString("0%", fnt12, MojiBrush, X1, Y1)
            X1 = Math.Round(X + 94.5, 3)
            Y1 = Math.Round(Y - 55.125, 3)
            .DrawString("-3%", fnt12, MojiBrush, X1, Y1)
            X1 = Math.Round(X + 94.5, 3)
            Y1 = Math.Round(Y - 70.875, 3)
            .DrawString("-6%", fnt12, MojiBrush, X1, Y1)
        End With

        ' The DL label sits 20 units above the datum line and shows the datum from LV基本 row 3,
        ' column 12 with three decimals.
        X1 = X - 80
        Y1 = Y - 820
        pl1 = fデータ.LV基本.Items(3).SubItems(12).Text
        e.Graphics.DrawString("ＤＬ＝　" & Format(pl1, "0.000"), fnt12, MojiBrush, X1, Y1)

        ' Elevation labels every 5 m show DL + z, drawn 20 units above tick z. For example, DL 10
        ' at 1/100 puts "15.000" at Y - 820 - 196.875.
        For z = 5 To asa Step 5
            X1 = X
            Y1 = Y - 820 - z * 7.875 * KM3
            mbl1 = CSng(fデータ.LV基本.Items(3).SubItems(12).Text) + z
            e.Graphics.DrawString(Format(mbl1, "0.000"), fnt12, MojiBrush, X1, Y1)
        Next

        ' The horizontal scale text goes under the triangle's base, and the vertical scale text
        ' below is rotated to run up the triangle's vertical side.
        X1 = X - 90
        Y1 = Y - 850
        e.Graphics.DrawString("1:" & fデータ.LV基本.Items(3).SubItems(8).Text, fnt12, MojiBrush, X1, Y1)

        With e.Graphics
            ' The origin moves to the triangle's vertical side and rotates by -90, so the text
            ' reads upward; the reset-then-rescale pair follows.
            .TranslateTransform(X - 40, Y - 865)
            X1 = 0
            Y1 = 0
            .RotateTransform(-90)
            .DrawString("1:" & fデータ.LV基本.Items(3).SubItems(9).Text, fnt12, MojiBrush, X1, Y1)
            .ResetTransform()
            .ScaleTransform(s, b)
        End With

        ' Second pass over the same rows, repeating the same 距離計 and 単距離 computation to place the
        ' per-station text. It does not recompute 距離計A, so that value still holds the first pass's
        ' last-row offset when the sheet-wide labels at the end use it.
        For c = A To n - 1
            If c = A Then
                距離計 = 0
                単距離 = 0
            Else
                測点 = fデータ.ListView1.Items(c - 1).SubItems(2).Text
                距離 = fデータ.ListView1.Items(c - 1).SubItems(4).Text
                単距離 = Math.Round(CSng(fデータ.ListView1.Items(c).SubItems(5).Text) * 7.875 * KM2, 3)
                距離計 = Math.Round((測点 * CSng(fデータ.LV基本.Items(1).SubItems(3).Text) + 距離 - (CSng(fデータ.ListView1.Items(A).SubItems(2).Text) * CSng(fデータ.LV基本.Items(1).SubItems(3).Text) + CSng(fデータ.ListView1.Items(A).SubItems(4).Text))) * 7.875 * KM2, 3)
            End If

            ﾌｫﾝﾄ = fデータ.ListView2.Items(10).SubItems(3).Text
            If ﾌｫﾝﾄ = 1 Then
                fnt12 = ﾌｫﾝﾄ12G
                fnt11 = ﾌｫﾝﾄ11G
                fnt10 = ﾌｫﾝﾄ10G
            Else
                fnt12 = ﾌｫﾝﾄ12M
                fnt11 = ﾌｫﾝﾄ11M
                fnt10 = ﾌｫﾝﾄ10M
            End If

            字色 = fデータ.ListView2.Items(8).SubItems(16).Text
            ' The brush chosen from ListView2 row 8, column 16 is replaced right away by the
            ' choice from row 10, column 13 whenever that code is 1 to 11. Only for other codes
            ' does the first choice remain.
            If 字色 = 1 Then
                MojiBrush = Brushes.Black
            ElseIf 字色 = 2 Then
                MojiBrush = Brushes.Red
            ElseIf 字色 = 3 Then
                MojiBrush = Brushes.Blue
            ElseIf 字色 = 4 Then
                MojiBrush = Brushes.Yellow
            ElseIf 字色 = 5 Then
                MojiBrush = Brushes.Green
            ElseIf 字色 = 6 Then
                MojiBrush = Brushes.Brown
            ElseIf 字色 = 7 Then
                MojiBrush = Brushes.DarkViolet
            ElseIf 字色 = 8 Then
                MojiBrush = Brushes.Gainsboro
            ElseIf 字色 = 9 Then
                MojiBrush = Brushes.Gold
            ElseIf 字色 = 10 Then
                MojiBrush = Brushes.Aqua
            ElseIf 字色 = 11 Then
                MojiBrush = Brushes.White
            End If

            字色 = fデータ.ListView2.Items(10).SubItems(13).Text
            If 字色 = 1 Then
                MojiBrush = Brushes.Black
            ElseIf 字色 = 2 Then
                MojiBrush = Brushes.Red
            ElseIf 字色 = 3 Then
                MojiBrush = Brushes.Blue
            ElseIf 字色 = 4 Then
                MojiBrush = Brushes.Yellow
            ElseIf 字色 = 5 Then
                MojiBrush = Brushes.Green
            ElseIf 字色 = 6 Then
                MojiBrush = Brushes.Brown
            ElseIf 字色 = 7 Then
                MojiBrush = Brushes.DarkViolet
            ElseIf 字色 = 8 Then
                MojiBrush = Brushes.Gainsboro
            ElseIf 字色 = 9 Then
                MojiBrush = Brushes.Gold
            ElseIf 字色 = 10 Then
                MojiBrush = Brushes.Aqua
            ElseIf 字色 = 11 Then
                MojiBrush = Brushes.White
            End If

            '測点

            sokuten = fデータ.ListView1.Items(c).SubItems(1).Text & fデータ.ListView1.Items(c).SubItems(2).Text
            ' sokuten joins columns 1 and 2 of the row, and sokuten2 joins columns 3 and 4.
            sokuten2 = fデータ.ListView1.Items(c).SubItems(3).Text & fデータ.ListView1.Items(c).SubItems(4).Text

            ' A column-4 value of "0" selects the column 1 and 2 text; any other value selects the
            ' column 3 and 4 text.
            If fデータ.ListView1.Items(c).SubItems(4).Text = "0" Then
                NO = sokuten
            Else
                NO = sokuten2
            End If

            ' fk nudges labels right for short segments: when the length is under 2 m it is 9.444
            ' / KM2, which is 9.444 units at 1/500 and 1.889 at 1/100. The first row never shifts.
            If c = A Then
                fk = 0
            Else
                If fデータ.ListView1.Items(c).SubItems(5).Text < 2 Then
                    fk = Math.Round(9.444 / KM2, 3)

                Else
                    fk = 0
                End If
            End If

            With e.Graphics
                ' Station texts are anchored 7.875 units left of X + 141.75 + 距離計 + 単距離 (hence
                ' 133.875), plus fk, and rotated to read upward.
                .TranslateTransform(Math.Round(X + 133.875 + 距離計 + 単距離 + fk, 3), Math.Round(Y - 173.25, 3))
                X1 = 0
                Y1 = 0
                .RotateTransform(-90)
                ' Every row except the first gets no text when its column-5 length is "0", because
                ' it would land on the previous row's x. Not binds looser than =, so this reads
                ' Not (c = A).
                If Not c = A And fデータ.ListView1.Items(c).SubItems(5).Text = "0" Then
                Else
                    .DrawString(NO, fnt11, MojiBrush, X1, Y1)
                End If
                .ResetTransform()
                .ScaleTransform(s, b)
            End With

            ' From here sf is Far, so each rotated figure ends at its anchor. This is set again on
            ' every pass because the annotation block below can switch sf to Near and then to
            ' Center.
            sf.Alignment = StringAlignment.Far
            With e.Graphics
                .TranslateTransform(Math.Round(X + 133.875 + 距離計 + 単距離 + fk, 3), Math.Round(Y - 307.125, 3))
                X1 = 0
                Y1 = 0
                .RotateTransform(-90)
                If Not c = A And fデータ.ListView1.Items(c).SubItems(5).Text = "0" Then
                Else
                    ' Column 5, the segment length, is printed as stored, in the row below the
                    ' station names.
                    .DrawString(fデータ.ListView1.Items(c).SubItems(5).Text, fnt11, MojiBrush, X1, Y1, sf)
                End If
                .ResetTransform()
                .ScaleTransform(s, b)
            End With

            ' Row 0 always shows "0"; every other row shows column 155 as stored.
            If c = 0 Then
                追加距離 = "0"
            Else
                追加距離 = fデータ.ListView1.Items(c).SubItems(155).Text
            End If

            With e.Graphics
                ' The running-distance row sits 78.75 units above the length row, the same step as
                ' the bands.
                .TranslateTransform(Math.Round(X + 133.875 + 距離計 + 単距離 + fk, 3), Math.Round(Y - 385.875, 3))

                X1 = 0
                Y1 = 0
                .RotateTransform(-90)
                If Not c = A And fデータ.ListView1.Items(c).SubItems(5).Text = "0" Then
                Else
                    .DrawString(追加距離, fnt11, MojiBrush, X1, Y1, sf)
                End If
                .ResetTransform()
                .ScaleTransform(s, b)
            End With

            Ln = fデータ.ListView1.Items(c).SubItems(156).Text
            Rn = fデータ.ListView1.Items(c).SubItems(157).Text

            冗 = fデータ.LV基本.Items(3).SubItems(10).Text
            LY2 = fデータ.ListView1.Items(c).SubItems(205).Text
            RY2 = fデータ.ListView1.Items(c).SubItems(213).Text

            ' 冗 repeats the mode test but with different fallbacks from the first pass: mode 2
            ' with Ln = 0 takes ground from column 24, and mode 4 with Rn = 0 takes it from column
            ' 6, where the first pass used "0".
            If 冗 = "1" Then
                If Ln = 0 Then
                    jiban = "0"
                Else
                    jiban = fデータ.ListView1.Items(c).SubItems(6 + (Ln - 1)).Text
                End If
                keikaku = fデータ.ListView1.Items(c).SubItems(148).Text
            ElseIf 冗 = "2" Then
                If Ln = 0 Then
                    jiban = fデータ.ListView1.Items(c).SubItems(24).Text
                Else
                    jiban = fデータ.ListView1.Items(c).SubItems(6).Text
                End If
                keikaku = CDbl(fデータ.ListView1.Items(c).SubItems(149).Text) + CDbl(LY2)

            ElseIf 冗 = "3" Then
                If Rn = 0 Then
                    jiban = "0"
                Else
                    jiban = fデータ.ListView1.Items(c).SubItems(24 + (Rn - 1)).Text
                End If
                keikaku = fデータ.ListView1.Items(c).SubItems(151).Text
            ElseIf 冗 = "4" Then
                If Rn = 0 Then
                    jiban = fデータ.ListView1.Items(c).SubItems(6).Text
                Else
                    jiban = fデータ.ListView1.Items(c).SubItems(24).Text
                End If
                keikaku = CDbl(fデータ.ListView1.Items(c).SubItems(150).Text) + CDbl(RY2)
            End If

            With e.Graphics
                .TranslateTransform(Math.Round(X + 133.875 + 距離計 + 単距離 + fk, 3), Math.Round(Y - 464.625, 3))
                X1 = 0
                Y1 = 0
                .RotateTransform(-90)
                ' The ground figure is omitted for rows with no entry in the mode's group. As
                ' elsewhere, each And pair is evaluated before the Ors.
                If 冗 = "1" And Ln = 0 Or 冗 = "2" And Ln = 0 Or 冗 = "3" And Rn = 0 Or 冗 = "4" And Rn = 0 Then
                Else
                    If Not c = A And fデータ.ListView1.Items(c).SubItems(5).Text = "0" Then
                    Else
                        .DrawString(jiban, fnt11, MojiBrush, X1, Y1, sf)
                    End If
                End If
                .ResetTransform()
                .ScaleTransform(s, b)
            End With

            With e.Graphics
                .TranslateTransform(Math.Round(X + 133.875 + 距離計 + 単距離 + fk, 3), Math.Round(Y - 543.375, 3))
                X1 = 0
                Y1 = 0
                .RotateTransform(-90)
                If 冗 = "1" And Ln = 0 Or 冗 = "2" And Ln = 0 Or 冗 = "3" And Rn = 0 Or 冗 = "4" And Rn = 0 Then
                Else
                    ' A planned value of "0" is left blank. Any other value is reformatted to
                    ' three decimals before drawing, and the comparisons below read that formatted
                    ' text.
                    If keikaku = "0" Then
                    Else
                        ckeikaku1 = CSng(keikaku)
                        keikaku = Format(ckeikaku1, "0.000")
                        If Not c = A And fデータ.ListView1.Items(c).SubItems(5).Text = "0" Then
                        Else
                            .DrawString(keikaku, fnt11, MojiBrush, X1, Y1, sf)
                        End If
                    End If
                End If
                .ResetTransform()
                .ScaleTransform(s, b)
            End With

            ' When ground is present, the difference in thousandths goes into one of two rows:
            ' kirido at Y - 622.125 when the planned value is below ground, morido at Y - 700.875
            ' when it is above; the other row is blank. For example, ground 12.345 and planned
            ' 12.100 give kirido 245.
            If jiban = "0" Then
            Else
                If CSng(keikaku) < CSng(jiban) Then
                    kirido = Math.Round((CSng(jiban) - CSng(keikaku)) * 1000, 0)
                Else
                    kirido = ""
                End If

                With e.Graphics
                    .TranslateTransform(Math.Round(X + 133.875 + 距離計 + 単距離 + fk, 3), Math.Round(Y - 622.125, 3))
                    X1 = 0
                    Y1 = 0
                    .RotateTransform(-90)
                    If 冗 = "1" And Ln = 0 Or 冗 = "2" And Ln = 0 Or 冗 = "3" And Rn = 0 Or 冗 = "4" And Rn = 0 Then
                    Else
                        If keikaku = "0" Then
                        Else
                            If Not c = A And fデータ.ListView1.Items(c).SubItems(5).Text = "0" Then
                            Else
                                .DrawString(kirido, fnt11, MojiBrush, X1, Y1, sf)
                            End If
                        End If
                    End If
                    .ResetTransform()
                    .ScaleTransform(s, b)
                End With
            End If

            If jiban = "0" Then
            Else
                ' Mirror of the test above, so equal values leave both rows blank.
                If CSng(keikaku) > CSng(jiban) Then
                    morido = Math.Round((CSng(keikaku) - CSng(jiban)) * 1000, 0)
                Else
                    morido = ""
                End If

                With e.Graphics
                    .TranslateTransform(Math.Round(X + 133.875 + 距離計 + 単距離 + fk, 3), Math.Round(Y - 700.875, 3))
                    X1 = 0
                    Y1 = 0
                    .RotateTransform(-90)

                    If 冗 = "1" And Ln = 0 Or 冗 = "2" And Ln = 0 Or 冗 = "3" And Rn = 0 Or 冗 = "4" And Rn = 0 Then
                    Else
                        If keikaku = "0" Then
                        Else
                            If Not c = A And fデータ.ListView1.Items(c).SubItems(5).Text = "0" Then
                            Else
                                .DrawString(morido, fnt11, MojiBrush, X1, Y1, sf)
                            End If
                        End If

                    End If
                    .ResetTransform()
                    .ScaleTransform(s, b)
                End With
            End If

            ' Modes 2 and 4 only: annotations from columns 203 to 207 (mode 2) or 211 to 215 (mode
            ' 4), placed relative to the lower of LL1 and RR1.
            If 冗 = "1" Or 冗 = "3" Then
            Else
                sf.Alignment = StringAlignment.Near
                If 冗 = "2" Then        '左
                    ﾊﾘLL = fデータ.ListView1.Items(c).SubItems(203).Text
                    Hari2 = fデータ.ListView1.Items(c).SubItems(204).Text
                    yy = fデータ.ListView1.Items(c).SubItems(205).Text
                    LL1 = fデータ.ListView1.Items(c).SubItems(206).Text
                    RR1 = fデータ.ListView1.Items(c).SubItems(207).Text
                ElseIf 冗 = "4" Then    '右
                    ﾊﾘLL = fデータ.ListView1.Items(c).SubItems(211).Text
                    Hari2 = fデータ.ListView1.Items(c).SubItems(212).Text
                    yy = fデータ.ListView1.Items(c).SubItems(213).Text
                    LL1 = fデータ.ListView1.Items(c).SubItems(214).Text
                    RR1 = fデータ.ListView1.Items(c).SubItems(215).Text
                Else
                    Hari2 = "0"
                    yy = "0"
                End If

                ' Ls is the smaller of LL1 and RR1, and the three texts are placed below its
                ' elevation line: "y =" 100 units below, "VCL =" 108 below, and "VCR =" 125 below.
                If LL1 < RR1 Then
                    Ls = LL1
                Else
                    Ls = RR1
                End If

                ' fk is recomputed with the same rule as above and affects only the "y =" text;
                ' the VCL and VCR texts use no fk.
                If c = A Then
                    fk = 0
                Else
                    If fデータ.ListView1.Items(c).SubItems(5).Text < 2 Then
                        fk = Math.Round(9.444 / KM2, 3)

                    Else
                        fk = 0
                    End If
                End If

                If yy = "0" Then
                Else
                    tx = Math.Round(X + 126 + 距離計 + 単距離 + fk, 3)
                    ty = Math.Round(Y - 700 - (CSng(Ls) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)

                    With e.Graphics
                        .TranslateTransform(tx, ty)
                        X1 = 0
                        Y1 = 0
                        .RotateTransform(-90)
                        ' Unlike the figure rows, this test uses 単距離 = 0 rather than the column-5
                        ' text to hide repeated rows.
                        If Not c = A And 単距離 = 0 Then
                        Else
                            .DrawString("y = " & yy & " m", fnt10, MojiBrush, X1, Y1, sf)
                        End If
                        .ResetTransform()
                        .ScaleTransform(s, b)
                    End With

                End If

                ' A VCL value of 0 draws nothing. Otherwise the text is centred on the segment end
                ' using sf set back to Center.
                If ﾊﾘLL = 0 Then
                Else
                    sf.Alignment = StringAlignment.Center

                    X1 = Math.Round(X + 133.875 + 距離計 + 単距離, 3)
                    Y1 = Math.Round(Y - 692 - (CSng(Ls) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                    With e.Graphics
                        If Not c = A And 単距離 = 0 Then
                        Else
                            .DrawString("VCL = " & ﾊﾘLL & " m", fnt10, MojiBrush, X1, Y1, sf)
                        End If
                    End With
                End If

                If Hari2 = "0" Then
                Else
                    X1 = Math.Round(X + 133.875 + 距離計 + 単距離, 3)
                    Y1 = Math.Round(Y - 675 - (CSng(Ls) - CSng(fデータ.LV基本.Items(3).SubItems(12).Text)) * 7.875 * KM3, 3)
                    With e.Graphics
                        If Not c = A And 単距離 = 0 Then
                        Else
                            .DrawString("VCR = " & Hari2 & " m", fnt10, MojiBrush, X1, Y1, sf)
                        End If
                    End With

                End If
            End If

            ' sin1 joins columns 1 to 4 with two spaces between them and is used for the start and
            ' end labels.
            sin1 = fデータ.ListView1.Items(c).SubItems(1).Text & "  " & fデータ.ListView1.Items(c).SubItems(2).Text & "  " & fデータ.ListView1.Items(c).SubItems(3).Text & "  " & fデータ.ListView1.Items(c).SubItems(4).Text

            ﾌｫﾝﾄ = fデータ.ListView2.Items(10).SubItems(5).Text
            If ﾌｫﾝﾄ = 1 Then
                fnt14 = ﾌｫﾝﾄ14G
                fnt12 = ﾌｫﾝﾄ12G

            Else
                fnt14 = ﾌｫﾝﾄ14M
                fnt12 = ﾌｫﾝﾄ12M

            End If

            字色 = fデータ.ListView2.Items(10).SubItems(15).Text
            If 字色 = 1 Then
                MojiBrush = Brushes.Black
            ElseIf 字色 = 2 Then
                MojiBrush = Brushes.Red
            ElseIf 字色 = 3 Then
                MojiBrush = Brushes.Blue
            ElseIf 字色 = 4 Then
                MojiBrush = Brushes.Yellow
            ElseIf 字色 = 5 Then
                MojiBrush = Brushes.Green
            ElseIf 字色 = 6 Then
                MojiBrush = Brushes.Brown
            ElseIf 字色 = 7 Then
                MojiBrush = Brushes.DarkViolet
            ElseIf 字色 = 8 Then
                MojiBrush = Brushes.Gainsboro
            ElseIf 字色 = 9 Then
                MojiBrush = Brushes.Gold
            ElseIf 字色 = 10 Then
                MojiBrush = Brushes.Aqua
            ElseIf 字色 = 11 Then
                MojiBrush = Brushes.White
            End If

            ' First row only: the length text, taken from column 155 of the list's last row, is
            ' placed around half the sheet width. At this point 距離計A still holds the first pass's
            ' last-row offset.
            If c = A Then
                With e.Graphics
                    X1 = Math.Round(X + 39.375 + 距離計A / 2, 3)
                    Y1 = Y - 1820
                    .DrawString("工事延長　Ｌ＝　" & fデータ.ListView1.Items(CInt(fデータ.LV基本.Items(1).SubItems(1).Text) - 1).SubItems(155).Text & "  ｍ", fnt14, MojiBrush, X1, Y1)
                End With
            End If

            ' Start texts at row 0, tilted 39 degrees upward to the right near the leader's
            ' diagonal. The second line is offset 15.75 units right and 15 lower than the first.
            If c = 0 Then
                With e.Graphics
                    .TranslateTransform(Math.Round(X + 141.75, 3), Y - 1875)
                    X1 = 0
                    Y1 = 0
                    .RotateTransform(-39)

                    .DrawString("工事起点", fnt12, MojiBrush, X1, Y1)
                    .ResetTransform()
                    .ScaleTransform(s, b)
                    .TranslateTransform(Math.Round(X + 157.5, 3), Y - 1860)
                    X1 = 0
                    Y1 = 0
                    .RotateTransform(-39)

                    .DrawString(sin1, fnt12, MojiBrush, X1, Y1)
                    .ResetTransform()
                    .ScaleTransform(s, b)
                End With
            End If

            ' End texts at the list's last row. The subtraction turns the cell text into a number
            ' before the comparison.
            If c = (fデータ.LV基本.Items(1).SubItems(1).Text - 1) Then
                With e.Graphics
                    .TranslateTransform(Math.Round(X + 141.75 + 距離計A, 3), Y - 1875)
                    X1 = 0
                    Y1 = 0
                    .RotateTransform(-39)

                    .DrawString("工事終点", fnt12, MojiBrush, X1, Y1)
                    .ResetTransform()
                    .ScaleTransform(s, b)
                    .TranslateTransform(Math.Round(X + 157.5 + 距離計A, 3), Y - 1860)
                    X1 = 0
                    Y1 = 0
                    .RotateTransform(-39)

                    .DrawString(sin1, fnt12, MojiBrush, X1, Y1)
                    .ResetTransform()
                    .ScaleTransform(s, b)
                End With
            End If

        Next

        ' sf is disposed only after both passes, since both of them draw with it.
        sf.Dispose()
    End Sub
End Class
