' Sorts each point in fデータ.ListView1 into one of twenty labelled bands by its distance from the
' first point, and derives the drawing count and per-label tallies from those labels. It also
' holds the form's input handlers and preset buttons. On Enter, the text-box handlers check the
' typed text, write it into a column of fデータ.LV基本 row 3, and move focus to a partner box. The
' preset buttons fill the colour, line-style and text-size controls with fixed values. LV基本 row 3
' is the shared store: 段のカウント reads its scale from column 8, which TextBox26 sets, and overwrites
' column 6, which TextBox14 also writes.
Imports VB = Microsoft.VisualBasic
Partial Public Class frm縦断計画
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in three stages that must stay in this order. First it labels each point "1A" to "20T"
    ''' in ListView1 column 161. Then it takes the drawing count from the last point's label.
    ''' Finally it writes all labels to a temporary .bak file and counts them in twenty passes, one
    ''' search predicate per pass. It has no error handler, so a failed conversion or file operation
    ''' propagates to the caller.
    ''' </summary>
    Private Sub 段のカウント()

        Dim i As Integer
        Dim reな As String
        Dim jな As Integer
        Dim sな, s図枚数な, s追加N1, s追加N2, s追加N3, s追加N4, s追加N5, s追加N6, s追加N7, s追加N8, s追加N9, s追加N10 As Integer
        Dim s追加N11, s追加N12, s追加N13, s追加N14, s追加N15, s追加N16, s追加N17, s追加N18, s追加N19, s追加N20 As Integer
        Dim s変局点, s長 As Integer
        Dim s拡大 As Single
        Dim z0距離 As Double
        Dim z0距離倍 As Double
        Dim s材料名, s材料名0, s材料名1, s材料名2 As String
        Dim S2拡大 As Single
        Dim s距離 As Double

        ' The point count is converted implicitly from text. If it is 0, the labelling loop never
        ' runs, and reading item s変局点 - 1 afterwards asks for item -1 and throws.
        s変局点 = fデータ.LV基本.Items(1).SubItems(1).Text
        s拡大 = fデータ.LV基本.Items(3).SubItems(8).Text
        ' A scale of 500 in LV基本 row 3 column 8 gives a factor of 1, and 1000 doubles every band
        ' width. TextBox26 turns away 0 or less because a zero factor puts the first point on 1A and
        ' every later point on 20T.
        S2拡大 = s拡大 / 500
        Dim i2 As Integer
        i2 = 0
        ' Point 0 is the origin, so its distance is 0 and it always falls in band 1A.
        For i = 0 To s変局点 - 1
            If i = 0 Then
                z0距離 = 0
            Else
                ' The position is column 2 times LV基本 row 1 column 3 plus column 4, measured
                ' relative to point 0. For example, with column 2 = 3, a spacing of 20 and column
                ' 4 = 5.5, against a point 0 of 0 and 0, the distance is 65.5. CInt rounds a
                ' fractional column 2, so "2.5" becomes 2.
                z0距離 = (CInt(fデータ.ListView1.Items(i).SubItems(2).Text) * fデータ.LV基本.Items(1).SubItems(3).Text + CSng(fデータ.ListView1.Items(i).SubItems(4).Text)) - (CInt(fデータ.ListView1.Items(0).SubItems(2).Text) * fデータ.LV基本.Items(1).SubItems(3).Text + CSng(fデータ.ListView1.Items(0).SubItems(4).Text))
            End If
            ' The scaled distance is compared against band edges. The first band ends at 2400 ×
            ' S2拡大, and every later band is 2300 × S2拡大 wide. At scale 500 (S2拡大 = 1), a distance
            ' of 1000 gives 7875, which is above 7000 and at most 9300, so the point is labelled
            ' "4D". At scale 1000 the same point gives 7875 ≤ 9400 and is labelled "2B".
            z0距離倍 = z0距離 * 7.875
            ' Each upper edge is inclusive, so a value exactly on 2400 × S2拡大 stays in 1A.
            ' Anything above 43800 × S2拡大 is 20T, with no upper limit.
            If z0距離倍 <= 2400 * S2拡大 Then
                s材料名2 = "1A"
            ElseIf z0距離倍 > 2400 * S2拡大 And z0距離倍 <= 4700 * S2拡大 Then
                s材料名2 = "2B"
            ElseIf z0距離倍 > 4700 * S2拡大 And z0距離倍 <= 7000 * S2拡大 Then
                s材料名2 = "3C"
            ElseIf z0距離倍 > 7000 * S2拡大 And z0距離倍 <= 9300 * S2拡大 Then
                s材料名2 = "4D"
            ElseIf z0距離倍 > 9300 * S2拡大 And z0距離倍 <= 11600 * S2拡大 Then
                s材料名2 = "5E"
            ElseIf z0距離倍 > 11600 * S2拡大 And z0距離倍 <= 13900 * S2拡大 Then
                s材料名2 = "6F"
            ElseIf z0距離倍 > 13900 * S2拡大 And z0距離倍 <= 16200 * S2拡大 Then
                s材料名2 = "7G"
            ElseIf z0距離倍 > 16200 * S2拡大 And z0距離倍 <= 18500 * S2拡大 Then
                s材料名2 = "8H"
            ElseIf z0距離倍 > 18500 * S2拡大 And z0距離倍 <= 20800 * S2拡大 Then
                s材料名2 = "9I"
            ElseIf z0距離倍 > 20800 * S2拡大 And z0距離倍 <= 23100 * S2拡大 Then
                s材料名2 = "10J"
            ElseIf z0距離倍 > 23100 * S2拡大 And z0距離倍 <= 25400 * S2拡大 Then
                s材料名2 = "11K"
            ElseIf z0距離倍 > 25400 * S2拡大 And z0距離倍 <= 27700 * S2拡大 Then
                s材料名2 = "12L"
            ElseIf z0距離倍 > 27700 * S2拡大 And z0距離倍 <= 30000 * S2拡大 Then
                s材料名2 = "13M"
            ElseIf z0距離倍 > 30000 * S2拡大 And z0距離倍 <= 32300 * S2拡大 Then
                s材料名2 = "14N"
            ElseIf z0距離倍 > 32300 * S2拡大 And z0距離倍 <= 34600 * S2拡大 Then
                s材料名2 = "15O"
            ElseIf z0距離倍 > 34600 * S2拡大 And z0距離倍 <= 36900 * S2拡大 Then
                s材料名2 = "16P"
            ElseIf z0距離倍 > 36900 * S2拡大 And z0距離倍 <= 39200 * S2拡大 Then
                s材料名2 = "17Q"
            ElseIf z0距離倍 > 39200 * S2拡大 And z0距離倍 <= 41500 * S2拡大 Then
                s材料名2 = "18R"
            ElseIf z0距離倍 > 41500 * S2拡大 And z0距離倍 <= 43800 * S2拡大 Then
                s材料名2 = "19S"
            ElseIf z0距離倍 > 43800 * S2拡大 Then
                s材料名2 = "20T"
            Else
                s材料名2 = ""
            End If
            ' The label is written to column 161 of the selected item. Every later step reads
            ' column 161 back by item index.
            fデータ.ListView1.Items.Item(i).Selected = True
            fデータ.ListView1.SelectedItems(0).SubItems(161).Text = s材料名2

        Next
        ' The drawing count is the last point's label minus its trailing letter, so "3C" gives "3"
        ' and "10J" gives "10". An empty label would make the length -1, and Left would throw.
        fデータ.LV基本.Items(3).SubItems(6).Text = VB.Left(fデータ.ListView1.Items(s変局点 - 1).SubItems(161).Text, Len(fデータ.ListView1.Items(s変局点 - 1).SubItems(161).Text) - 1)
        fMain.TB2L図面数.Text = fデータ.LV基本.Items(3).SubItems(6).Text
        Dim filePath, reFilePath, filePath2 As String
        ' Dropping the last four characters of the data path removes a dot-plus-three-letter
        ' extension, so "plan.dat" becomes "plan" and the temporary file is "plan.bak".
        filePath = VB.Left(fデータ.LV基本.Items(0).SubItems(1).Text, Len(fデータ.LV基本.Items(0).SubItems(1).Text) - 4)
        reFilePath = filePath & ".bak"
        SaveFileDialog1.FileName = reFilePath
        Dim file, refile, filename1, filename2, s区分 As String
        'Fileを開く
        FileOpen(1, reFilePath, OpenMode.Output)
        For i = 0 To s変局点 - 1
            '変局点の分だけ書き込む事にする．その内容は材料名

            s材料名0 = fデータ.ListView1.Items(i).SubItems(161).Text
            ' WriteLine stores each label as a quoted field. Input then reads it back without
            ' quotes, one label per read, in point order.
            WriteLine(1, s材料名0)
        Next
        'Fileを閉じる
        FileClose(1)


        OpenFileDialog1.FileName = reFilePath
        ' The counter is reset before each pass, so every column receives a fresh count rather
        ' than a running total.
        sな = 0
        ' This starting value is always replaced by the first Input before any test.
        reな = "1A"
        ' FreeFile returns the lowest file number not currently open; it is free here because file
        ' 1 was closed above.
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        ' A sequential input file is read only forward, so every pass reopens the file and reads
        ' it from the first label. Passing an empty file leaves a count of 0.
        Do Until EOF(jな)
            Input(jな, reな)
            ' search1 decides which labels count in this pass, and the number of matches goes to
            ' column 13. Each later pass k uses searchk and column 12 + k, ending with search20
            ' and column 32.
            If search1(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(13).Text = sな

        '材料名　2F　2E　2D 2C 2B
        sな = 0
        ' This is the second pass; it reopens the same file so that search2 sees every label
        ' again.
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search2(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(14).Text = sな

        '材料名　3F　3E 3D
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search3(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(15).Text = sな

        '材料名　4F　4E
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search4(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(16).Text = sな

        '材料名5F
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search5(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(17).Text = sな

        '材料名3H
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search6(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(18).Text = sな

        '材料名4H
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search7(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(19).Text = sな

        '材料名5H
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search8(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(20).Text = sな

        '材料名6H
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search9(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(21).Text = sな

        '材料名4G
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search10(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(22).Text = sな

        '材料名5G
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search11(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(23).Text = sな

        '材料名6G
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search12(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(24).Text = sな

        '材料名7G
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search13(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(25).Text = sな

        '材料名5J
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search14(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(26).Text = sな

        '材料名6J
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search15(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(27).Text = sな

        '材料名7J
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search16(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(28).Text = sな

        '材料名8J
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search17(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(29).Text = sな

        '材料名6K
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search18(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(30).Text = sな

        '材料名7K
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search19(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(31).Text = sな

        '材料名8K
        sな = 0
        jな = FreeFile()
        FileOpen(jな, reFilePath, OpenMode.Input)
        Do Until EOF(jな)
            Input(jな, reな)
            If search20(reな) = True Then
                sな = sな + 1
            End If
        Loop
        FileClose(jな)
        fデータ.LV基本.Items(3).SubItems(32).Text = sな

        ' The temporary file is deleted only after all twenty passes have finished reading it.
        Kill(reFilePath)
    End Sub

    ''' <summary>
    ''' Hovering tints the button light blue, and MouseLeave restores WhiteSmoke.
    ''' </summary>
    Private Sub btn縦断標準設定_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn縦断標準設定.MouseEnter
        btn縦断標準設定.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub btn縦断標準設定_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn縦断標準設定.MouseLeave
        btn縦断標準設定.BackColor = Color.WhiteSmoke
    End Sub
    ''' <summary>
    ''' Restores the longitudinal line and text colour boxes, background colour, radio pairs and
    ''' hatching checkbox to fixed defaults. It writes nothing to LV基本 directly.
    ''' </summary>
    Private Sub btn縦断標準設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn縦断標準設定.Click
        '縦断標準設定　縦断線1G

        CB縦断線色1.Text = "1"
        CB縦断線色2.Text = "5"
        CB縦断線色3.Text = "7"
        CB縦断線色4.Text = "5"
        CB縦断線色5.Text = "1"
        CB縦断線色6.Text = "1"
        CB縦断線色7.Text = "7"
        CB縦断線色8.Text = "5"

        CB縦断背景色.Text = "1"

        ' The G and M buttons form five pairs, and each pair is given exactly one checked button:
        ' M, G, G, M, G.
        RB縦断G1.Checked = False 'ﾊﾟｯﾄ
        RB縦断M1.Checked = True
        RB縦断G2.Checked = True
        RB縦断M2.Checked = False
        RB縦断G3.Checked = True
        RB縦断M3.Checked = False
        RB縦断G4.Checked = False
        RB縦断M4.Checked = True
        RB縦断G5.Checked = True
        RB縦断M5.Checked = False


        CheckBox2.Checked = False 'ハッチング表示
        CB縦断文字色1.Text = "1"
        CB縦断文字色2.Text = "1"
        CB縦断文字色3.Text = "1"
        CB縦断文字色4.Text = "1"
        CB縦断文字色5.Text = "1"

    End Sub
    Private Sub btnＨＯ縦断標準設定_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnＨＯ縦断標準設定.MouseEnter
        btnＨＯ縦断標準設定.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub btnＨＯ縦断標準設定_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnＨＯ縦断標準設定.MouseLeave
        btnＨＯ縦断標準設定.BackColor = Color.WhiteSmoke
    End Sub
    ''' <summary>
    ''' Fills twenty-one colour combo boxes and ten text-height spinners with fixed values. The
    ''' spinners are given 4, 8 or 3.5.
    ''' </summary>
    Private Sub btnＨＯ縦断標準設定_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnＨＯ縦断標準設定.Click
        '縦断　HO標準値の設定（線色・文字色・文字高さ）

        ComboBox6.Text = "5"
        ComboBox7.Text = "1"
        ComboBox8.Text = "4"
        ComboBox9.Text = "1"
        ComboBox10.Text = "3"
        ComboBox11.Text = "3"
        ComboBox40.Text = "1"
        ComboBox41.Text = "2"
        ComboBox48.Text = "2"
        ComboBox49.Text = "1"
        ComboBox50.Text = "2"
        ComboBox51.Text = "1"
        ComboBox52.Text = "3"
        ComboBox53.Text = "1"
        ComboBox54.Text = "4"
        ComboBox55.Text = "2"
        ComboBox56.Text = "4"
        ComboBox57.Text = "5"
        ComboBox58.Text = "4"
        ComboBox59.Text = "4"
        ComboBox60.Text = "2"

        ' Assigning a NumericUpDown value outside its Minimum to Maximum range raises
        ' ArgumentOutOfRangeException, so these values must stay inside each spinner's limits.
        NUpDown13.Value = 4
        NUpDown14.Value = 4
        NUpDown15.Value = 8
        NUpDown16.Value = 8
        NUpDown17.Value = 3.5D
        NUpDown18.Value = 3.5D
        NUpDown19.Value = 4
        NUpDown20.Value = 4
        NUpDown21.Value = 4
        NUpDown22.Value = 4

    End Sub

    ''' <summary>
    ''' On Enter, stores TextBox29's text in LV基本 row 3 column 2 and moves focus to TextBox12.
    ''' </summary>
    Private Sub TextBox29_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox29.KeyPress
        On Error GoTo ErrorHandler

        Dim KeyChar As System.Char = e.KeyChar

        ' Only the Enter key commits a value; every other key passes through with no effect here.
        If KeyChar = Chr(13) Then
            ' Empty text is ignored silently, leaving the stored value as it was.
            If Me.TextBox29.Text = "" Then GoTo JP
            fデータ.LV基本.Items(3).SubItems(2).Text = Me.TextBox29.Text

            ' TextBox29 and TextBox12 send focus to each other, so repeated Enter presses cycle
            ' between the two boxes.
            Me.TextBox12.Focus()
        End If
JP:
        Exit Sub
' Any runtime error while storing, such as LV基本 lacking row 3, ends here with a message, and focus
' returns to the box.
ErrorHandler:
        MessageBox.Show("入力にミスがあります", "HS切削＆オーバーレイ",
                                System.Windows.Forms.MessageBoxButtons.OK,
                                   System.Windows.Forms.MessageBoxIcon.Error)
        Me.TextBox29.Focus()
    End Sub
    ''' <summary>
    ''' The partner of TextBox29: it stores LV基本 row 3 column 3 and sends focus back to TextBox29.
    ''' </summary>
    Private Sub TextBox12_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox12.KeyPress
        On Error GoTo ErrorHandler

        Dim KeyChar As System.Char = e.KeyChar

        If KeyChar = Chr(13) Then
            If Me.TextBox12.Text = "" Then GoTo JP
            fデータ.LV基本.Items(3).SubItems(3).Text = Me.TextBox12.Text
            Me.TextBox29.Focus()
        End If
JP:
        Exit Sub
ErrorHandler:
        MessageBox.Show("入力にミスがあります", "HS切削＆オーバーレイ",
                                System.Windows.Forms.MessageBoxButtons.OK,
                                   System.Windows.Forms.MessageBoxIcon.Error)
        Me.TextBox12.Focus()
    End Sub

    ''' <summary>
    ''' Accepts only numeric text and stores it in LV基本 row 3 column 7, then moves focus to
    ''' TextBox14.
    ''' </summary>
    Private Sub TextBox13_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox13.KeyPress
        On Error GoTo ErrorHandler

        Dim KeyChar As System.Char = e.KeyChar

        If KeyChar = Chr(13) Then
            ' Jumping to the handler shows the "not a number" message without storing anything,
            ' and leaves the typed text in place.
            If IsNumeric(Me.TextBox13.Text) = False Then GoTo ErrorHandler
            fデータ.LV基本.Items(3).SubItems(7).Text = Me.TextBox13.Text
            Me.TextBox14.Focus()

        End If
        Exit Sub
ErrorHandler:
        MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ",
                                   System.Windows.Forms.MessageBoxButtons.OK,
                                      System.Windows.Forms.MessageBoxIcon.Error)
        Me.TextBox13.Focus()
    End Sub
    ''' <summary>
    ''' Stores numeric text in LV基本 row 3 column 6. 段のカウント overwrites that same column with the
    ''' drawing count each time it runs.
    ''' </summary>
    Private Sub TextBox14_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox14.KeyPress
        On Error GoTo ErrorHandler

        Dim KeyChar As System.Char = e.KeyChar

        If KeyChar = Chr(13) Then
            If IsNumeric(Me.TextBox14.Text) = False Then GoTo ErrorHandler

            fデータ.LV基本.Items(3).SubItems(6).Text = Me.TextBox14.Text

            Me.TextBox13.Focus()

        End If
        Exit Sub
ErrorHandler:
        MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ",
                                   System.Windows.Forms.MessageBoxButtons.OK,
                                      System.Windows.Forms.MessageBoxIcon.Error)
        Me.TextBox14.Focus()
    End Sub
    ''' <summary>
    ''' Stores the scale in LV基本 row 3 column 8, which 段のカウント divides by 500 to size its bands.
    ''' </summary>
    Private Sub TextBox26_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox26.KeyPress
        On Error GoTo ErrorHandler

        Dim KeyChar As System.Char = e.KeyChar


        If KeyChar = Chr(13) Then
            ' Bad input is replaced by "500" in the box only. LV基本 keeps its previous value until
            ' a valid entry is committed.
            If IsNumeric(Me.TextBox26.Text) = False Then
                Me.TextBox26.Text = "500"
                GoTo ErrorHandler
            End If
            ' Zero and negative scales are refused as well; for example, "-2" is reset to "500"
            ' and the message is shown.
            If CDbl(Me.TextBox26.Text) <= 0 Then
                Me.TextBox26.Text = "500"
                GoTo ErrorHandler
            End If
            fデータ.LV基本.Items(3).SubItems(8).Text = Me.TextBox26.Text
            Me.TextBox27.Focus()
        End If

        Exit Sub
ErrorHandler:

        MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ",
                           System.Windows.Forms.MessageBoxButtons.OK,
                              System.Windows.Forms.MessageBoxIcon.Error)
        Me.TextBox26.Focus()
    End Sub

    ''' <summary>
    ''' Stores a positive number in LV基本 row 3 column 9. Non-numeric, zero or negative text resets
    ''' the box to "100" and shows the message.
    ''' </summary>
    Private Sub TextBox27_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox27.KeyPress
        On Error GoTo ErrorHandler

        Dim KeyChar As System.Char = e.KeyChar


        If KeyChar = Chr(13) Then
            If IsNumeric(Me.TextBox27.Text) = False Then
                Me.TextBox27.Text = "100"
                GoTo ErrorHandler
            End If
            If CDbl(Me.TextBox27.Text) <= 0 Then
                Me.TextBox27.Text = "100"
                GoTo ErrorHandler
            End If

            fデータ.LV基本.Items(3).SubItems(9).Text = Me.TextBox27.Text
            Me.TextBox26.Focus()
        End If

        Exit Sub
ErrorHandler:

        MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ",
                           System.Windows.Forms.MessageBoxButtons.OK,
                              System.Windows.Forms.MessageBoxIcon.Error)
        Me.TextBox27.Focus()
    End Sub
    ''' <summary>
    ''' Stores any numeric text, including negatives and zero, in LV基本 row 3 column 12. Non-numeric
    ''' text resets the box to "0".
    ''' </summary>
    Private Sub TextBox28_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox28.KeyPress
        On Error GoTo ErrorHandler

        Dim KeyChar As System.Char = e.KeyChar


        If KeyChar = Chr(13) Then
            If IsNumeric(Me.TextBox28.Text) = False Then
                Me.TextBox28.Text = "0"
                GoTo ErrorHandler
            End If


            fデータ.LV基本.Items(3).SubItems(12).Text = Me.TextBox28.Text
            ' Focus moves to TextBox26 afterwards, not back to TextBox27.
            Me.TextBox26.Focus()
        End If

        Exit Sub
ErrorHandler:

        MessageBox.Show("入力にミス（数字以外）があります", "HS切削＆オーバーレイ",
                           System.Windows.Forms.MessageBoxButtons.OK,
                              System.Windows.Forms.MessageBoxIcon.Error)
        Me.TextBox28.Focus()
    End Sub
    Private Sub RadioButton7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton7.MouseEnter
        'ヘルプカーソルの色を指定する
        Me.RadioButton7.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    ''' <summary>
    ''' Leaving restores light green, unlike the WhiteSmoke used by the buttons.
    ''' </summary>
    Private Sub RadioButton7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton7.MouseLeave
        'ヘルプカーソルの色を指定する
        Me.RadioButton7.BackColor = Color.FromArgb(192, 255, 192)
    End Sub
    '' 1と0の違いRB縦断ピッチ１段で行ったものは間隔1,その次が3,その次が4・・
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        ' This runs on every change of Checked, so both checking and unchecking the button write
        ' "1" into column 11 and disable TextBox28.
        fデータ.LV基本.Items(3).SubItems(11).Text = "1"
        Me.TextBox28.Enabled = False
    End Sub
    ''' <summary>
    ''' Gives RadioButton8 the same light-blue hover tint as RadioButton7.
    ''' </summary>
    Private Sub RadioButton8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton8.MouseEnter
        'ヘルプカーソルの色を指定する
        Me.RadioButton8.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    ''' <summary>
    ''' Restores RadioButton8 to the same light green as RadioButton7.
    ''' </summary>
    Private Sub RadioButton8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton8.MouseLeave
        'ヘルプカーソルの色を指定する
        Me.RadioButton8.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

End Class
