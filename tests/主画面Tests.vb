<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class 主画面Tests

    <Fact>
    Sub 起動すると主画面の中にデータシートが開く()
        Dim f = 主画面()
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
        Assert.Equal("2", fデータ.LV基本.Items(1).SubItems(16).Text)
        Assert.Equal("2", f.TB2番号.Text)
        f.Close()
    End Sub

End Class
