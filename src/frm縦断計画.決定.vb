' A dialog for editing settings that fデータ keeps as text in its list views. On load, cells of LV基本
' and ListView2 are copied into text boxes, check boxes, radio buttons, colour combo boxes and
' numeric spinners, and the decide button writes most of them back. Flags are stored as the string
' "1" for on, and the button writes "2" for off; several codes pick one radio button from a group.
' Load must run before the button so the controls hold the stored values. The button then derives
' one stored value from ListView1, calls 段のカウント after saving it, refreshes Panel4 on fデータ and
' closes the dialog, and each search function tests a line for one fixed marker.
Partial Public Class frm縦断計画
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form opens and fills the controls from fデータ. The item and sub-item indices
    ''' here must match those written back in btn決定_Click. An index past the end of a row throws,
    ''' and the form then does not finish loading.
    ''' </summary>
    Private Sub frm縦断計画_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TextBox8.Text = fデータ.LV基本.Items(1).SubItems(9).Text
        TextBox9.Text = fデータ.LV基本.Items(1).SubItems(10).Text
        TextBox10.Text = fデータ.LV基本.Items(1).SubItems(11).Text
        TextBox11.Text = fデータ.LV基本.Items(1).SubItems(12).Text
        ' Item 3 is read in a different column order from the text box numbering: TextBox12 gets
        ' column 3, TextBox13 column 7 and TextBox14 column 6.
        TextBox12.Text = fデータ.LV基本.Items(3).SubItems(3).Text
        TextBox13.Text = fデータ.LV基本.Items(3).SubItems(7).Text
        TextBox14.Text = fデータ.LV基本.Items(3).SubItems(6).Text
        TextBox15.Text = fデータ.LV基本.Items(1).SubItems(13).Text
        TextBox26.Text = fデータ.LV基本.Items(3).SubItems(8).Text
        TextBox27.Text = fデータ.LV基本.Items(3).SubItems(9).Text
        TextBox28.Text = fデータ.LV基本.Items(3).SubItems(12).Text
        TextBox29.Text = fデータ.LV基本.Items(3).SubItems(2).Text

        ' These labels show the same two cells as TextBox26 and TextBox27, so they keep showing
        ' the stored values even after those boxes are edited.
        Label44.Text = fデータ.LV基本.Items(3).SubItems(8).Text
        Label45.Text = fデータ.LV基本.Items(3).SubItems(9).Text

        ' Only the exact string "1" counts as on. Any other text, including the "2" that the
        ' decide button writes, unchecks the box.
        If fデータ.LV基本.Items(1).SubItems(14).Text = "1" Then CheckBox5.Checked = True Else CheckBox5.Checked = False
        If fデータ.LV基本.Items(1).SubItems(15).Text = "1" Then CheckBox3.Checked = True Else CheckBox3.Checked = False
        ' Label48 is shown only while this flag is "1". The colon-joined statements on each side
        ' of Else run together as one branch.
        If fデータ.LV基本.Items(2).SubItems(9).Text = "1" Then CheckBox4.Checked = True : Label48.Visible = True Else CheckBox4.Checked = False : Label48.Visible = False
        ' Codes 1 to 4 select one of four radio buttons. Any other text leaves the group as the
        ' designer set it.
        If fデータ.LV基本.Items(3).SubItems(10).Text = "1" Then
            RadioButton9.Checked = True
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "2" Then
            RadioButton10.Checked = True
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "3" Then
            RadioButton11.Checked = True
        ElseIf fデータ.LV基本.Items(3).SubItems(10).Text = "4" Then
            RadioButton1.Checked = True
        End If
        ' Code "1" locks TextBox28 because the decide button then computes its value from
        ' ListView1, and code "2" lets the user type it. Other text leaves the box's enabled state
        ' unchanged.
        If fデータ.LV基本.Items(3).SubItems(11).Text = "1" Then
            RadioButton7.Checked = True : TextBox28.Enabled = False
        ElseIf fデータ.LV基本.Items(3).SubItems(11).Text = "2" Then
            RadioButton8.Checked = True : TextBox28.Enabled = True
        End If

        ' Row 9 holds eight line colours, row 10 from column 11 onward holds five text colours,
        ' and row 11 column 2 holds the background colour; each is copied as text into its combo
        ' box.
        CB縦断線色1.Text = fデータ.ListView2.Items(9).SubItems(1).Text
        CB縦断線色2.Text = fデータ.ListView2.Items(9).SubItems(2).Text
        CB縦断線色3.Text = fデータ.ListView2.Items(9).SubItems(3).Text
        CB縦断線色4.Text = fデータ.ListView2.Items(9).SubItems(4).Text
        CB縦断線色5.Text = fデータ.ListView2.Items(9).SubItems(5).Text
        CB縦断線色6.Text = fデータ.ListView2.Items(9).SubItems(6).Text
        CB縦断線色7.Text = fデータ.ListView2.Items(9).SubItems(7).Text
        CB縦断線色8.Text = fデータ.ListView2.Items(9).SubItems(8).Text
        CB縦断文字色1.Text = fデータ.ListView2.Items(10).SubItems(11).Text
        CB縦断文字色2.Text = fデータ.ListView2.Items(10).SubItems(12).Text
        CB縦断文字色3.Text = fデータ.ListView2.Items(10).SubItems(13).Text
        CB縦断文字色4.Text = fデータ.ListView2.Items(10).SubItems(14).Text
        CB縦断文字色5.Text = fデータ.ListView2.Items(10).SubItems(15).Text
        CB縦断背景色.Text = fデータ.ListView2.Items(11).SubItems(2).Text

        ' Rows 16 and 17 are copied column by column into combo boxes whose numbers are not in
        ' column order (6 to 11, 40, 41, then 48 to 60), so the decide button must keep the same
        ' pairing.
        ComboBox6.Text = fデータ.ListView2.Items(16).SubItems(1).Text
        ComboBox7.Text = fデータ.ListView2.Items(16).SubItems(2).Text
        ComboBox8.Text = fデータ.ListView2.Items(16).SubItems(3).Text
        ComboBox9.Text = fデータ.ListView2.Items(16).SubItems(4).Text
        ComboBox10.Text = fデータ.ListView2.Items(16).SubItems(5).Text
        ComboBox11.Text = fデータ.ListView2.Items(16).SubItems(6).Text
        ComboBox40.Text = fデータ.ListView2.Items(16).SubItems(7).Text
        ComboBox41.Text = fデータ.ListView2.Items(16).SubItems(8).Text
        ComboBox48.Text = fデータ.ListView2.Items(16).SubItems(9).Text
        ComboBox49.Text = fデータ.ListView2.Items(16).SubItems(10).Text
        ComboBox50.Text = fデータ.ListView2.Items(16).SubItems(11).Text
        ComboBox51.Text = fデータ.ListView2.Items(16).SubItems(12).Text
        ComboBox52.Text = fデータ.ListView2.Items(16).SubItems(13).Text
        ComboBox53.Text = fデータ.ListView2.Items(16).SubItems(14).Text
        ComboBox54.Text = fデータ.ListView2.Items(16).SubItems(15).Text
        ComboBox55.Text = fデータ.ListView2.Items(16).SubItems(16).Text

        ComboBox56.Text = fデータ.ListView2.Items(17).SubItems(1).Text
        ComboBox57.Text = fデータ.ListView2.Items(17).SubItems(2).Text
        ComboBox58.Text = fデータ.ListView2.Items(17).SubItems(3).Text
        ComboBox59.Text = fデータ.ListView2.Items(17).SubItems(4).Text
        ComboBox60.Text = fデータ.ListView2.Items(17).SubItems(5).Text

        ' CDec throws on text that is not a number, and NumericUpDown.Value throws
        ' ArgumentOutOfRangeException when the number is outside the spinner's Minimum and
        ' Maximum. Row 18 must therefore hold values that each spinner accepts.
        NUpDown13.Value = CDec(fデータ.ListView2.Items(18).SubItems(1).Text)
        NUpDown14.Value = CDec(fデータ.ListView2.Items(18).SubItems(2).Text)
        NUpDown15.Value = CDec(fデータ.ListView2.Items(18).SubItems(3).Text)
        NUpDown16.Value = CDec(fデータ.ListView2.Items(18).SubItems(4).Text)
        NUpDown17.Value = CDec(fデータ.ListView2.Items(18).SubItems(5).Text)
        NUpDown18.Value = CDec(fデータ.ListView2.Items(18).SubItems(6).Text)
        NUpDown19.Value = CDec(fデータ.ListView2.Items(18).SubItems(7).Text)
        NUpDown20.Value = CDec(fデータ.ListView2.Items(18).SubItems(8).Text)
        NUpDown21.Value = CDec(fデータ.ListView2.Items(18).SubItems(9).Text)
        NUpDown22.Value = CDec(fデータ.ListView2.Items(18).SubItems(10).Text)

        ' Each of the five pairs in row 10, columns 1 to 5, is set both ways explicitly. "1"
        ' selects the G button and anything else selects the M button, so exactly one button of
        ' each pair ends up checked.
        If fデータ.ListView2.Items(10).SubItems(1).Text = "1" Then RB縦断G1.Checked = True : RB縦断M1.Checked = False Else RB縦断G1.Checked = False : RB縦断M1.Checked = True
        If fデータ.ListView2.Items(10).SubItems(2).Text = "1" Then RB縦断G2.Checked = True : RB縦断M2.Checked = False Else RB縦断G2.Checked = False : RB縦断M2.Checked = True
        If fデータ.ListView2.Items(10).SubItems(3).Text = "1" Then RB縦断G3.Checked = True : RB縦断M3.Checked = False Else RB縦断G3.Checked = False : RB縦断M3.Checked = True
        If fデータ.ListView2.Items(10).SubItems(4).Text = "1" Then RB縦断G4.Checked = True : RB縦断M4.Checked = False Else RB縦断G4.Checked = False : RB縦断M4.Checked = True
        If fデータ.ListView2.Items(10).SubItems(5).Text = "1" Then RB縦断G5.Checked = True : RB縦断M5.Checked = False Else RB縦断G5.Checked = False : RB縦断M5.Checked = True
        ' Row 19 column 2 uses the same "1" flag convention as the check boxes above.
        If fデータ.ListView2.Items(19).SubItems(2).Text = "1" Then CheckBox2.Checked = True Else CheckBox2.Checked = False

    End Sub

    ''' <summary>
    ''' Hover highlight: the button turns light blue while the pointer is over it, and MouseLeave
    ''' restores WhiteSmoke.
    ''' </summary>
    Private Sub btn決定_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btn決定.MouseEnter
        btn決定.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub btn決定_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btn決定.MouseLeave
        btn決定.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Writes the dialog's settings back into fデータ in a fixed order. The flags go first, then the
    ''' value for column 12 of LV基本 item 3, then the call to 段のカウント, then the colour, combo and
    ''' spinner rows, and finally Panel4 is refreshed before the dialog closes.
    ''' </summary>
    Private Sub btn決定_Click(sender As System.Object, e As System.EventArgs) Handles btn決定.Click
        ' These boxes are reloaded from the stored cells rather than read from. As a result,
        ' TextBox28 starts from the stored column 12 value unless the automatic branch below
        ' replaces it.
        TextBox12.Text = fデータ.LV基本.Items(3).SubItems(3).Text
        TextBox13.Text = fデータ.LV基本.Items(3).SubItems(7).Text
        TextBox14.Text = fデータ.LV基本.Items(3).SubItems(6).Text
        TextBox26.Text = fデータ.LV基本.Items(3).SubItems(8).Text
        TextBox27.Text = fデータ.LV基本.Items(3).SubItems(9).Text
        TextBox28.Text = fデータ.LV基本.Items(3).SubItems(12).Text
        TextBox29.Text = fデータ.LV基本.Items(3).SubItems(2).Text

        ' Unchecked boxes are stored as "2", never as an empty string, and Load treats any value
        ' other than "1" as unchecked.
        If CheckBox5.Checked = True Then fデータ.LV基本.Items(1).SubItems(14).Text = "1" Else fデータ.LV基本.Items(1).SubItems(14).Text = "2"
        If CheckBox3.Checked = True Then fデータ.LV基本.Items(1).SubItems(15).Text = "1" Else fデータ.LV基本.Items(1).SubItems(15).Text = "2"
        If CheckBox4.Checked = True Then fデータ.LV基本.Items(2).SubItems(9).Text = "1" Else fデータ.LV基本.Items(2).SubItems(9).Text = "2"

        Dim BV起点に戻す値 As Integer
        ' Column 156 of ListView1's first row chooses which column supplies the base value: 0
        ' selects column 24, and any other integer selects column 6. CInt throws if the cell is
        ' not numeric.
        BV起点に戻す値 = CInt(fデータ.ListView1.Items(0).SubItems(156).Text)
        ' The branch follows the stored code in LV基本 item 3 column 11, not the current state of
        ' RadioButton7 or RadioButton8.
        If fデータ.LV基本.Items(3).SubItems(11).Text = "1" Then
            If BV起点に戻す値 = 0 Then
                ' Rounds the base value to the nearest ten and subtracts ten, with CInt rounding
                ' halves to even. For 1234, 1234 / 10 = 123.4 rounds to 123, and 123 × 10 − 10 =
                ' 1220. For 125, 12.5 rounds to 12, giving 110. For 135, 13.5 rounds to 14, giving
                ' 130.
                TextBox28.Text = CStr(CInt(CInt(fデータ.ListView1.Items(0).SubItems(24).Text) / 10) * 10 - 10)
            Else
                TextBox28.Text = CStr(CInt(CInt(fデータ.ListView1.Items(0).SubItems(6).Text) / 10) * 10 - 10)
            End If
        End If
        ' Column 12 is written in both branches. For code "1" it gets the computed value;
        ' otherwise it gets whatever TextBox28 holds, which the reload above set to the stored
        ' value.
        fデータ.LV基本.Items(3).SubItems(12).Text = TextBox28.Text

        段のカウント()

        ' The write-back uses the same row and column pairs as Load, so values survive an open and
        ' close of the dialog unchanged unless the user edits them.
        fデータ.ListView2.Items(9).SubItems(1).Text = CB縦断線色1.Text
        fデータ.ListView2.Items(9).SubItems(2).Text = CB縦断線色2.Text
        fデータ.ListView2.Items(9).SubItems(3).Text = CB縦断線色3.Text
        fデータ.ListView2.Items(9).SubItems(4).Text = CB縦断線色4.Text
        fデータ.ListView2.Items(9).SubItems(5).Text = CB縦断線色5.Text
        fデータ.ListView2.Items(9).SubItems(6).Text = CB縦断線色6.Text
        fデータ.ListView2.Items(9).SubItems(7).Text = CB縦断線色7.Text
        fデータ.ListView2.Items(9).SubItems(8).Text = CB縦断線色8.Text
        fデータ.ListView2.Items(10).SubItems(11).Text = CB縦断文字色1.Text
        fデータ.ListView2.Items(10).SubItems(12).Text = CB縦断文字色2.Text
        fデータ.ListView2.Items(10).SubItems(13).Text = CB縦断文字色3.Text
        fデータ.ListView2.Items(10).SubItems(14).Text = CB縦断文字色4.Text
        fデータ.ListView2.Items(10).SubItems(15).Text = CB縦断文字色5.Text
        fデータ.ListView2.Items(11).SubItems(2).Text = CB縦断背景色.Text

        fデータ.ListView2.Items(16).SubItems(1).Text = ComboBox6.Text
        fデータ.ListView2.Items(16).SubItems(2).Text = ComboBox7.Text
        fデータ.ListView2.Items(16).SubItems(3).Text = ComboBox8.Text
        fデータ.ListView2.Items(16).SubItems(4).Text = ComboBox9.Text
        fデータ.ListView2.Items(16).SubItems(5).Text = ComboBox10.Text
        fデータ.ListView2.Items(16).SubItems(6).Text = ComboBox11.Text
        fデータ.ListView2.Items(16).SubItems(7).Text = ComboBox40.Text
        fデータ.ListView2.Items(16).SubItems(8).Text = ComboBox41.Text
        fデータ.ListView2.Items(16).SubItems(9).Text = ComboBox48.Text
        fデータ.ListView2.Items(16).SubItems(10).Text = ComboBox49.Text
        fデータ.ListView2.Items(16).SubItems(11).Text = ComboBox50.Text
        fデータ.ListView2.Items(16).SubItems(12).Text = ComboBox51.Text
        fデータ.ListView2.Items(16).SubItems(13).Text = ComboBox52.Text
        fデータ.ListView2.Items(16).SubItems(14).Text = ComboBox53.Text
        fデータ.ListView2.Items(16).SubItems(15).Text = ComboBox54.Text
        fデータ.ListView2.Items(16).SubItems(16).Text = ComboBox55.Text

        fデータ.ListView2.Items(17).SubItems(1).Text = ComboBox56.Text
        fデータ.ListView2.Items(17).SubItems(2).Text = ComboBox57.Text
        fデータ.ListView2.Items(17).SubItems(3).Text = ComboBox58.Text
        fデータ.ListView2.Items(17).SubItems(4).Text = ComboBox59.Text
        fデータ.ListView2.Items(17).SubItems(5).Text = ComboBox60.Text

        ' Spinner values are stored with CStr, which formats the Decimal under the current
        ' culture, and Load reads them back with CDec under the same culture.
        fデータ.ListView2.Items(18).SubItems(1).Text = CStr(NUpDown13.Value)
        fデータ.ListView2.Items(18).SubItems(2).Text = CStr(NUpDown14.Value)
        fデータ.ListView2.Items(18).SubItems(3).Text = CStr(NUpDown15.Value)
        fデータ.ListView2.Items(18).SubItems(4).Text = CStr(NUpDown16.Value)
        fデータ.ListView2.Items(18).SubItems(5).Text = CStr(NUpDown17.Value)
        fデータ.ListView2.Items(18).SubItems(6).Text = CStr(NUpDown18.Value)
        fデータ.ListView2.Items(18).SubItems(7).Text = CStr(NUpDown19.Value)
        fデータ.ListView2.Items(18).SubItems(8).Text = CStr(NUpDown20.Value)
        fデータ.ListView2.Items(18).SubItems(9).Text = CStr(NUpDown21.Value)
        fデータ.ListView2.Items(18).SubItems(10).Text = CStr(NUpDown22.Value)

        ' Row 19 column 2 is stored with the same "1"/"2" convention as the other flags.
        If CheckBox2.Checked = True Then fデータ.ListView2.Items(19).SubItems(2).Text = "1" Else fデータ.ListView2.Items(19).SubItems(2).Text = "2"

        ' Hiding and then showing Panel4 leaves it visible but forces it to redraw before the
        ' dialog closes.
        fデータ.Panel4.Visible = False
        fデータ.Panel4.Visible = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True when "1A" occurs anywhere in fLine. InStr gives the 1-based position of the
    ''' first match, or 0 when there is none, including when fLine is Nothing or empty. Under the
    ''' default binary comparison the match is case-sensitive. The functions below repeat this test,
    ''' each with its own marker.
    ''' </summary>
    Private Function search1(ByVal fLine As String) As Boolean
        Dim n As Integer
        search1 = False
        n = InStr(fLine, "1A")
        If n > 0 Then
            search1 = True
        End If
    End Function

    ''' <summary>
    ''' Same test with "2B". One line can satisfy several search functions at once; for example,
    ''' "1A2B" makes both search1 and search2 return True.
    ''' </summary>
    Private Function search2(ByVal fLine As String) As Boolean
        Dim n As Integer
        search2 = False
        n = InStr(fLine, "2B")
        If n > 0 Then
            search2 = True
        End If
    End Function

    Private Function search3(ByVal fLine As String) As Boolean
        Dim n As Integer
        search3 = False
        n = InStr(fLine, "3C")
        If n > 0 Then
            search3 = True
        End If
    End Function

    Private Function search4(ByVal fLine As String) As Boolean
        Dim n As Integer
        search4 = False
        n = InStr(fLine, "4D")
        If n > 0 Then
            search4 = True
        End If
    End Function

    Private Function search5(ByVal fLine As String) As Boolean
        Dim n As Integer
        search5 = False
        n = InStr(fLine, "5E")
        If n > 0 Then
            search5 = True
        End If
    End Function

    Private Function search6(ByVal fLine As String) As Boolean
        Dim n As Integer
        search6 = False
        n = InStr(fLine, "6F")
        If n > 0 Then
            search6 = True
        End If
    End Function

    Private Function search7(ByVal fLine As String) As Boolean
        Dim n As Integer
        search7 = False
        n = InStr(fLine, "7G")
        If n > 0 Then
            search7 = True
        End If
    End Function

    Private Function search8(ByVal fLine As String) As Boolean
        Dim n As Integer
        search8 = False
        n = InStr(fLine, "8H")
        If n > 0 Then
            search8 = True
        End If
    End Function

    Private Function search9(ByVal fLine As String) As Boolean
        Dim n As Integer
        search9 = False
        n = InStr(fLine, "9I")
        If n > 0 Then
            search9 = True
        End If
    End Function

    ''' <summary>
    ''' Markers from here on are three characters long. Because matching is by substring, "10J" is
    ''' also found inside a longer run such as "110J".
    ''' </summary>
    Private Function search10(ByVal fLine As String) As Boolean
        Dim n As Integer
        search10 = False
        n = InStr(fLine, "10J")
        If n > 0 Then
            search10 = True
        End If
    End Function

    Private Function search11(ByVal fLine As String) As Boolean
        Dim n As Integer
        search11 = False
        n = InStr(fLine, "11K")
        If n > 0 Then
            search11 = True
        End If
    End Function

    Private Function search12(ByVal fLine As String) As Boolean
        Dim n As Integer
        search12 = False
        n = InStr(fLine, "12L")
        If n > 0 Then
            search12 = True
        End If
    End Function

    Private Function search13(ByVal fLine As String) As Boolean
        Dim n As Integer
        search13 = False
        n = InStr(fLine, "13M")
        If n > 0 Then
            search13 = True
        End If
    End Function

    Private Function search14(ByVal fLine As String) As Boolean
        Dim n As Integer
        search14 = False
        n = InStr(fLine, "14N")
        If n > 0 Then
            search14 = True
        End If
    End Function

    Private Function search15(ByVal fLine As String) As Boolean
        Dim n As Integer
        search15 = False
        n = InStr(fLine, "15O")
        If n > 0 Then
            search15 = True
        End If
    End Function

    Private Function search16(ByVal fLine As String) As Boolean
        Dim n As Integer
        search16 = False
        n = InStr(fLine, "16P")
        If n > 0 Then
            search16 = True
        End If
    End Function

    Private Function search17(ByVal fLine As String) As Boolean
        Dim n As Integer
        search17 = False
        n = InStr(fLine, "17Q")
        If n > 0 Then
            search17 = True
        End If
    End Function

    Private Function search18(ByVal fLine As String) As Boolean
        Dim n As Integer
        search18 = False
        n = InStr(fLine, "18R")
        If n > 0 Then
            search18 = True
        End If
    End Function

    Private Function search19(ByVal fLine As String) As Boolean
        Dim n As Integer
        search19 = False
        n = InStr(fLine, "19S")
        If n > 0 Then
            search19 = True
        End If
    End Function

    ''' <summary>
    ''' Last of the series: returns True only when "20T" appears in fLine, under the same substring
    ''' rules as search1.
    ''' </summary>
    Private Function search20(ByVal fLine As String) As Boolean
        Dim n As Integer
        search20 = False
        n = InStr(fLine, "20T")
        If n > 0 Then
            search20 = True
        End If
    End Function

End Class
