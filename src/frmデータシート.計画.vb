' These context-menu handlers switch the screen between plan modes. Each one writes a mode marker
' into row 1, subitem 6 of fデータ.LV基本, reconfigures toolbar controls on fMain, leaves only one of
' Panel1, Panel4 and Panel6 visible on fデータ (Panel3 is always hidden), and then opens its dialog
' modally and disposes it. The cross-section and vertical-curve handlers first require the
' longitudinal plan heights to be set. The vertical-curve handler repeats the longitudinal setup
' only when the marker is not already "縦断図", so it reads the marker that Cmenu縦断計画 writes.
Imports System.IO.File
Partial Public Class frmデータシート
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListView1 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Longitudinal-plan mode. The dialog is constructed first but shown last, so every toolbar and
    ''' panel setting below is already in place while it is open.
    ''' </summary>
    Private Sub Cmenu縦断計画_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmenu縦断計画.Click
        Dim f As New frm縦断計画
        ' CMenuﾊﾞｰﾁｶﾙ tests this same cell to decide whether to skip its own copy of this setup.
        fデータ.LV基本.Items(1).SubItems(6).Text = "縦断図"
        fデータ.LV基本.Items(0).SubItems(8).Text = "50"

        fMain.TB1DXF.Enabled = True
        fMain.TB1HOCAD.Enabled = True

        fMain.TB2番号.Visible = True
        fMain.TB2L図面数.Visible = True
        fMain.TB2L図面数1.Visible = True
        fMain.TB2番号.Enabled = True
        fMain.TB2L図面数.Enabled = True
        fMain.TB2L図面数1.Enabled = True

        ' The drawing count and current number are restored from row 3, subitems 6 and 7, so the
        ' navigation buttons enabled below start from the stored position.
        fMain.TB2L図面数.Text = fデータ.LV基本.Items(3).SubItems(6).Text
        fMain.TB2番号.Text = fデータ.LV基本.Items(3).SubItems(7).Text

        fMain.GBox縦断1.Visible = True

        fMain.TB2最前へ.Enabled = True
        fMain.TB2前へ.Enabled = True
        fMain.TB2次へ.Enabled = True
        fMain.TB2最終へ.Enabled = True

        fMain.TB2縮小.Enabled = True
        fMain.TB2拡大.Enabled = True
        fMain.TB2ズーム.Enabled = True

        fMain.TBoxDL.Text = fデータ.LV基本.Items(3).SubItems(12).Text
        ' Row 3, subitem 10 holds a code from 1 to 4 that selects one radio button; any other text
        ' leaves whichever button was checked before.
        If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
            fMain.RBtnL.Checked = True
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
            fMain.RBtnLC.Checked = True
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
            fMain.RBtnR.Checked = True
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
            fMain.RBtnRC.Checked = True
        End If
        ' RBtnRC stays visible only when row 1, subitem 18 is "2", so for code 4 with any other
        ' value it ends up checked but hidden.
        If fデータ.LV基本.Items(1).SubItems(18).Text = "2" Then
            fMain.RBtnRC.Visible = True
        Else
            fMain.RBtnRC.Visible = False
        End If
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


        ' Of the three plan panels, only the longitudinal one is left visible.
        fデータ.Panel1.Visible = False '横断計画
        fデータ.Panel3.Visible = False ' 数量表
        fデータ.Panel4.Visible = True ' 縦断計画
        fデータ.Panel6.Visible = False ' 勾配計画

        ' ShowDialog blocks until the dialog closes; a form shown modally is not disposed on
        ' close, so Dispose releases it here.
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Gradient-plan mode. The number and drawing-count boxes and the four navigation buttons are
    ''' disabled here, while RBtnRC visibility and the zoom buttons are not touched, so they keep
    ''' whatever the previous mode set.
    ''' </summary>
    Private Sub Cmenu勾配_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmenu勾配.Click
        Dim f As New frm勾配計画
        fMain.TB2番号.Enabled = False
        fMain.TB2L図面数.Enabled = False
        fMain.TB2L図面数1.Enabled = False
        fMain.GBox縦断1.Visible = True

        fMain.TB2最前へ.Enabled = False
        fMain.TB2前へ.Enabled = False
        fMain.TB2次へ.Enabled = False
        fMain.TB2最終へ.Enabled = False

        fMain.TBoxDL.Text = fデータ.LV基本.Items(3).SubItems(12).Text
        If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
            fMain.RBtnL.Checked = True
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
            fMain.RBtnLC.Checked = True
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
            fMain.RBtnR.Checked = True
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
            fMain.RBtnRC.Checked = True
        End If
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

        fデータ.Panel1.Visible = False '横断計画
        fデータ.Panel3.Visible = False ' 数量表
        fデータ.Panel4.Visible = False ' 縦断計画
        fデータ.Panel6.Visible = True ' 勾配計画

        ' Unlike the longitudinal handler, this handler writes the marker after the panels are
        ' switched, just before the dialog opens.
        fデータ.LV基本.Items(1).SubItems(6).Text = "勾配計画"
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Cross-section mode. It runs only after the longitudinal plan heights exist, and it warns
    ''' about the order in which heights must be planned.
    ''' </summary>
    Private Sub CMenu横断計画_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMenu横断計画.Click
        Dim f As New frm横断勾配計画
        ' Empty text in subitem 163 of ListView1, item 0 is treated as "no longitudinal plan
        ' heights"; f is already constructed, so it is disposed before the early exit.
        If fデータ.ListView1.Items(0).SubItems(163).Text = "" Then
            MessageBox.Show("縦断の計画高が設定されていません。" & vbCr & vbCr & "先に縦断の計画高を設定してください。", _
                   "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            f.Dispose()
            Exit Sub
        End If
        fMain.TB2番号.Visible = True
        fMain.TB2L図面数.Visible = True
        fMain.TB2L図面数1.Visible = True
        fMain.TB2番号.Enabled = True
        fMain.TB2L図面数.Enabled = True
        fMain.TB2L図面数1.Enabled = True

        ' The drawing count comes from row 2, subitem 7, and the number is always reset to "1",
        ' whereas longitudinal mode restores the stored number from row 3.
        fMain.TB2L図面数.Text = fデータ.LV基本.Items(2).SubItems(7).Text
        fMain.TB2番号.Text = "1"
        fMain.GBox縦断1.Visible = False

        fMain.TB2最前へ.Enabled = True
        fMain.TB2前へ.Enabled = True
        fMain.TB2次へ.Enabled = True
        fMain.TB2最終へ.Enabled = True

        fMain.TB2縮小.Enabled = True
        fMain.TB2拡大.Enabled = True
        fMain.TB2ズーム.Enabled = True


        ' This warning appears on every entry, before the panels switch and the dialog opens.
        MessageBox.Show("この【横断中間点計画高】のあとに『センター、路肩の計画高』を" & vbCr & _
                        "計画すると【横断中間点計画高】は無視されてしまいます。" & vbCr & vbCr & _
                        "先に『センター、路肩の計画高』を決定してから、この" & vbCr & _
                       "【横断中間点計画高】を決定して下さい", "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        fデータ.Panel1.Visible = True '横断計画
        fデータ.Panel3.Visible = False ' 数量表
        fデータ.Panel4.Visible = False ' 縦断計画
        fデータ.Panel6.Visible = False ' 勾配計画

        fデータ.LV基本.Items(1).SubItems(6).Text = "横断図"
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Vertical-curve dialog, guarded by two checks and sharing the longitudinal-mode setup.
    ''' </summary>
    Private Sub CMenuﾊﾞｰﾁｶﾙ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMenuﾊﾞｰﾁｶﾙ.Click
        Dim f As New frmバーチカル

        If fデータ.ListView1.Items(0).SubItems(163).Text = "" Then
            MessageBox.Show("縦断の計画高が設定されていません。" & vbCr & vbCr & "先に縦断の計画高を設定してください。", _
                  "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            f.Dispose()
            Exit Sub
        End If

        ' Codes 1 and 3 are rejected with the shoulder message; codes 2 and 4, and any other text,
        ' pass through to the dialog.
        If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Or fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
            MessageBox.Show("路肩に縦断曲線（バーチカルカーブ）は設置出来ません。", _
                  "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            f.Dispose()
            Exit Sub
        End If
        ' The Then branch is empty on purpose: when the marker is already "縦断図", the current
        ' toolbar state is kept as is. For example, after cross-section mode the marker is "横断図",
        ' so the full setup runs and the drawing count is taken again from row 3, subitem 6.
        If fデータ.LV基本.Items(1).SubItems(6).Text = "縦断図" Then
        Else
            fデータ.LV基本.Items(1).SubItems(6).Text = "縦断図"
            fデータ.LV基本.Items(0).SubItems(8).Text = "50"

            fMain.TB1DXF.Enabled = True
            fMain.TB1HOCAD.Enabled = True

            fMain.TB2番号.Visible = True
            fMain.TB2L図面数.Visible = True
            fMain.TB2L図面数1.Visible = True
            fMain.TB2番号.Enabled = True
            fMain.TB2L図面数.Enabled = True
            fMain.TB2L図面数1.Enabled = True

            fMain.TB2L図面数.Text = fデータ.LV基本.Items(3).SubItems(6).Text
            fMain.TB2番号.Text = fデータ.LV基本.Items(3).SubItems(7).Text

            fMain.GBox縦断1.Visible = True

            fMain.TB2最前へ.Enabled = True
            fMain.TB2前へ.Enabled = True
            fMain.TB2次へ.Enabled = True
            fMain.TB2最終へ.Enabled = True

            fMain.TB2縮小.Enabled = True
            fMain.TB2拡大.Enabled = True
            fMain.TB2ズーム.Enabled = True

            fMain.TBoxDL.Text = fデータ.LV基本.Items(3).SubItems(12).Text
            If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                fMain.RBtnL.Checked = True
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                fMain.RBtnLC.Checked = True
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                fMain.RBtnR.Checked = True
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                fMain.RBtnRC.Checked = True
            End If
            If fデータ.LV基本.Items(1).SubItems(18).Text = "2" Then
                fMain.RBtnRC.Visible = True
            Else
                fMain.RBtnRC.Visible = False
            End If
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


            fデータ.Panel1.Visible = False '横断計画
            fデータ.Panel3.Visible = False ' 数量表
            fデータ.Panel4.Visible = True ' 縦断計画
            fデータ.Panel6.Visible = False ' 勾配計画
        End If

        ' The dialog opens on both branches of the marker check.
        f.ShowDialog()
        f.Dispose()
    End Sub
End Class
