''' <summary>
''' Drives the running data sheet fデータ and its main window through menus, mouse presses, key presses
''' and settings dialogs, then checks the cells those actions leave in LV基本, ListView1 and
''' ListView2. Each test starts a fresh main window with 主画面, fills stations with 測点を入れる where a
''' view needs them, and closes the window at the end. Dialogs and message boxes are answered
''' through モーダル, and its list of caption:text strings is often the thing asserted.
''' LV基本.Items(1).SubItems(6) names the view on show, which several tests use to tell which handler
''' a menu reached.
''' </summary>
Public Class データシートTests

    <Fact>
    Sub 右クリックメニューの10項目がそれぞれの処理に届く()
        Dim f = 主画面()
        測点を入れる(5)
        ' The other three panels carry Panel1's own menu object, so walking Panel1's menu items
        ' covers the menu every panel shows.
        For Each p In {fデータ.Panel3, fデータ.Panel4, fデータ.Panel6}
            Assert.Same(fデータ.Panel1.ContextMenu, p.ContextMenu)
        Next
        Dim 結果 As New List(Of String)
        ' The entries are clicked in turn on one sheet, so each record also depends on the view
        ' the previous entries left behind. A record is built as menu text > view cell > window
        ' count > captions; for example, 横断中間点計画高 records two windows: the HS切削＆オーバーレイ message box
        ' first, then its own dialog.
        For Each m As MenuItem In fデータ.Panel1.ContextMenu.MenuItems
            Dim 窓 = モーダル(Sub() m.PerformClick())
            結果.Add(m.Text & ">" & fデータ.LV基本.Items(1).SubItems(6).Text & ">" & 窓.Count & ">" & String.Join("|", 窓.Select(Function(s) Split(s, ":")(0))))
        Next
        ' The ten strings follow the menu's own order, so reordering the menu items changes this
        ' list even if every handler still works.
        Assert.Equal({"データ入力>横断図>1>データ入力",
                      "横断図表示>横断図>1>HS切削＆オーバーレイ",
                      "縦断図表示>縦断図>0>",
                      "体積計算書>体積計算書>0>",
                      "面積計算書>面積計算書>0>",
                      "横断作図設定>横断図>1>横断作図設定",
                      "縦断作図設定>縦断図>1>縦断作図設定",
                      "縦断計画高（センター・路肩）>勾配計画>1>縦断計画高（センター・路肩）",
                      "横断中間点計画高>横断図>2>HS切削＆オーバーレイ|横断中間点計画高",
                      "バーチカル>縦断図>1>frmバーチカル"}, 結果)
        ' The gradient step disables the sheet number; the views after it enable it again.
        Assert.True(f.TB2番号.Enabled)
        f.Close()
    End Sub

    <Fact>
    Sub 縦断図を選ぶとPanel4が出て二度目はすでに表示と告げる()
        Dim f = 主画面()
        ' The first click switches the view cell and swaps Panel4 in for Panel1 without any
        ' window; the repeated click below only raises the already-shown message.
        fデータ.Cmnu縦断図.PerformClick()
        Assert.Equal("縦断図", fデータ.LV基本.Items(1).SubItems(6).Text)
        Assert.True(fデータ.Panel4.Visible)
        Assert.False(fデータ.Panel1.Visible)
        Assert.Equal({"HS切削＆オーバーレイ:すでに縦断図が表示されています"}, モーダル(Sub() fデータ.Cmnu縦断図.PerformClick()))
        f.Close()
    End Sub

    <Fact>
    Sub データシートを閉じると主画面のコマンドが使えなくなる()
        Dim f = 主画面()
        ' Only the sheet is closed here while the main window stays open, and that alone must
        ' disable the main window's commands and hide ToolBar2.
        fデータ.Close()
        Assert.False(f.TB1入力.Enabled)
        Assert.False(f.TB1縦断図表示.Enabled)
        Assert.False(f.ToolBar2図番.Visible)
        f.Close()
    End Sub

    <Fact>
    Sub パネルをクリックすると拡大率が切り替わる()
        Dim f = 主画面()
        押す(fデータ.Panel1, MouseButtons.Left)
        ' A left press fits the view to the sheet height: the zoom is height / 2600 rounded to
        ' three places, so a sheet 1300 pixels high gives 0.5, and SubItems(5) receives the same
        ' text.
        Assert.Equal(Math.Round(fデータ.Height / 2600, 3), CDbl(fデータ.LV基本.Items(3).SubItems(4).Text))
        Assert.Equal(fデータ.LV基本.Items(3).SubItems(4).Text, fデータ.LV基本.Items(3).SubItems(5).Text)
        押す(fデータ.Panel1, MouseButtons.Right)
        Assert.NotEqual("1.0", fデータ.LV基本.Items(3).SubItems(4).Text)
        押す(fデータ.Panel1, MouseButtons.Left)
        ' The left press that follows the right press brings both zoom cells back to 1.0.
        Assert.Equal("1.0", fデータ.LV基本.Items(3).SubItems(4).Text)
        Assert.Equal("1.0", fデータ.LV基本.Items(3).SubItems(5).Text)
        f.Close()
    End Sub

    <Fact>
    Sub 縦断作図設定の決定で測点ごとの図面が数えられる()
        Dim f = 主画面()
        測点を入れる(20)
        ' A zero scale written as 0.0 is refused like "0", so the count keeps the scale 500.
        モーダル(Sub() f.TB1縦断作図設定.PerformClick(),
              Sub(d)
                  Dim s As frm縦断計画 = d
                  s.TextBox26.Text = "0.0"
                  Assert.Equal({"HS切削＆オーバーレイ:入力にミス（数字以外）があります"}, モーダル(Sub() 発生(s.TextBox26, "OnKeyPress", New KeyPressEventArgs(Chr(13)))))
                  s.btn決定.PerformClick()
              End Sub)
        ' With 20 stations and the scale kept at 500, row 15 (the 16th station) is labelled 1A and
        ' row 16 is labelled 2B, so the second drawing starts at the 17th station.
        Assert.Equal("1A", fデータ.ListView1.Items(15).SubItems(161).Text)
        Assert.Equal("2B", fデータ.ListView1.Items(16).SubItems(161).Text)
        ' LV基本(3) then records 2 drawings with 16 and 4 stations, which together give the 20
        ' stations entered.
        Assert.Equal({"2", "16", "4"}, {fデータ.LV基本.Items(3).SubItems(6).Text, fデータ.LV基本.Items(3).SubItems(13).Text, fデータ.LV基本.Items(3).SubItems(14).Text})
        Assert.Equal("2", f.TB2L図面数.Text)
        f.Close()
    End Sub

    <Fact>
    Sub 既定値は横断作図設定の標準ボタンと同じ()
        Dim f = 主画面()
        ' Snapshots are compared through 値, so a default stored as 4 still matches the 4.0 that
        ' the dialog writes back.
        Dim 前 = 値(fデータ.LV基本) & 値(fデータ.ListView2)
        モーダル(Sub() fデータ.Cmnu横断計画.PerformClick(),
                Sub(d)
                    Dim 横 As frm横断計画 = d
                    横.btn標準設定.PerformClick()
                    横.btn横断標準設定.PerformClick()
                    横.btnＨＯ横断標準設定.PerformClick()
                    横.btn決定.PerformClick()
                End Sub)
        ' The three standard buttons followed by 決定 must reproduce every cell of both lists, so
        ' any change to the start-up defaults has to be matched in those buttons.
        Assert.Equal(前, 値(fデータ.LV基本) & 値(fデータ.ListView2))
        f.Close()
    End Sub

    <Fact>
    Sub 既定値は縦断作図設定の標準ボタンと同じ()
        Dim f = 主画面()
        測点を入れる(5)
        Dim 前 = 値(fデータ.ListView2)
        モーダル(Sub() fデータ.Cmenu縦断計画.PerformClick(),
                Sub(d)
                    Dim 縦 As frm縦断計画 = d
                    縦.btn縦断標準設定.PerformClick()
                    縦.btnＨＯ縦断標準設定.PerformClick()
                    縦.btn決定.PerformClick()
                End Sub)
        Assert.Equal(前, 値(fデータ.ListView2))
        f.Close()
    End Sub

    <Fact>
    Sub 既定の表題は設定画面の見本と同じ()
        Dim f = 主画面()
        ' These dialogs are created but never shown, so their boxes hold the designer's sample
        ' titles; they are compared pair by pair with the sheet's defaults and then disposed.
        Dim 横 As New frm横断計画, 縦 As New frm縦断計画
        Dim 基本1 = fデータ.LV基本.Items(1).SubItems, 基本2 = fデータ.LV基本.Items(2).SubItems, 基本3 = fデータ.LV基本.Items(3).SubItems
        Assert.Equal({横.TextBox7.Text, 横.TextBox8.Text, 横.TextBox9.Text, 横.TextBox10.Text, 横.TextBox11.Text, 横.TextBox15.Text, 横.TextBox12.Text},
                     {基本1(8).Text, 基本1(9).Text, 基本1(10).Text, 基本1(11).Text, 基本1(12).Text, 基本1(13).Text, 基本2(6).Text})
        Assert.Equal({縦.TextBox8.Text, 縦.TextBox9.Text, 縦.TextBox10.Text, 縦.TextBox11.Text, 縦.TextBox15.Text, 縦.TextBox29.Text, 縦.TextBox12.Text},
                     {基本1(9).Text, 基本1(10).Text, 基本1(11).Text, 基本1(12).Text, 基本1(13).Text, 基本3(2).Text, 基本3(3).Text})
        横.Dispose()
        縦.Dispose()
        f.Close()
    End Sub

    <Fact>
    Sub 五測点で各画面を描いても例外が出ない()
        Dim f = 主画面()
        測点を入れる(5)
        Dim 誤り As New List(Of String)
        ' Exceptions thrown while a panel paints are handed by WinForms to
        ' Application.ThreadException instead of reaching the test, so they are collected here and
        ' checked after the handler is removed.
        Dim 受け As Threading.ThreadExceptionEventHandler = Sub(s, e) 誤り.Add(e.Exception.Message)
        AddHandler Application.ThreadException, 受け
        モーダル(Sub() f.TB1縦断作図設定.PerformClick(), Sub(d) CType(d, frm縦断計画).btn決定.PerformClick())
        For Each m In {fデータ.Cmnu横断図, fデータ.Cmnu縦断図, fデータ.Cmenu勾配, fデータ.CMenuﾊﾞｰﾁｶﾙ, fデータ.Cmnu横断計画}
            モーダル(Sub() m.PerformClick())
            For Each p In {fデータ.Panel1, fデータ.Panel4, fデータ.Panel6}
                ' Hidden panels are skipped; only the panel the current view shows is painted.
                If p.Visible Then p.Refresh()
            Next
        Next
        ' A station without plan heights leaves a gap in the grade plan's plan line.
        モーダル(Sub() fデータ.Cmenu勾配.PerformClick())
        ' Columns 148 to 151 hold the station's plan heights (left edge, both centres, right
        ' edge), so blanking them on the third station is what leaves the gap.
        For c = 148 To 151
            fデータ.ListView1.Items(2).SubItems(c).Text = ""
        Next
        fデータ.Panel6.Refresh()
        RemoveHandler Application.ThreadException, 受け
        Assert.Empty(誤り)
        f.Close()
    End Sub

    ' A mouse button pressed on a panel.
    Private Sub 押す(ByVal p As Panel, ByVal b As MouseButtons)
        発生(p, "OnMouseDown", New MouseEventArgs(b, 1, 10, 10, 0))
    End Sub

    ' Every cell of a list, row by row; numbers by value, since the dialogs write 4 as "4.0".
    Private Function 値(ByVal lv As ListView) As String
        Return String.Join(vbLf, lv.Items.Cast(Of ListViewItem).Select(Function(r) String.Join(",", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) If(IsNumeric(c.Text), CStr(CDbl(c.Text)), c.Text)))))
    End Function

End Class
