Option Strict Off

Partial Public Class frmデータシート
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the data screen to the volume sheet. This mirrors Cmnu面積_Click, and both must be
    ''' changed together.
    ''' </summary>
    Private Sub Cmnu体積_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmnu体積.Click

        '判定

        If fデータ.LV基本.Items(1).SubItems(6).Text = "体積計算書" Then
            ' Returning after the message leaves every control and LV基本 cell untouched, so the
            ' current page and display settings are kept.
            MessageBox.Show("すでに体積計算書が表示されています", "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Information)


        Else

            ' The check above compares SubItems(6) with this name, so a second click on the same
            ' menu item only shows the message.
            fデータ.LV基本.Items(1).SubItems(6).Text = "体積計算書"
            ' Neither this handler nor Cmnu面積_Click enables the DXF and HOCAD buttons again, so
            ' they stay off while either sheet is shown.
            fMain.TB1DXF.Enabled = False
            fMain.TB1HOCAD.Enabled = False
            fMain.TB2番号.Visible = True
            fMain.TB2L図面数.Visible = True
            fMain.TB2L図面数1.Visible = True
            fMain.TB2番号.Enabled = True
            fMain.TB2L図面数.Enabled = True
            fMain.TB2L図面数1.Enabled = True
            ' A page holds 30 intervals, so n rows fill Ceiling((n - 1) / 30) pages: 61 rows give
            ' 2 pages. CInt throws if the row count text is not numeric.
            fMain.TB2L図面数.Text = Math.Ceiling((CInt(fデータ.LV基本.Items(1).SubItems(1).Text) - 1) / 30)
            ' The page box shows 1 to match the page cell that is reset below.
            fMain.TB2番号.Text = "1"
            ' The volume sheet keeps its current page in SubItems(16), and the area sheet keeps
            ' its own in SubItems(17). Switching sheets restarts the selected one at page 1.
            fデータ.LV基本.Items(1).SubItems(16).Text = "1"
            fMain.GBox縦断1.Visible = False
            fMain.TB2最前へ.Enabled = True
            fMain.TB2前へ.Enabled = True
            fMain.TB2次へ.Enabled = True
            fMain.TB2最終へ.Enabled = True
            ' Each hidden control is paired with the separator before it, so the toolbar shows no
            ' empty gaps.
            fMain.ToolStripSeparator28.Visible = False
            fMain.TB2表題サイズ.Visible = False
            fMain.ToolStripSeparator29.Visible = False
            fMain.TB2数量表サイズ.Visible = False
            fMain.ToolStripSeparator30.Visible = False
            fMain.TB2数量表上下移動.Visible = False
            fMain.ToolStripSeparator31.Visible = False
            fMain.TB2文字サイズ.Visible = False
            fMain.ToolStripSeparator32.Visible = False
            fMain.TB2作図列数.Visible = False
            fデータ.Panel1.Visible = False
            fデータ.Panel4.Visible = False
            fデータ.Panel6.Visible = False
            ' Panel3 is hidden and then shown again, so it is the only one of these four panels
            ' left visible.
            fデータ.Panel3.Visible = False
            fデータ.Panel3.Visible = True
            ' Display settings go back to their starting values on every switch.
            fデータ.LV基本.Items(0).SubItems(8).Text = "100"
            fデータ.LV基本.Items(3).SubItems(4).Text = "1"
            fデータ.LV基本.Items(3).SubItems(5).Text = "1"

        End If

    End Sub

    ''' <summary>
    ''' Differs from Cmnu体積_Click only in the sheet name it checks and writes, and in resetting
    ''' SubItems(17) instead of SubItems(16).
    ''' </summary>
    Private Sub Cmnu面積_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmnu面積.Click

        '判定

        If fデータ.LV基本.Items(1).SubItems(6).Text = "面積計算書" Then
            MessageBox.Show("すでに面積計算書が表示されています", "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Information)


        Else

            fデータ.LV基本.Items(1).SubItems(6).Text = "面積計算書"
            fMain.TB1DXF.Enabled = False
            fMain.TB1HOCAD.Enabled = False
            fMain.TB2番号.Visible = True
            fMain.TB2L図面数.Visible = True
            fMain.TB2L図面数1.Visible = True
            fMain.TB2番号.Enabled = True
            fMain.TB2L図面数.Enabled = True
            fMain.TB2L図面数1.Enabled = True
            ' Same page count as the volume sheet: 31 rows give 1 page and 32 rows give 2.
            fMain.TB2L図面数.Text = Math.Ceiling((CInt(fデータ.LV基本.Items(1).SubItems(1).Text) - 1) / 30)
            fMain.TB2番号.Text = "1"
            ' Only the area sheet's page cell restarts, so the volume sheet's page in SubItems(16)
            ' is left as it was.
            fデータ.LV基本.Items(1).SubItems(17).Text = "1"
            fMain.GBox縦断1.Visible = False
            fMain.TB2最前へ.Enabled = True
            fMain.TB2前へ.Enabled = True
            fMain.TB2次へ.Enabled = True
            fMain.TB2最終へ.Enabled = True
            fMain.ToolStripSeparator28.Visible = False
            fMain.TB2表題サイズ.Visible = False
            fMain.ToolStripSeparator29.Visible = False
            fMain.TB2数量表サイズ.Visible = False
            fMain.ToolStripSeparator30.Visible = False
            fMain.TB2数量表上下移動.Visible = False
            fMain.ToolStripSeparator31.Visible = False
            fMain.TB2文字サイズ.Visible = False
            fMain.ToolStripSeparator32.Visible = False
            fMain.TB2作図列数.Visible = False
            fデータ.Panel1.Visible = False
            fデータ.Panel4.Visible = False
            fデータ.Panel6.Visible = False
            fデータ.Panel3.Visible = False
            fデータ.Panel3.Visible = True
            ' The same three display cells as in the volume handler are reset here.
            fデータ.LV基本.Items(0).SubItems(8).Text = "100"
            fデータ.LV基本.Items(3).SubItems(4).Text = "1"
            fデータ.LV基本.Items(3).SubItems(5).Text = "1"

        End If

    End Sub

End Class
