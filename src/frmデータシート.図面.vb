' Two menu handlers switch the data sheet between cross-section ("横断図") and longitudinal ("縦断図")
' drawing modes, and they rebuild fMain's toolbar, page counter and fデータ's panels to match. The
' rows of fデータ.LV基本 act as state shared by both forms: row 1 column 6 holds the current mode, and
' the other cells hold per-mode page positions and drawing settings that are read back into the
' UI. The cross-section handler reads rows 0 to 2 and the longitudinal handler reads rows 0, 1 and
' 3, so the list view must already hold those rows with enough subitems before either menu is
' used. Cross-section shows the size, offset and column toolbar items and sets their check marks
' from stored codes. Longitudinal hides those items and shows the side-selection radio buttons
' instead.
Option Strict Off
Option Explicit On

Partial Public Class frmデータシート
    Inherits System.Windows.Forms.Form

#Region "メニュー選択 Menu Choice 1"

    Private Sub Cmnu横断図_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmnu横断図.Click

        ' The exact-text comparison with the stored mode makes a repeat click show a message and
        ' change nothing, so the current toolbar state is not reset. Any other text, including
        ' "縦断図" or an empty cell, goes on to the switch.
        If fデータ.LV基本.Items(1).SubItems(6).Text = "横断図" Then
            MessageBox.Show("すでに横断図が表示されています", "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            ' The mode is written before the UI is rebuilt, so the guard above blocks the next
            ' click even if a later step throws. Both handlers also write the same "50" into row 0
            ' column 8.
            fデータ.LV基本.Items(1).SubItems(6).Text = "横断図"
            fデータ.LV基本.Items(0).SubItems(8).Text = "50"

            '再作図ボタン、読込反映ボタンを有効にする
            fMain.TB1DXF.Enabled = True
            ' Both handlers enable these two buttons the same way, so they stay enabled whichever
            ' mode was chosen last.
            fMain.TB1HOCAD.Enabled = True

            ' 図面番号表示
            fMain.TB2番号.Visible = True
            fMain.TB2L図面数.Visible = True
            fMain.TB2L図面数1.Visible = True
            fMain.TB2番号.Enabled = True
            fMain.TB2L図面数.Enabled = True
            fMain.TB2L図面数1.Enabled = True
            ' The cross-section page count and current number come from row 2 columns 7 and 8,
            ' while the longitudinal handler uses row 3 columns 6 and 7. Each mode therefore keeps
            ' its own page position in the list view.
            fMain.TB2L図面数.Text = fデータ.LV基本.Items(2).SubItems(7).Text
            fMain.TB2番号.Text = fデータ.LV基本.Items(2).SubItems(8).Text

            ' 縦断図コンボボックスを隠す
            fMain.GBox縦断1.Visible = False

            ' These navigation and zoom buttons are enabled identically in both handlers and are
            ' never disabled here.
            fMain.TB2最前へ.Enabled = True
            fMain.TB2前へ.Enabled = True
            fMain.TB2次へ.Enabled = True
            fMain.TB2最終へ.Enabled = True
            fMain.TB2縮小.Enabled = True
            fMain.TB2拡大.Enabled = True
            fMain.TB2ズーム.Enabled = True

            ' ツールバー表示
            fMain.ToolStripSeparator28.Visible = True
            ' This is the same set of separators and buttons that the longitudinal handler hides,
            ' so switching back restores them.
            fMain.TB2表題サイズ.Visible = True
            fMain.ToolStripSeparator29.Visible = True
            fMain.TB2数量表サイズ.Visible = True
            fMain.ToolStripSeparator30.Visible = True
            fMain.TB2数量表上下移動.Visible = True
            fMain.ToolStripSeparator31.Visible = True
            fMain.TB2文字サイズ.Visible = True
            fMain.ToolStripSeparator32.Visible = True
            fMain.TB2作図列数.Visible = True

            'ADD 2009.06.01 表題サイズ
            If fデータ.LV基本.Items(1).SubItems(20).Text = "8.0" Then
                fデータ.LV基本.Items(1).SubItems(20).Text = "0"
            Else
                ' Every item is cleared before one is checked, so at most one title-size item ends
                ' up checked.
                fMain.表題１０倍.Checked = False
                fMain.表題１１倍.Checked = False
                fMain.表題１２倍.Checked = False
                fMain.表題１３倍.Checked = False
                fMain.表題１４倍.Checked = False
                fMain.表題１５倍.Checked = False
                fMain.表題１６倍.Checked = False
                fMain.表題１７倍.Checked = False
                fMain.表題１８倍.Checked = False
                fMain.表題１９倍.Checked = False
                fMain.表題２０倍.Checked = False

                ' Code n maps to a scale of 1 + n/10 and to the matching menu item. For example,
                ' "3" gives the label １．３倍 and checks 表題１３倍, and "10" gives ２．０倍. A code outside
                ' "0" to "10" leaves every item unchecked and the label unchanged.
                If fデータ.LV基本.Items(1).SubItems(20).Text = "0" Then
                    fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（等　倍）"
                    fMain.TB2表題サイズ.ForeColor = Color.Black
                    fMain.表題１０倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "1" Then
                    fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．１倍）"
                    fMain.TB2表題サイズ.ForeColor = Color.Maroon
                    fMain.表題１１倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "2" Then
                    fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．２倍）"
                    fMain.TB2表題サイズ.ForeColor = Color.DarkGreen
                    fMain.表題１２倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "3" Then
                    fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．３倍）"
                    fMain.TB2表題サイズ.ForeColor = Color.Teal
                    fMain.表題１３倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "4" Then
                    fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．４倍）"
                    fMain.TB2表題サイズ.ForeColor = Color.DodgerBlue
                    fMain.表題１４倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "5" Then
                    fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．５倍）"
                    fMain.TB2表題サイズ.ForeColor = Color.Magenta
                    fMain.表題１５倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "6" Then
                    fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．６倍）"
                    fMain.TB2表題サイズ.ForeColor = Color.RoyalBlue
                    fMain.表題１６倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "7" Then
                    fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．７倍）"
                    fMain.TB2表題サイズ.ForeColor = Color.Navy
                    fMain.表題１７倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "8" Then
                    fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．８倍）"
                    fMain.TB2表題サイズ.ForeColor = Color.Blue
                    fMain.表題１８倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "9" Then
                    fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．９倍）"
                    fMain.TB2表題サイズ.ForeColor = Color.Indigo
                    fMain.表題１９倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "10" Then
                    fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（２．０倍）"
                    fMain.TB2表題サイズ.ForeColor = Color.DarkViolet
                    fMain.表題２０倍.Checked = True
                End If
            End If

            ''ADD 2009.06.01 数量表・断面表サイズ
            If fデータ.LV基本.Items(1).SubItems(21).Text = "8.0" Then
                fデータ.LV基本.Items(1).SubItems(21).Text = "0"
            Else
                fMain.数量表１０倍.Checked = False
                fMain.数量表１１倍.Checked = False
                fMain.数量表１２倍.Checked = False
                fMain.数量表１３倍.Checked = False
                fMain.数量表１４倍.Checked = False
                fMain.数量表１５倍.Checked = False
                fMain.数量表１６倍.Checked = False
                fMain.数量表１７倍.Checked = False
                fMain.数量表１８倍.Checked = False
                fMain.数量表１９倍.Checked = False
                fMain.数量表２０倍.Checked = False

                If fデータ.LV基本.Items(1).SubItems(21).Text = "0" Then
                    fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（等　倍）"
                    fMain.TB2数量表サイズ.ForeColor = Color.Black
                    fMain.数量表１０倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "1" Then
                    fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．１倍）"
                    fMain.TB2数量表サイズ.ForeColor = Color.Maroon
                    fMain.数量表１１倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "2" Then
                    fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．２倍）"
                    fMain.TB2数量表サイズ.ForeColor = Color.DarkGreen
                    fMain.数量表１２倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "3" Then
                    fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．３倍）"
                    fMain.TB2数量表サイズ.ForeColor = Color.Teal
                    fMain.数量表１３倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "4" Then
                    fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．４倍）"
                    fMain.TB2数量表サイズ.ForeColor = Color.DodgerBlue
                    fMain.数量表１４倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "5" Then
                    fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．５倍）"
                    fMain.TB2数量表サイズ.ForeColor = Color.Magenta
                    fMain.数量表１５倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "6" Then
                    fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．６倍）"
                    fMain.TB2数量表サイズ.ForeColor = Color.RoyalBlue
                    fMain.数量表１６倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "7" Then
                    fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．７倍）"
                    fMain.TB2数量表サイズ.ForeColor = Color.Navy
                    fMain.数量表１７倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "8" Then
                    fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．８倍）"
                    fMain.TB2数量表サイズ.ForeColor = Color.Blue
                    fMain.数量表１８倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "9" Then
                    fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．９倍）"
                    fMain.TB2数量表サイズ.ForeColor = Color.Indigo
                    fMain.数量表１９倍.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "10" Then
                    fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（２．０倍）"
                    fMain.TB2数量表サイズ.ForeColor = Color.DarkViolet
                    fMain.数量表２０倍.Checked = True
                End If
            End If

            ''ADD 2009.06.21 文字サイズ
            If fデータ.LV基本.Items(1).SubItems(22).Text = "8.0" Then
                fデータ.LV基本.Items(1).SubItems(22).Text = "0"
            Else
                ' All eleven font items are cleared first, so an unmatched code such as "6" leaves
                ' none checked and keeps the previous label.
                fMain.Dw5フォント.Checked = False
                fMain.Dw4フォント.Checked = False
                fMain.Dw3フォント.Checked = False
                fMain.Dw2フォント.Checked = False
                fMain.Dw1フォント.Checked = False
                fMain.等倍0フォント.Checked = False
                fMain.Up1フォント.Checked = False
                fMain.Up2フォント.Checked = False
                fMain.Up3フォント.Checked = False
                fMain.Up4フォント.Checked = False
                fMain.Up5フォント.Checked = False

                If fデータ.LV基本.Items(1).SubItems(22).Text = "-5" Then
                    fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（－５）"
                    fMain.TB2文字サイズ.ForeColor = Color.DarkViolet
                    fMain.Dw5フォント.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "-4" Then
                    fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（－４）"
                    fMain.TB2文字サイズ.ForeColor = Color.Indigo
                    fMain.Dw4フォント.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "-3" Then
                    fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（－３）"
                    fMain.TB2文字サイズ.ForeColor = Color.Blue
                    fMain.Dw3フォント.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "-2" Then
                    fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（－２）"
                    fMain.TB2文字サイズ.ForeColor = Color.Navy
                    fMain.Dw2フォント.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "-1" Then
                    fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（－１）"
                    fMain.TB2文字サイズ.ForeColor = Color.RoyalBlue
                    fMain.Dw1フォント.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "0" Then
                    fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（等倍０）"
                    fMain.TB2文字サイズ.ForeColor = Color.Black
                    fMain.等倍0フォント.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "1" Then
                    fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（＋１）"
                    fMain.TB2文字サイズ.ForeColor = Color.Maroon
                    fMain.Up1フォント.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "2" Then
                    fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（＋２）"
                    fMain.TB2文字サイズ.ForeColor = Color.DarkGreen
                    fMain.Up2フォント.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "3" Then
                    fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（＋３）"
                    fMain.TB2文字サイズ.ForeColor = Color.Teal
                    fMain.Up3フォント.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "4" Then
                    fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（＋４）"
                    fMain.TB2文字サイズ.ForeColor = Color.DodgerBlue
                    fMain.Up4フォント.Checked = True
                ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "5" Then
                    fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（＋５）"
                    fMain.TB2文字サイズ.ForeColor = Color.Magenta
                    fMain.Up5フォント.Checked = True
                End If
            End If

            ' Unlike the three settings above, the table-offset menu has no "8.0" special case,
            ' and its items are always cleared. It reads row 1 column 7, not the row 2 column 7
            ' used for the page count.
            fMain.数量表上３.Checked = False
            fMain.数量表上２.Checked = False
            fMain.数量表上１.Checked = False
            fMain.数量表移動０.Checked = False
            fMain.数量表下１.Checked = False
            fMain.数量表下２.Checked = False
            fMain.数量表下３.Checked = False
            fMain.数量表下４.Checked = False
            fMain.数量表下５.Checked = False
            ' The accepted range is asymmetric: "3" down to "-5", with positive values shown as
            ' upward moves (△) and negative values as downward moves (▼). For example, "-2" checks
            ' 数量表下２ and shows ▼２下移動.
            If fデータ.LV基本.Items(1).SubItems(7).Text = "3" Then ' データシート明細表
                fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（△３上移動）"
                fMain.TB2数量表上下移動.ForeColor = Color.Blue
                fMain.数量表上３.Checked = True

            ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "2" Then ' データシート明細表
                fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（△２上移動）"
                fMain.TB2数量表上下移動.ForeColor = Color.Navy
                fMain.数量表上２.Checked = True

            ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "1" Then ' データシート明細表
                fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（△１上移動）"
                fMain.TB2数量表上下移動.ForeColor = Color.RoyalBlue
                fMain.数量表上１.Checked = True

            ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "0" Then ' データシート明細表
                fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（０移動無し）"
                fMain.TB2数量表上下移動.ForeColor = Color.Black
                fMain.数量表移動０.Checked = True

            ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "-1" Then ' データシート明細表
                fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（▼１下移動）"
                fMain.TB2数量表上下移動.ForeColor = Color.Maroon
                fMain.数量表下１.Checked = True

            ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "-2" Then ' データシート明細表
                fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（▼２下移動）"
                fMain.TB2数量表上下移動.ForeColor = Color.DarkGreen
                fMain.数量表下２.Checked = True

            ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "-3" Then ' データシート明細表
                fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（▼３下移動）"
                fMain.TB2数量表上下移動.ForeColor = Color.Teal
                fMain.数量表下３.Checked = True

            ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "-4" Then ' データシート明細表
                fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（▼４下移動）"
                fMain.TB2数量表上下移動.ForeColor = Color.DodgerBlue
                fMain.数量表下４.Checked = True

            ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "-5" Then ' データシート明細表
                fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（▼５下移動）"
                fMain.TB2数量表上下移動.ForeColor = Color.Magenta
                fMain.数量表下５.Checked = True
            End If

            ' The letter in row 2 column 10 picks the drawing layout: "A" is 4 columns, "B" is 3,
            ' "C" is 2 and "D" is 1, always with 4 rows. Only the button label and colour change;
            ' no menu items are checked. Any other letter leaves the label as it was.
            If fデータ.LV基本.Items(2).SubItems(10).Text = "A" Then ' データシート明細表
                fMain.TB2作図列数.Text = "作図列数" & vbCrLf & "（４列ｘ４段）"
                fMain.TB2作図列数.ForeColor = Color.Black

            ElseIf fデータ.LV基本.Items(2).SubItems(10).Text = "B" Then ' データシート明細表
                fMain.TB2作図列数.Text = "作図列数" & vbCrLf & "（３列ｘ４段）"
                fMain.TB2作図列数.ForeColor = Color.Maroon

            ElseIf fデータ.LV基本.Items(2).SubItems(10).Text = "C" Then ' データシート明細表
                fMain.TB2作図列数.Text = "作図列数" & vbCrLf & "（２列ｘ４段）"
                fMain.TB2作図列数.ForeColor = Color.Green

            ElseIf fデータ.LV基本.Items(2).SubItems(10).Text = "D" Then ' データシート明細表
                fMain.TB2作図列数.Text = "作図列数" & vbCrLf & "（１列ｘ４段）"
                fMain.TB2作図列数.ForeColor = Color.Blue
            End If

            ' Of the panels this handler touches, only Panel1 is left visible. The longitudinal
            ' handler instead shows only Panel4.
            fデータ.Panel1.Visible = True ' 全体横断図
            fデータ.Panel3.Visible = False ' 中心線測点(No),追加距離
            fデータ.Panel4.Visible = False ' 縦断長
            fデータ.Panel6.Visible = False ' 開始別
        End If

    End Sub

    ''' <summary>
    ''' This handler mirrors the cross-section handler with the same duplicate-mode guard, but it
    ''' reads row 3 for the page position and drawing side.
    ''' </summary>
    Private Sub Cmnu縦断図_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmnu縦断図.Click

        If fデータ.LV基本.Items(1).SubItems(6).Text = "縦断図" Then
            MessageBox.Show("すでに縦断図が表示されています", "HS切削＆オーバーレイ", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            fデータ.LV基本.Items(1).SubItems(6).Text = "縦断図"
            fデータ.LV基本.Items(0).SubItems(8).Text = "50"

            '再作図ボタン、読込反映ボタンを有効にする
            fMain.TB1DXF.Enabled = True
            fMain.TB1HOCAD.Enabled = True

            ' 縦断図左右選択
            fMain.TB2番号.Visible = True
            fMain.TB2L図面数.Visible = True
            fMain.TB2L図面数1.Visible = True
            fMain.TB2番号.Enabled = True
            fMain.TB2L図面数.Enabled = True
            fMain.TB2L図面数1.Enabled = True
            ' The page count and current number come from row 3 columns 6 and 7, which keeps them
            ' separate from the cross-section position held in row 2.
            fMain.TB2L図面数.Text = fデータ.LV基本.Items(3).SubItems(6).Text

            fMain.TB2番号.Text = fデータ.LV基本.Items(3).SubItems(7).Text

            ' 縦断図コンボボックスを表示する
            fMain.GBox縦断1.Visible = True

            ' Row 3 column 12 is also copied into fMain.TBoxDL just after these buttons are
            ' enabled. Nothing in this handler writes it back.
            fMain.TB2最前へ.Enabled = True
            fMain.TB2前へ.Enabled = True
            fMain.TB2次へ.Enabled = True
            fMain.TB2最終へ.Enabled = True
            fMain.TB2縮小.Enabled = True
            fMain.TB2拡大.Enabled = True
            fMain.TB2ズーム.Enabled = True

            ' add 2012.03.01
            fMain.TBoxDL.Text = fデータ.LV基本.Items(3).SubItems(12).Text

            ' メインフォームのラジオボタンを表示
            If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
                ' Row 3 column 10 holds a code from "1" to "4" that selects the L, LC, R or RC
                ' radio button. Any other value checks none of them here and leaves the earlier
                ' selection in place.
                fMain.RBtnL.Checked = True
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
                fMain.RBtnLC.Checked = True
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
                fMain.RBtnR.Checked = True
            ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
                fMain.RBtnRC.Checked = True
            End If
            ' RBtnRC is shown only when row 1 column 18 is "2". Its visibility is set after the
            ' selection above, so hiding it does not change which radio button is checked.
            If fデータ.LV基本.Items(1).SubItems(18).Text = "2" Then ' 右左
                fMain.RBtnRC.Visible = True

            Else
                fMain.RBtnRC.Visible = False
            End If

            ' ツールバー非表示
            fMain.ToolStripSeparator28.Visible = False
            ' The cross-section-only toolbar items are hidden, but their check marks and labels
            ' stay as they were. Switching back to cross-section sets them again from the list
            ' view.
            fMain.TB2表題サイズ.Visible = False
            fMain.ToolStripSeparator29.Visible = False
            fMain.TB2数量表サイズ.Visible = False
            fMain.ToolStripSeparator30.Visible = False
            fMain.TB2数量表上下移動.Visible = False
            fMain.ToolStripSeparator31.Visible = False
            fMain.TB2文字サイズ.Visible = False
            fMain.ToolStripSeparator32.Visible = False
            fMain.TB2作図列数.Visible = False

            ' 表示対象のパネル以外を非表示
            fデータ.Panel1.Visible = False ' 全体横断図
            ' Panel3 and Panel6 are hidden by both handlers, so neither mode ever shows them.
            fデータ.Panel3.Visible = False
            fデータ.Panel4.Visible = True
            fデータ.Panel6.Visible = False

        End If

    End Sub

#End Region ' メニュー選択 Menu Choice 1

End Class
