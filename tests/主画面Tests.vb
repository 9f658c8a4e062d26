<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class 主画面Tests

    <Fact>
    Sub 起動すると主画面の中にデータシートが開く()
        Dim f = 主画面()
        ' The other tests reach the window and the sheet only through the globals fMain and fデータ,
        ' so these checks tie them to the window 主画面 returned.
        Assert.Same(f, fMain)
        Assert.NotNull(fデータ)
        Assert.Same(f, fデータ.MdiParent)
        Assert.True(fデータ.Visible)
        f.Close()
    End Sub

    <Fact>
    Sub 次へで体積計算書の2ページ目に移る()
        Dim f = 主画面()
        測点を入れる(61)
        fデータ.Cmnu体積.PerformClick()
        f.TB2次へ.PerformClick()
        ' 次へ moves the page cell LV基本(1)(16) and the toolbar's number box together.
        Assert.Equal("2", fデータ.LV基本.Items(1).SubItems(16).Text)
        Assert.Equal("2", f.TB2番号.Text)
        f.Close()
    End Sub

    <Fact>
    Sub 縦断図ボタンでデータシートが縦断図になる()
        Dim f = 主画面()
        f.TB1縦断図表示.PerformClick()
        Assert.Equal("縦断図", fデータ.LV基本.Items(1).SubItems(6).Text)
        Assert.True(fデータ.Panel4.Visible)
        ' The toolbar button also brings up the longitudinal group box on the main window, which
        ' the sheet's own menu is not checked for.
        Assert.True(f.GBox縦断1.Visible)
        f.Close()
    End Sub

    <Fact>
    Sub ページ設定ボタンで印刷倍率の画面が開く()
        Dim f = 主画面()
        ' The print-scale dialog is not a message box, so its record is the caption with an empty
        ' text.
        Assert.Equal({"印刷倍率の設定:"}, モーダル(Sub() f.TB1ページ設定.PerformClick()))
        f.Close()
    End Sub

    <Fact>
    Sub 表題サイズの項目がコードを入れてボタンの表示を変える()
        Dim f = 主画面()
        ' Each title-size item writes its own code into LV基本(1)(20), 3 for 1.3 times, and rewrites
        ' the button's two-line caption and colour.
        f.表題１３倍.PerformClick()
        Assert.Equal("3", fデータ.LV基本.Items(1).SubItems(20).Text)
        Assert.Equal("表題サイズ" & vbCrLf & "（１．３倍）", f.TB2表題サイズ.Text)
        Assert.Equal(Color.Teal, f.TB2表題サイズ.ForeColor)
        Assert.True(f.表題１３倍.Checked)
        f.Close()
    End Sub

    <Fact>
    Sub 計画高位置Rで縦断の計画線が3になる()
        Dim f = 主画面()
        f.TB1縦断図表示.PerformClick()
        f.RBtnR.PerformClick()
        ' Choosing R for the plan-height position stores 3 as the longitudinal plan-line code.
        Assert.Equal("3", fデータ.LV基本.Items(3).SubItems(10).Text)
        f.Close()
    End Sub

    <Fact>
    Sub 基準DLはEnterで縦断図の値になる()
        Dim f = 主画面()
        f.TB1縦断図表示.PerformClick()
        f.TBoxDL.Text = "5"
        ' The DL box takes its value only on Enter, so the key press is raised explicitly after
        ' the text is set.
        Enter(f.TBoxDL)
        Assert.Equal("5", fデータ.LV基本.Items(3).SubItems(12).Text)
        f.Close()
    End Sub

    <Fact>
    Sub ヘルプのサポートと購入手続が開く()
        Dim f = 主画面()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\OBTARIX Office\sesaku2", "仮PassNO", "1000")
        Dim 仮番号 As String = Nothing
        Assert.Equal({"frmサポート:"}, モーダル(Sub() f.Menuサポート.PerformClick()))
        ' The purchase dialog shows the provisional number stored in the registry in Label4.
        Assert.Equal({"購入手続き:"}, モーダル(Sub() f.Menu購入手続.PerformClick(), Sub(d) 仮番号 = CType(d, frm購入手続).Label4.Text))
        Assert.Equal("1000", 仮番号)
        f.Close()
    End Sub

    <Fact>
    Sub ユーザー登録は本パスワードが合わなければ断られる()
        Dim f = 主画面()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\OBTARIX Office\sesaku2", "仮PassNO", "1000")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\obrator\ssk2", "HPNO", "520000")
        Dim 答え As List(Of String) = Nothing
        モーダル(Sub() f.Menuサポート.PerformClick(), Sub(d) 答え = モーダル(Sub() CType(d, frmサポート).ユーザー登録.PerformClick()))
        Assert.Equal({"ユーザー認証:本パスワードが認証されていません 。"}, 答え)
        f.Close()
    End Sub

    <Fact>
    Sub 縦断図の次へで2枚目の図面2Bに移り最終で止まる()
        Dim f = 主画面()
        測点を入れる(20)
        モーダル(Sub() f.TB1縦断作図設定.PerformClick(), Sub(d) CType(d, frm縦断計画).btn決定.PerformClick())
        f.TB2次へ.PerformClick()
        ' This 次へ is already past the last drawing, so the page stays at 2 instead of moving on.
        f.TB2次へ.PerformClick()
        Assert.Equal("2", fデータ.LV基本.Items(3).SubItems(7).Text)
        Assert.Equal("2B", fデータ.LV基本.Items(3).SubItems(1).Text)
        Assert.Equal("2B", fデータ.ListView2.Items(6).SubItems(1).Text)
        ' 最前へ returns both the sheet cell and ListView2's label to 1A.
        f.TB2最前へ.PerformClick()
        Assert.Equal("1A", fデータ.LV基本.Items(3).SubItems(1).Text)
        Assert.Equal("1A", fデータ.ListView2.Items(6).SubItems(1).Text)
        f.Close()
    End Sub

    <Fact>
    Sub 番号に打った頁は図面数までに収まる()
        Dim f = 主画面()
        測点を入れる(61)
        fデータ.Cmnu面積.PerformClick()
        ' 99 is beyond the page count, so Enter clamps it to the drawing count shown in TB2L図面数.
        f.TB2番号.Text = "99"
        Enter(f.TB2番号.TextBox)
        Assert.Equal(f.TB2L図面数.Text, fデータ.LV基本.Items(1).SubItems(17).Text)
        Assert.Equal(f.TB2L図面数.Text, f.TB2番号.Text)
        f.Close()
    End Sub

    <Fact>
    Sub ドロップダウンの表示は横断図に切り替えても変わらない()
        Dim f = 主画面()
        ' For every item of these five dropdowns, the caption, colour and single checked item must
        ' survive a switch to the longitudinal view and back.
        For Each ボタン In {f.TB2表題サイズ, f.TB2数量表サイズ, f.TB2数量表上下移動, f.TB2文字サイズ, f.TB2作図列数}
            For Each 項目 As ToolStripMenuItem In ボタン.DropDownItems
                項目.PerformClick()
                Dim 表示 = ボタン.Text & ":" & ボタン.ForeColor.Name
                fデータ.Cmnu縦断図.PerformClick()
                fデータ.Cmnu横断図.PerformClick()
                Assert.Equal(表示, ボタン.Text & ":" & ボタン.ForeColor.Name)
                Assert.Equal({項目}, ボタン.DropDownItems.Cast(Of ToolStripMenuItem).Where(Function(i) i.Checked))
            Next
        Next
        f.Close()
    End Sub

    ' The Enter key in a text box, which the page number and DL boxes wait for.
    Private Sub Enter(ByVal 欄 As Control)
        発生(欄, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
    End Sub

End Class
