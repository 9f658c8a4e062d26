''' <summary>
''' Fills the running data sheet with survey stations, as data entry and the plan leave them.
''' </summary>
Module 測点

    ''' <summary>
    ''' Puts n stations into fデータ.ListView1: the five sample stations of 測点.csv (No.0 to No.4,
    ''' 20 m pitch, three points a side, planned in milling mode), repeated with the station number,
    ''' chainage and row number carried on past the fifth. LV基本(1)(1) becomes n.
    ''' </summary>
    Sub 測点を入れる(Optional ByVal n As Integer = 5)
        Dim 行() As String = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "測点.csv"))
        fデータ.ListView1.Items.Clear()
        For i As Integer = 0 To n - 1
            Dim 値() As String = Split(行(1 + i Mod 5), ",")
            値(0) = CStr(i + 1)
            値(2) = CStr(i)
            値(5) = IIf(i = 0, "0", "20.000")
            値(155) = Format(i * 20, "0.000")
            fデータ.ListView1.Items.Add(New ListViewItem(値))
        Next
        fデータ.LV基本.Items(1).SubItems(1).Text = CStr(n)
    End Sub

End Module
