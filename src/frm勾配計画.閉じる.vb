' Closes the gradient-planning form and puts the main window and the data form back into the state
' they use for the cross-section view. A single click handler does all of it. It writes a few
' fixed values into the shared list view LV基本 on fデータ and re-enables and shows the page, zoom and
' size controls on fMain. It then reads LV基本 cells back to set each size or position menu's check
' mark, label text and colour. The data form's cells are the single source the main form's toolbar
' state is rebuilt from, so they must hold their final values before the matching block reads
' them.
Imports VB = Microsoft.VisualBasic


Partial Public Class frm勾配計画
    Inherits System.Windows.Forms.Form

#Region "処理ボタン"

    ''処理ボタン「確認（中断）：btn閉じる_Click」 イベント------------------------------------
    Private Sub btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click

        ' Close is called first, but the rest of this handler still runs after it returns, so
        ' every later statement acts on fデータ and fMain rather than on this form.
        Me.Close()                             '現在のフォームを閉じます
        ' Row 1, column 6 of LV基本 is set to a fixed text, and row 0, column 8 to "50". LV基本 must
        ' already have at least three rows with enough subitems for every index used in this
        ' handler, or an indexing exception is raised.
        fデータ.LV基本.Items(1).SubItems(6).Text = "横断図"
        fデータ.LV基本.Items(0).SubItems(8).Text = "50"               'ＬＶ基本 ADD
        ' Re-enables the export buttons on the main toolbar and makes the page number and page
        ' count boxes visible and usable again.
        fMain.TB1DXF.Enabled = True                   ' (1) ＤＸＦボタン
        fMain.TB1HOCAD.Enabled = True               ' (1) ＨＯ－ＣＡＤボタン
        fMain.TB2番号.Visible = True                 ' (2) ページ番号ボックス
        fMain.TB2L図面数.Visible = True               ' (2) 総ページ数ボックス
        fMain.TB2L図面数1.Visible = True   '(2)総ページ数ラベル
        fMain.TB2番号.Enabled = True
        fMain.TB2L図面数.Enabled = True
        fMain.TB2L図面数1.Enabled = True
        ' The page count and the current page number are copied as text from row 2, columns 7 and
        ' 8, overwriting whatever the boxes showed before.
        fMain.TB2L図面数.Text = fデータ.LV基本.Items(2).SubItems(7).Text          ' (2) 総ページ数ボックス
        fMain.TB2番号.Text = fデータ.LV基本.Items(2).SubItems(8).Text               ' (2) ページ番号ボックス
        ' Hides the GBox縦断1 group and re-enables the page navigation and zoom buttons on the
        ' second toolbar.
        fMain.GBox縦断1.Visible = False
        fMain.TB2最前へ.Enabled = True                       '(2)「最前へボタン」
        fMain.TB2前へ.Enabled = True                        '(2)「前へボタン」
        fMain.TB2次へ.Enabled = True                        '(2)「次へボタン」
        fMain.TB2最終へ.Enabled = True                       '(2)「最終へボタン」
        fMain.TB2縮小.Enabled = True                        '(2)「縮小ボタン」
        fMain.TB2拡大.Enabled = True                        '(2)「拡大ボタン」
        fMain.TB2ズーム.Enabled = True                  '(2)「ズームボタン」
        ' Shows the separators and the four size or position drop-down buttons that the blocks
        ' below relabel, plus the column-count button.
        fMain.ToolStripSeparator28.Visible = True        '追加(2)2012/11/01
        fMain.TB2表題サイズ.Visible = True               ' ccc 2012.10.30 追加
        fMain.ToolStripSeparator29.Visible = True            '追加(2)2012/11/01
        fMain.TB2数量表サイズ.Visible = True             ' ccc 2012.10.30 追加
        fMain.ToolStripSeparator30.Visible = True        '追加(2)2012/11/01
        fMain.TB2数量表上下移動.Visible = True          ' ccc 2012.10.30 追加
        fMain.ToolStripSeparator31.Visible = True            '追加(2)2012/11/01
        fMain.TB2文字サイズ.Visible = True              ' ccc 2012.10.30 追加
        fMain.ToolStripSeparator32.Visible = True        '追加(2)2012/11/01
        fMain.TB2作図列数.Visible = True                'Added 2014/01/23(2)

        ''｢表題サイズ｣
        If fデータ.LV基本.Items(1).SubItems(20).Text = "8.0" Then
            ' The exact text "8.0" in row 1, column 20 is replaced by "0" and nothing else happens
            ' for this group in this pass. The menu checks and the button label keep their
            ' previous state until the handler runs again with "0".
            fデータ.LV基本.Items(1).SubItems(20).Text = "0"                 ' (2) 初期化
        Else
            ' All eleven title-size menu items are unchecked first so that at most one is checked
            ' after the chain below. If the value matches none of "0" to "10", all stay unchecked
            ' and the button label keeps its old text and colour.
            fMain.表題１０倍.Checked = False         '(2)
            fMain.表題１１倍.Checked = False     '(2)
            fMain.表題１２倍.Checked = False     '(2)
            fMain.表題１３倍.Checked = False   '(2)
            fMain.表題１４倍.Checked = False      '(2)
            fMain.表題１５倍.Checked = False     '(2)
            fMain.表題１６倍.Checked = False     '(2)
            fMain.表題１７倍.Checked = False   '(2)
            fMain.表題１８倍.Checked = False      '(2)
            fMain.表題１９倍.Checked = False    '(2012/11/08)
            fMain.表題２０倍.Checked = False    '(2012/11/08)
            ' Value n selects a scale of 1.n times, and "10" selects 2.0. For example, "3" gives
            ' the label text "（１．３倍）", teal text and a check on 表題１３倍. The comparison is on exact
            ' strings, so "03" or " 3" matches nothing.
            If fデータ.LV基本.Items(1).SubItems(20).Text = "0" Then
                fMain.TB2表題サイズ.Text = "表題サイズ" & Chr(13) & Chr(10) & "（等　倍）"        ' ccc 2012.10.30 追加
                fMain.TB2表題サイズ.ForeColor = Color.Black
                fMain.表題１０倍.Checked = True         '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "1" Then
                fMain.TB2表題サイズ.Text = "表題サイズ" & Chr(13) & Chr(10) & "（１．１倍）"        ' ccc 2012.10.30 追加
                fMain.TB2表題サイズ.ForeColor = Color.Maroon
                fMain.表題１１倍.Checked = True       '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "2" Then
                fMain.TB2表題サイズ.Text = "表題サイズ" & Chr(13) & Chr(10) & "（１．２倍）"        ' ccc 2012.10.30 追加
                fMain.TB2表題サイズ.ForeColor = Color.DarkGreen
                fMain.表題１２倍.Checked = True    '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "3" Then
                fMain.TB2表題サイズ.Text = "表題サイズ" & Chr(13) & Chr(10) & "（１．３倍）"        ' ccc 2012.10.30 追加
                fMain.TB2表題サイズ.ForeColor = Color.Teal
                fMain.表題１３倍.Checked = True    '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "4" Then
                fMain.TB2表題サイズ.Text = "表題サイズ" & Chr(13) & Chr(10) & "（１．４倍）"        ' ccc 2012.10.30 追加
                fMain.TB2表題サイズ.ForeColor = Color.DodgerBlue
                fMain.表題１４倍.Checked = True    '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "5" Then
                fMain.TB2表題サイズ.Text = "表題サイズ" & Chr(13) & Chr(10) & "（１．５倍）"        ' ccc 2012.10.30 追加
                fMain.TB2表題サイズ.ForeColor = Color.Magenta
                fMain.表題１５倍.Checked = True     '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "6" Then
                fMain.TB2表題サイズ.Text = "表題サイズ" & Chr(13) & Chr(10) & "（１．６倍）"        ' ccc 2012.10.30 追加
                fMain.TB2表題サイズ.ForeColor = Color.RoyalBlue
                fMain.表題１６倍.Checked = True     '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "7" Then
                fMain.TB2表題サイズ.Text = "表題サイズ" & Chr(13) & Chr(10) & "（１．７倍）"        ' ccc 2012.10.30 追加
                fMain.TB2表題サイズ.ForeColor = Color.Navy
                fMain.表題１７倍.Checked = True     '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "8" Then
                fMain.TB2表題サイズ.Text = "表題サイズ" & Chr(13) & Chr(10) & "（１．８倍）"        ' ccc 2012.10.30 追加
                fMain.TB2表題サイズ.ForeColor = Color.Blue
                fMain.表題１８倍.Checked = True     '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "9" Then         '(2012/08/14)
                fMain.TB2表題サイズ.Text = "表題サイズ" & Chr(13) & Chr(10) & "（１．９倍）"          '(2012/08/14)
                fMain.TB2表題サイズ.ForeColor = Color.Indigo          '(2012/08/14)
                fMain.表題１９倍.Checked = True       '(2012/08/14)
            ElseIf fデータ.LV基本.Items(1).SubItems(20).Text = "10" Then        'Added 2014/01/23(2)
                fMain.TB2表題サイズ.Text = "表題サイズ" & Chr(13) & Chr(10) & "（２．０倍）"
                fMain.TB2表題サイズ.ForeColor = Color.DarkViolet
                fMain.表題２０倍.Checked = True
                End If
            End If
        ''｢表題サイズ｣

        ''｢数量表サイズ｣
        If fデータ.LV基本.Items(1).SubItems(21).Text = "8.0" Then
            ' Same rule as the title block, applied to row 1, column 21: exactly "8.0" is reset to
            ' "0" and the menu and label for this group are left untouched in this pass.
            fデータ.LV基本.Items(1).SubItems(21).Text = "0"                 ' (2) 初期化
        Else
            ' Clears all eleven table-size menu items, so the chain below leaves at most one
            ' checked. An unmatched value leaves them all clear and the label unchanged.
            fMain.数量表１０倍.Checked = False         '(2)
            fMain.数量表１１倍.Checked = False     '(2)
            fMain.数量表１２倍.Checked = False     '(2)
            fMain.数量表１３倍.Checked = False   '(2)
            fMain.数量表１４倍.Checked = False      '(2)
            fMain.数量表１５倍.Checked = False     '(2)
            fMain.数量表１６倍.Checked = False     '(2)
            fMain.数量表１７倍.Checked = False   '(2)
            fMain.数量表１８倍.Checked = False      '(2)
            fMain.数量表１９倍.Checked = False      '(2012/11/08)
            fMain.数量表２０倍.Checked = False    '(2012/11/08)
            ' The mapping is the same as for the title size, with the label prefixed 断面表サイズ. For
            ' example, "10" gives "（２．０倍）" in dark violet and a check on 数量表２０倍, and "0" gives
            ' black text with 数量表１０倍 checked.
            If fデータ.LV基本.Items(1).SubItems(21).Text = "0" Then
                fMain.TB2数量表サイズ.Text = "断面表サイズ" & Chr(13) & Chr(10) & "（等　倍）"        ' ccc 2012.10.30 追加
                fMain.TB2数量表サイズ.ForeColor = Color.Black
                fMain.数量表１０倍.Checked = True         '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "1" Then
                fMain.TB2数量表サイズ.Text = "断面表サイズ" & Chr(13) & Chr(10) & "（１．１倍）"        ' ccc 2012.10.30 追加
                fMain.TB2数量表サイズ.ForeColor = Color.Maroon
                fMain.数量表１１倍.Checked = True       '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "2" Then
                fMain.TB2数量表サイズ.Text = "断面表サイズ" & Chr(13) & Chr(10) & "（１．２倍）"        ' ccc 2012.10.30 追加
                fMain.TB2数量表サイズ.ForeColor = Color.DarkGreen
                fMain.数量表１２倍.Checked = True    '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "3" Then
                fMain.TB2数量表サイズ.Text = "断面表サイズ" & Chr(13) & Chr(10) & "（１．３倍）"        ' ccc 2012.10.30 追加
                fMain.TB2数量表サイズ.ForeColor = Color.Teal
                fMain.数量表１３倍.Checked = True    '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "4" Then
                fMain.TB2数量表サイズ.Text = "断面表サイズ" & Chr(13) & Chr(10) & "（１．４倍）"        ' ccc 2012.10.30 追加
                fMain.TB2数量表サイズ.ForeColor = Color.DodgerBlue
                fMain.数量表１４倍.Checked = True    '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "5" Then
                fMain.TB2数量表サイズ.Text = "断面表サイズ" & Chr(13) & Chr(10) & "（１．５倍）"        ' ccc 2012.10.30 追加
                fMain.TB2数量表サイズ.ForeColor = Color.Magenta
                fMain.数量表１５倍.Checked = True     '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "6" Then
                fMain.TB2数量表サイズ.Text = "断面表サイズ" & Chr(13) & Chr(10) & "（１．６倍）"        ' ccc 2012.10.30 追加
                fMain.TB2数量表サイズ.ForeColor = Color.RoyalBlue
                fMain.数量表１６倍.Checked = True     '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "7" Then
                fMain.TB2数量表サイズ.Text = "断面表サイズ" & Chr(13) & Chr(10) & "（１．７倍）"        ' ccc 2012.10.30 追加
                fMain.TB2数量表サイズ.ForeColor = Color.Navy
                fMain.数量表１７倍.Checked = True     '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "8" Then
                fMain.TB2数量表サイズ.Text = "断面表サイズ" & Chr(13) & Chr(10) & "（１．８倍）"        ' ccc 2012.10.30 追加
                fMain.TB2数量表サイズ.ForeColor = Color.Blue
                fMain.数量表１８倍.Checked = True     '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "9" Then         '(2012/11/08)
                fMain.TB2数量表サイズ.Text = "断面表サイズ" & Chr(13) & Chr(10) & "（１．９倍）"          '(2012/11/08)
                fMain.TB2数量表サイズ.ForeColor = Color.Indigo          '(2012/11/08)
                fMain.数量表１９倍.Checked = True       '(2012/11/08)
            ElseIf fデータ.LV基本.Items(1).SubItems(21).Text = "10" Then        'Added 2014/01/23(2)
                fMain.TB2数量表サイズ.Text = "断面表サイズ" & Chr(13) & Chr(10) & "（２．０倍）"
                fMain.TB2数量表サイズ.ForeColor = Color.DarkViolet
                fMain.数量表２０倍.Checked = True
                End If
            End If
        ''｢数量表サイズ｣

        ''｢文字サイズ｣
        If fデータ.LV基本.Items(1).SubItems(22).Text = "8.0" Then
            ' Row 1, column 22 follows the same rule: exactly "8.0" becomes "0", and the font menu
            ' and label are left as they were.
            fデータ.LV基本.Items(1).SubItems(22).Text = "0"                 ' (2) 初期化
        Else
            ' Unchecks all eleven font-offset items, from Dw5 through 等倍0 to Up5, before one of
            ' them is checked again.
            fMain.Dw5フォント.Checked = False      '(2)
            fMain.Dw4フォント.Checked = False     '(2)
            fMain.Dw3フォント.Checked = False     '(2)
            fMain.Dw2フォント.Checked = False   '(2)
            fMain.Dw1フォント.Checked = False      '(2)
            fMain.等倍0フォント.Checked = False     '(2)
            fMain.Up1フォント.Checked = False     '(2)
            fMain.Up2フォント.Checked = False   '(2)
            fMain.Up3フォント.Checked = False      '(2)
            fMain.Up4フォント.Checked = False   '(2)
            fMain.Up5フォント.Checked = False      '(2)
            ' The stored text is a signed offset from "-5" to "5". For example, "-2" gives "（－２）"
            ' in navy and checks Dw2フォント, and "0" checks 等倍0フォント. A leading "+" sign or any other
            ' text matches no branch, so all font items stay unchecked.
            If fデータ.LV基本.Items(1).SubItems(22).Text = "-5" Then
                fMain.TB2文字サイズ.Text = "文字サイズ" & Chr(13) & Chr(10) & "（－５）"        ' ccc 2012.10.30 追加
                fMain.TB2文字サイズ.ForeColor = Color.DarkViolet
                fMain.Dw5フォント.Checked = True   '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "-4" Then
                fMain.TB2文字サイズ.Text = "文字サイズ" & Chr(13) & Chr(10) & "（－４）"        ' ccc 2012.10.30 追加
                fMain.TB2文字サイズ.ForeColor = Color.Indigo
                fMain.Dw4フォント.Checked = True  '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "-3" Then
                fMain.TB2文字サイズ.Text = "文字サイズ" & Chr(13) & Chr(10) & "（－３）"        ' ccc 2012.10.30 追加
                fMain.TB2文字サイズ.ForeColor = Color.Blue
                fMain.Dw3フォント.Checked = True  '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "-2" Then
                fMain.TB2文字サイズ.Text = "文字サイズ" & Chr(13) & Chr(10) & "（－２）"        ' ccc 2012.10.30 追加
                fMain.TB2文字サイズ.ForeColor = Color.Navy
                fMain.Dw2フォント.Checked = True   '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "-1" Then
                fMain.TB2文字サイズ.Text = "文字サイズ" & Chr(13) & Chr(10) & "（－１）"        ' ccc 2012.10.30 追加
                fMain.TB2文字サイズ.ForeColor = Color.RoyalBlue
                fMain.Dw1フォント.Checked = True  '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "0" Then
                fMain.TB2文字サイズ.Text = "文字サイズ" & Chr(13) & Chr(10) & "（等倍０）"        ' ccc 2012.10.30 追加
                fMain.TB2文字サイズ.ForeColor = Color.Black
                fMain.等倍0フォント.Checked = True  '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "1" Then
                fMain.TB2文字サイズ.Text = "文字サイズ" & Chr(13) & Chr(10) & "（＋１）"        ' ccc 2012.10.30 追加
                fMain.TB2文字サイズ.ForeColor = Color.Maroon
                fMain.Up1フォント.Checked = True   '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "2" Then
                fMain.TB2文字サイズ.Text = "文字サイズ" & Chr(13) & Chr(10) & "（＋２）"        ' ccc 2012.10.30 追加
                fMain.TB2文字サイズ.ForeColor = Color.DarkGreen
                fMain.Up2フォント.Checked = True   '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "3" Then
                fMain.TB2文字サイズ.Text = "文字サイズ" & Chr(13) & Chr(10) & "（＋３）"        ' ccc 2012.10.30 追加
                fMain.TB2文字サイズ.ForeColor = Color.Teal
                fMain.Up3フォント.Checked = True   '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "4" Then
                fMain.TB2文字サイズ.Text = "文字サイズ" & Chr(13) & Chr(10) & "（＋４）"        ' ccc 2012.10.30 追加
                fMain.TB2文字サイズ.ForeColor = Color.DodgerBlue
                fMain.Up4フォント.Checked = True   '(2)
            ElseIf fデータ.LV基本.Items(1).SubItems(22).Text = "5" Then
                fMain.TB2文字サイズ.Text = "文字サイズ" & Chr(13) & Chr(10) & "（＋５）"        ' ccc 2012.10.30 追加
                fMain.TB2文字サイズ.ForeColor = Color.Magenta
                fMain.Up5フォント.Checked = True   '(2)
                End If
            End If
        ''｢文字サイズ｣


        fMain.数量表上３.Checked = False   '(2)
        ' Together with the line above, all nine table-position items are cleared every time. This
        ' group has no "8.0" reset test, so the position menu is always rebuilt from the current
        ' cell.
        fMain.数量表上２.Checked = False   '(2)
        fMain.数量表上１.Checked = False   '(2)
        fMain.数量表移動０.Checked = False  '(2)
        fMain.数量表下１.Checked = False    '(2)
        fMain.数量表下２.Checked = False   '(2)
        fMain.数量表下３.Checked = False   '(2)
        fMain.数量表下４.Checked = False   '(2)
        fMain.数量表下５.Checked = False    '(2)

        ''｢数量表移動｣
        If fデータ.LV基本.Items(1).SubItems(7).Text = "3" Then          '(2)
            ' Row 1, column 7 holds the vertical shift of the table: "3" to "1" move it up, "0"
            ' means no move, and "-1" to "-5" move it down. For example, "-4" gives "（▼４下移動）" in
            ' dodger blue and checks 数量表下４. A value outside "3" to "-5" leaves the label text and
            ' colour unchanged with nothing checked.
            fMain.TB2数量表上下移動.Text = "断面表移動" & Chr(13) & Chr(10) & "（△３上移動）"        ' ccc 2012.10.30 追加
            fMain.TB2数量表上下移動.ForeColor = Color.Blue
            fMain.数量表上３.Checked = True
        ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "2" Then          '(2)
            fMain.TB2数量表上下移動.Text = "断面表移動" & Chr(13) & Chr(10) & "（△２上移動）"        ' ccc 2012.10.30 追加
            fMain.TB2数量表上下移動.ForeColor = Color.Navy
            fMain.数量表上２.Checked = True
        ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "1" Then          '(2)
            fMain.TB2数量表上下移動.Text = "断面表移動" & Chr(13) & Chr(10) & "（△１上移動）"        ' ccc 2012.10.30 追加
            fMain.TB2数量表上下移動.ForeColor = Color.RoyalBlue
            fMain.数量表上１.Checked = True
        ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "0" Then          '(2)
            fMain.TB2数量表上下移動.Text = "断面表移動" & Chr(13) & Chr(10) & "（０移動無し）"        ' ccc 2012.10.30 追加
            fMain.TB2数量表上下移動.ForeColor = Color.Black
            fMain.数量表移動０.Checked = True
        ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "-1" Then          '(2)
            fMain.TB2数量表上下移動.Text = "断面表移動" & Chr(13) & Chr(10) & "（▼１下移動）"        ' ccc 2012.10.30 追加
            fMain.TB2数量表上下移動.ForeColor = Color.Maroon
            fMain.数量表下１.Checked = True
        ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "-2" Then          '(2)
            fMain.TB2数量表上下移動.Text = "断面表移動" & Chr(13) & Chr(10) & "（▼２下移動）"        ' ccc 2012.10.30 追加
            fMain.TB2数量表上下移動.ForeColor = Color.DarkGreen
            fMain.数量表下２.Checked = True
        ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "-3" Then          '(2)
            fMain.TB2数量表上下移動.Text = "断面表移動" & Chr(13) & Chr(10) & "（▼３下移動）"        ' ccc 2012.10.30 追加
            fMain.TB2数量表上下移動.ForeColor = Color.Teal
            fMain.数量表下３.Checked = True
        ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "-4" Then          '(2)
            fMain.TB2数量表上下移動.Text = "断面表移動" & Chr(13) & Chr(10) & "（▼４下移動）"        ' ccc 2012.10.30 追加
            fMain.TB2数量表上下移動.ForeColor = Color.DodgerBlue
            fMain.数量表下４.Checked = True
        ElseIf fデータ.LV基本.Items(1).SubItems(7).Text = "-5" Then         '(2)
            fMain.TB2数量表上下移動.Text = "断面表移動" & Chr(13) & Chr(10) & "（▼５下移動）"      ' ccc 2012.10.30 追加
            fMain.TB2数量表上下移動.ForeColor = Color.Magenta
            fMain.数量表下５.Checked = True
            End If
         ''｢数量表移動｣

        ''｢作図列数｣
        If fデータ.LV基本.Items(2).SubItems(10).Text = "A" Then
            ' Row 2, column 10 holds a letter code for the drawing layout: "A" to "D" give 4, 3, 2
            ' and 1 columns, each with four rows. Only the button's text and colour change here;
            ' no menu check is set. Any other letter leaves the previous label in place.
            fMain.TB2作図列数.Text = "作図列数" & Chr(13) & Chr(10) & "（４列ｘ４段）"        ' ccc 2012.10.30 追加
            fMain.TB2作図列数.ForeColor = Color.Black
        ElseIf fデータ.LV基本.Items(2).SubItems(10).Text = "B" Then
            fMain.TB2作図列数.Text = "作図列数" & Chr(13) & Chr(10) & "（３列ｘ４段）"        ' ccc 2012.10.30 追加
            fMain.TB2作図列数.ForeColor = Color.Maroon
        ElseIf fデータ.LV基本.Items(2).SubItems(10).Text = "C" Then
            fMain.TB2作図列数.Text = "作図列数" & Chr(13) & Chr(10) & "（２列ｘ４段）"        ' ccc 2012.10.30 追加
            fMain.TB2作図列数.ForeColor = Color.Green
        ElseIf fデータ.LV基本.Items(2).SubItems(10).Text = "D" Then
            fMain.TB2作図列数.Text = "作図列数" & Chr(13) & Chr(10) & "（１列ｘ４段）"          ' ccc 2012.10.30 追加
            fMain.TB2作図列数.ForeColor = Color.Blue
            End If
        ''｢作図列数｣
        fデータ.Panel1.Visible = True   '(2)2014/02/24
        ' Leaves Panel1 as the only one of the four panels touched here that is visible on the
        ' data form, hiding Panel3, Panel4 and Panel6.
        fデータ.Panel3.Visible = False   '(2)
        fデータ.Panel4.Visible = False   '(2)
        fデータ.Panel6.Visible = False   '(2)
    End Sub
    ''処理ボタン「確認（中断）：btn閉じる_Click」 イベント------------------------------------

#End Region
End Class
