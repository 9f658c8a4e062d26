' Edits the cross-section plan settings that fデータ keeps as text in the subitems of its LV基本 and
' ListView2 rows. Load copies those cells into text boxes, combo boxes, numeric boxes, check boxes
' and radio pairs. btn決定 checks the two scales, writes the cells back, hides and reshows
' fデータ.Panel1 and closes, while btn閉じる does only the last two steps. Three reset buttons refill
' parts of the controls with fixed values without storing them, and check box handlers show or
' hide the group boxes tied to each option. Flags are stored as the strings "1" and "2", and the
' font pairs, the table pairs and the scale boxes on Enter write to fデータ as soon as they change,
' outside the btn決定 step.
Partial Public Class frm横断計画
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies stored settings into the controls. LV基本 needs at least 3 items with subitem index 24,
    ''' and ListView2 at least 20 items, or an index exception stops the load partway. Every field
    ''' read here is written back at the same position in btn決定_Click, or by the handlers of the
    ''' font and table radio buttons, so move both together.
    ''' </summary>
    Private Sub frm横断計画_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigned before the reads below, so f横断 refers to this dialog even when a missing row or
        ' subitem stops Load partway.
        f横断 = Me

        '基本情報
        TextBox21.Text = fデータ.LV基本.Items(2).SubItems(1).Text
        TextBox22.Text = fデータ.LV基本.Items(2).SubItems(2).Text
        ' Row 1 subitems 8 to 13 and row 2 subitems 6 to 8 are plain text, copied without any
        ' check, and btn決定 writes them back exactly as typed.
        TextBox7.Text = fデータ.LV基本.Items(1).SubItems(8).Text
        TextBox8.Text = fデータ.LV基本.Items(1).SubItems(9).Text
        TextBox9.Text = fデータ.LV基本.Items(1).SubItems(10).Text
        TextBox10.Text = fデータ.LV基本.Items(1).SubItems(11).Text
        TextBox11.Text = fデータ.LV基本.Items(1).SubItems(12).Text
        TextBox12.Text = fデータ.LV基本.Items(2).SubItems(6).Text
        TextBox13.Text = fデータ.LV基本.Items(2).SubItems(7).Text
        TextBox14.Text = fデータ.LV基本.Items(2).SubItems(8).Text
        TextBox15.Text = fデータ.LV基本.Items(1).SubItems(13).Text
        TextBox16.Text = fデータ.LV基本.Items(1).SubItems(4).Text
        ' TextBox16 and TextBox17 start disabled on every load and are enabled by btn始点座標; btn決定
        ' writes them back whether or not they were enabled.
        TextBox16.Enabled = False
        TextBox17.Text = fデータ.LV基本.Items(1).SubItems(5).Text
        TextBox17.Enabled = False

        ' Labels 44 and 45 echo the scales as loaded; the Enter handlers and btn標準設定 change the
        ' text boxes but not these labels.
        Label44.Text = fデータ.LV基本.Items(2).SubItems(1).Text
        Label45.Text = fデータ.LV基本.Items(2).SubItems(2).Text
        ' CDec throws on text that is not a number, and a NumericUpDown throws
        ' ArgumentOutOfRangeException for a value outside its Minimum to Maximum range; either one
        ' stops Load at this line.
        NUp1.Value = CDec(fデータ.LV基本.Items(1).SubItems(7).Text)

        ' SubItems(18) is only read here, to choose the caption: "1" gives the 切削 wording, and any
        ' other text, empty included, gives the ＯＲ wording.
        If fデータ.LV基本.Items(2).SubItems(18).Text = "1" Then
            Label65.Text = "切削計画高線色"
        Else
            Label65.Text = "ＯＲ計画高線色"
        End If

        '部分拡大
        If fデータ.LV基本.Items(1).SubItems(14).Text = "1" Then
            CheckBox2.Checked = True    '部分拡大1
            GroupBox9.Visible = True
            GroupBox10.Visible = True
            GroupBox11.Visible = True
            GroupBox12.Visible = True
        Else
            CheckBox2.Checked = False
            GroupBox9.Visible = False
            GroupBox10.Visible = False
            GroupBox11.Visible = False
            GroupBox12.Visible = False
        End If

        If fデータ.LV基本.Items(1).SubItems(15).Text = "1" Then
            CheckBox3.Checked = True    '部分拡大2
            GroupBox13.Visible = True
            GroupBox14.Visible = True
            GroupBox15.Visible = True
            GroupBox16.Visible = True
            GroupBox17.Visible = True
            GroupBox18.Visible = True
        Else
            CheckBox3.Checked = False
            GroupBox13.Visible = False
            GroupBox14.Visible = False
            GroupBox15.Visible = False
            GroupBox16.Visible = False
            GroupBox17.Visible = False
            GroupBox18.Visible = False
        End If

        If fデータ.LV基本.Items(2).SubItems(9).Text = "1" Then
            CheckBox4.Checked = True    '部分拡大3
            Label48.Visible = True
        Else
            CheckBox4.Checked = False
            Label48.Visible = False
        End If

        If fデータ.LV基本.Items(2).SubItems(13).Text = "1" Then
            CheckBox6.Checked = True    '部分拡大4
            GroupBox19.Visible = True
            GroupBox20.Visible = True
            GroupBox21.Visible = True
            GroupBox22.Visible = True
            GroupBox23.Visible = True
            GroupBox24.Visible = True
            GroupBox31.Visible = True
            GroupBox32.Visible = True
            GroupBox33.Visible = True
        Else
            CheckBox6.Checked = False
            GroupBox19.Visible = False
            GroupBox20.Visible = False
            GroupBox21.Visible = False
            GroupBox22.Visible = False
            GroupBox23.Visible = False
            GroupBox24.Visible = False
            GroupBox31.Visible = False
            GroupBox32.Visible = False
            GroupBox33.Visible = False
        End If

        If fデータ.LV基本.Items(2).SubItems(17).Text = "1" Then
            CheckBox5.Checked = True  '線形区分線図示
            Label5.Visible = True
            Label6.Visible = True
        Else
            CheckBox5.Checked = False
            Label5.Visible = False
            Label6.Visible = False
        End If

        '任意設定測点図示
        If fデータ.LV基本.Items(2).SubItems(24).Text = "2" Then
            CheckBox7.Checked = True
            GroupBox50.Visible = True
        Else
            CheckBox7.Checked = False
            GroupBox50.Visible = False
        End If

        '横断計画色
        CB横断線色1.Text = fデータ.ListView2.Items(7).SubItems(1).Text
        CB横断線色2.Text = fデータ.ListView2.Items(7).SubItems(2).Text
        CB横断線色3.Text = fデータ.ListView2.Items(7).SubItems(3).Text
        CB横断線色4.Text = fデータ.ListView2.Items(7).SubItems(4).Text
        CB横断線色5.Text = fデータ.ListView2.Items(7).SubItems(5).Text
        CB横断文字色1.Text = fデータ.ListView2.Items(8).SubItems(13).Text
        CB横断文字色2.Text = fデータ.ListView2.Items(8).SubItems(14).Text
        CB横断文字色3.Text = fデータ.ListView2.Items(8).SubItems(15).Text
        CB横断文字色4.Text = fデータ.ListView2.Items(8).SubItems(16).Text
        CB横断文字色5.Text = fデータ.ListView2.Items(8).SubItems(17).Text
        CB横断文字色6.Text = fデータ.ListView2.Items(8).SubItems(18).Text
        CB横断背景色.Text = fデータ.ListView2.Items(11).SubItems(1).Text

        'ＨＯ横断計画色
        ComboBox27.Text = fデータ.ListView2.Items(12).SubItems(1).Text
        ComboBox28.Text = fデータ.ListView2.Items(12).SubItems(2).Text
        ComboBox29.Text = fデータ.ListView2.Items(12).SubItems(3).Text
        ComboBox30.Text = fデータ.ListView2.Items(13).SubItems(1).Text
        ComboBox31.Text = fデータ.ListView2.Items(13).SubItems(2).Text
        ComboBox32.Text = fデータ.ListView2.Items(13).SubItems(3).Text
        ComboBox33.Text = fデータ.ListView2.Items(13).SubItems(4).Text
        ComboBox34.Text = fデータ.ListView2.Items(13).SubItems(5).Text
        ComboBox35.Text = fデータ.ListView2.Items(13).SubItems(6).Text
        ComboBox36.Text = fデータ.ListView2.Items(13).SubItems(7).Text
        ComboBox37.Text = fデータ.ListView2.Items(13).SubItems(8).Text
        ComboBox38.Text = fデータ.ListView2.Items(13).SubItems(9).Text
        ComboBox39.Text = fデータ.ListView2.Items(13).SubItems(10).Text
        ' NUpDown1 to NUpDown12 read row 14 subitems 1 to 12 through CDec, with the same
        ' exceptions as NUp1 for text that is not a number or a value out of range.
        NUpDown1.Value = CDec(fデータ.ListView2.Items(14).SubItems(1).Text)
        NUpDown2.Value = CDec(fデータ.ListView2.Items(14).SubItems(2).Text)
        NUpDown3.Value = CDec(fデータ.ListView2.Items(14).SubItems(3).Text)
        NUpDown4.Value = CDec(fデータ.ListView2.Items(14).SubItems(4).Text)
        NUpDown5.Value = CDec(fデータ.ListView2.Items(14).SubItems(5).Text)
        NUpDown6.Value = CDec(fデータ.ListView2.Items(14).SubItems(6).Text)
        NUpDown7.Value = CDec(fデータ.ListView2.Items(14).SubItems(7).Text)
        NUpDown8.Value = CDec(fデータ.ListView2.Items(14).SubItems(8).Text)
        NUpDown9.Value = CDec(fデータ.ListView2.Items(14).SubItems(9).Text)
        NUpDown10.Value = CDec(fデータ.ListView2.Items(14).SubItems(10).Text)
        NUpDown11.Value = CDec(fデータ.ListView2.Items(14).SubItems(11).Text)
        NUpDown12.Value = CDec(fデータ.ListView2.Items(14).SubItems(12).Text)
        ComboBox42.Text = fデータ.ListView2.Items(15).SubItems(1).Text
        ComboBox43.Text = fデータ.ListView2.Items(15).SubItems(2).Text
        ComboBox44.Text = fデータ.ListView2.Items(15).SubItems(3).Text
        ComboBox45.Text = fデータ.ListView2.Items(15).SubItems(4).Text
        ComboBox46.Text = fデータ.ListView2.Items(15).SubItems(5).Text
        ComboBox47.Text = fデータ.ListView2.Items(15).SubItems(6).Text

        'ＨＯ横断値設定
        TextBox1.Text = fデータ.LV基本.Items(2).SubItems(14).Text
        TextBox1.Enabled = False
        TextBox2.Text = fデータ.LV基本.Items(2).SubItems(15).Text
        TextBox2.Enabled = False

        ' Each of these assignments can raise CheckedChanged on the G or M button, and those
        ' handlers write row 8 at once, so Load itself may rewrite font cells 7 to 12 to match
        ' codes 1 to 6, even if the dialog is then closed without btn決定. A code of "1" selects G
        ' and anything else selects M.
        If fデータ.ListView2.Items(8).SubItems(1).Text = "1" Then
            RB横断G1.Checked = True
            RB横断M1.Checked = False
        Else
            RB横断G1.Checked = False
            RB横断M1.Checked = True
        End If

        If fデータ.ListView2.Items(8).SubItems(2).Text = "1" Then
            RB横断G2.Checked = True
            RB横断M2.Checked = False
        Else
            RB横断G2.Checked = False
            RB横断M2.Checked = True
        End If

        If fデータ.ListView2.Items(8).SubItems(3).Text = "1" Then
            RB横断G3.Checked = True
            RB横断M3.Checked = False
        Else
            RB横断G3.Checked = False
            RB横断M3.Checked = True
        End If

        If fデータ.ListView2.Items(8).SubItems(4).Text = "1" Then
            RB横断G4.Checked = True
            RB横断M4.Checked = False
        Else
            RB横断G4.Checked = False
            RB横断M4.Checked = True
        End If

        If fデータ.ListView2.Items(8).SubItems(5).Text = "1" Then
            RB横断G5.Checked = True
            RB横断M5.Checked = False
        Else
            RB横断G5.Checked = False
            RB横断M5.Checked = True
        End If

        If fデータ.ListView2.Items(8).SubItems(6).Text = "1" Then
            RB横断G6.Checked = True
            RB横断M6.Checked = False
        Else
            RB横断G6.Checked = False
            RB横断M6.Checked = True
        End If

        '縁加え厚
        If fデータ.ListView2.Items(19).SubItems(1).Text = "1" Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        'Ｃ幅優先
        If fデータ.LV基本.Items(2).SubItems(20).Text = "1" Then
            RButtonC11.Checked = True
            RButtonC1.Checked = False
        Else
            RButtonC11.Checked = False
            RButtonC1.Checked = True
        End If

        '構造計優先
        If fデータ.LV基本.Items(2).SubItems(21).Text = "1" Then
            RButton計11.Checked = True
            RButton計1.Checked = False
        Else
            RButton計11.Checked = False
            RButton計1.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Each MouseEnter and MouseLeave pair gives a hover highlight: enter sets the same light blue,
    ''' and leave sets a fixed colour per kind of control, WhiteSmoke for buttons, Gray for
    ''' CheckBox1, light purple for the other check boxes and light green for the radio buttons.
    ''' </summary>
    Private Sub btn決定_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn決定.MouseEnter

        btn決定.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub btn決定_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn決定.MouseLeave

        btn決定.BackColor = Color.WhiteSmoke

    End Sub

    ''' <summary>
    ''' Writes the dialog back into fデータ and closes. Before this runs only the font and table
    ''' radio buttons and the scales entered with Enter have changed fデータ.
    ''' </summary>
    Private Sub btn決定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn決定.Click

        ' A scale that is empty or not a number is refused before anything is written, and the
        ' form stays open.
        If IsNumeric(TextBox21.Text) = False Or IsNumeric(TextBox22.Text) = False Then
            MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ",
                               System.Windows.Forms.MessageBoxButtons.OK,
                                  System.Windows.Forms.MessageBoxIcon.Error)
            Exit Sub
        End If

        '基本情報
        fデータ.LV基本.Items(2).SubItems(1).Text = TextBox21.Text
        fデータ.LV基本.Items(2).SubItems(2).Text = TextBox22.Text
        ' Stores 500 divided by the entered scale, so 100 gives 5 and 50 gives 10. A scale of 0
        ' does not throw, because Double division yields infinity.
        fデータ.LV基本.Items(2).SubItems(3).Text = CStr(500 / CDbl(TextBox21.Text))
        fデータ.LV基本.Items(2).SubItems(4).Text = CStr(500 / CDbl(TextBox22.Text))

        fデータ.LV基本.Items(1).SubItems(8).Text = TextBox7.Text
        fデータ.LV基本.Items(1).SubItems(9).Text = TextBox8.Text
        fデータ.LV基本.Items(1).SubItems(10).Text = TextBox9.Text
        fデータ.LV基本.Items(1).SubItems(11).Text = TextBox10.Text
        fデータ.LV基本.Items(1).SubItems(12).Text = TextBox11.Text
        fデータ.LV基本.Items(2).SubItems(6).Text = TextBox12.Text
        fデータ.LV基本.Items(2).SubItems(7).Text = TextBox13.Text
        fデータ.LV基本.Items(2).SubItems(8).Text = TextBox14.Text
        fデータ.LV基本.Items(1).SubItems(13).Text = TextBox15.Text
        fデータ.LV基本.Items(1).SubItems(4).Text = TextBox16.Text
        fデータ.LV基本.Items(1).SubItems(5).Text = TextBox17.Text
        ' CStr and CDec both use the current culture, so a value such as 3.5 round-trips between
        ' this cell and NUp1 as long as the culture does not change.
        fデータ.LV基本.Items(1).SubItems(7).Text = CStr(NUp1.Value)

        ' Each flag is written as "1" or "2" and never left empty, so after btn決定 these cells hold
        ' one of the two codes Load tests for.
        If CheckBox2.Checked Then ' 部分拡大1の有無
            fデータ.LV基本.Items(1).SubItems(14).Text = "1"
        Else
            fデータ.LV基本.Items(1).SubItems(14).Text = "2"
        End If

        If CheckBox3.Checked Then ' 部分拡大2の有無
            fデータ.LV基本.Items(1).SubItems(15).Text = "1"
        Else
            fデータ.LV基本.Items(1).SubItems(15).Text = "2"
        End If

        If CheckBox4.Checked Then '部分拡大3の有無
            fデータ.LV基本.Items(2).SubItems(9).Text = "1"
        Else
            fデータ.LV基本.Items(2).SubItems(9).Text = "2"
        End If

        If CheckBox6.Checked Then '部分拡大4の有無
            fデータ.LV基本.Items(2).SubItems(13).Text = "1"
        Else
            fデータ.LV基本.Items(2).SubItems(13).Text = "2"
        End If

        If CheckBox5.Checked Then '線形区分線図示可否
            fデータ.LV基本.Items(2).SubItems(17).Text = "1"
        Else
            fデータ.LV基本.Items(2).SubItems(17).Text = "2"
        End If

        '任意設定測点
        If CheckBox7.Checked Then
            fデータ.LV基本.Items(2).SubItems(24).Text = "2"
        Else
            fデータ.LV基本.Items(2).SubItems(24).Text = "1"

        End If

        '横断計画色
        fデータ.ListView2.Items(7).SubItems(1).Text = CB横断線色1.Text
        fデータ.ListView2.Items(7).SubItems(2).Text = CB横断線色2.Text
        fデータ.ListView2.Items(7).SubItems(3).Text = CB横断線色3.Text
        fデータ.ListView2.Items(7).SubItems(4).Text = CB横断線色4.Text
        fデータ.ListView2.Items(7).SubItems(5).Text = CB横断線色5.Text
        fデータ.ListView2.Items(8).SubItems(13).Text = CB横断文字色1.Text
        fデータ.ListView2.Items(8).SubItems(14).Text = CB横断文字色2.Text
        fデータ.ListView2.Items(8).SubItems(15).Text = CB横断文字色3.Text
        fデータ.ListView2.Items(8).SubItems(16).Text = CB横断文字色4.Text
        fデータ.ListView2.Items(8).SubItems(17).Text = CB横断文字色5.Text
        fデータ.ListView2.Items(8).SubItems(18).Text = CB横断文字色6.Text
        fデータ.ListView2.Items(11).SubItems(1).Text = CB横断背景色.Text

        'ＨＯ横断計画色
        fデータ.ListView2.Items(12).SubItems(1).Text = ComboBox27.Text
        fデータ.ListView2.Items(12).SubItems(2).Text = ComboBox28.Text
        fデータ.ListView2.Items(12).SubItems(3).Text = ComboBox29.Text
        fデータ.ListView2.Items(13).SubItems(1).Text = ComboBox30.Text
        fデータ.ListView2.Items(13).SubItems(2).Text = ComboBox31.Text
        fデータ.ListView2.Items(13).SubItems(3).Text = ComboBox32.Text
        fデータ.ListView2.Items(13).SubItems(4).Text = ComboBox33.Text
        fデータ.ListView2.Items(13).SubItems(5).Text = ComboBox34.Text
        fデータ.ListView2.Items(13).SubItems(6).Text = ComboBox35.Text
        fデータ.ListView2.Items(13).SubItems(7).Text = ComboBox36.Text
        fデータ.ListView2.Items(13).SubItems(8).Text = ComboBox37.Text
        fデータ.ListView2.Items(13).SubItems(9).Text = ComboBox38.Text
        fデータ.ListView2.Items(13).SubItems(10).Text = ComboBox39.Text
        ' The twelve sizes are written with CStr so that Load's CDec can read them back.
        fデータ.ListView2.Items(14).SubItems(1).Text = CStr(NUpDown1.Value)
        fデータ.ListView2.Items(14).SubItems(2).Text = CStr(NUpDown2.Value)
        fデータ.ListView2.Items(14).SubItems(3).Text = CStr(NUpDown3.Value)
        fデータ.ListView2.Items(14).SubItems(4).Text = CStr(NUpDown4.Value)
        fデータ.ListView2.Items(14).SubItems(5).Text = CStr(NUpDown5.Value)
        fデータ.ListView2.Items(14).SubItems(6).Text = CStr(NUpDown6.Value)
        fデータ.ListView2.Items(14).SubItems(7).Text = CStr(NUpDown7.Value)
        fデータ.ListView2.Items(14).SubItems(8).Text = CStr(NUpDown8.Value)
        fデータ.ListView2.Items(14).SubItems(9).Text = CStr(NUpDown9.Value)
        fデータ.ListView2.Items(14).SubItems(10).Text = CStr(NUpDown10.Value)
        fデータ.ListView2.Items(14).SubItems(11).Text = CStr(NUpDown11.Value)
        fデータ.ListView2.Items(14).SubItems(12).Text = CStr(NUpDown12.Value)
        fデータ.ListView2.Items(15).SubItems(1).Text = ComboBox42.Text
        fデータ.ListView2.Items(15).SubItems(2).Text = ComboBox43.Text
        fデータ.ListView2.Items(15).SubItems(3).Text = ComboBox44.Text
        fデータ.ListView2.Items(15).SubItems(4).Text = ComboBox45.Text
        fデータ.ListView2.Items(15).SubItems(5).Text = ComboBox46.Text
        fデータ.ListView2.Items(15).SubItems(6).Text = ComboBox47.Text


        'ＨＯ横断設定
        fデータ.LV基本.Items(2).SubItems(14).Text = TextBox1.Text
        fデータ.LV基本.Items(2).SubItems(15).Text = TextBox2.Text

        '縁加え厚
        If CheckBox1.Checked Then
            fデータ.ListView2.Items(19).SubItems(1).Text = "1"
        Else
            fデータ.ListView2.Items(19).SubItems(1).Text = "2"
        End If

        '画面の再描画（外部参照 Panel1は"データ入力"パネル）
        fデータ.Panel1.Visible = False
        fデータ.Panel1.Visible = True

        '入力画面を閉じる
        Me.Close()

    End Sub

    Private Sub btn標準設定_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn標準設定.MouseEnter

        btn標準設定.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub btn標準設定_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn標準設定.MouseLeave

        btn標準設定.BackColor = Color.WhiteSmoke

    End Sub

    Private Sub btn標準設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn標準設定.Click

        ' The check box handlers show or hide their groups at once, but none of these flags
        ' reaches fデータ until btn決定; NUp1 and TextBox7 to TextBox15 keep their values.
        CheckBox2.Checked = True
        CheckBox3.Checked = True
        CheckBox4.Checked = True
        CheckBox5.Checked = True
        CheckBox6.Checked = True
        CheckBox7.Checked = False

        ' 100 and 50 are the same fallbacks the Enter handlers use for invalid scales; TextBox16
        ' and TextBox17 are filled even while disabled.
        TextBox21.Text = "100"
        TextBox22.Text = "50"
        TextBox16.Text = "600"
        TextBox17.Text = "1850"

    End Sub

    ''' <summary>
    ''' Enter stores the horizontal scale at once. A non-numeric or zero scale is put back to 100
    ''' and refused with a message, so nothing is stored.
    ''' </summary>
    Private Sub TextBox21_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox21.KeyPress
        ' On Error sends any runtime error in this handler, such as a missing LV基本 row, to the
        ' same message as bad input.
        On Error GoTo ErrorHandler

        Dim KeyChar As System.Char = e.KeyChar

        ' Chr(13) is the carriage return the Enter key produces; any other key goes straight to
        ' Exit Sub and changes nothing.
        If KeyChar = Chr(13) Then
            If IsNumeric(Me.TextBox21.Text) = False Then
                Me.TextBox21.Text = "100"
                GoTo ErrorHandler
            End If
            ' The zero test compares text, so only the exact text "0" is caught; IsNumeric above
            ' has already refused empty text and letters.
            If Me.TextBox21.Text = "0" Then
                Me.TextBox21.Text = "100"
                GoTo ErrorHandler
            End If
            ' Only subitem 1 is stored here; subitem 3, derived from the scale, is updated by
            ' btn決定.
            fデータ.LV基本.Items(2).SubItems(1).Text = Me.TextBox21.Text
            ' TextBox22's own Enter handler moves focus back here, so pressing Enter alternates
            ' between the two scales.
            Me.TextBox22.Focus()
        End If

        Exit Sub
' Reached by the two GoTo jumps after the text was reset, or through On Error; focus returns to
' the box so the reset value can be confirmed with Enter.
ErrorHandler:
        MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ",
                           System.Windows.Forms.MessageBoxButtons.OK,
                              System.Windows.Forms.MessageBoxIcon.Error)
        Me.TextBox21.Focus()
    End Sub

    ''' <summary>
    ''' The vertical scale, as TextBox21; invalid input is put back to 50.
    ''' </summary>
    Private Sub TextBox22_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox22.KeyPress
        On Error GoTo ErrorHandler

        Dim KeyChar As System.Char = e.KeyChar

        If KeyChar = Chr(13) Then
            If IsNumeric(Me.TextBox22.Text) = False Then
                Me.TextBox22.Text = "50"
                GoTo ErrorHandler
            End If
            ' Same text-based zero test; the fallback 50 is the value btn標準設定 puts in this box.
            If Me.TextBox22.Text = "0" Then
                Me.TextBox22.Text = "50"
                GoTo ErrorHandler
            End If
            ' Stores subitem 2 only; subitem 4, derived from it, follows on btn決定.
            fデータ.LV基本.Items(2).SubItems(2).Text = Me.TextBox22.Text
            Me.TextBox21.Focus()
        End If

        Exit Sub
ErrorHandler:
        MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ",
                           System.Windows.Forms.MessageBoxButtons.OK,
                              System.Windows.Forms.MessageBoxIcon.Error)
        Me.TextBox22.Focus()
    End Sub

    Private Sub btn横断標準設定_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn横断標準設定.MouseEnter

        btn横断標準設定.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub btn横断標準設定_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn横断標準設定.MouseLeave

        btn横断標準設定.BackColor = Color.WhiteSmoke

    End Sub


    ''' <summary>
    ''' Restores the standard cross-section colours, fonts and text colours in the controls. The
    ''' font buttons' handlers store the fonts at once; the rest waits for btn決定.
    ''' </summary>
    Private Sub btn横断標準設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn横断標準設定.Click

        '横断計画色設定（標準）
        CB横断線色1.Text = "1"
        CB横断線色2.Text = "1"
        CB横断線色3.Text = "6"
        CB横断線色4.Text = "5"
        CB横断線色5.Text = "1"
        CB横断背景色.Text = "1"

        'ＨＯ横断計画色（標準）
        ComboBox27.Text = "1"
        ComboBox28.Text = "3"
        ComboBox29.Text = "3"

        '実線・破線
        RB横断G1.Checked = False
        RB横断M1.Checked = True
        RB横断G2.Checked = True
        RB横断M2.Checked = False
        RB横断G3.Checked = False
        RB横断M3.Checked = True
        RB横断G4.Checked = True
        RB横断M4.Checked = False
        RB横断G5.Checked = False
        RB横断M5.Checked = True
        RB横断G6.Checked = True
        RB横断M6.Checked = False

        '縁加え厚
        CheckBox1.Checked = False

        '横断計画色文字
        CB横断文字色1.Text = "1"
        CB横断文字色2.Text = "1"
        CB横断文字色3.Text = "1"
        CB横断文字色4.Text = "1"
        CB横断文字色5.Text = "1"
        CB横断文字色6.Text = "1"

    End Sub

    ''' <summary>
    ''' The G and M handlers of a group both fire when the pair toggles, and each writes the same
    ''' code (SubItems 1-6 of row 8) and font name (SubItems 7-12) for the resulting state. Group 2
    ''' has only the M handler, which covers both states. Unlike the other settings, these are
    ''' stored at once, not by btn決定.
    ''' </summary>
    Private Sub RB横断G1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB横断G1.CheckedChanged
        If RB横断G1.Checked = True Then
            fデータ.ListView2.Items(8).SubItems(1).Text = "1"
            fデータ.ListView2.Items(8).SubItems(7).Text = "ＭＳ ゴシック"
        Else
            fデータ.ListView2.Items(8).SubItems(1).Text = "2"
            fデータ.ListView2.Items(8).SubItems(7).Text = "ＭＳ 明朝"
        End If
    End Sub

    Private Sub RB横断M1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB横断M1.CheckedChanged
        If RB横断M1.Checked = True Then
            fデータ.ListView2.Items(8).SubItems(1).Text = "2"
            fデータ.ListView2.Items(8).SubItems(7).Text = "ＭＳ 明朝"
        Else
            fデータ.ListView2.Items(8).SubItems(1).Text = "1"
            fデータ.ListView2.Items(8).SubItems(7).Text = "ＭＳ ゴシック"
        End If
    End Sub

    Private Sub RB横断M2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB横断M2.CheckedChanged
        If RB横断M2.Checked = True Then
            fデータ.ListView2.Items(8).SubItems(2).Text = "2"
            fデータ.ListView2.Items(8).SubItems(8).Text = "ＭＳ 明朝"
        Else
            fデータ.ListView2.Items(8).SubItems(2).Text = "1"
            fデータ.ListView2.Items(8).SubItems(8).Text = "ＭＳ ゴシック"
        End If
    End Sub

    ''' <summary>
    ''' Group n writes code cell n and font cell n + 6 of row 8, so group 3 uses cells 3 and 9, and
    ''' group 6 uses 6 and 12.
    ''' </summary>
    Private Sub RB横断G3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB横断G3.CheckedChanged
        If RB横断G3.Checked = True Then
            fデータ.ListView2.Items(8).SubItems(3).Text = "1"
            fデータ.ListView2.Items(8).SubItems(9).Text = "ＭＳ ゴシック"
        Else
            fデータ.ListView2.Items(8).SubItems(3).Text = "2"
            fデータ.ListView2.Items(8).SubItems(9).Text = "ＭＳ 明朝"
        End If
    End Sub

    Private Sub RB横断M3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB横断M3.CheckedChanged
        If RB横断M3.Checked = True Then
            fデータ.ListView2.Items(8).SubItems(3).Text = "2"
            fデータ.ListView2.Items(8).SubItems(9).Text = "ＭＳ 明朝"
        Else
            fデータ.ListView2.Items(8).SubItems(3).Text = "1"
            fデータ.ListView2.Items(8).SubItems(9).Text = "ＭＳ ゴシック"
        End If
    End Sub

    Private Sub RB横断G4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB横断G4.CheckedChanged
        If RB横断G4.Checked = True Then
            fデータ.ListView2.Items(8).SubItems(4).Text = "1"
            fデータ.ListView2.Items(8).SubItems(10).Text = "ＭＳ ゴシック"
        Else
            fデータ.ListView2.Items(8).SubItems(4).Text = "2"
            fデータ.ListView2.Items(8).SubItems(10).Text = "ＭＳ 明朝"
        End If
    End Sub

    Private Sub RB横断M4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB横断M4.CheckedChanged
        If RB横断M4.Checked = True Then
            fデータ.ListView2.Items(8).SubItems(4).Text = "2"
            fデータ.ListView2.Items(8).SubItems(10).Text = "ＭＳ 明朝"
        Else
            fデータ.ListView2.Items(8).SubItems(4).Text = "1"
            fデータ.ListView2.Items(8).SubItems(10).Text = "ＭＳ ゴシック"
        End If
    End Sub

    Private Sub RB横断G5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB横断G5.CheckedChanged
        If RB横断G5.Checked = True Then
            fデータ.ListView2.Items(8).SubItems(5).Text = "1"
            fデータ.ListView2.Items(8).SubItems(11).Text = "ＭＳ ゴシック"
        Else
            fデータ.ListView2.Items(8).SubItems(5).Text = "2"
            fデータ.ListView2.Items(8).SubItems(11).Text = "ＭＳ 明朝"
        End If
    End Sub

    Private Sub RB横断M5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB横断M5.CheckedChanged
        If RB横断M5.Checked = True Then
            fデータ.ListView2.Items(8).SubItems(5).Text = "2"
            fデータ.ListView2.Items(8).SubItems(11).Text = "ＭＳ 明朝"
        Else
            fデータ.ListView2.Items(8).SubItems(5).Text = "1"
            fデータ.ListView2.Items(8).SubItems(11).Text = "ＭＳ ゴシック"
        End If
    End Sub

    Private Sub RB横断G6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB横断G6.CheckedChanged
        If RB横断G6.Checked = True Then
            fデータ.ListView2.Items(8).SubItems(6).Text = "1"
            fデータ.ListView2.Items(8).SubItems(12).Text = "ＭＳ ゴシック"
        Else
            fデータ.ListView2.Items(8).SubItems(6).Text = "2"
            fデータ.ListView2.Items(8).SubItems(12).Text = "ＭＳ 明朝"
        End If
    End Sub

    Private Sub RB横断M6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB横断M6.CheckedChanged
        If RB横断M6.Checked = True Then
            fデータ.ListView2.Items(8).SubItems(6).Text = "2"
            fデータ.ListView2.Items(8).SubItems(12).Text = "ＭＳ 明朝"
        Else
            fデータ.ListView2.Items(8).SubItems(6).Text = "1"
            fデータ.ListView2.Items(8).SubItems(12).Text = "ＭＳ ゴシック"
        End If
    End Sub

    ''' <summary>
    ''' Checking a group's button fires that group's handler, which stores its code and font name.
    ''' A group already on that font already holds them, since Load checked it.
    ''' </summary>
    Private Sub RB横断G一括_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB横断G一括.CheckedChanged
        ' Clearing the 一括 button does nothing. Group 2's cells change here only if setting G2
        ' clears M2, since M2's handler is the one that stores them.
        If RB横断G一括.Checked = True Then
            RB横断G1.Checked = True
            RB横断G2.Checked = True
            RB横断G3.Checked = True
            RB横断G4.Checked = True
            RB横断G5.Checked = True
            RB横断G6.Checked = True
        End If
    End Sub

    Private Sub RB横断M一括_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB横断M一括.CheckedChanged
        If RB横断M一括.Checked = True Then
            RB横断M1.Checked = True
            RB横断M2.Checked = True
            RB横断M3.Checked = True
            RB横断M4.Checked = True
            RB横断M5.Checked = True
            RB横断M6.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen colour into the group's boxes; btn決定 stores them.
    ''' </summary>
    Private Sub CB横断文字色一括_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB横断文字色一括.SelectedIndexChanged
        ' Runs on each selection change and overwrites all six text colour boxes, including any
        ' set one by one.
        CB横断文字色1.Text = CB横断文字色一括.Text
        CB横断文字色2.Text = CB横断文字色一括.Text
        CB横断文字色3.Text = CB横断文字色一括.Text
        CB横断文字色4.Text = CB横断文字色一括.Text
        CB横断文字色5.Text = CB横断文字色一括.Text
        CB横断文字色6.Text = CB横断文字色一括.Text
    End Sub

    ''' <summary>
    ''' Covers the five line colour boxes only; CB横断背景色 keeps its value.
    ''' </summary>
    Private Sub CB横断線色一括_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB横断線色一括.SelectedIndexChanged
        CB横断線色1.Text = CB横断線色一括.Text
        CB横断線色2.Text = CB横断線色一括.Text
        CB横断線色3.Text = CB横断線色一括.Text
        CB横断線色4.Text = CB横断線色一括.Text
        CB横断線色5.Text = CB横断線色一括.Text
    End Sub

    Private Sub btnＨＯ横断標準設定_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnＨＯ横断標準設定.MouseEnter

        btnＨＯ横断標準設定.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub btnＨＯ横断標準設定_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnＨＯ横断標準設定.MouseLeave

        btnＨＯ横断標準設定.BackColor = Color.WhiteSmoke

    End Sub

    Private Sub btnＨＯ横断標準設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnＨＯ横断標準設定.Click

        ' Like the other colour boxes these wait for btn決定 to be stored; only the NumericUpDown
        ' sizes below are numbers in their own right.
        ComboBox30.Text = "5" 'R
        ComboBox31.Text = "1" 'G
        ComboBox32.Text = "4" 'B
        ComboBox33.Text = "1" '橋脚
        ComboBox34.Text = "3" '計画外形
        ComboBox35.Text = "2" 'ラウンド
        ComboBox36.Text = "2" 'ラウンドラン
        ComboBox37.Text = "1" '遮音運河
        ComboBox38.Text = "1" '遮音運河
        ComboBox39.Text = "1" '委託外
        ComboBox42.Text = "4" '既設改良図示色
        ComboBox43.Text = "5" '既設図示色
        ComboBox44.Text = "2" '中央帯色
        ComboBox45.Text = "2" '外側帯色
        ComboBox46.Text = "2" 'ガードレール外側帯色
        ComboBox47.Text = "2" '中央帯色

        ' Value is Decimal, and the D suffix makes 3.5 and 2.5 Decimal literals; a value outside a
        ' box's Minimum to Maximum range would throw here.
        NUpDown1.Value = 4 'ラウンド径
        NUpDown2.Value = 4 'ラウンドライン長
        NUpDown3.Value = 8 'ラウンド厚
        NUpDown4.Value = 8 'ラウンド線間隔
        NUpDown5.Value = 3.5D '歩車道境界線
        NUpDown6.Value = 3.5D '車道端部線
        NUpDown7.Value = 3 '分離帯線
        NUpDown8.Value = 3 '歩車道境界線
        NUpDown9.Value = 2.5D '中央帯
        NUpDown10.Value = 2.5D '外側帯
        NUpDown11.Value = 2.5D 'ガードレール(外側）
        NUpDown12.Value = 2.5D 'ガードレール(中央）

        ' The boxes end disabled again, so the user still cannot type into them and these two
        ' values are the ones btn決定 will store.
        TextBox1.Enabled = True
        TextBox2.Enabled = True

        TextBox1.Text = "180"
        TextBox2.Text = "100"

        TextBox1.Enabled = False
        TextBox2.Enabled = False


    End Sub

    '始点座標
    Private Sub btn始点座標_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn始点座標.MouseEnter

        btn始点座標.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub btn始点座標_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn始点座標.MouseLeave

        btn始点座標.BackColor = Color.WhiteSmoke

    End Sub


    Private Sub btn始点座標_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn始点座標.Click

        '始点座標入力域を開放
        TextBox16.Enabled = True
        TextBox17.Enabled = True

    End Sub

    Private Sub btn閉じる_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn閉じる.MouseEnter

        btn閉じる.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub btn閉じる_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn閉じる.MouseLeave

        btn閉じる.BackColor = Color.WhiteSmoke

    End Sub

    ''' <summary>
    ''' Closes without writing back, so edits made here are lost, except the font and table radio
    ''' buttons and the scales entered with Enter, which their handlers stored at once.
    ''' </summary>
    Private Sub btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click

        '画面の再描画（外部参照 Panel1は"データ入力"パネル）
        fデータ.Panel1.Visible = False
        fデータ.Panel1.Visible = True

        '入力画面を閉じる
        Me.Close()

    End Sub

    '縁加え厚
    Private Sub CheckBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.MouseEnter

        CheckBox1.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub CheckBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.MouseLeave

        CheckBox1.BackColor = Color.Gray

    End Sub

    Private Sub CheckBox2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.MouseEnter

        CheckBox2.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub CheckBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.MouseLeave

        CheckBox2.BackColor = Color.FromArgb(192, 192, 255)

    End Sub

    '部分拡大1
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged

        ' Option 1 owns GroupBox9 to GroupBox12; Load switches the same set, so a group added here
        ' must be added there too.
        If CheckBox2.Checked = True Then    '部分拡大1

            GroupBox9.Visible = True
            GroupBox10.Visible = True
            GroupBox11.Visible = True
            GroupBox12.Visible = True
        Else
            GroupBox9.Visible = False
            GroupBox10.Visible = False
            GroupBox11.Visible = False
            GroupBox12.Visible = False

        End If

    End Sub

    '部分拡大2
    Private Sub CheckBox3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.MouseEnter

        CheckBox3.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub CheckBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.MouseLeave

        CheckBox3.BackColor = Color.FromArgb(192, 192, 255)

    End Sub


    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged

        ' Option 2 owns GroupBox13 to GroupBox18, matching the list in Load.
        If CheckBox3.Checked = True Then    '部分拡大2

            GroupBox13.Visible = True
            GroupBox14.Visible = True
            GroupBox15.Visible = True
            GroupBox16.Visible = True
            GroupBox17.Visible = True
            GroupBox18.Visible = True

        Else
            GroupBox13.Visible = False
            GroupBox14.Visible = False
            GroupBox15.Visible = False
            GroupBox16.Visible = False
            GroupBox17.Visible = False
            GroupBox18.Visible = False
        End If

    End Sub

    '部分拡大3
    Private Sub CheckBox4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.MouseEnter

        CheckBox4.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub CheckBox4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.MouseLeave

        CheckBox4.BackColor = Color.FromArgb(192, 192, 255)

    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged

        If CheckBox4.Checked = True Then
            Label48.Visible = True
        Else
            Label48.Visible = False
        End If

    End Sub

    '部分拡大4
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged

        ' Wired to CheckBox6 despite its name; its nine group boxes, 19 to 24 and 31 to 33, must
        ' match the list in Load.
        If CheckBox6.Checked = True Then    '部分拡大4

            GroupBox19.Visible = True
            GroupBox20.Visible = True
            GroupBox21.Visible = True
            GroupBox22.Visible = True
            GroupBox23.Visible = True
            GroupBox24.Visible = True
            GroupBox31.Visible = True
            GroupBox32.Visible = True
            GroupBox33.Visible = True

        Else
            GroupBox19.Visible = False
            GroupBox20.Visible = False
            GroupBox21.Visible = False
            GroupBox22.Visible = False
            GroupBox23.Visible = False
            GroupBox24.Visible = False
            GroupBox31.Visible = False
            GroupBox32.Visible = False
            GroupBox33.Visible = False
        End If

    End Sub

    Private Sub CheckBox6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox6.MouseLeave

        CheckBox6.BackColor = Color.FromArgb(192, 192, 255)

    End Sub

    '計画高線
    Private Sub CheckBox7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox7.MouseEnter

        CheckBox7.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged

        ' GroupBox50 is shown only while this option is checked, the state btn決定 stores as the
        ' reversed code "2".
        If CheckBox7.Checked = True Then
            GroupBox50.Visible = True
        Else
            GroupBox50.Visible = False
        End If

    End Sub

    'Ｃ幅優先: this pair stores the table's centre display in LV基本(2)(20), and the 構造計優先 pair
    ' below the totals display in LV基本(2)(21), as soon as the pair toggles: "1" for the ...11
    ' button, "2" for the other.
    Private Sub RButtonC11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RButtonC11.MouseEnter

        RButtonC11.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub RButtonC11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RButtonC11.MouseLeave

        RButtonC11.BackColor = Color.FromArgb(128, 255, 128)

    End Sub

    ''' <summary>
    ''' Both buttons of the pair have handlers; when the user switches, each handler that runs
    ''' writes the same code, so the cell ends correct whichever fires first.
    ''' </summary>
    Private Sub RButtonC11_CheckedChanged(sender As Object, e As EventArgs) Handles RButtonC11.CheckedChanged

        If RButtonC11.Checked = True Then
            fデータ.LV基本.Items(2).SubItems(20).Text = "1"
        Else
            fデータ.LV基本.Items(2).SubItems(20).Text = "2"
        End If

    End Sub

    Private Sub RButtonC1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RButtonC1.MouseEnter

        RButtonC1.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub RButtonC1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RButtonC1.MouseLeave

        RButtonC1.BackColor = Color.FromArgb(128, 255, 128)

    End Sub

    Private Sub RButtonC1_CheckedChanged(sender As Object, e As EventArgs) Handles RButtonC1.CheckedChanged

        If RButtonC1.Checked = True Then
            fデータ.LV基本.Items(2).SubItems(20).Text = "2"
        Else
            fデータ.LV基本.Items(2).SubItems(20).Text = "1"
        End If

    End Sub

    '構造計優先
    Private Sub RButton計11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RButton計11.MouseEnter

        RButton計11.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub RButton計11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RButton計11.MouseLeave

        RButton計11.BackColor = Color.FromArgb(128, 255, 128)

    End Sub

    ''' <summary>
    ''' Same two-sided pattern as the Ｃ幅優先 pair, on subitem 21.
    ''' </summary>
    Private Sub RButton計11_CheckedChanged(sender As Object, e As EventArgs) Handles RButton計11.CheckedChanged

        If RButton計11.Checked = True Then
            fデータ.LV基本.Items(2).SubItems(21).Text = "1"
        Else
            fデータ.LV基本.Items(2).SubItems(21).Text = "2"
        End If

    End Sub

    Private Sub RButton計1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RButton計1.MouseEnter

        RButton計1.BackColor = Color.FromArgb(180, 220, 255)

    End Sub

    Private Sub RButton計1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RButton計1.MouseLeave

        RButton計1.BackColor = Color.FromArgb(128, 255, 128)

    End Sub

    Private Sub RButton計1_CheckedChanged(sender As Object, e As EventArgs) Handles RButton計1.CheckedChanged

        If RButton計1.Checked = True Then
            fデータ.LV基本.Items(2).SubItems(21).Text = "2"
        Else
            fデータ.LV基本.Items(2).SubItems(21).Text = "1"
        End If

    End Sub

End Class
