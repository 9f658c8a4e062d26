Partial Public Class frmデータシート
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints the cross-section sheet (横断図) from the cells of fデータ's list views on every Paint
    ''' event. Coordinates are sheet units in the 3250 by 2290 space of Panel4 (7.875 units = 1 m at
    ''' 1/500, so 1 mm of paper = 3.9375), scaled by LV基本(3)(4)/(3)(5). Stations fill a sheet in
    ''' row order from the bottom of the left column upwards, 4 to a column, starting at the start
    ''' co-ordinates LV基本(1)(4)/(1)(5); the layout letter LV基本(2)(10) "A" to "D" gives 4 to 1
    ''' columns. LV基本(2)(7) and the toolbar's sheet count are set to the number of sheets the
    ''' stations fill, and LV基本(2)(8) picks the sheet drawn.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

        Dim 基 = Function(r As Integer, c As Integer) fデータ.LV基本.Items(r).SubItems(c).Text
        Dim 設 = Function(r As Integer, c As Integer) fデータ.ListView2.Items(r).SubItems(c).Text
        Dim 測 = Function(i As Integer, c As Integer) fデータ.ListView1.Items(i).SubItems(c).Text
        Dim 値 = Function(i As Integer, c As Integer) CSng(Val(fデータ.ListView1.Items(i).SubItems(c).Text))

        ' Colour numbers of frm横断計画's legend, 1 black to 11 white. A line colour outside them
        ' falls back to black and a text colour to white, as in Panel4.
        Dim 線1() As Pen = {黒線1, 赤線1, 青線1, 黄線1, 緑線1, 茶線1, 紫線1, 鼠線1, 金線1, 水線1, 白線1}
        Dim 線15() As Pen = {黒線15, 赤線15, 青線15, 黄線15, 緑線15, 茶線15, 紫線15, 鼠線15, 金線15, 水線15, 白線15}
        Dim 線2() As Pen = {黒線2, 赤線2, 青線2, 黄線2, 緑線2, 茶線2, 紫線2, 鼠線2, 金線2, 水線2, 白線2}
        Dim 字() As Brush = {Brushes.Black, Brushes.Red, Brushes.Blue, Brushes.Yellow, Brushes.Green, Brushes.Brown, Brushes.DarkViolet, Brushes.DarkGray, Brushes.Gold, Brushes.Aqua, Brushes.White}
        Dim 背景() As Color = {Color.White, Color.Silver, Color.Gainsboro, Color.SkyBlue, Color.LightCyan, Color.Azure, Color.Green, Color.LightGreen, Color.RosyBrown, Color.PaleGoldenrod, Color.LemonChiffon, Color.Thistle}
        Dim 色 = Function(番号 As String, 既定 As Integer) As Integer
                    Dim k As Integer = Val(番号)
                    Return If(k >= 1 And k <= 11, k, 既定) - 1
                End Function
        ' ListView2(8)(1) to (8)(6): "1" = ｺﾞｼｯｸ, other = 明朝, for 表題, タイトル, 測点, 幅員,
        ' 数量表表題 and 数量表数字.
        Dim 書体 = Function(c As Integer, 大きさ As Single) New Font(If(設(8, c) = "1", "ＭＳ ゴシック", "ＭＳ 明朝"), 大きさ)
        Dim 中央 As New StringFormat With {.Alignment = StringAlignment.Center}

        fMain.StatusLabel1.Text = "操作ヒント"
        fMain.StatusLabel2.Text = "F1 キーでヘルプ表示"
        fMain.StatusLabel3.Text = "マウスの右クリックでメニュー画面が表示されます"
        Me.Text = "横断図　　" & 基(0, 1)

        背景色 = Val(設(11, 1))
        If 背景色 >= 1 And 背景色 <= 12 Then Me.Panel1.BackColor = 背景(背景色 - 1)

        e.Graphics.ScaleTransform(CSng(基(3, 4)), CSng(基(3, 5)))
        e.Graphics.DrawRectangle(赤線1Dot, 1, 1, 3250, 2290)
        If 基(1, 6) <> "横断図" Then
            Exit Sub
        End If

        ' 17 stations in layout "A" (16 to a sheet) give 2 sheets.
        n = CInt(基(1, 1))
        Dim 列数 As Integer = 5 - InStr("ABCD", 基(2, 10))
        Dim 一枚 As Integer = 列数 * 4
        fデータ.LV基本.Items(2).SubItems(7).Text = CStr(Math.Max(1, Math.Ceiling(n / 一枚)))
        fMain.TB2L図面数.Text = 基(2, 7)

        ' グリッド: "2" hides it, as the 縦断 grid.
        If 設(19, 1) <> "2" Then
            For c = 0 To 400
                e.Graphics.DrawLine(If(c Mod 5 = 0, 鼠線1, 鼠線1Dot), 50 + c * 7.875F, 50, 50 + c * 7.875F, 2230)
                If c <= 277 Then e.Graphics.DrawLine(If(c Mod 5 = 0, 鼠線1, 鼠線1Dot), 50, 50 + c * 7.875F, 3200, 50 + c * 7.875F)
            Next
        End If

        ' 図面枠線 and 図面表題 in Panel4's places; "2" hides them.
        Dim 枠 As Integer = 色(設(7, 1), 1)
        If 基(1, 14) <> "2" Then e.Graphics.DrawRectangle(線2(枠), 50, 50, 3150, 2180)
        If 基(1, 15) <> "2" Then
            Dim fnt12 As Font = If(設(8, 1) = "1", ﾌｫﾝﾄ12G, ﾌｫﾝﾄ12M)
            Dim fnt11 As Font = If(設(8, 1) = "1", ﾌｫﾝﾄ11G, ﾌｫﾝﾄ11M)
            Dim 表題字 As Brush = 字(色(設(8, 13), 11))
            With e.Graphics
                .DrawRectangle(線2(枠), 2766, 1914, 394, 276)
                For Each 線y As Single In {1992, 2051, 2090, 2129}
                    .DrawLine(線1(枠), 2766, 線y, 3160, 線y)
                Next
                .DrawLine(線1(枠), 2884, 1914, 2884, 2090)
                .DrawLine(線1(枠), 2884, 2129, 2884, 2190)
                .DrawLine(線1(枠), 2960, 2090, 2960, 2129)
                .DrawString(基(1, 9), fnt12, 表題字, 2900, 1925)
                .DrawString("工　　事　　名", fnt12, 表題字, 2770, 1945)
                .DrawString(基(1, 10), fnt12, 表題字, 2900, 1945)
                .DrawString(基(1, 11), fnt12, 表題字, 2900, 1965)
                .DrawString("施 工 箇 所 名 　　" & 基(1, 12), fnt12, 表題字, 2770, 2013)
                .DrawString("図　面　種　類　　　" & 基(2, 6), fnt12, 表題字, 2770, 2063)
                .DrawString("横 Ｓ ＝ 1 / " & 基(2, 1), fnt11, 表題字, 2840, 2095)
                .DrawString("縦 Ｓ ＝ 1 / " & 基(2, 2), fnt11, 表題字, 2840, 2113)
                .DrawString("縮　  尺", fnt12, 表題字, 2770, 2102)
                .DrawString("図面番号  " & 基(2, 8) & "　／　" & 基(2, 7), fnt12, 表題字, 2965, 2102)
                .DrawString("事　務　所　名　　　" & 基(1, 13), fnt12, 表題字, 2770, 2150)
            End With
        End If

        ' 図面タイトル, enlarged 1.0 to 2.0 times by the 表題サイズ step "0" to "10".
        If 基(2, 9) <> "2" Then
            Dim 倍 As Single = 1 + Val(基(1, 20)) / 10
            Dim タイトル字 As Brush = 字(色(設(8, 14), 11))
            e.Graphics.DrawString(基(1, 8), 書体(2, 20 * 倍), タイトル字, 1625, 120, 中央)
            e.Graphics.DrawString("横 Ｓ ＝ 1 / " & 基(2, 1) & "　　縦 Ｓ ＝ 1 / " & 基(2, 2), 書体(2, 14), タイトル字, 1625, 120 + 40 * 倍, 中央)
        End If

        ' 1 m across is 横 units and 1 m up is 縦 units, from the scales 1/LV基本(2)(1) and 1/(2)(2).
        Dim 横 As Single = 7.875 * 500 / CSng(基(2, 1))
        Dim 縦 As Single = 7.875 * 500 / CSng(基(2, 2))
        Dim 列幅 As Single = 2750 / 列数
        Dim 現況線 As Pen = 線15(色(設(7, 2), 1))
        Dim 計画線 As Pen = 線2(色(設(7, 3), 1))
        Dim 引出線 As Pen = 線1(色(設(7, 4), 1))
        Dim 表線 As Pen = 線1(色(設(7, 5), 1))
        Dim 測点字 As Brush = 字(色(設(8, 15), 11))
        Dim 幅員字 As Brush = 字(色(設(8, 16), 11))
        Dim 表題字2 As Brush = 字(色(設(8, 17), 11))
        Dim 数字 As Brush = 字(色(設(8, 18), 11))
        ' 文字サイズ step -5 to +5 points on the station and width texts.
        Dim 測点書体 As Font = 書体(3, 14 + Val(基(1, 22)))
        Dim 幅員書体 As Font = 書体(4, 10 + Val(基(1, 22)))
        Dim 表題書体 As Font = 書体(5, 8)
        Dim 数字書体 As Font = 書体(6, 8)
        Dim 表倍 As Single = 1 + Val(基(1, 21)) / 10
        Dim 表移動 As Single = Val(基(1, 7)) * 7.875 / 2
        Dim 桁 As String = "F" & Val(設(12, 2))
        Dim 切削 As Boolean = 基(2, 18) = "1"
        Dim 頁 As Integer = Val(基(2, 8))
        X = CSng(基(1, 4))
        Y = CSng(基(1, 5))

        For i = (頁 - 1) * 一枚 To Math.Min(n, 頁 * 一枚) - 1
            ' X1 is the centre line and Y1 the DL line of the station's place on the sheet.
            X1 = X + ((i Mod 一枚) \ 4) * 列幅
            Y1 = Y - (i Mod 4) * 425 - 100
            Ln = Val(測(i, 156))
            Rn = Val(測(i, 157))
            ' The points from the left edge to the right edge: offset (left negative), existing
            ' height, planned height, base-course thickness (mm), side (0 left, 1 right), number.
            Dim 点 As New List(Of Single())
            For k = Ln To 1 Step -1
                点.Add(New Single() {-If(k = 1, 0, 値(i, 75 + k)), 値(i, 5 + k), 値(i, 111 + k), 値(i, 153), 0, k})
            Next
            For k = 1 To Rn
                点.Add(New Single() {If(k = 1, 0, 値(i, 93 + k)), 値(i, 23 + k), 値(i, 129 + k), 値(i, 154), 1, k})
            Next
            ' A station whose plan is not computed yet has no planned heights.
            Dim 計画有 As Boolean = 値(i, 112) <> 0
            ' The DL is the whole metre at least 0.5 m below the lowest point.
            Dim 最低 As Single = Single.MaxValue
            For Each p In 点
                最低 = Math.Min(最低, If(計画有, Math.Min(p(1), p(2)), p(1)))
            Next
            Dim DL As Single = Int(最低 - 0.5)
            Dim 現況点(点.Count - 1), 計画点(点.Count - 1) As PointF
            Dim 上端 As Single = Y1
            For k = 0 To 点.Count - 1
                現況点(k) = New PointF(X1 + 点(k)(0) * 横, Y1 - (点(k)(1) - DL) * 縦)
                計画点(k) = New PointF(X1 + 点(k)(0) * 横, Y1 - (点(k)(2) - DL) * 縦)
                上端 = Math.Min(上端, If(計画有, Math.Min(現況点(k).Y, 計画点(k).Y), 現況点(k).Y))
                e.Graphics.DrawLine(引出線, 現況点(k).X, 現況点(k).Y, 現況点(k).X, Y1)
            Next
            e.Graphics.DrawLines(現況線, 現況点)
            If 基(2, 24) = "2" And 計画有 Then e.Graphics.DrawLines(計画線, 計画点)

            Dim 左幅 As Single = -点(0)(0)
            Dim 右幅 As Single = 点(点.Count - 1)(0)
            If 基(2, 17) = "1" Then
                e.Graphics.DrawLine(引出線, X1 - 左幅 * 横 - 40, Y1, X1 + 右幅 * 横 + 40, Y1)
                e.Graphics.DrawString("DL=" & Format(DL, "0.000"), 幅員書体, 幅員字, X1 - 左幅 * 横 - 40, Y1 - 幅員書体.Height)
            End If
            Y2 = 上端 - 幅員書体.Height - 5
            If 左幅 > 0 Then e.Graphics.DrawString(Format(左幅, "0.000"), 幅員書体, 幅員字, X1 - 左幅 * 横 / 2, Y2, 中央)
            If 右幅 > 0 Then e.Graphics.DrawString(Format(右幅, "0.000"), 幅員書体, 幅員字, X1 + 右幅 * 横 / 2, Y2, 中央)
            sokuten = 測(i, 1) & 測(i, 2) & If(Val(測(i, 4)) = 0, "", 測(i, 3) & 測(i, 4))
            e.Graphics.DrawString(sokuten, 測点書体, 測点字, X1, Y2 - 測点書体.Height - 5, 中央)

            ' 断面計算表 below the DL line, moved up by the 断面表移動 step (mm) and enlarged by the
            ' 断面表サイズ step. The centre is one column C, or L1 and R1 when LV基本(2)(20) = "1".
            If 基(2, 13) = "1" Then
                Dim 列 As New List(Of Single())
                For Each p In 点
                    If Not (p(4) = 1 And p(5) = 1 And 基(2, 20) <> "1") Then 列.Add(p)
                Next
                Dim 左端 As Single = -(56 + 列.Count * 48) / 2
                Dim 保存 = e.Graphics.Save()
                e.Graphics.TranslateTransform(X1, Y1 + 10 - 表移動)
                e.Graphics.ScaleTransform(表倍, 表倍)
                e.Graphics.DrawRectangle(表線, 左端, 0, -2 * 左端, 96)
                Dim 見出し() As String = {"点名", "距離", "現況高", "計画高", If(切削, "切削厚", "ＯＲ厚"), "面積"}
                For r = 0 To 5
                    If r > 0 Then e.Graphics.DrawLine(表線, 左端, r * 16, -左端, r * 16)
                    e.Graphics.DrawString(見出し(r), 表題書体, 表題字2, 左端 + 2, r * 16 + 2)
                Next
                For c = 0 To 列.Count - 1
                    Dim p = 列(c)
                    Dim 深さ As Single = If(切削, p(1) - (p(2) - p(3) / 1000), p(2) - p(1)) * 1000
                    Dim 欄() As String = {If(p(4) = 1, "R", If(p(5) = 1 And 基(2, 20) <> "1", "C", "L")) & If(p(5) = 1 And 基(2, 20) <> "1", "", p(5)),
                                         Format(Math.Abs(p(0)), "0.000"), Format(p(1), "0.000"),
                                         If(計画有, Format(p(2), "0.000"), ""), If(計画有, Format(深さ, "0"), "")}
                    e.Graphics.DrawLine(表線, 左端 + 56 + c * 48, 0, 左端 + 56 + c * 48, 80)
                    For r = 0 To 4
                        e.Graphics.DrawString(欄(r), 数字書体, 数字, 左端 + 80 + c * 48, r * 16 + 2, 中央)
                    Next
                Next
                ' 面積 of the left and right side (159/160), as 左計＆右計 when LV基本(2)(21) = "1",
                ' otherwise as one 左右計.
                If 基(2, 21) = "1" Then
                    e.Graphics.DrawString("左 " & 値(i, 159).ToString(桁) & " ㎡　　右 " & 値(i, 160).ToString(桁) & " ㎡", 数字書体, 数字, 左端 + 58, 82)
                Else
                    e.Graphics.DrawString("計 " & (値(i, 159) + 値(i, 160)).ToString(桁) & " ㎡", 数字書体, 数字, 左端 + 58, 82)
                End If
                e.Graphics.Restore(保存)
            End If
        Next

        中央.Dispose()
    End Sub

End Class
