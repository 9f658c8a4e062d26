''' <summary>
''' Starts the program the way it starts itself and answers the modal windows it opens.
''' </summary>
Module 起動

    ''' <summary>
    ''' Shows a new main window; its Load registers it as fMain and opens the data sheet inside it.
    ''' </summary>
    Function 主画面() As frmMain
        Dim f As New frmMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Runs 開く, and hands every modal window (dialog or message box) that opens meanwhile to
    ''' 操作 before closing it; a window that 操作 itself opens needs a モーダル of its own.
    ''' Returns the captions and texts of the windows handled, in order.
    ''' </summary>
    Function モーダル(ByVal 開く As Action, Optional ByVal 操作 As Action(Of Form) = Nothing) As List(Of String)
        Dim 記録 As New List(Of String)
        Dim t As New Timer With {.Interval = 30}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso f.Visible AndAlso f.Tag IsNot "済" Then
                                       f.Tag = "済"
                                       記録.Add(f.Text & ":" & 本文(f))
                                       If 操作 IsNot Nothing Then 操作(f)
                                       f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        開く()
        t.Stop()
        Return 記録
    End Function

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as a click or a key would.
    ''' </summary>
    Sub 発生(ByVal c As Control, ByVal 名前 As String, ByVal e As EventArgs)
        c.GetType().GetMethod(名前, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(c, New Object() {e})
    End Sub

    ' A message box keeps its text in a private field.
    Private Function 本文(ByVal f As Form) As String
        Dim 欄 = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If 欄 Is Nothing Then Return ""
        Return 欄.GetValue(f)
    End Function

End Module
