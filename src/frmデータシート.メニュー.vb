' Menu and mouse handlers for the data-sheet form, which stores its settings as text in the cells
' of the LV基本 list view. Load publishes the form through Module1.fデータ, and every handler reaches
' the list view and panels through that shared reference, so Load must run before any handler
' fires. Left-clicks on the four panels toggle a pair of scale cells in item 3 between "1.0" and a
' value derived from the form height, then redisplay the clicked panel. The two menu commands show
' Panel1 alone, write the drawing type into item 1 and open a modal dialog. Before its dialog
' opens, the cross-section command reads size, shift and layout codes from items 1 and 2 and
' mirrors them onto the toolbar labels, colours and check items of Module1.fMain.
Partial Public Class frmデータシート
    Inherits System.Windows.Forms.Form

    Dim n As Integer
    Dim A As Integer

    ''' <summary>
    ''' WithEvents lets the Handles clauses on the MouseDown handlers below attach to these four
    ''' panels, and assigning a new panel object to a field moves the handler to the new object.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel


    ''' <summary>
    ''' Stores this instance in Module1.fデータ before anything else. The handlers below act through
    ''' that shared reference rather than Me, so they work on whichever data form was loaded last.
    ''' </summary>
    Private Sub frmデータシート_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fMain As New frmMain
        Module1.fデータ = Me

        ' Each load overwrites these four cells of items 1 and 2 with "1", so values they held
        ' earlier are replaced. LV基本 must already hold at least three items with enough subitems,
        ' or the indexer throws ArgumentOutOfRangeException.
        Me.LV基本.Items(1).SubItems(14).Text = "1"
        Me.LV基本.Items(1).SubItems(15).Text = "1"
        Me.LV基本.Items(2).SubItems(9).Text = "1"
        Me.LV基本.Items(2).SubItems(13).Text = "1"
    End Sub

    ''' <summary>
    ''' Toggles the scale pair in item 3, subitems 4 and 5. Exactly "1.0" becomes height/2600
    ''' rounded to three places, and any other text goes back to "1.0". Example: a form 1300 pixels
    ''' high gives 1/(2600/1300) = 0.5, stored as "0.5"; the next click sees "0.5" and restores
    ''' "1.0".
    ''' </summary>
    Private Sub Panel1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown
        Dim 高さ As Double
        Dim 幅 As Double = Module1.fデータ.Width
        高さ = Module1.fデータ.Height

        ' A right click does nothing here; only other buttons change the cells.
        If e.Button <> MouseButtons.Right Then
            ' The test compares text, not numbers. At a form height of exactly 2600, CStr writes
            ' the factor as "1", which does not equal "1.0", so the following click takes the Else
            ' branch and writes "1.0". The toggle still alternates.
            If Module1.fデータ.LV基本.Items(3).SubItems(4).Text = "1.0" Then
                Module1.fデータ.LV基本.Items(3).SubItems(4).Text = CStr(Math.Round(1 / (2600 / 高さ), 3))
                Module1.fデータ.LV基本.Items(3).SubItems(5).Text = CStr(Math.Round(1 / (2600 / 高さ), 3))
            Else
                Module1.fデータ.LV基本.Items(3).SubItems(4).Text = "1.0"
                Module1.fデータ.LV基本.Items(3).SubItems(5).Text = "1.0"
            End If
            ' Hiding and then showing the panel makes it lay out and repaint at once with the
            ' cells just written.
            Module1.fデータ.Panel1.Visible = False
            Module1.fデータ.Panel1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as Panel1, but with divisor 1300, which doubles the factor for the same height.
    ''' A 1300-pixel form gives 1/(1300/1300) = 1, written as "1", so the next click restores "1.0".
    ''' </summary>
    Private Sub Panel3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseDown
        Dim 高さ As Double
        Dim 幅 As Double = Module1.fデータ.Width
        高さ = Module1.fデータ.Height

        ' Right clicks are ignored, as on Panel1.
        If e.Button <> MouseButtons.Right Then
            If Module1.fデータ.LV基本.Items(3).SubItems(4).Text = "1.0" Then
                Module1.fデータ.LV基本.Items(3).SubItems(4).Text = CStr(Math.Round(1 / (1300 / 高さ), 3))
                Module1.fデータ.LV基本.Items(3).SubItems(5).Text = CStr(Math.Round(1 / (1300 / 高さ), 3))
            Else
                Module1.fデータ.LV基本.Items(3).SubItems(4).Text = "1.0"
                Module1.fデータ.LV基本.Items(3).SubItems(5).Text = "1.0"
            End If
            ' Redisplays Panel3 itself, not the panel that other handlers refresh.
            Module1.fデータ.Panel3.Visible = False
            Module1.fデータ.Panel3.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same divisor as Panel1, 2600, so both panels write identical factors for the same height.
    ''' They differ only in which panel is redisplayed.
    ''' </summary>
    Private Sub Panel4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel4.MouseDown
        Dim 高さ As Double
        Dim 幅 As Double = Module1.fデータ.Width
        高さ = Module1.fデータ.Height

        If e.Button <> MouseButtons.Right Then
            If Module1.fデータ.LV基本.Items(3).SubItems(4).Text = "1.0" Then
                Module1.fデータ.LV基本.Items(3).SubItems(4).Text = CStr(Math.Round(1 / (2600 / 高さ), 3))
                Module1.fデータ.LV基本.Items(3).SubItems(5).Text = CStr(Math.Round(1 / (2600 / 高さ), 3))
            Else
                Module1.fデータ.LV基本.Items(3).SubItems(4).Text = "1.0"
                Module1.fデータ.LV基本.Items(3).SubItems(5).Text = "1.0"
            End If
            ' Redisplays Panel4 so it repaints with the new scale cells.
            Module1.fデータ.Panel4.Visible = False
            Module1.fデータ.Panel4.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same toggle with divisor 2000. A 1000-pixel form gives 0.5, and a 750-pixel form gives
    ''' 1/(2000/750) = 0.375.
    ''' </summary>
    Private Sub Panel6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel6.MouseDown
        Dim 高さ As Double
        Dim 幅 As Double = Module1.fデータ.Width
        高さ = Module1.fデータ.Height

        If e.Button <> MouseButtons.Right Then
            If Module1.fデータ.LV基本.Items(3).SubItems(4).Text = "1.0" Then
                Module1.fデータ.LV基本.Items(3).SubItems(4).Text = CStr(Math.Round(1 / (2000 / 高さ), 3))
                Module1.fデータ.LV基本.Items(3).SubItems(5).Text = CStr(Math.Round(1 / (2000 / 高さ), 3))
            Else
                Module1.fデータ.LV基本.Items(3).SubItems(4).Text = "1.0"
                Module1.fデータ.LV基本.Items(3).SubItems(5).Text = "1.0"
            End If
            ' Redisplays Panel6 after its cells change, as the other panel handlers do for their
            ' own panels.
            Module1.fデータ.Panel6.Visible = False
            Module1.fデータ.Panel6.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Makes Panel1 the only visible panel and marks item 1, subitem 6 as "横断図" before opening the
    ''' input form modally. Code after ShowDialog runs only once that dialog closes.
    ''' </summary>
    Private Sub Cmnuデータ入力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmnuデータ入力.Click
        Dim fデータ入力 As New frmデータ入力

        Panel1.Visible = True
        Panel3.Visible = False
        Panel4.Visible = False
        Panel6.Visible = False
        Module1.fデータ.LV基本.Items(1).SubItems(6).Text = "横断図"
        fデータ入力.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released
        ' explicitly here.
        fデータ入力.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the main form's toolbar state for cross-section planning from the codes held in LV基本,
    ''' then opens frm横断計画 modally. Each block below reads one cell and updates one label, its
    ''' colour and, where present, one group of check items.
    ''' </summary>
    Private Sub Cmnu横断計画_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmnu横断計画.Click
        Dim f横断計画 As New frm横断計画
        Module1.fデータ.LV基本.Items(1).SubItems(6).Text = "横断図"
        ' Writes "50" into item 0, subitem 8 on every call, replacing any earlier value.
        Module1.fデータ.LV基本.Items(0).SubItems(8).Text = "50"

        ' This handler only turns these toolbar items on or shows them. GBox縦断1 is the one control
        ' it hides.
        Module1.fMain.TB1DXF.Enabled = True
        Module1.fMain.TB1HOCAD.Enabled = True
        Module1.fMain.TB2番号.Visible = True
        Module1.fMain.TB2L図面数.Visible = True
        Module1.fMain.TB2L図面数1.Visible = True
        Module1.fMain.TB2番号.Enabled = True
        Module1.fMain.TB2L図面数.Enabled = True
        Module1.fMain.TB2L図面数1.Enabled = True
        ' Copies the page-count and number text from item 2 into the toolbar boxes as is, with no
        ' parsing or validation.
        Module1.fMain.TB2L図面数.Text = Module1.fデータ.LV基本.Items(2).SubItems(7).Text
        Module1.fMain.TB2番号.Text = Module1.fデータ.LV基本.Items(2).SubItems(8).Text
        Module1.fMain.GBox縦断1.Visible = False
        Module1.fMain.TB2最前へ.Enabled = True
        Module1.fMain.TB2前へ.Enabled = True
        Module1.fMain.TB2次へ.Enabled = True
        Module1.fMain.TB2最終へ.Enabled = True
        Module1.fMain.TB2縮小.Enabled = True
        Module1.fMain.TB2拡大.Enabled = True
        Module1.fMain.TB2ズーム.Enabled = True
        Module1.fMain.ToolStripSeparator28.Visible = True
        Module1.fMain.TB2表題サイズ.Visible = True
        Module1.fMain.ToolStripSeparator29.Visible = True
        Module1.fMain.TB2数量表サイズ.Visible = True
        Module1.fMain.ToolStripSeparator30.Visible = True
        Module1.fMain.TB2数量表上下移動.Visible = True
        Module1.fMain.ToolStripSeparator31.Visible = True
        Module1.fMain.TB2文字サイズ.Visible = True
        Module1.fMain.ToolStripSeparator32.Visible = True
        Module1.fMain.TB2作図列数.Visible = True


        ' For the title-size code in subitem 20, "8.0" is rewritten to "0" and the menu is left
        ' untouched on this call; the next call then takes the Else branch and shows the
        ' equal-size state. Any other code first clears all eleven title-size checks.
        If Module1.fデータ.LV基本.Items(1).SubItems(20).Text = "8.0" Then
            Module1.fデータ.LV基本.Items(1).SubItems(20).Text = "0"
        Else
            '   チェック前準備（すべてのチェックマークを外す）
            Module1.fMain.表題１０倍.Checked = False
            Module1.fMain.表題１１倍.Checked = False
            Module1.fMain.表題１２倍.Checked = False
            Module1.fMain.表題１３倍.Checked = False
            Module1.fMain.表題１４倍.Checked = False
            Module1.fMain.表題１５倍.Checked = False
            Module1.fMain.表題１６倍.Checked = False
            Module1.fMain.表題１７倍.Checked = False
            Module1.fMain.表題１８倍.Checked = False
            Module1.fMain.表題１９倍.Checked = False
            Module1.fMain.表題２０倍.Checked = False


            ' Codes "0" to "10" map to 1.0 to 2.0 times in steps of 0.1. For example, "3" shows
            ' 1.3倍 in Teal and checks 表題１３倍. A code outside this set leaves every check cleared
            ' and the label text and colour unchanged.
            If Module1.fデータ.LV基本.Items(1).SubItems(20).Text = "0" Then
                Module1.fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（等　倍）"
                Module1.fMain.TB2表題サイズ.ForeColor = Color.Black
                Module1.fMain.表題１０倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(20).Text = "1" Then
                Module1.fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．１倍）"
                Module1.fMain.TB2表題サイズ.ForeColor = Color.Maroon
                Module1.fMain.表題１１倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(20).Text = "2" Then
                Module1.fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．２倍）"
                Module1.fMain.TB2表題サイズ.ForeColor = Color.DarkGreen
                Module1.fMain.表題１２倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(20).Text = "3" Then
                Module1.fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．３倍）"
                Module1.fMain.TB2表題サイズ.ForeColor = Color.Teal
                Module1.fMain.表題１３倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(20).Text = "4" Then
                Module1.fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．４倍）"
                Module1.fMain.TB2表題サイズ.ForeColor = Color.DodgerBlue
                Module1.fMain.表題１４倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(20).Text = "5" Then
                Module1.fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．５倍）"
                Module1.fMain.TB2表題サイズ.ForeColor = Color.Magenta
                Module1.fMain.表題１５倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(20).Text = "6" Then
                Module1.fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．６倍）"
                Module1.fMain.TB2表題サイズ.ForeColor = Color.RoyalBlue
                Module1.fMain.表題１６倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(20).Text = "7" Then
                Module1.fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．７倍）"
                Module1.fMain.TB2表題サイズ.ForeColor = Color.Navy
                Module1.fMain.表題１７倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(20).Text = "8" Then
                Module1.fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．８倍）"
                Module1.fMain.TB2表題サイズ.ForeColor = Color.Blue
                Module1.fMain.表題１８倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(20).Text = "9" Then
                Module1.fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（１．９倍）"
                Module1.fMain.TB2表題サイズ.ForeColor = Color.Indigo
                Module1.fMain.表題１９倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(20).Text = "10" Then
                Module1.fMain.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（２．０倍）"
                Module1.fMain.TB2表題サイズ.ForeColor = Color.DarkViolet
                Module1.fMain.表題２０倍.Checked = True
            End If
        End If

        ' The section-table size code in subitem 21 follows the same rule: "8.0" becomes "0"
        ' without touching the menu, and any other code clears the eleven 数量表 size checks first.
        If Module1.fデータ.LV基本.Items(1).SubItems(21).Text = "8.0" Then
            Module1.fデータ.LV基本.Items(1).SubItems(21).Text = "0"
        Else

            '   チェック前準備（すべてのチェックマークを外す）
            Module1.fMain.数量表１０倍.Checked = False
            Module1.fMain.数量表１１倍.Checked = False
            Module1.fMain.数量表１２倍.Checked = False
            Module1.fMain.数量表１３倍.Checked = False
            Module1.fMain.数量表１４倍.Checked = False
            Module1.fMain.数量表１５倍.Checked = False
            Module1.fMain.数量表１６倍.Checked = False
            Module1.fMain.数量表１７倍.Checked = False
            Module1.fMain.数量表１８倍.Checked = False
            Module1.fMain.数量表１９倍.Checked = False
            Module1.fMain.数量表２０倍.Checked = False

            ' Uses the same code-to-size mapping and the same colour order as the title size. For
            ' example, "10" shows 2.0倍 in DarkViolet and checks 数量表２０倍.
            If Module1.fデータ.LV基本.Items(1).SubItems(21).Text = "0" Then
                Module1.fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（等　倍）"
                Module1.fMain.TB2数量表サイズ.ForeColor = Color.Black
                Module1.fMain.数量表１０倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(21).Text = "1" Then
                Module1.fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．１倍）"
                Module1.fMain.TB2数量表サイズ.ForeColor = Color.Maroon
                Module1.fMain.数量表１１倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(21).Text = "2" Then
                Module1.fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．２倍）"
                Module1.fMain.TB2数量表サイズ.ForeColor = Color.DarkGreen
                Module1.fMain.数量表１２倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(21).Text = "3" Then
                Module1.fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．３倍）"
                Module1.fMain.TB2数量表サイズ.ForeColor = Color.Teal
                Module1.fMain.数量表１３倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(21).Text = "4" Then
                Module1.fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．４倍）"
                Module1.fMain.TB2数量表サイズ.ForeColor = Color.DodgerBlue
                Module1.fMain.数量表１４倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(21).Text = "5" Then
                Module1.fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．５倍）"
                Module1.fMain.TB2数量表サイズ.ForeColor = Color.Magenta
                Module1.fMain.数量表１５倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(21).Text = "6" Then
                Module1.fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．６倍）"
                Module1.fMain.TB2数量表サイズ.ForeColor = Color.RoyalBlue
                Module1.fMain.数量表１６倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(21).Text = "7" Then
                Module1.fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．７倍）"
                Module1.fMain.TB2数量表サイズ.ForeColor = Color.Navy
                Module1.fMain.数量表１７倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(21).Text = "8" Then
                Module1.fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．８倍）"
                Module1.fMain.TB2数量表サイズ.ForeColor = Color.Blue
                Module1.fMain.数量表１８倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(21).Text = "9" Then
                Module1.fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（１．９倍）"
                Module1.fMain.TB2数量表サイズ.ForeColor = Color.Indigo
                Module1.fMain.数量表１９倍.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(21).Text = "10" Then
                Module1.fMain.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（２．０倍）"
                Module1.fMain.TB2数量表サイズ.ForeColor = Color.DarkViolet
                Module1.fMain.数量表２０倍.Checked = True
            End If

        End If

        ' The font-size code in subitem 22 has the same "8.0" reset, but its codes run from -5 to
        ' 5 rather than from 0 to 10.
        If Module1.fデータ.LV基本.Items(1).SubItems(22).Text = "8.0" Then
            Module1.fデータ.LV基本.Items(1).SubItems(22).Text = "0"
        Else

            '   チェック前準備（すべてのチェックマークを外す）
            Module1.fMain.Dw5フォント.Checked = False
            Module1.fMain.Dw4フォント.Checked = False
            Module1.fMain.Dw3フォント.Checked = False
            Module1.fMain.Dw2フォント.Checked = False
            Module1.fMain.Dw1フォント.Checked = False
            Module1.fMain.等倍0フォント.Checked = False
            Module1.fMain.Up1フォント.Checked = False
            Module1.fMain.Up2フォント.Checked = False
            Module1.fMain.Up3フォント.Checked = False
            Module1.fMain.Up4フォント.Checked = False
            Module1.fMain.Up5フォント.Checked = False


            ' Each code from "-5" to "5" checks exactly one of the eleven Dw, 等倍 and Up items,
            ' with "0" as the equal-size state. For example, "-2" shows －２ in Navy and checks
            ' Dw2フォント. An unmatched code leaves all eleven unchecked.
            If Module1.fデータ.LV基本.Items(1).SubItems(22).Text = "-5" Then
                Module1.fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（－５）"
                Module1.fMain.TB2文字サイズ.ForeColor = Color.DarkViolet
                Module1.fMain.Dw5フォント.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(22).Text = "-4" Then
                Module1.fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（－４）"
                Module1.fMain.TB2文字サイズ.ForeColor = Color.Indigo
                Module1.fMain.Dw4フォント.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(22).Text = "-3" Then
                Module1.fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（－３）"
                Module1.fMain.TB2文字サイズ.ForeColor = Color.Blue
                Module1.fMain.Dw3フォント.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(22).Text = "-2" Then
                Module1.fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（－２）"
                Module1.fMain.TB2文字サイズ.ForeColor = Color.Navy
                Module1.fMain.Dw2フォント.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(22).Text = "-1" Then
                Module1.fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（－１）"
                Module1.fMain.TB2文字サイズ.ForeColor = Color.RoyalBlue
                Module1.fMain.Dw1フォント.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(22).Text = "0" Then
                Module1.fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（等倍０）"
                Module1.fMain.TB2文字サイズ.ForeColor = Color.Black
                Module1.fMain.等倍0フォント.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(22).Text = "1" Then
                Module1.fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（＋１）"
                Module1.fMain.TB2文字サイズ.ForeColor = Color.Maroon
                Module1.fMain.Up1フォント.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(22).Text = "2" Then
                Module1.fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（＋２）"
                Module1.fMain.TB2文字サイズ.ForeColor = Color.DarkGreen
                Module1.fMain.Up2フォント.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(22).Text = "3" Then
                Module1.fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（＋３）"
                Module1.fMain.TB2文字サイズ.ForeColor = Color.Teal
                Module1.fMain.Up3フォント.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(22).Text = "4" Then
                Module1.fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（＋４）"
                Module1.fMain.TB2文字サイズ.ForeColor = Color.DodgerBlue
                Module1.fMain.Up4フォント.Checked = True
            ElseIf Module1.fデータ.LV基本.Items(1).SubItems(22).Text = "5" Then
                Module1.fMain.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（＋５）"
                Module1.fMain.TB2文字サイズ.ForeColor = Color.Magenta
                Module1.fMain.Up5フォント.Checked = True
            End If
        End If

        '   チェック前準備（すべてのチェックマークを外す）
        Module1.fMain.数量表上３.Checked = False
        Module1.fMain.数量表上２.Checked = False
        Module1.fMain.数量表上１.Checked = False
        Module1.fMain.数量表移動０.Checked = False
        Module1.fMain.数量表下１.Checked = False
        Module1.fMain.数量表下２.Checked = False
        Module1.fMain.数量表下３.Checked = False
        Module1.fMain.数量表下４.Checked = False
        Module1.fMain.数量表下５.Checked = False

        ' Codes "3" down to "-5" select one of the nine shift items: positive codes move up,
        ' negative codes move down and "0" means no move. For example, "-1" shows ▼１ in Maroon and
        ' checks 数量表下１. Any other code leaves all nine unchecked and the label as it was.
        If Module1.fデータ.LV基本.Items(1).SubItems(7).Text = "3" Then
            Module1.fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（△３上移動）"
            Module1.fMain.TB2数量表上下移動.ForeColor = Color.Blue
            Module1.fMain.数量表上３.Checked = True
        ElseIf Module1.fデータ.LV基本.Items(1).SubItems(7).Text = "2" Then
            Module1.fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（△２上移動）"
            Module1.fMain.TB2数量表上下移動.ForeColor = Color.Navy
            Module1.fMain.数量表上２.Checked = True
        ElseIf (Module1.fデータ.LV基本.Items(1).SubItems(7).Text = "1") Then
            Module1.fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（△１上移動）"
            Module1.fMain.TB2数量表上下移動.ForeColor = Color.RoyalBlue
            Module1.fMain.数量表上１.Checked = True
        ElseIf (Module1.fデータ.LV基本.Items(1).SubItems(7).Text = "0") Then
            Module1.fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（０移動無し）"
            Module1.fMain.TB2数量表上下移動.ForeColor = Color.Black
            Module1.fMain.数量表移動０.Checked = True
        ElseIf (Module1.fデータ.LV基本.Items(1).SubItems(7).Text = "-1") Then
            Module1.fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（▼１下移動）"
            Module1.fMain.TB2数量表上下移動.ForeColor = Color.Maroon
            Module1.fMain.数量表下１.Checked = True
        ElseIf (Module1.fデータ.LV基本.Items(1).SubItems(7).Text = "-2") Then
            Module1.fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（▼２下移動）"
            Module1.fMain.TB2数量表上下移動.ForeColor = Color.DarkGreen
            Module1.fMain.数量表下２.Checked = True
        ElseIf (Module1.fデータ.LV基本.Items(1).SubItems(7).Text = "-3") Then
            Module1.fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（▼３下移動）"
            Module1.fMain.TB2数量表上下移動.ForeColor = Color.Teal
            Module1.fMain.数量表下３.Checked = True
        ElseIf (Module1.fデータ.LV基本.Items(1).SubItems(7).Text = "-4") Then
            Module1.fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（▼４下移動）"
            Module1.fMain.TB2数量表上下移動.ForeColor = Color.DodgerBlue
            Module1.fMain.数量表下４.Checked = True
        ElseIf (Module1.fデータ.LV基本.Items(1).SubItems(7).Text = "-5") Then
            Module1.fMain.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（▼５下移動）"
            Module1.fMain.TB2数量表上下移動.ForeColor = Color.Magenta
            Module1.fMain.数量表下５.Checked = True
        End If

        ' The layout letter in item 2, subitem 10 sets only the label and its colour. A to D give
        ' 4 down to 1 columns, each with 4 rows. No check items change here, and any other letter
        ' keeps the previous label.
        If Module1.fデータ.LV基本.Items(2).SubItems(10).Text = "A" Then
            Module1.fMain.TB2作図列数.Text = "作図列数" & vbCrLf & "（４列ｘ４段）"
            Module1.fMain.TB2作図列数.ForeColor = Color.Black
        ElseIf Module1.fデータ.LV基本.Items(2).SubItems(10).Text = "B" Then
            Module1.fMain.TB2作図列数.Text = "作図列数" & vbCrLf & "（３列ｘ４段）"
            Module1.fMain.TB2作図列数.ForeColor = Color.Maroon
        ElseIf Module1.fデータ.LV基本.Items(2).SubItems(10).Text = "C" Then
            Module1.fMain.TB2作図列数.Text = "作図列数" & vbCrLf & "（２列ｘ４段）"
            Module1.fMain.TB2作図列数.ForeColor = Color.Green
        ElseIf Module1.fデータ.LV基本.Items(2).SubItems(10).Text = "D" Then
            Module1.fMain.TB2作図列数.Text = "作図列数" & vbCrLf & "（１列ｘ４段）"
            Module1.fMain.TB2作図列数.ForeColor = Color.Blue
        End If

        ' Leaves Panel1 as the only visible panel before the dialog opens, matching the data-input
        ' command.
        Module1.fデータ.Panel1.Visible = True
        Module1.fデータ.Panel3.Visible = False
        Module1.fデータ.Panel4.Visible = False
        Module1.fデータ.Panel6.Visible = False

        ' Runs modally, and the form is disposed after it closes, as with the input dialog.
        f横断計画.ShowDialog()
        f横断計画.Dispose()

    End Sub

End Class
