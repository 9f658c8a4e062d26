''' <summary>
''' Hosts the data sheet as a filled MDI child and drives it from its toolbars. Buttons replay the
''' sheet's context-menu items, while the page, dropdown, radio and text controls write their values
''' as text into cells of the sheet's LV基本 list, which acts as the shared settings store. After a
''' change, the preview panel is hidden and shown again so it repaints. Load must run first: it sets
''' Module1.fMain and shows the sheet, whose own Load sets Module1.fデータ, which most handlers here
''' use.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Registers this window as Module1.fMain and opens the data sheet inside it.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fMain = Me
        Dim fデータシート As New frmデータシート
        fデータシート.MdiParent = Me
        fデータシート.Dock = DockStyle.Fill
        fデータシート.Show()
    End Sub

    ' 各ボタンはデータシートの右クリックメニューと同じ処理を実行する
    Private Sub TB1入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB1入力.Click
        ' PerformClick raises the menu item's Click event, so the sheet's own handler runs just as
        ' from its right-click menu.
        fデータ.Cmnuデータ入力.PerformClick()
    End Sub
    Private Sub TB1計画高_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB1計画高.Click
        fデータ.Cmenu勾配.PerformClick()
    End Sub
    Private Sub TB1バーチ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB1バーチ.Click
        fデータ.CMenuﾊﾞｰﾁｶﾙ.PerformClick()
    End Sub
    Private Sub TB1横断作図設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB1横断作図設定.Click
        fデータ.Cmnu横断計画.PerformClick()
    End Sub
    Private Sub TB1縦断作図設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB1縦断作図設定.Click
        fデータ.Cmenu縦断計画.PerformClick()
    End Sub
    Private Sub TB1横断図表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB1横断図表示.Click
        fデータ.Cmnu横断図.PerformClick()
    End Sub
    Private Sub TB1縦断図表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB1縦断図表示.Click
        fデータ.Cmnu縦断図.PerformClick()
    End Sub
    Private Sub TB1体積計算書_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB1体積計算書.Click
        fデータ.Cmnu体積.PerformClick()
    End Sub
    Private Sub TB1面積計算書_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB1面積計算書.Click
        fデータ.Cmnu面積.PerformClick()
    End Sub
    Private Sub TB1ページ設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB1ページ設定.Click
        Dim f印刷倍率 As New frm印刷倍率
        f印刷倍率.ShowDialog()
        ' A form shown with ShowDialog is only hidden when it closes, so it is disposed here
        ' explicitly.
        f印刷倍率.Dispose()
    End Sub

    Private Sub Menuサポート_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menuサポート.Click
        Dim fサポート As New frmサポート
        fサポート.ShowDialog()
        fサポート.Dispose()
    End Sub
    Private Sub Menu購入手続_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu購入手続.Click
        Dim f購入手続 As New frm購入手続
        f購入手続.ShowDialog()
        f購入手続.Dispose()
    End Sub

#Region "ページ移動"

    ''' <summary>
    ''' Moves the page of the view named in LV基本(1)(6) to 1, page - 1, page + 1, the last page
    ''' or the typed number, kept within 1..TB2L図面数, then shows it in TB2番号 and repaints.
    ''' The profile's sheet code goes to ListView2(6)(1) too, which Panel4's label shows.
    ''' </summary>
    Private Sub ページ移動(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB2最前へ.Click, TB2前へ.Click, TB2次へ.Click, TB2最終へ.Click
        ' Val reads only a leading number, so empty or non-numeric text gives 0, which the clamp
        ' below raises to page 1.
        Dim 頁 As Integer = Val(TB2番号.Text)
        Dim 最終 As Integer = Val(TB2L図面数.Text)
        If sender Is TB2最前へ Then 頁 = 1
        If sender Is TB2前へ Then 頁 = 頁 - 1
        If sender Is TB2次へ Then 頁 = 頁 + 1
        If sender Is TB2最終へ Then 頁 = 最終
        ' The upper bound is applied first, so if 最終 is 0 the page becomes 0 and then 1. The
        ' result is never below 1.
        If 頁 > 最終 Then 頁 = 最終
        If 頁 < 1 Then 頁 = 1

        ' View text other than these four cases stores nothing, but the number box and repaint
        ' below still update.
        Select Case fデータ.LV基本.Items(1).SubItems(6).Text
            Case "体積計算書"
                fデータ.LV基本.Items(1).SubItems(16).Text = CStr(頁)
            Case "面積計算書"
                fデータ.LV基本.Items(1).SubItems(17).Text = CStr(頁)
            Case "縦断図"
                fデータ.LV基本.Items(3).SubItems(7).Text = CStr(頁)
                ' Number and letter together: page 3 gives "3" & Chr(67), which is "3C".
                fデータ.LV基本.Items(3).SubItems(1).Text = CStr(頁) & Chr(64 + 頁)
                fデータ.ListView2.Items(6).SubItems(1).Text = fデータ.LV基本.Items(3).SubItems(1).Text
            Case "横断図"
                fデータ.LV基本.Items(2).SubItems(8).Text = CStr(頁)
        End Select
        TB2番号.Text = CStr(頁)
        再表示()
    End Sub

    Private Sub TB2番号_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB2番号.KeyPress
        ' Enter passes the textbox as sender, so no button branch matches and the typed page
        ' number is used as is.
        If e.KeyChar = Chr(13) Then
            ページ移動(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Hides and shows the visible panel so that it repaints, as the other forms do.
    ''' </summary>
    Private Sub 再表示()
        ' Hidden panels stay hidden. Only the visible ones are toggled, which makes their Paint
        ' run again.
        For Each p As Panel In New Panel() {fデータ.Panel1, fデータ.Panel3, fデータ.Panel4, fデータ.Panel6}
            If p.Visible Then
                p.Visible = False
                p.Visible = True
            End If
        Next
    End Sub

#End Region

#Region "ツールバー２のドロップダウン"

    ''' <summary>
    ''' Stores the chosen item's code (its Tag) in the LV基本 cell named by the button's Tag
    ''' "row,column", checks that item alone and gives the button the item's caption and colour.
    ''' </summary>
    Private Sub ドロップダウン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        表題１０倍.Click, 表題１１倍.Click, 表題１２倍.Click, 表題１３倍.Click, 表題１４倍.Click, 表題１５倍.Click, 表題１６倍.Click, 表題１７倍.Click, 表題１８倍.Click, 表題１９倍.Click, 表題２０倍.Click, _
        数量表１０倍.Click, 数量表１１倍.Click, 数量表１２倍.Click, 数量表１３倍.Click, 数量表１４倍.Click, 数量表１５倍.Click, 数量表１６倍.Click, 数量表１７倍.Click, 数量表１８倍.Click, 数量表１９倍.Click, 数量表２０倍.Click, _
        数量表上３.Click, 数量表上２.Click, 数量表上１.Click, 数量表移動０.Click, 数量表下１.Click, 数量表下２.Click, 数量表下３.Click, 数量表下４.Click, 数量表下５.Click, _
        Dw5フォント.Click, Dw4フォント.Click, Dw3フォント.Click, Dw2フォント.Click, Dw1フォント.Click, 等倍0フォント.Click, Up1フォント.Click, Up2フォント.Click, Up3フォント.Click, Up4フォント.Click, Up5フォント.Click, _
        作図４列.Click, 作図３列.Click, 作図２列.Click, 作図１列.Click
        Dim 項目 As ToolStripMenuItem = sender
        ' OwnerItem is the dropdown button that holds the clicked item. The button's Tag and the
        ' item's Tag must both be set, or the split and CInt below fail.
        Dim ボタン As ToolStripDropDownButton = 項目.OwnerItem
        ' A Tag such as "2,10" splits into row 2 and subitem 10 of LV基本.
        Dim セル() As String = Split(ボタン.Tag, ",")
        fデータ.LV基本.Items(CInt(セル(0))).SubItems(CInt(セル(1))).Text = 項目.Tag
        For Each 他 As ToolStripMenuItem In ボタン.DropDownItems
            他.Checked = False
        Next
        項目.Checked = True
        ボタン.Text = Split(ボタン.Text, vbCrLf)(0) & vbCrLf & 項目.Text
        ボタン.ForeColor = 項目.ForeColor
        fデータ.Panel1.Visible = False
        fデータ.Panel1.Visible = True
    End Sub

#End Region

#Region "縦断図の計画高位置"

    Private Sub RBtn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnL.CheckedChanged, RBtnLC.CheckedChanged, RBtnR.CheckedChanged, RBtnRC.CheckedChanged
        ' CheckedChanged also fires for the button being cleared, so testing Checked keeps only
        ' the newly chosen one. The Nothing test skips events raised before the data sheet has
        ' registered itself.
        If sender.Checked And fデータ IsNot Nothing Then
            fデータ.LV基本.Items(3).SubItems(10).Text = sender.Tag
            再表示()
        End If
    End Sub

    Private Sub TBoxDL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBoxDL.KeyPress
        If e.KeyChar = Chr(13) Then
            ' The text is stored as is, and only when Enter is pressed. Edits left without
            ' pressing Enter are not written.
            fデータ.LV基本.Items(3).SubItems(12).Text = TBoxDL.Text
            再表示()
        End If
    End Sub

#End Region

End Class
