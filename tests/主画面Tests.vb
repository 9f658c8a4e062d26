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

End Class
