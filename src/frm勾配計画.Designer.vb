Partial Class frm勾配計画
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm勾配計画))
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.btn再計算 = New System.Windows.Forms.Button
        Me.btn閉じる = New System.Windows.Forms.Button
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RBkoubai2 = New System.Windows.Forms.RadioButton
        Me.RBkoubai3 = New System.Windows.Forms.RadioButton
        Me.RBkoubai1 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RBkoubai4 = New System.Windows.Forms.RadioButton
        Me.btn再表示 = New System.Windows.Forms.Button
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.btn横断一括 = New System.Windows.Forms.Button
        Me.btn計画高削除 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RBtubunARI = New System.Windows.Forms.RadioButton
        Me.RBtubunNASI = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GB説明 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GB説明.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader7, Me.ColumnHeader6, Me.ColumnHeader10, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(8, 4)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(444, 328)
        Me.ListView1.TabIndex = 26
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "行"
        Me.ColumnHeader1.Width = 30
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = ""
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 28
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "測    点"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "計画高"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "地盤高"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "-切･盛"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 50
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "勾配計画"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "横断勾配"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "単距離"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "追加距離"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 340)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 60)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Gray
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(262, 10)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 24)
        Me.Label24.TabIndex = 50
        Me.Label24.Text = "切・盛　"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Gray
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(202, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(59, 24)
        Me.Label23.TabIndex = 49
        Me.Label23.Text = "地盤高"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Gray
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(142, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(59, 24)
        Me.Label22.TabIndex = 48
        Me.Label22.Text = "計画高"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Gray
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(34, 10)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(107, 24)
        Me.Label21.TabIndex = 47
        Me.Label21.Text = "測　　　点"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1.Location = New System.Drawing.Point(312, 35)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(59, 19)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(262, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 20)
        Me.Label5.TabIndex = 5
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(202, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(142, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(34, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(4, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gray
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(4, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 24)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "行"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox3
        '
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox3.Location = New System.Drawing.Point(372, 35)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(59, 19)
        Me.TextBox3.TabIndex = 0
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Gray
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(312, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 24)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "④ 任意の   計  画  高"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Gray
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(372, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 24)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "④横断勾配(%)"
        '
        'btn再計算
        '
        Me.btn再計算.BackColor = System.Drawing.SystemColors.Control
        Me.btn再計算.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn再計算.ForeColor = System.Drawing.Color.Black
        Me.btn再計算.Location = New System.Drawing.Point(544, 364)
        Me.btn再計算.Name = "btn再計算"
        Me.btn再計算.Size = New System.Drawing.Size(84, 32)
        Me.btn再計算.TabIndex = 35
        Me.btn再計算.Text = "⑤ データ確定（再計算）"
        Me.ToolTip1.SetToolTip(Me.btn再計算, "現在表示のデータを確定します")
        Me.btn再計算.UseVisualStyleBackColor = False
        '
        'btn閉じる
        '
        Me.btn閉じる.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn閉じる.Location = New System.Drawing.Point(468, 400)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(72, 28)
        Me.btn閉じる.TabIndex = 37
        Me.btn閉じる.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.btn閉じる, "画面を閉じます")
        '
        'GroupBox37
        '
        Me.GroupBox37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox37.Controls.Add(Me.GroupBox30)
        Me.GroupBox37.Controls.Add(Me.GroupBox29)
        Me.GroupBox37.Controls.Add(Me.GroupBox28)
        Me.GroupBox37.Controls.Add(Me.GroupBox27)
        Me.GroupBox37.Controls.Add(Me.GroupBox26)
        Me.GroupBox37.Controls.Add(Me.GroupBox25)
        Me.GroupBox37.Controls.Add(Me.RadioButton11)
        Me.GroupBox37.Controls.Add(Me.RadioButton10)
        Me.GroupBox37.Controls.Add(Me.RadioButton9)
        Me.GroupBox37.Controls.Add(Me.RadioButton1)
        Me.GroupBox37.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox37.Location = New System.Drawing.Point(468, 280)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(160, 76)
        Me.GroupBox37.TabIndex = 38
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "② 設定する計画高位置"
        Me.ToolTip1.SetToolTip(Me.GroupBox37, "チェックオンの計画高を設定します")
        '
        'GroupBox30
        '
        Me.GroupBox30.BackColor = System.Drawing.Color.Black
        Me.GroupBox30.Location = New System.Drawing.Point(20, 60)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(112, 4)
        Me.GroupBox30.TabIndex = 54
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "GroupBox30"
        '
        'GroupBox29
        '
        Me.GroupBox29.BackColor = System.Drawing.Color.Black
        Me.GroupBox29.Location = New System.Drawing.Point(20, 44)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(112, 2)
        Me.GroupBox29.TabIndex = 53
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "GroupBox29"
        '
        'GroupBox28
        '
        Me.GroupBox28.BackColor = System.Drawing.Color.Black
        Me.GroupBox28.Location = New System.Drawing.Point(20, 68)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(112, 4)
        Me.GroupBox28.TabIndex = 52
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "GroupBox28"
        '
        'GroupBox27
        '
        Me.GroupBox27.BackColor = System.Drawing.Color.Black
        Me.GroupBox27.Location = New System.Drawing.Point(132, 40)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(2, 32)
        Me.GroupBox27.TabIndex = 51
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "GroupBox27"
        '
        'GroupBox26
        '
        Me.GroupBox26.BackColor = System.Drawing.Color.Black
        Me.GroupBox26.Location = New System.Drawing.Point(76, 40)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(2, 28)
        Me.GroupBox26.TabIndex = 50
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "GroupBox26"
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.Black
        Me.GroupBox25.Location = New System.Drawing.Point(20, 40)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(2, 32)
        Me.GroupBox25.TabIndex = 49
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "GroupBox25"
        '
        'RadioButton11
        '
        Me.RadioButton11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton11.ForeColor = System.Drawing.Color.Black
        Me.RadioButton11.Location = New System.Drawing.Point(128, 20)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(28, 16)
        Me.RadioButton11.TabIndex = 13
        Me.RadioButton11.Text = "Ｒ"
        '
        'RadioButton10
        '
        Me.RadioButton10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton10.ForeColor = System.Drawing.Color.Black
        Me.RadioButton10.Location = New System.Drawing.Point(48, 20)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton10.TabIndex = 11
        Me.RadioButton10.Text = "LC"
        '
        'RadioButton9
        '
        Me.RadioButton9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton9.ForeColor = System.Drawing.Color.Black
        Me.RadioButton9.Location = New System.Drawing.Point(4, 20)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton9.TabIndex = 12
        Me.RadioButton9.Text = "Ｌ"
        '
        'RadioButton1
        '
        Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(88, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton1.TabIndex = 50
        Me.RadioButton1.Text = "RC"
        '
        'RBkoubai2
        '
        Me.RBkoubai2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RBkoubai2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBkoubai2.Location = New System.Drawing.Point(8, 32)
        Me.RBkoubai2.Name = "RBkoubai2"
        Me.RBkoubai2.Size = New System.Drawing.Size(144, 24)
        Me.RBkoubai2.TabIndex = 39
        Me.RBkoubai2.Text = "現況高＝計画高(L,C,R)"
        Me.ToolTip1.SetToolTip(Me.RBkoubai2, "画高の設定方法を選択します")
        '
        'RBkoubai3
        '
        Me.RBkoubai3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RBkoubai3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBkoubai3.Location = New System.Drawing.Point(8, 56)
        Me.RBkoubai3.Name = "RBkoubai3"
        Me.RBkoubai3.Size = New System.Drawing.Size(144, 32)
        Me.RBkoubai3.TabIndex = 40
        Me.RBkoubai3.Text = "（ＬＣ）ｾﾝﾀｰよりの横断勾配で(Ｌ)を設定"
        Me.ToolTip1.SetToolTip(Me.RBkoubai3, "画高の設定方法を選択します")
        '
        'RBkoubai1
        '
        Me.RBkoubai1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RBkoubai1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBkoubai1.Location = New System.Drawing.Point(8, 16)
        Me.RBkoubai1.Name = "RBkoubai1"
        Me.RBkoubai1.Size = New System.Drawing.Size(144, 16)
        Me.RBkoubai1.TabIndex = 41
        Me.RBkoubai1.Text = "任意の計画高(L,C,R)"
        Me.ToolTip1.SetToolTip(Me.RBkoubai1, "画高の設定方法を選択します")
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.RBkoubai4)
        Me.GroupBox2.Controls.Add(Me.RBkoubai3)
        Me.GroupBox2.Controls.Add(Me.RBkoubai1)
        Me.GroupBox2.Controls.Add(Me.RBkoubai2)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(632, 232)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(160, 124)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "③ 計画高の入力方法"
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "計画高の設定方法を選択します")
        '
        'RBkoubai4
        '
        Me.RBkoubai4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RBkoubai4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBkoubai4.Location = New System.Drawing.Point(8, 88)
        Me.RBkoubai4.Name = "RBkoubai4"
        Me.RBkoubai4.Size = New System.Drawing.Size(144, 32)
        Me.RBkoubai4.TabIndex = 42
        Me.RBkoubai4.Text = "（ＲＣ）ｾﾝﾀｰよりの横断勾配で(Ｒ)を設定"
        Me.ToolTip1.SetToolTip(Me.RBkoubai4, "画高の設定方法を選択します")
        '
        'btn再表示
        '
        Me.btn再表示.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn再表示.Location = New System.Drawing.Point(544, 400)
        Me.btn再表示.Name = "btn再表示"
        Me.btn再表示.Size = New System.Drawing.Size(84, 28)
        Me.btn再表示.TabIndex = 44
        Me.btn再表示.Text = "再表示"
        Me.ToolTip1.SetToolTip(Me.btn再表示, "計画高縦断図を再表示します")
        '
        'TextBox4
        '
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox4.Location = New System.Drawing.Point(716, 368)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(40, 19)
        Me.TextBox4.TabIndex = 45
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(760, 372)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 20)
        Me.Label13.TabIndex = 47
        Me.Label13.Text = "（％）"
        '
        'btn横断一括
        '
        Me.btn横断一括.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn横断一括.Location = New System.Drawing.Point(632, 364)
        Me.btn横断一括.Name = "btn横断一括"
        Me.btn横断一括.Size = New System.Drawing.Size(80, 32)
        Me.btn横断一括.TabIndex = 48
        Me.btn横断一括.Text = "④ 横断勾配一括変更"
        Me.ToolTip1.SetToolTip(Me.btn横断一括, "全ての勾配が右欄の勾配に一括変更されます")
        '
        'btn計画高削除
        '
        Me.btn計画高削除.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn計画高削除.ForeColor = System.Drawing.Color.Red
        Me.btn計画高削除.Location = New System.Drawing.Point(468, 364)
        Me.btn計画高削除.Name = "btn計画高削除"
        Me.btn計画高削除.Size = New System.Drawing.Size(72, 32)
        Me.btn計画高削除.TabIndex = 49
        Me.btn計画高削除.Text = "計　画　高　一括削除"
        Me.ToolTip1.SetToolTip(Me.btn計画高削除, "現在表示の計画高データを一括削除します")
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Silver
        Me.GroupBox4.Controls.Add(Me.RBtubunARI)
        Me.GroupBox4.Controls.Add(Me.RBtubunNASI)
        Me.GroupBox4.Location = New System.Drawing.Point(468, 232)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(160, 40)
        Me.GroupBox4.TabIndex = 52
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "① 中央分離帯（ｍ）"
        Me.ToolTip1.SetToolTip(Me.GroupBox4, "[無し]でＬＣ、ＲＣの計画高が同一になります")
        '
        'RBtubunARI
        '
        Me.RBtubunARI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RBtubunARI.Location = New System.Drawing.Point(24, 16)
        Me.RBtubunARI.Name = "RBtubunARI"
        Me.RBtubunARI.Size = New System.Drawing.Size(50, 16)
        Me.RBtubunARI.TabIndex = 0
        Me.RBtubunARI.Text = "有り"
        Me.ToolTip1.SetToolTip(Me.RBtubunARI, "[無し]でＬＣ、ＲＣの計画高が同一になります")
        '
        'RBtubunNASI
        '
        Me.RBtubunNASI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RBtubunNASI.Location = New System.Drawing.Point(80, 16)
        Me.RBtubunNASI.Name = "RBtubunNASI"
        Me.RBtubunNASI.Size = New System.Drawing.Size(50, 16)
        Me.RBtubunNASI.TabIndex = 1
        Me.RBtubunNASI.Text = "無し"
        Me.ToolTip1.SetToolTip(Me.RBtubunNASI, "[無し]でＬＣ、ＲＣの計画高が同一になります")
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(28, 412)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(400, 16)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "※　計画高設定後にはデータ入力画面で[全データ確定（再計算）]してください。"
        '
        'GB説明
        '
        Me.GB説明.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GB説明.Controls.Add(Me.Label18)
        Me.GB説明.Controls.Add(Me.Label9)
        Me.GB説明.Controls.Add(Me.Label8)
        Me.GB説明.Controls.Add(Me.Label7)
        Me.GB説明.Controls.Add(Me.Label14)
        Me.GB説明.Controls.Add(Me.Label15)
        Me.GB説明.Controls.Add(Me.Label16)
        Me.GB説明.Controls.Add(Me.Label17)
        Me.GB説明.Controls.Add(Me.Label19)
        Me.GB説明.Controls.Add(Me.Label20)
        Me.GB説明.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB説明.Location = New System.Drawing.Point(464, 4)
        Me.GB説明.Name = "GB説明"
        Me.GB説明.Size = New System.Drawing.Size(328, 220)
        Me.GB説明.TabIndex = 154
        Me.GB説明.TabStop = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(36, 152)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(272, 12)
        Me.Label18.TabIndex = 156
        Me.Label18.Text = "勾配変化点以外の中間点は自動計算します。"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(32, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(284, 16)
        Me.Label9.TabIndex = 155
        Me.Label9.Text = "[センターよりの横断勾配]を選択する。"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(36, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(272, 12)
        Me.Label8.TabIndex = 154
        Me.Label8.Text = "起点計画高及び終点計画高は必ず入力してください。"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(12, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(304, 14)
        Me.Label7.TabIndex = 153
        Me.Label7.Text = "⑤　データ確定（再計算）で確定する。"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(12, 60)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(304, 14)
        Me.Label14.TabIndex = 148
        Me.Label14.Text = "②　設定する計画高位置（Ｌ、ＬＣ、ＲＣ、Ｒ）選択する。"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(12, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(308, 16)
        Me.Label15.TabIndex = 149
        Me.Label15.Text = "③　計画高の入力方法より[任意の計画高]、[現況＝計画]、"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Maroon
        Me.Label16.Location = New System.Drawing.Point(32, 188)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(276, 28)
        Me.Label16.TabIndex = 152
        Me.Label16.Text = "ＬＣ→ＲＣ→Ｌ→Ｒの順に①～⑤を繰り返しセンター及び路肩の計画高を入力する。"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(12, 116)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(304, 14)
        Me.Label17.TabIndex = 151
        Me.Label17.Text = "④　任意計画高又は横断勾配を入力する。"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(12, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(304, 14)
        Me.Label19.TabIndex = 147
        Me.Label19.Text = "①　中央分離帯（有り、無し）を選択する。"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Blue
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(68, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(180, 20)
        Me.Label20.TabIndex = 146
        Me.Label20.Text = "計画高の入力方法"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm勾配計画
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(800, 434)
        Me.Controls.Add(Me.GB説明)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.btn計画高削除)
        Me.Controls.Add(Me.btn横断一括)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.btn再表示)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox37)
        Me.Controls.Add(Me.btn閉じる)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn再計算)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm勾配計画"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "縦断計画高（センター・路肩）"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GB説明.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
