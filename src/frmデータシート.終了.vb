' While this form closes, it hides the GBox縦断1 group box and ToolBar2図番 toolbar on the form held
' in fMain and disables that form's TB1 toolbar buttons.
Partial Public Class frmデータシート
    Inherits System.Windows.Forms.Form

#Region "フォームイベント"

    ''' <summary>
    ''' This handler never sets e.Cancel, so it does not stop the close.
    ''' </summary>
    Private Sub frmデータシート_Closing(ByVal sender As System.Object, _
         ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        fMain.GBox縦断1.Visible = False
        fMain.ToolBar2図番.Visible = False

        ' Nothing in this handler re-enables these buttons.
        fMain.TB1保存.Enabled = False
        fMain.TB1DXF.Enabled = False
        fMain.TB1印刷.Enabled = False
        fMain.TB1ﾌﾟﾚﾋﾞｭｰ.Enabled = False
        fMain.TB1ページ設定.Enabled = False
        fMain.TB1単印刷.Enabled = False
        fMain.TB1入力.Enabled = False
        fMain.TB1計画高.Enabled = False
        fMain.TB1バーチ.Enabled = False
        fMain.TB1横断作図設定.Enabled = False
        fMain.TB1縦断作図設定.Enabled = False
        fMain.TB1横断図表示.Enabled = False
        fMain.TB1縦断図表示.Enabled = False
        fMain.TB1体積計算書.Enabled = False
        fMain.TB1面積計算書.Enabled = False
        fMain.TB1エクセル.Enabled = False
        fMain.TB1HOCAD.Enabled = False
        fMain.TB1展開図.Enabled = False
        fMain.TB1路肩中分略図.Enabled = False

    End Sub

#End Region
    
End Class
