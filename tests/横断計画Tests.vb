''' <summary>
''' Checks the cross-section drawing settings dialog opened from the sheet's menu: it shows the
''' values saved in LV基本 and ListView2, writes the new choices back on 決定, and refuses non-numeric
''' scales. The helper 横断計画 keeps the first modal window as the dialog, passes it to the test's
''' actions, and leaves every handled window's caption and text in the field 記録, which the tests
''' read after the dialog closes.
''' </summary>
Public Class 横断計画Tests

    Private 記録 As List(Of String)

    ' Opens 横断作図設定 from the data-sheet menu, hands it to 操作, and returns it once closed.
    Private Function 横断計画(Optional ByVal 操作 As Action(Of frm横断計画) = Nothing) As frm横断計画
        Dim 画面 As frm横断計画 = Nothing
        記録 = モーダル(Sub() fデータ.Cmnu横断計画.PerformClick(),
                     Sub(f)
                         ' 画面 is set only once, so 操作 always receives the dialog, even if the
                         ' callback runs again for a later window.
                         If 画面 Is Nothing Then 画面 = f
                         If 操作 IsNot Nothing Then 操作(画面)
                     End Sub)
        Return 画面
    End Function

    <Fact>
    Sub データシートのメニューから開き保存値を表示する()
        Dim m = 主画面()
        ' Values written before opening, the horizontal scale 150 and the code 2 in LV基本(2)(24),
        ' must show up as the dialog's box and checked options.
        fデータ.LV基本.Items(2).SubItems(1).Text = "150"
        fデータ.LV基本.Items(2).SubItems(24).Text = "2"
        Dim f = 横断計画()
        Assert.Equal("横断作図設定:", 記録(0))
        Assert.Equal("150", f.TextBox21.Text)
        Assert.True(f.CheckBox7.Checked)
        Assert.True(f.RButtonC1.Checked)
        Assert.True(f.RButton計11.Checked)
        Assert.True(f.RB横断M1.Checked)
        Assert.True(f.RB横断G2.Checked)
        m.Close()
    End Sub

    <Fact>
    Sub 入力確定でセンター表示と書体を保存し再表示する()
        Dim m = 主画面()
        横断計画(Sub(f)
                 f.RButtonC11.Checked = True
                 f.RB横断G1.Checked = True
                 f.btn決定.PerformClick()
             End Sub)
        ' 決定 stores the centre choice as 1 in both LV基本(2)(20) and ListView2(8)(1), and stores the
        ' font choice G1 as the font name itself; reopening the dialog shows the same options
        ' again.
        Assert.Equal("1", fデータ.LV基本.Items(2).SubItems(20).Text)
        Assert.Equal("1", fデータ.ListView2.Items(8).SubItems(1).Text)
        Assert.Equal("ＭＳ ゴシック", fデータ.ListView2.Items(8).SubItems(7).Text)
        Dim g = 横断計画()
        Assert.True(g.RButtonC11.Checked)
        Assert.True(g.RB横断G1.Checked)
        m.Close()
    End Sub

    <Fact>
    Sub 数字以外の縮尺は断られ保存されない()
        Dim m = 主画面()
        fデータ.LV基本.Items(2).SubItems(1).Text = "200"
        Dim 通知 As List(Of String) = Nothing
        ' The message box opens inside the dialog's handler, so a nested モーダル answers it.
        Dim f = 横断計画(Sub(g)
                         g.TextBox21.Text = "abc"
                         通知 = モーダル(Sub() 発生(g.TextBox21, "OnKeyPress", New KeyPressEventArgs(Chr(13))))
                         ' 決定 with an emptied vertical scale stores nothing either.
                         g.TextBox22.Text = ""
                         通知.AddRange(モーダル(Sub() g.btn決定.PerformClick()))
                     End Sub)
        ' Both refusals, on Enter and on 決定, raise the same message, and the stored scale remains
        ' 200.
        Assert.Equal({"HS切削＆オーバーレイ:入力にミス（数字以外）があります", "HS切削＆オーバーレイ:入力にミス（数字以外）があります"}, 通知)
        Assert.Equal("200", fデータ.LV基本.Items(2).SubItems(1).Text)
        Assert.Equal("100", f.TextBox21.Text)
        m.Close()
    End Sub

End Class
