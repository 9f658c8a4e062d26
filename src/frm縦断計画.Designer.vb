Partial Public Class frm縦断計画
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm縦断計画))
        Me.btn閉じる = New System.Windows.Forms.Button
        Me.btn決定 = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.Label63 = New System.Windows.Forms.Label
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.GroupBox43 = New System.Windows.Forms.GroupBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.CB縦断線色一括 = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CB縦断文字色一括 = New System.Windows.Forms.ComboBox
        Me.RB縦断G一括 = New System.Windows.Forms.RadioButton
        Me.RB縦断M一括 = New System.Windows.Forms.RadioButton
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.btn縦断標準設定 = New System.Windows.Forms.Button
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.RB縦断G1 = New System.Windows.Forms.RadioButton
        Me.RB縦断M1 = New System.Windows.Forms.RadioButton
        Me.Label33 = New System.Windows.Forms.Label
        Me.CB縦断文字色1 = New System.Windows.Forms.ComboBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.RB縦断G2 = New System.Windows.Forms.RadioButton
        Me.RB縦断M2 = New System.Windows.Forms.RadioButton
        Me.Label34 = New System.Windows.Forms.Label
        Me.CB縦断文字色2 = New System.Windows.Forms.ComboBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.RB縦断G3 = New System.Windows.Forms.RadioButton
        Me.RB縦断M3 = New System.Windows.Forms.RadioButton
        Me.Label78 = New System.Windows.Forms.Label
        Me.CB縦断文字色3 = New System.Windows.Forms.ComboBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.RB縦断G5 = New System.Windows.Forms.RadioButton
        Me.RB縦断M5 = New System.Windows.Forms.RadioButton
        Me.Label79 = New System.Windows.Forms.Label
        Me.CB縦断文字色5 = New System.Windows.Forms.ComboBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.RB縦断G4 = New System.Windows.Forms.RadioButton
        Me.RB縦断M4 = New System.Windows.Forms.RadioButton
        Me.Label81 = New System.Windows.Forms.Label
        Me.CB縦断文字色4 = New System.Windows.Forms.ComboBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.CB縦断背景色 = New System.Windows.Forms.ComboBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.CB縦断線色8 = New System.Windows.Forms.ComboBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.CB縦断線色7 = New System.Windows.Forms.ComboBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.CB縦断線色6 = New System.Windows.Forms.ComboBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.CB縦断線色5 = New System.Windows.Forms.ComboBox
        Me.CB縦断線色4 = New System.Windows.Forms.ComboBox
        Me.CB縦断線色3 = New System.Windows.Forms.ComboBox
        Me.CB縦断線色2 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.CB縦断線色1 = New System.Windows.Forms.ComboBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox47 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.ComboBox56 = New System.Windows.Forms.ComboBox
        Me.ComboBox60 = New System.Windows.Forms.ComboBox
        Me.ComboBox59 = New System.Windows.Forms.ComboBox
        Me.ComboBox58 = New System.Windows.Forms.ComboBox
        Me.ComboBox57 = New System.Windows.Forms.ComboBox
        Me.NUpDown21 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown22 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown19 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown20 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.NUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.btnＨＯ縦断標準設定 = New System.Windows.Forms.Button
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.ComboBox55 = New System.Windows.Forms.ComboBox
        Me.ComboBox54 = New System.Windows.Forms.ComboBox
        Me.ComboBox53 = New System.Windows.Forms.ComboBox
        Me.ComboBox52 = New System.Windows.Forms.ComboBox
        Me.ComboBox51 = New System.Windows.Forms.ComboBox
        Me.ComboBox50 = New System.Windows.Forms.ComboBox
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.ComboBox40 = New System.Windows.Forms.ComboBox
        Me.ComboBox41 = New System.Windows.Forms.ComboBox
        Me.ComboBox48 = New System.Windows.Forms.ComboBox
        Me.ComboBox49 = New System.Windows.Forms.ComboBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        CType(Me.NUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox38.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn閉じる
        '
        Me.btn閉じる.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn閉じる.Location = New System.Drawing.Point(428, 364)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(64, 24)
        Me.btn閉じる.TabIndex = 14
        Me.btn閉じる.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.btn閉じる, "画面を閉じます")
        '
        'btn決定
        '
        Me.btn決定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn決定.Location = New System.Drawing.Point(332, 364)
        Me.btn決定.Name = "btn決定"
        Me.btn決定.Size = New System.Drawing.Size(64, 24)
        Me.btn決定.TabIndex = 13
        Me.btn決定.Text = "決定"
        Me.ToolTip1.SetToolTip(Me.btn決定, "変更データを決定します")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(648, 344)
        Me.TabControl1.TabIndex = 26
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox37)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.TextBox27)
        Me.TabPage1.Controls.Add(Me.TextBox26)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(640, 318)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "作図詳細"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.CheckBox4)
        Me.GroupBox5.Controls.Add(Me.CheckBox3)
        Me.GroupBox5.Controls.Add(Me.CheckBox5)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(40, 24)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(176, 112)
        Me.GroupBox5.TabIndex = 32
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "作図詳細（線・文字）"
        Me.ToolTip1.SetToolTip(Me.GroupBox5, "チェックオンで作図します")
        '
        'CheckBox4
        '
        Me.CheckBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Location = New System.Drawing.Point(16, 72)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(140, 20)
        Me.CheckBox4.TabIndex = 7
        Me.CheckBox4.Text = "図面タイトル　　文字"
        Me.ToolTip1.SetToolTip(Me.CheckBox4, "チェックオンで作図します")
        '
        'CheckBox3
        '
        Me.CheckBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(16, 48)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(140, 20)
        Me.CheckBox3.TabIndex = 6
        Me.CheckBox3.Text = "図面表題（線・文字）"
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "チェックオンで作図します")
        '
        'CheckBox5
        '
        Me.CheckBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(16, 24)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(140, 20)
        Me.CheckBox5.TabIndex = 5
        Me.CheckBox5.Text = "図面枠線"
        Me.ToolTip1.SetToolTip(Me.CheckBox5, "チェックオンで作図します")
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
        Me.GroupBox37.Controls.Add(Me.Label48)
        Me.GroupBox37.Controls.Add(Me.RadioButton11)
        Me.GroupBox37.Controls.Add(Me.RadioButton10)
        Me.GroupBox37.Controls.Add(Me.RadioButton9)
        Me.GroupBox37.Controls.Add(Me.RadioButton1)
        Me.GroupBox37.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox37.Location = New System.Drawing.Point(256, 24)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(232, 120)
        Me.GroupBox37.TabIndex = 31
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "計画センターの設定"
        Me.ToolTip1.SetToolTip(Me.GroupBox37, "チェックオンの縦断図を表示します")
        '
        'GroupBox30
        '
        Me.GroupBox30.BackColor = System.Drawing.Color.Black
        Me.GroupBox30.Location = New System.Drawing.Point(44, 88)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(148, 4)
        Me.GroupBox30.TabIndex = 54
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "GroupBox30"
        '
        'GroupBox29
        '
        Me.GroupBox29.BackColor = System.Drawing.Color.Black
        Me.GroupBox29.Location = New System.Drawing.Point(44, 72)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(148, 2)
        Me.GroupBox29.TabIndex = 53
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "GroupBox29"
        '
        'GroupBox28
        '
        Me.GroupBox28.BackColor = System.Drawing.Color.Black
        Me.GroupBox28.Location = New System.Drawing.Point(44, 96)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(148, 4)
        Me.GroupBox28.TabIndex = 52
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "GroupBox28"
        '
        'GroupBox27
        '
        Me.GroupBox27.BackColor = System.Drawing.Color.Black
        Me.GroupBox27.Location = New System.Drawing.Point(192, 68)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(2, 32)
        Me.GroupBox27.TabIndex = 51
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "GroupBox27"
        '
        'GroupBox26
        '
        Me.GroupBox26.BackColor = System.Drawing.Color.Black
        Me.GroupBox26.Location = New System.Drawing.Point(116, 68)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(2, 28)
        Me.GroupBox26.TabIndex = 50
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "GroupBox26"
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.Black
        Me.GroupBox25.Location = New System.Drawing.Point(44, 68)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(2, 32)
        Me.GroupBox25.TabIndex = 49
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "GroupBox25"
        '
        'Label48
        '
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(84, 24)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(60, 16)
        Me.Label48.TabIndex = 48
        Me.Label48.Text = "横　断　図"
        '
        'RadioButton11
        '
        Me.RadioButton11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton11.ForeColor = System.Drawing.Color.Black
        Me.RadioButton11.Location = New System.Drawing.Point(180, 48)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton11.TabIndex = 13
        Me.RadioButton11.Text = "Ｒ"
        '
        'RadioButton10
        '
        Me.RadioButton10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton10.ForeColor = System.Drawing.Color.Black
        Me.RadioButton10.Location = New System.Drawing.Point(84, 48)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton10.TabIndex = 11
        Me.RadioButton10.Text = "LC"
        '
        'RadioButton9
        '
        Me.RadioButton9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton9.ForeColor = System.Drawing.Color.Black
        Me.RadioButton9.Location = New System.Drawing.Point(32, 48)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton9.TabIndex = 12
        Me.RadioButton9.Text = "Ｌ"
        '
        'RadioButton1
        '
        Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(124, 48)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton1.TabIndex = 34
        Me.RadioButton1.Text = "RC"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.RadioButton7)
        Me.GroupBox2.Controls.Add(Me.RadioButton8)
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.TextBox28)
        Me.GroupBox2.Controls.Add(Me.Label62)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(40, 152)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(176, 88)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "基準ＤＬの設定"
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "基準ＤＬを任意ＤＬに変更します")
        '
        'RadioButton7
        '
        Me.RadioButton7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton7.ForeColor = System.Drawing.Color.Black
        Me.RadioButton7.Location = New System.Drawing.Point(40, 48)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(104, 16)
        Me.RadioButton7.TabIndex = 17
        Me.RadioButton7.Text = "（自動）基準ＤＬ"
        Me.ToolTip1.SetToolTip(Me.RadioButton7, "基準ＤＬを任意ＤＬに変更します")
        '
        'RadioButton8
        '
        Me.RadioButton8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton8.ForeColor = System.Drawing.Color.Black
        Me.RadioButton8.Location = New System.Drawing.Point(40, 64)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(104, 16)
        Me.RadioButton8.TabIndex = 18
        Me.RadioButton8.Text = "基準ＤＬの変更"
        Me.ToolTip1.SetToolTip(Me.RadioButton8, "基準ＤＬを任意ＤＬに変更します")
        '
        'Label63
        '
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(144, 32)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(24, 16)
        Me.Label63.TabIndex = 16
        Me.Label63.Text = "ｍ"
        '
        'TextBox28
        '
        Me.TextBox28.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox28.Location = New System.Drawing.Point(80, 24)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(56, 19)
        Me.TextBox28.TabIndex = 15
        Me.TextBox28.Text = "0"
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label62
        '
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(16, 32)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(60, 16)
        Me.Label62.TabIndex = 14
        Me.Label62.Text = "基準ＤＬ＝"
        '
        'TextBox27
        '
        Me.TextBox27.ForeColor = System.Drawing.Color.Black
        Me.TextBox27.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox27.Location = New System.Drawing.Point(408, 208)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(48, 19)
        Me.TextBox27.TabIndex = 29
        Me.TextBox27.Text = "100"
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox26
        '
        Me.TextBox26.ForeColor = System.Drawing.Color.Black
        Me.TextBox26.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox26.Location = New System.Drawing.Point(408, 184)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(48, 19)
        Me.TextBox26.TabIndex = 28
        Me.TextBox26.Text = "500"
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.SystemColors.Control
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(288, 208)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(116, 16)
        Me.Label56.TabIndex = 27
        Me.Label56.Text = "縦（高さ）縮尺＝１／"
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.SystemColors.Control
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(288, 192)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(116, 16)
        Me.Label55.TabIndex = 26
        Me.Label55.Text = "横（延長）縮尺＝１／"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox35)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(640, 318)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "ﾀｲﾄﾙ・表題"
        '
        'GroupBox35
        '
        Me.GroupBox35.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox35.Controls.Add(Me.TextBox29)
        Me.GroupBox35.ForeColor = System.Drawing.Color.White
        Me.GroupBox35.Location = New System.Drawing.Point(88, 24)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(332, 44)
        Me.GroupBox35.TabIndex = 6
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "縦断用図タイトル"
        '
        'TextBox29
        '
        Me.TextBox29.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox29.Location = New System.Drawing.Point(8, 16)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(316, 19)
        Me.TextBox29.TabIndex = 2
        Me.TextBox29.Text = "縦　断　面　図"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Blue
        Me.GroupBox6.Controls.Add(Me.TextBox14)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.TextBox15)
        Me.GroupBox6.Controls.Add(Me.TextBox13)
        Me.GroupBox6.Controls.Add(Me.TextBox12)
        Me.GroupBox6.Controls.Add(Me.TextBox11)
        Me.GroupBox6.Controls.Add(Me.TextBox10)
        Me.GroupBox6.Controls.Add(Me.TextBox9)
        Me.GroupBox6.Controls.Add(Me.TextBox8)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(88, 80)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(332, 220)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "図面表題"
        '
        'TextBox14
        '
        Me.TextBox14.ForeColor = System.Drawing.Color.Black
        Me.TextBox14.Location = New System.Drawing.Point(272, 152)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(40, 19)
        Me.TextBox14.TabIndex = 20
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(20, 164)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(72, 16)
        Me.Label46.TabIndex = 19
        Me.Label46.Text = "縦 縮尺 １／"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label44.Location = New System.Drawing.Point(92, 144)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(48, 16)
        Me.Label44.TabIndex = 17
        Me.Label44.Text = "Label44"
        '
        'Label43
        '
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(20, 192)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(68, 16)
        Me.Label43.TabIndex = 16
        Me.Label43.Text = "事 務 所 名"
        '
        'Label42
        '
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(144, 156)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(56, 16)
        Me.Label42.TabIndex = 15
        Me.Label42.Text = "図面番号"
        '
        'Label41
        '
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(20, 144)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(72, 16)
        Me.Label41.TabIndex = 14
        Me.Label41.Text = "横 縮尺 １／"
        '
        'Label40
        '
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(20, 116)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(68, 16)
        Me.Label40.TabIndex = 13
        Me.Label40.Text = "図 面 種 類"
        '
        'Label39
        '
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(20, 92)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(68, 16)
        Me.Label39.TabIndex = 12
        Me.Label39.Text = "施工箇所名"
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(20, 64)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(68, 16)
        Me.Label38.TabIndex = 11
        Me.Label38.Text = "工 事 名 ３"
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(20, 44)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(64, 16)
        Me.Label37.TabIndex = 10
        Me.Label37.Text = "工 事 名 ２"
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(20, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(68, 16)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "工 事 名 １"
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.White
        Me.TextBox15.Enabled = False
        Me.TextBox15.ForeColor = System.Drawing.Color.Black
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox15.Location = New System.Drawing.Point(92, 188)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(220, 19)
        Me.TextBox15.TabIndex = 6
        Me.TextBox15.Text = "○○県△△土木事務所"
        '
        'TextBox13
        '
        Me.TextBox13.ForeColor = System.Drawing.Color.Black
        Me.TextBox13.Location = New System.Drawing.Point(200, 152)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(40, 19)
        Me.TextBox13.TabIndex = 5
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.ForeColor = System.Drawing.Color.Black
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox12.Location = New System.Drawing.Point(92, 116)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(220, 19)
        Me.TextBox12.TabIndex = 4
        Me.TextBox12.Text = "縦断面図"
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.White
        Me.TextBox11.Enabled = False
        Me.TextBox11.ForeColor = System.Drawing.Color.Black
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox11.Location = New System.Drawing.Point(92, 88)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(220, 19)
        Me.TextBox11.TabIndex = 3
        Me.TextBox11.Text = "○○市□□地内"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.White
        Me.TextBox10.Enabled = False
        Me.TextBox10.ForeColor = System.Drawing.Color.Black
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox10.Location = New System.Drawing.Point(92, 60)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(220, 19)
        Me.TextBox10.TabIndex = 2
        Me.TextBox10.Text = "切削オーバーレイ工"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.White
        Me.TextBox9.Enabled = False
        Me.TextBox9.ForeColor = System.Drawing.Color.Black
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox9.Location = New System.Drawing.Point(92, 40)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(220, 19)
        Me.TextBox9.TabIndex = 1
        Me.TextBox9.Text = "舗装修繕工事"
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.White
        Me.TextBox8.Enabled = False
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox8.Location = New System.Drawing.Point(92, 20)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(220, 19)
        Me.TextBox8.TabIndex = 0
        Me.TextBox8.Text = "平成○○年度　△△△△線　　"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.Location = New System.Drawing.Point(92, 164)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(48, 16)
        Me.Label45.TabIndex = 18
        Me.Label45.Text = "Label45"
        '
        'Label47
        '
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(248, 156)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(24, 16)
        Me.Label47.TabIndex = 16
        Me.Label47.Text = "／"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox14)
        Me.TabPage2.Controls.Add(Me.GroupBox43)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.btn縦断標準設定)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox13)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(640, 318)
        Me.TabPage2.TabIndex = 4
        Me.TabPage2.Text = "環境設定"
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.White
        Me.GroupBox14.Controls.Add(Me.Label27)
        Me.GroupBox14.Controls.Add(Me.Label16)
        Me.GroupBox14.Controls.Add(Me.Label28)
        Me.GroupBox14.Controls.Add(Me.Label30)
        Me.GroupBox14.Controls.Add(Me.Label24)
        Me.GroupBox14.Controls.Add(Me.Label26)
        Me.GroupBox14.Controls.Add(Me.Label29)
        Me.GroupBox14.Controls.Add(Me.Label31)
        Me.GroupBox14.Controls.Add(Me.Label32)
        Me.GroupBox14.Controls.Add(Me.Label35)
        Me.GroupBox14.Controls.Add(Me.Label61)
        Me.GroupBox14.Controls.Add(Me.Label64)
        Me.GroupBox14.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox14.Location = New System.Drawing.Point(522, 70)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(84, 226)
        Me.GroupBox14.TabIndex = 88
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "背景色番号　"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Azure
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(20, 99)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 16)
        Me.Label27.TabIndex = 53
        Me.Label27.Text = "　　６"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Gainsboro
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(20, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "　　３"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Silver
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(20, 31)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 16)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "　　２"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(20, 184)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(48, 16)
        Me.Label30.TabIndex = 52
        Me.Label30.Text = "　１１"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.SkyBlue
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(20, 65)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 16)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "　　４"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.LightCyan
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(20, 82)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 16)
        Me.Label26.TabIndex = 50
        Me.Label26.Text = "　　５"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Green
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(20, 116)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(48, 16)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "　　７"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.LightGreen
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(20, 133)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(48, 16)
        Me.Label31.TabIndex = 24
        Me.Label31.Text = "　　８"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(20, 167)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(48, 16)
        Me.Label32.TabIndex = 49
        Me.Label32.Text = "　１０"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.RosyBrown
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(20, 150)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(48, 16)
        Me.Label35.TabIndex = 48
        Me.Label35.Text = "　　９"
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Thistle
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(20, 201)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(48, 16)
        Me.Label61.TabIndex = 51
        Me.Label61.Text = "　１２"
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.White
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(20, 14)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(48, 16)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "    １"
        '
        'GroupBox43
        '
        Me.GroupBox43.BackColor = System.Drawing.Color.White
        Me.GroupBox43.Controls.Add(Me.Label65)
        Me.GroupBox43.Controls.Add(Me.Label66)
        Me.GroupBox43.Controls.Add(Me.Label67)
        Me.GroupBox43.Controls.Add(Me.Label68)
        Me.GroupBox43.Controls.Add(Me.Label72)
        Me.GroupBox43.Controls.Add(Me.Label73)
        Me.GroupBox43.Controls.Add(Me.Label74)
        Me.GroupBox43.Controls.Add(Me.Label75)
        Me.GroupBox43.Controls.Add(Me.Label76)
        Me.GroupBox43.Controls.Add(Me.Label80)
        Me.GroupBox43.Controls.Add(Me.Label82)
        Me.GroupBox43.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox43.Location = New System.Drawing.Point(162, 16)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(72, 212)
        Me.GroupBox43.TabIndex = 87
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "色 番 号　"
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.White
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(12, 190)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(48, 16)
        Me.Label65.TabIndex = 30
        Me.Label65.Text = "  １１"
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.DarkGray
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(12, 139)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(48, 16)
        Me.Label66.TabIndex = 29
        Me.Label66.Text = "　　８"
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Aqua
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(12, 173)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(48, 16)
        Me.Label67.TabIndex = 24
        Me.Label67.Text = "　１０"
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Gold
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(12, 156)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(48, 16)
        Me.Label68.TabIndex = 23
        Me.Label68.Text = "　　９"
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.DarkViolet
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(12, 122)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(48, 16)
        Me.Label72.TabIndex = 22
        Me.Label72.Text = "　　７"
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Yellow
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(12, 71)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(48, 16)
        Me.Label73.TabIndex = 3
        Me.Label73.Text = "　　４"
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Green
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(12, 88)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(48, 16)
        Me.Label74.TabIndex = 4
        Me.Label74.Text = "　　５"
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Brown
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(12, 105)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(48, 16)
        Me.Label75.TabIndex = 5
        Me.Label75.Text = "　　６"
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Black
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Location = New System.Drawing.Point(12, 20)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(48, 16)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "　　１"
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Red
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(12, 37)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(48, 16)
        Me.Label80.TabIndex = 1
        Me.Label80.Text = "　　２"
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Blue
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Location = New System.Drawing.Point(12, 54)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(48, 16)
        Me.Label82.TabIndex = 2
        Me.Label82.Text = "　　３"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.CB縦断線色一括)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 210)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(144, 36)
        Me.GroupBox1.TabIndex = 86
        Me.GroupBox1.TabStop = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(4, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 24)
        Me.Label17.TabIndex = 82
        Me.Label17.Text = "全線色　　　　　　一括変更"
        Me.ToolTip1.SetToolTip(Me.Label17, "線色を変更します")
        '
        'CB縦断線色一括
        '
        Me.CB縦断線色一括.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断線色一括.Location = New System.Drawing.Point(88, 8)
        Me.CB縦断線色一括.Name = "CB縦断線色一括"
        Me.CB縦断線色一括.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断線色一括.TabIndex = 83
        Me.CB縦断線色一括.Text = "1"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.CB縦断文字色一括)
        Me.GroupBox3.Controls.Add(Me.RB縦断G一括)
        Me.GroupBox3.Controls.Add(Me.RB縦断M一括)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Location = New System.Drawing.Point(252, 186)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(240, 36)
        Me.GroupBox3.TabIndex = 85
        Me.GroupBox3.TabStop = False
        '
        'CB縦断文字色一括
        '
        Me.CB縦断文字色一括.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断文字色一括.Location = New System.Drawing.Point(72, 10)
        Me.CB縦断文字色一括.Name = "CB縦断文字色一括"
        Me.CB縦断文字色一括.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断文字色一括.TabIndex = 86
        Me.CB縦断文字色一括.Text = "1"
        '
        'RB縦断G一括
        '
        Me.RB縦断G一括.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB縦断G一括.ForeColor = System.Drawing.Color.Black
        Me.RB縦断G一括.Location = New System.Drawing.Point(124, 12)
        Me.RB縦断G一括.Name = "RB縦断G一括"
        Me.RB縦断G一括.Size = New System.Drawing.Size(52, 16)
        Me.RB縦断G一括.TabIndex = 45
        Me.RB縦断G一括.Text = "ｺﾞｼｯｸ"
        '
        'RB縦断M一括
        '
        Me.RB縦断M一括.ForeColor = System.Drawing.Color.Black
        Me.RB縦断M一括.Location = New System.Drawing.Point(180, 12)
        Me.RB縦断M一括.Name = "RB縦断M一括"
        Me.RB縦断M一括.Size = New System.Drawing.Size(48, 16)
        Me.RB縦断M一括.TabIndex = 72
        Me.RB縦断M一括.Text = "明朝"
        Me.ToolTip1.SetToolTip(Me.RB縦断M一括, "文字フォントを変更します")
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(2, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 24)
        Me.Label18.TabIndex = 47
        Me.Label18.Text = "全文字          一括変更"
        Me.ToolTip1.SetToolTip(Me.Label18, "文字フォントを変更します")
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Gray
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(174, 260)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(100, 40)
        Me.GroupBox4.TabIndex = 61
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "グリッド表示"
        '
        'CheckBox2
        '
        Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox2.Location = New System.Drawing.Point(16, 16)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(80, 16)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Text = "グリッド有り"
        '
        'btn縦断標準設定
        '
        Me.btn縦断標準設定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn縦断標準設定.Location = New System.Drawing.Point(328, 258)
        Me.btn縦断標準設定.Name = "btn縦断標準設定"
        Me.btn縦断標準設定.Size = New System.Drawing.Size(96, 24)
        Me.btn縦断標準設定.TabIndex = 60
        Me.btn縦断標準設定.Text = "標準設定に戻す"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox11.Controls.Add(Me.GroupBox16)
        Me.GroupBox11.Controls.Add(Me.GroupBox23)
        Me.GroupBox11.Controls.Add(Me.GroupBox24)
        Me.GroupBox11.Controls.Add(Me.GroupBox7)
        Me.GroupBox11.Controls.Add(Me.GroupBox8)
        Me.GroupBox11.ForeColor = System.Drawing.Color.Red
        Me.GroupBox11.Location = New System.Drawing.Point(248, 16)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(246, 158)
        Me.GroupBox11.TabIndex = 59
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "文字フォント"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RB縦断G1)
        Me.GroupBox16.Controls.Add(Me.RB縦断M1)
        Me.GroupBox16.Controls.Add(Me.Label33)
        Me.GroupBox16.Controls.Add(Me.CB縦断文字色1)
        Me.GroupBox16.Location = New System.Drawing.Point(4, 12)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(236, 30)
        Me.GroupBox16.TabIndex = 80
        Me.GroupBox16.TabStop = False
        '
        'RB縦断G1
        '
        Me.RB縦断G1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB縦断G1.ForeColor = System.Drawing.Color.Black
        Me.RB縦断G1.Location = New System.Drawing.Point(124, 8)
        Me.RB縦断G1.Name = "RB縦断G1"
        Me.RB縦断G1.Size = New System.Drawing.Size(52, 18)
        Me.RB縦断G1.TabIndex = 45
        Me.RB縦断G1.Text = "ｺﾞｼｯｸ"
        '
        'RB縦断M1
        '
        Me.RB縦断M1.ForeColor = System.Drawing.Color.Black
        Me.RB縦断M1.Location = New System.Drawing.Point(180, 8)
        Me.RB縦断M1.Name = "RB縦断M1"
        Me.RB縦断M1.Size = New System.Drawing.Size(48, 18)
        Me.RB縦断M1.TabIndex = 72
        Me.RB縦断M1.Text = "明朝"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(2, 8)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(68, 18)
        Me.Label33.TabIndex = 47
        Me.Label33.Text = "表題文字"
        '
        'CB縦断文字色1
        '
        Me.CB縦断文字色1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断文字色1.Location = New System.Drawing.Point(74, 6)
        Me.CB縦断文字色1.Name = "CB縦断文字色1"
        Me.CB縦断文字色1.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断文字色1.TabIndex = 81
        Me.CB縦断文字色1.Text = "1"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.RB縦断G2)
        Me.GroupBox23.Controls.Add(Me.RB縦断M2)
        Me.GroupBox23.Controls.Add(Me.Label34)
        Me.GroupBox23.Controls.Add(Me.CB縦断文字色2)
        Me.GroupBox23.Location = New System.Drawing.Point(4, 40)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(236, 30)
        Me.GroupBox23.TabIndex = 79
        Me.GroupBox23.TabStop = False
        '
        'RB縦断G2
        '
        Me.RB縦断G2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB縦断G2.ForeColor = System.Drawing.Color.Black
        Me.RB縦断G2.Location = New System.Drawing.Point(124, 8)
        Me.RB縦断G2.Name = "RB縦断G2"
        Me.RB縦断G2.Size = New System.Drawing.Size(52, 18)
        Me.RB縦断G2.TabIndex = 45
        Me.RB縦断G2.Text = "ｺﾞｼｯｸ"
        '
        'RB縦断M2
        '
        Me.RB縦断M2.ForeColor = System.Drawing.Color.Black
        Me.RB縦断M2.Location = New System.Drawing.Point(180, 8)
        Me.RB縦断M2.Name = "RB縦断M2"
        Me.RB縦断M2.Size = New System.Drawing.Size(48, 18)
        Me.RB縦断M2.TabIndex = 72
        Me.RB縦断M2.Text = "明朝"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(4, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(68, 18)
        Me.Label34.TabIndex = 42
        Me.Label34.Text = "タイトル文字"
        '
        'CB縦断文字色2
        '
        Me.CB縦断文字色2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断文字色2.Location = New System.Drawing.Point(74, 6)
        Me.CB縦断文字色2.Name = "CB縦断文字色2"
        Me.CB縦断文字色2.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断文字色2.TabIndex = 82
        Me.CB縦断文字色2.Text = "1"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RB縦断G3)
        Me.GroupBox24.Controls.Add(Me.RB縦断M3)
        Me.GroupBox24.Controls.Add(Me.Label78)
        Me.GroupBox24.Controls.Add(Me.CB縦断文字色3)
        Me.GroupBox24.Location = New System.Drawing.Point(4, 68)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(236, 28)
        Me.GroupBox24.TabIndex = 78
        Me.GroupBox24.TabStop = False
        '
        'RB縦断G3
        '
        Me.RB縦断G3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB縦断G3.ForeColor = System.Drawing.Color.Black
        Me.RB縦断G3.Location = New System.Drawing.Point(124, 8)
        Me.RB縦断G3.Name = "RB縦断G3"
        Me.RB縦断G3.Size = New System.Drawing.Size(52, 16)
        Me.RB縦断G3.TabIndex = 45
        Me.RB縦断G3.Text = "ｺﾞｼｯｸ"
        '
        'RB縦断M3
        '
        Me.RB縦断M3.ForeColor = System.Drawing.Color.Black
        Me.RB縦断M3.Location = New System.Drawing.Point(180, 8)
        Me.RB縦断M3.Name = "RB縦断M3"
        Me.RB縦断M3.Size = New System.Drawing.Size(48, 16)
        Me.RB縦断M3.TabIndex = 72
        Me.RB縦断M3.Text = "明朝"
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(4, 8)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(68, 16)
        Me.Label78.TabIndex = 40
        Me.Label78.Text = "バンド文字"
        '
        'CB縦断文字色3
        '
        Me.CB縦断文字色3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断文字色3.Location = New System.Drawing.Point(74, 6)
        Me.CB縦断文字色3.Name = "CB縦断文字色3"
        Me.CB縦断文字色3.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断文字色3.TabIndex = 83
        Me.CB縦断文字色3.Text = "1"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RB縦断G5)
        Me.GroupBox7.Controls.Add(Me.RB縦断M5)
        Me.GroupBox7.Controls.Add(Me.Label79)
        Me.GroupBox7.Controls.Add(Me.CB縦断文字色5)
        Me.GroupBox7.Location = New System.Drawing.Point(4, 124)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(236, 30)
        Me.GroupBox7.TabIndex = 76
        Me.GroupBox7.TabStop = False
        '
        'RB縦断G5
        '
        Me.RB縦断G5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB縦断G5.ForeColor = System.Drawing.Color.Black
        Me.RB縦断G5.Location = New System.Drawing.Point(124, 8)
        Me.RB縦断G5.Name = "RB縦断G5"
        Me.RB縦断G5.Size = New System.Drawing.Size(52, 18)
        Me.RB縦断G5.TabIndex = 45
        Me.RB縦断G5.Text = "ｺﾞｼｯｸ"
        '
        'RB縦断M5
        '
        Me.RB縦断M5.ForeColor = System.Drawing.Color.Black
        Me.RB縦断M5.Location = New System.Drawing.Point(180, 8)
        Me.RB縦断M5.Name = "RB縦断M5"
        Me.RB縦断M5.Size = New System.Drawing.Size(48, 18)
        Me.RB縦断M5.TabIndex = 72
        Me.RB縦断M5.Text = "明朝"
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(2, 8)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(68, 18)
        Me.Label79.TabIndex = 36
        Me.Label79.Text = "旗上げ文字"
        '
        'CB縦断文字色5
        '
        Me.CB縦断文字色5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断文字色5.Location = New System.Drawing.Point(74, 6)
        Me.CB縦断文字色5.Name = "CB縦断文字色5"
        Me.CB縦断文字色5.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断文字色5.TabIndex = 85
        Me.CB縦断文字色5.Text = "1"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RB縦断G4)
        Me.GroupBox8.Controls.Add(Me.RB縦断M4)
        Me.GroupBox8.Controls.Add(Me.Label81)
        Me.GroupBox8.Controls.Add(Me.CB縦断文字色4)
        Me.GroupBox8.Location = New System.Drawing.Point(4, 96)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(236, 30)
        Me.GroupBox8.TabIndex = 77
        Me.GroupBox8.TabStop = False
        '
        'RB縦断G4
        '
        Me.RB縦断G4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB縦断G4.ForeColor = System.Drawing.Color.Black
        Me.RB縦断G4.Location = New System.Drawing.Point(124, 8)
        Me.RB縦断G4.Name = "RB縦断G4"
        Me.RB縦断G4.Size = New System.Drawing.Size(52, 18)
        Me.RB縦断G4.TabIndex = 45
        Me.RB縦断G4.Text = "ｺﾞｼｯｸ"
        '
        'RB縦断M4
        '
        Me.RB縦断M4.ForeColor = System.Drawing.Color.Black
        Me.RB縦断M4.Location = New System.Drawing.Point(180, 8)
        Me.RB縦断M4.Name = "RB縦断M4"
        Me.RB縦断M4.Size = New System.Drawing.Size(48, 18)
        Me.RB縦断M4.TabIndex = 72
        Me.RB縦断M4.Text = "明朝"
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(4, 4)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(68, 24)
        Me.Label81.TabIndex = 38
        Me.Label81.Text = "ﾊﾞﾝﾄﾞﾀｲﾄﾙ文字"
        '
        'CB縦断文字色4
        '
        Me.CB縦断文字色4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断文字色4.Location = New System.Drawing.Point(74, 6)
        Me.CB縦断文字色4.Name = "CB縦断文字色4"
        Me.CB縦断文字色4.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断文字色4.TabIndex = 84
        Me.CB縦断文字色4.Text = "1"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox10.Controls.Add(Me.CB縦断背景色)
        Me.GroupBox10.Controls.Add(Me.Label71)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Red
        Me.GroupBox10.Location = New System.Drawing.Point(512, 16)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(112, 48)
        Me.GroupBox10.TabIndex = 57
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "背景色"
        '
        'CB縦断背景色
        '
        Me.CB縦断背景色.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.CB縦断背景色.Location = New System.Drawing.Point(56, 16)
        Me.CB縦断背景色.Name = "CB縦断背景色"
        Me.CB縦断背景色.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断背景色.TabIndex = 33
        Me.CB縦断背景色.Text = "1"
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(8, 20)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(48, 16)
        Me.Label71.TabIndex = 34
        Me.Label71.Text = "背景色"
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox13.Controls.Add(Me.CB縦断線色8)
        Me.GroupBox13.Controls.Add(Me.Label85)
        Me.GroupBox13.Controls.Add(Me.CB縦断線色7)
        Me.GroupBox13.Controls.Add(Me.Label84)
        Me.GroupBox13.Controls.Add(Me.CB縦断線色6)
        Me.GroupBox13.Controls.Add(Me.Label83)
        Me.GroupBox13.Controls.Add(Me.CB縦断線色5)
        Me.GroupBox13.Controls.Add(Me.CB縦断線色4)
        Me.GroupBox13.Controls.Add(Me.CB縦断線色3)
        Me.GroupBox13.Controls.Add(Me.CB縦断線色2)
        Me.GroupBox13.Controls.Add(Me.Label14)
        Me.GroupBox13.Controls.Add(Me.Label15)
        Me.GroupBox13.Controls.Add(Me.Label49)
        Me.GroupBox13.Controls.Add(Me.Label50)
        Me.GroupBox13.Controls.Add(Me.CB縦断線色1)
        Me.GroupBox13.Controls.Add(Me.Label51)
        Me.GroupBox13.ForeColor = System.Drawing.Color.Red
        Me.GroupBox13.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(144, 184)
        Me.GroupBox13.TabIndex = 55
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "線　　　色"
        '
        'CB縦断線色8
        '
        Me.CB縦断線色8.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断線色8.Location = New System.Drawing.Point(88, 158)
        Me.CB縦断線色8.Name = "CB縦断線色8"
        Me.CB縦断線色8.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断線色8.TabIndex = 52
        Me.CB縦断線色8.Text = "5"
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label85.Location = New System.Drawing.Point(4, 160)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(80, 16)
        Me.Label85.TabIndex = 51
        Me.Label85.Text = "Ｒ片勾配線"
        '
        'CB縦断線色7
        '
        Me.CB縦断線色7.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断線色7.Location = New System.Drawing.Point(88, 138)
        Me.CB縦断線色7.Name = "CB縦断線色7"
        Me.CB縦断線色7.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断線色7.TabIndex = 50
        Me.CB縦断線色7.Text = "7"
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label84.Location = New System.Drawing.Point(4, 140)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(80, 16)
        Me.Label84.TabIndex = 49
        Me.Label84.Text = "Ｌ片勾配線"
        '
        'CB縦断線色6
        '
        Me.CB縦断線色6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断線色6.Location = New System.Drawing.Point(88, 118)
        Me.CB縦断線色6.Name = "CB縦断線色6"
        Me.CB縦断線色6.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断線色6.TabIndex = 48
        Me.CB縦断線色6.Text = "1"
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label83.Location = New System.Drawing.Point(4, 120)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(80, 16)
        Me.Label83.TabIndex = 47
        Me.Label83.Text = "旗上線"
        '
        'CB縦断線色5
        '
        Me.CB縦断線色5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断線色5.Location = New System.Drawing.Point(88, 98)
        Me.CB縦断線色5.Name = "CB縦断線色5"
        Me.CB縦断線色5.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断線色5.TabIndex = 46
        Me.CB縦断線色5.Text = "1"
        '
        'CB縦断線色4
        '
        Me.CB縦断線色4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断線色4.Location = New System.Drawing.Point(88, 78)
        Me.CB縦断線色4.Name = "CB縦断線色4"
        Me.CB縦断線色4.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断線色4.TabIndex = 45
        Me.CB縦断線色4.Text = "5"
        '
        'CB縦断線色3
        '
        Me.CB縦断線色3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断線色3.Location = New System.Drawing.Point(88, 58)
        Me.CB縦断線色3.Name = "CB縦断線色3"
        Me.CB縦断線色3.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断線色3.TabIndex = 44
        Me.CB縦断線色3.Text = "7"
        '
        'CB縦断線色2
        '
        Me.CB縦断線色2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断線色2.Location = New System.Drawing.Point(88, 38)
        Me.CB縦断線色2.Name = "CB縦断線色2"
        Me.CB縦断線色2.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断線色2.TabIndex = 43
        Me.CB縦断線色2.Text = "5"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(4, 100)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 16)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "バンド枠線"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(4, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 16)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "測点引出線"
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(4, 60)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(80, 16)
        Me.Label49.TabIndex = 38
        Me.Label49.Text = "切削計画高線"
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(4, 40)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(80, 16)
        Me.Label50.TabIndex = 36
        Me.Label50.Text = "現況舗装高線"
        '
        'CB縦断線色1
        '
        Me.CB縦断線色1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB縦断線色1.Location = New System.Drawing.Point(88, 18)
        Me.CB縦断線色1.Name = "CB縦断線色1"
        Me.CB縦断線色1.Size = New System.Drawing.Size(44, 20)
        Me.CB縦断線色1.TabIndex = 36
        Me.CB縦断線色1.Text = "1"
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(4, 20)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(80, 16)
        Me.Label51.TabIndex = 37
        Me.Label51.Text = "図面枠線"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox47)
        Me.TabPage3.Controls.Add(Me.GroupBox22)
        Me.TabPage3.Controls.Add(Me.btnＨＯ縦断標準設定)
        Me.TabPage3.Controls.Add(Me.GroupBox38)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(640, 318)
        Me.TabPage3.TabIndex = 5
        Me.TabPage3.Text = "HO_CAD環境設定"
        '
        'GroupBox47
        '
        Me.GroupBox47.BackColor = System.Drawing.Color.White
        Me.GroupBox47.Controls.Add(Me.Label19)
        Me.GroupBox47.Controls.Add(Me.Label20)
        Me.GroupBox47.Controls.Add(Me.Label21)
        Me.GroupBox47.Controls.Add(Me.Label22)
        Me.GroupBox47.Controls.Add(Me.Label59)
        Me.GroupBox47.Controls.Add(Me.Label23)
        Me.GroupBox47.Controls.Add(Me.Label88)
        Me.GroupBox47.Controls.Add(Me.Label89)
        Me.GroupBox47.Controls.Add(Me.Label90)
        Me.GroupBox47.Controls.Add(Me.Label91)
        Me.GroupBox47.Controls.Add(Me.Label92)
        Me.GroupBox47.Controls.Add(Me.Label93)
        Me.GroupBox47.Controls.Add(Me.Label94)
        Me.GroupBox47.Controls.Add(Me.Label95)
        Me.GroupBox47.Controls.Add(Me.Label96)
        Me.GroupBox47.Controls.Add(Me.Label97)
        Me.GroupBox47.Controls.Add(Me.Label98)
        Me.GroupBox47.Controls.Add(Me.Label99)
        Me.GroupBox47.Controls.Add(Me.Label100)
        Me.GroupBox47.Controls.Add(Me.Label101)
        Me.GroupBox47.Controls.Add(Me.Label102)
        Me.GroupBox47.Controls.Add(Me.Label103)
        Me.GroupBox47.Controls.Add(Me.Label104)
        Me.GroupBox47.Controls.Add(Me.Label105)
        Me.GroupBox47.Controls.Add(Me.Label106)
        Me.GroupBox47.Controls.Add(Me.Label107)
        Me.GroupBox47.Controls.Add(Me.Label108)
        Me.GroupBox47.Controls.Add(Me.Label109)
        Me.GroupBox47.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox47.Location = New System.Drawing.Point(248, 8)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(331, 152)
        Me.GroupBox47.TabIndex = 29
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "ペン色と線の太さ(標準)        　  線　　　種　"
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(66, 75)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 16)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "0.35mm"
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(66, 58)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 16)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "0.25mm"
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(66, 41)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 16)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "0.18mm"
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(66, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(49, 16)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "0.13mm"
        '
        'Label59
        '
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(66, 109)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(49, 16)
        Me.Label59.TabIndex = 27
        Me.Label59.Text = "0.18mm"
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(66, 92)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 16)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "0.50mm"
        '
        'Label88
        '
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(152, 132)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(84, 16)
        Me.Label88.TabIndex = 13
        Me.Label88.Text = "８　―・・―・・―"
        '
        'Label89
        '
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(152, 116)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(84, 16)
        Me.Label89.TabIndex = 12
        Me.Label89.Text = "７　-・・-・・-・・"
        '
        'Label90
        '
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(152, 100)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(84, 16)
        Me.Label90.TabIndex = 11
        Me.Label90.Text = "６　―・―・―・"
        '
        'Label91
        '
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(152, 84)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(84, 16)
        Me.Label91.TabIndex = 10
        Me.Label91.Text = "５　-・-・-・-・-"
        '
        'Label92
        '
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(152, 68)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(84, 16)
        Me.Label92.TabIndex = 9
        Me.Label92.Text = "４　・ ・ ・ ・ ・ ・"
        '
        'Label93
        '
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(152, 52)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(84, 16)
        Me.Label93.TabIndex = 8
        Me.Label93.Text = "３　- - - - - -"
        '
        'Label94
        '
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(152, 36)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(84, 16)
        Me.Label94.TabIndex = 7
        Me.Label94.Text = "２　・・・・・・・・・"
        '
        'Label95
        '
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(152, 20)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(84, 16)
        Me.Label95.TabIndex = 6
        Me.Label95.Text = "１　―――――"
        '
        'Label96
        '
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(242, 68)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(75, 16)
        Me.Label96.TabIndex = 17
        Me.Label96.Text = "鎖線（粗）"
        '
        'Label97
        '
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(242, 52)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(75, 16)
        Me.Label97.TabIndex = 16
        Me.Label97.Text = "点　線"
        '
        'Label98
        '
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(242, 36)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(75, 16)
        Me.Label98.TabIndex = 15
        Me.Label98.Text = "鎖線（密）"
        '
        'Label99
        '
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(242, 20)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(75, 16)
        Me.Label99.TabIndex = 14
        Me.Label99.Text = "実　線"
        '
        'Label100
        '
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(242, 100)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(75, 16)
        Me.Label100.TabIndex = 19
        Me.Label100.Text = "１点鎖線（粗）"
        '
        'Label101
        '
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(242, 116)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(75, 16)
        Me.Label101.TabIndex = 20
        Me.Label101.Text = "２点鎖線（密）"
        '
        'Label102
        '
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(242, 132)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(75, 16)
        Me.Label102.TabIndex = 21
        Me.Label102.Text = "２点鎖線（粗）"
        '
        'Label103
        '
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(242, 84)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(75, 16)
        Me.Label103.TabIndex = 18
        Me.Label103.Text = "１点鎖線（密）"
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(12, 75)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(48, 16)
        Me.Label104.TabIndex = 3
        Me.Label104.Text = "　　４"
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(12, 92)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(48, 16)
        Me.Label105.TabIndex = 4
        Me.Label105.Text = "　　５"
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(12, 109)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(48, 16)
        Me.Label106.TabIndex = 5
        Me.Label106.Text = "　　６"
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.Blue
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.ForeColor = System.Drawing.Color.White
        Me.Label107.Location = New System.Drawing.Point(12, 24)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(48, 16)
        Me.Label107.TabIndex = 0
        Me.Label107.Text = "　　１"
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.Black
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.ForeColor = System.Drawing.Color.White
        Me.Label108.Location = New System.Drawing.Point(12, 41)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(48, 16)
        Me.Label108.TabIndex = 1
        Me.Label108.Text = "　　２"
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Lime
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(12, 58)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(48, 16)
        Me.Label109.TabIndex = 2
        Me.Label109.Text = "　　３"
        '
        'GroupBox22
        '
        Me.GroupBox22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox22.Controls.Add(Me.ComboBox56)
        Me.GroupBox22.Controls.Add(Me.ComboBox60)
        Me.GroupBox22.Controls.Add(Me.ComboBox59)
        Me.GroupBox22.Controls.Add(Me.ComboBox58)
        Me.GroupBox22.Controls.Add(Me.ComboBox57)
        Me.GroupBox22.Controls.Add(Me.NUpDown21)
        Me.GroupBox22.Controls.Add(Me.NUpDown22)
        Me.GroupBox22.Controls.Add(Me.NUpDown19)
        Me.GroupBox22.Controls.Add(Me.NUpDown20)
        Me.GroupBox22.Controls.Add(Me.NUpDown17)
        Me.GroupBox22.Controls.Add(Me.NUpDown18)
        Me.GroupBox22.Controls.Add(Me.NUpDown15)
        Me.GroupBox22.Controls.Add(Me.NUpDown16)
        Me.GroupBox22.Controls.Add(Me.Label148)
        Me.GroupBox22.Controls.Add(Me.Label149)
        Me.GroupBox22.Controls.Add(Me.Label150)
        Me.GroupBox22.Controls.Add(Me.Label151)
        Me.GroupBox22.Controls.Add(Me.Label153)
        Me.GroupBox22.Controls.Add(Me.Label154)
        Me.GroupBox22.Controls.Add(Me.NUpDown13)
        Me.GroupBox22.Controls.Add(Me.NUpDown14)
        Me.GroupBox22.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox22.Location = New System.Drawing.Point(248, 168)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(248, 144)
        Me.GroupBox22.TabIndex = 28
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "文字色・文字寸法の設定(mm)"
        '
        'ComboBox56
        '
        Me.ComboBox56.ForeColor = System.Drawing.Color.Black
        Me.ComboBox56.ItemHeight = 12
        Me.ComboBox56.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox56.Location = New System.Drawing.Point(96, 32)
        Me.ComboBox56.Name = "ComboBox56"
        Me.ComboBox56.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox56.TabIndex = 51
        Me.ComboBox56.Text = "4"
        '
        'ComboBox60
        '
        Me.ComboBox60.ForeColor = System.Drawing.Color.Black
        Me.ComboBox60.ItemHeight = 12
        Me.ComboBox60.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox60.Location = New System.Drawing.Point(96, 112)
        Me.ComboBox60.Name = "ComboBox60"
        Me.ComboBox60.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox60.TabIndex = 50
        Me.ComboBox60.Text = "2"
        '
        'ComboBox59
        '
        Me.ComboBox59.ForeColor = System.Drawing.Color.Black
        Me.ComboBox59.ItemHeight = 12
        Me.ComboBox59.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox59.Location = New System.Drawing.Point(96, 92)
        Me.ComboBox59.Name = "ComboBox59"
        Me.ComboBox59.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox59.TabIndex = 49
        Me.ComboBox59.Text = "4"
        '
        'ComboBox58
        '
        Me.ComboBox58.ForeColor = System.Drawing.Color.Black
        Me.ComboBox58.ItemHeight = 12
        Me.ComboBox58.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox58.Location = New System.Drawing.Point(96, 72)
        Me.ComboBox58.Name = "ComboBox58"
        Me.ComboBox58.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox58.TabIndex = 48
        Me.ComboBox58.Text = "4"
        '
        'ComboBox57
        '
        Me.ComboBox57.ForeColor = System.Drawing.Color.Black
        Me.ComboBox57.ItemHeight = 12
        Me.ComboBox57.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox57.Location = New System.Drawing.Point(96, 52)
        Me.ComboBox57.Name = "ComboBox57"
        Me.ComboBox57.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox57.TabIndex = 47
        Me.ComboBox57.Text = "5"
        '
        'NUpDown21
        '
        Me.NUpDown21.DecimalPlaces = 1
        Me.NUpDown21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown21.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown21.Location = New System.Drawing.Point(138, 112)
        Me.NUpDown21.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown21.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown21.Name = "NUpDown21"
        Me.NUpDown21.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown21.TabIndex = 42
        Me.NUpDown21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown21.Value = New Decimal(New Integer() {40, 0, 0, 65536})
        '
        'NUpDown22
        '
        Me.NUpDown22.DecimalPlaces = 1
        Me.NUpDown22.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown22.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown22.Location = New System.Drawing.Point(186, 112)
        Me.NUpDown22.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown22.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown22.Name = "NUpDown22"
        Me.NUpDown22.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown22.TabIndex = 43
        Me.NUpDown22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown22.Value = New Decimal(New Integer() {40, 0, 0, 65536})
        '
        'NUpDown19
        '
        Me.NUpDown19.DecimalPlaces = 1
        Me.NUpDown19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown19.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown19.Location = New System.Drawing.Point(138, 92)
        Me.NUpDown19.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown19.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown19.Name = "NUpDown19"
        Me.NUpDown19.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown19.TabIndex = 40
        Me.NUpDown19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown19.Value = New Decimal(New Integer() {40, 0, 0, 65536})
        '
        'NUpDown20
        '
        Me.NUpDown20.DecimalPlaces = 1
        Me.NUpDown20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown20.Location = New System.Drawing.Point(186, 92)
        Me.NUpDown20.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown20.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown20.Name = "NUpDown20"
        Me.NUpDown20.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown20.TabIndex = 41
        Me.NUpDown20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown20.Value = New Decimal(New Integer() {40, 0, 0, 65536})
        '
        'NUpDown17
        '
        Me.NUpDown17.DecimalPlaces = 1
        Me.NUpDown17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown17.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown17.Location = New System.Drawing.Point(138, 72)
        Me.NUpDown17.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown17.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown17.Name = "NUpDown17"
        Me.NUpDown17.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown17.TabIndex = 38
        Me.NUpDown17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown17.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        '
        'NUpDown18
        '
        Me.NUpDown18.DecimalPlaces = 1
        Me.NUpDown18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown18.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown18.Location = New System.Drawing.Point(186, 72)
        Me.NUpDown18.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown18.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown18.Name = "NUpDown18"
        Me.NUpDown18.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown18.TabIndex = 39
        Me.NUpDown18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown18.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        '
        'NUpDown15
        '
        Me.NUpDown15.DecimalPlaces = 1
        Me.NUpDown15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown15.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown15.Location = New System.Drawing.Point(138, 52)
        Me.NUpDown15.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NUpDown15.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown15.Name = "NUpDown15"
        Me.NUpDown15.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown15.TabIndex = 36
        Me.NUpDown15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown15.Value = New Decimal(New Integer() {80, 0, 0, 65536})
        '
        'NUpDown16
        '
        Me.NUpDown16.DecimalPlaces = 1
        Me.NUpDown16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown16.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown16.Location = New System.Drawing.Point(186, 52)
        Me.NUpDown16.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NUpDown16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown16.Name = "NUpDown16"
        Me.NUpDown16.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown16.TabIndex = 37
        Me.NUpDown16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown16.Value = New Decimal(New Integer() {80, 0, 0, 65536})
        '
        'Label148
        '
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(98, 18)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(136, 14)
        Me.Label148.TabIndex = 34
        Me.Label148.Text = "文字色　文字高　文字幅"
        '
        'Label149
        '
        Me.Label149.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label149.Location = New System.Drawing.Point(10, 114)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(82, 16)
        Me.Label149.TabIndex = 27
        Me.Label149.Text = "旗上げ文字"
        '
        'Label150
        '
        Me.Label150.ForeColor = System.Drawing.Color.Black
        Me.Label150.Location = New System.Drawing.Point(8, 54)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(86, 14)
        Me.Label150.TabIndex = 23
        Me.Label150.Text = "タイトル文字"
        '
        'Label151
        '
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.Location = New System.Drawing.Point(8, 34)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(84, 14)
        Me.Label151.TabIndex = 22
        Me.Label151.Text = "表題文字"
        '
        'Label153
        '
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.Location = New System.Drawing.Point(8, 74)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(84, 14)
        Me.Label153.TabIndex = 3
        Me.Label153.Text = "バンド文字"
        '
        'Label154
        '
        Me.Label154.ForeColor = System.Drawing.Color.Black
        Me.Label154.Location = New System.Drawing.Point(10, 94)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(84, 14)
        Me.Label154.TabIndex = 1
        Me.Label154.Text = "ﾊﾞﾝﾄﾞﾀｲﾄﾙ文字"
        '
        'NUpDown13
        '
        Me.NUpDown13.DecimalPlaces = 1
        Me.NUpDown13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown13.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown13.Location = New System.Drawing.Point(138, 32)
        Me.NUpDown13.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown13.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown13.Name = "NUpDown13"
        Me.NUpDown13.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown13.TabIndex = 14
        Me.NUpDown13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown13.Value = New Decimal(New Integer() {40, 0, 0, 65536})
        '
        'NUpDown14
        '
        Me.NUpDown14.DecimalPlaces = 1
        Me.NUpDown14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown14.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown14.Location = New System.Drawing.Point(186, 32)
        Me.NUpDown14.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown14.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown14.Name = "NUpDown14"
        Me.NUpDown14.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown14.TabIndex = 15
        Me.NUpDown14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown14.Value = New Decimal(New Integer() {40, 0, 0, 65536})
        '
        'btnＨＯ縦断標準設定
        '
        Me.btnＨＯ縦断標準設定.BackColor = System.Drawing.SystemColors.Control
        Me.btnＨＯ縦断標準設定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnＨＯ縦断標準設定.Location = New System.Drawing.Point(48, 248)
        Me.btnＨＯ縦断標準設定.Name = "btnＨＯ縦断標準設定"
        Me.btnＨＯ縦断標準設定.Size = New System.Drawing.Size(96, 24)
        Me.btnＨＯ縦断標準設定.TabIndex = 27
        Me.btnＨＯ縦断標準設定.Text = "標準設定に戻す"
        Me.btnＨＯ縦断標準設定.UseVisualStyleBackColor = False
        '
        'GroupBox38
        '
        Me.GroupBox38.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox38.Controls.Add(Me.ComboBox55)
        Me.GroupBox38.Controls.Add(Me.ComboBox54)
        Me.GroupBox38.Controls.Add(Me.ComboBox53)
        Me.GroupBox38.Controls.Add(Me.ComboBox52)
        Me.GroupBox38.Controls.Add(Me.ComboBox51)
        Me.GroupBox38.Controls.Add(Me.ComboBox50)
        Me.GroupBox38.Controls.Add(Me.Label146)
        Me.GroupBox38.Controls.Add(Me.Label145)
        Me.GroupBox38.Controls.Add(Me.Label144)
        Me.GroupBox38.Controls.Add(Me.Label138)
        Me.GroupBox38.Controls.Add(Me.Label139)
        Me.GroupBox38.Controls.Add(Me.Label140)
        Me.GroupBox38.Controls.Add(Me.Label141)
        Me.GroupBox38.Controls.Add(Me.Label142)
        Me.GroupBox38.Controls.Add(Me.Label143)
        Me.GroupBox38.Controls.Add(Me.ComboBox6)
        Me.GroupBox38.Controls.Add(Me.ComboBox7)
        Me.GroupBox38.Controls.Add(Me.ComboBox8)
        Me.GroupBox38.Controls.Add(Me.ComboBox9)
        Me.GroupBox38.Controls.Add(Me.ComboBox10)
        Me.GroupBox38.Controls.Add(Me.ComboBox11)
        Me.GroupBox38.Controls.Add(Me.ComboBox40)
        Me.GroupBox38.Controls.Add(Me.ComboBox41)
        Me.GroupBox38.Controls.Add(Me.ComboBox48)
        Me.GroupBox38.Controls.Add(Me.ComboBox49)
        Me.GroupBox38.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox38.Location = New System.Drawing.Point(48, 8)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(184, 200)
        Me.GroupBox38.TabIndex = 25
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "線の詳細設定"
        '
        'ComboBox55
        '
        Me.ComboBox55.ForeColor = System.Drawing.Color.Black
        Me.ComboBox55.ItemHeight = 12
        Me.ComboBox55.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox55.Location = New System.Drawing.Point(134, 170)
        Me.ComboBox55.Name = "ComboBox55"
        Me.ComboBox55.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox55.TabIndex = 26
        Me.ComboBox55.Text = "2"
        '
        'ComboBox54
        '
        Me.ComboBox54.ForeColor = System.Drawing.Color.Black
        Me.ComboBox54.ItemHeight = 12
        Me.ComboBox54.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox54.Location = New System.Drawing.Point(92, 170)
        Me.ComboBox54.Name = "ComboBox54"
        Me.ComboBox54.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox54.TabIndex = 25
        Me.ComboBox54.Text = "4"
        '
        'ComboBox53
        '
        Me.ComboBox53.ForeColor = System.Drawing.Color.Black
        Me.ComboBox53.ItemHeight = 12
        Me.ComboBox53.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox53.Location = New System.Drawing.Point(134, 150)
        Me.ComboBox53.Name = "ComboBox53"
        Me.ComboBox53.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox53.TabIndex = 24
        Me.ComboBox53.Text = "1"
        '
        'ComboBox52
        '
        Me.ComboBox52.ForeColor = System.Drawing.Color.Black
        Me.ComboBox52.ItemHeight = 12
        Me.ComboBox52.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox52.Location = New System.Drawing.Point(92, 150)
        Me.ComboBox52.Name = "ComboBox52"
        Me.ComboBox52.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox52.TabIndex = 23
        Me.ComboBox52.Text = "3"
        '
        'ComboBox51
        '
        Me.ComboBox51.ForeColor = System.Drawing.Color.Black
        Me.ComboBox51.ItemHeight = 12
        Me.ComboBox51.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox51.Location = New System.Drawing.Point(134, 130)
        Me.ComboBox51.Name = "ComboBox51"
        Me.ComboBox51.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox51.TabIndex = 22
        Me.ComboBox51.Text = "1"
        '
        'ComboBox50
        '
        Me.ComboBox50.ForeColor = System.Drawing.Color.Black
        Me.ComboBox50.ItemHeight = 12
        Me.ComboBox50.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox50.Location = New System.Drawing.Point(92, 130)
        Me.ComboBox50.Name = "ComboBox50"
        Me.ComboBox50.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox50.TabIndex = 21
        Me.ComboBox50.Text = "2"
        '
        'Label146
        '
        Me.Label146.ForeColor = System.Drawing.Color.Black
        Me.Label146.Location = New System.Drawing.Point(8, 176)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(82, 14)
        Me.Label146.TabIndex = 20
        Me.Label146.Text = "Ｒ片勾配線"
        '
        'Label145
        '
        Me.Label145.ForeColor = System.Drawing.Color.Black
        Me.Label145.Location = New System.Drawing.Point(8, 156)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(82, 14)
        Me.Label145.TabIndex = 19
        Me.Label145.Text = "Ｌ片勾配線"
        '
        'Label144
        '
        Me.Label144.ForeColor = System.Drawing.Color.Black
        Me.Label144.Location = New System.Drawing.Point(8, 136)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(82, 14)
        Me.Label144.TabIndex = 18
        Me.Label144.Text = "旗上げ線"
        '
        'Label138
        '
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.Location = New System.Drawing.Point(96, 16)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(78, 16)
        Me.Label138.TabIndex = 17
        Me.Label138.Text = "線色　　 線種 "
        '
        'Label139
        '
        Me.Label139.ForeColor = System.Drawing.Color.Black
        Me.Label139.Location = New System.Drawing.Point(8, 76)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(82, 14)
        Me.Label139.TabIndex = 13
        Me.Label139.Text = "切削計画高線"
        '
        'Label140
        '
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Location = New System.Drawing.Point(8, 116)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(82, 14)
        Me.Label140.TabIndex = 10
        Me.Label140.Text = "バンド枠線"
        '
        'Label141
        '
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.Location = New System.Drawing.Point(8, 96)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(82, 14)
        Me.Label141.TabIndex = 9
        Me.Label141.Text = "測点引出線"
        '
        'Label142
        '
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.Location = New System.Drawing.Point(8, 56)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(82, 14)
        Me.Label142.TabIndex = 0
        Me.Label142.Text = "現況舗装高線"
        '
        'Label143
        '
        Me.Label143.ForeColor = System.Drawing.Color.Black
        Me.Label143.Location = New System.Drawing.Point(8, 36)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(82, 14)
        Me.Label143.TabIndex = 9
        Me.Label143.Text = "図面枠線"
        '
        'ComboBox6
        '
        Me.ComboBox6.ForeColor = System.Drawing.Color.Black
        Me.ComboBox6.ItemHeight = 12
        Me.ComboBox6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox6.Location = New System.Drawing.Point(92, 32)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox6.TabIndex = 7
        Me.ComboBox6.Text = "5"
        '
        'ComboBox7
        '
        Me.ComboBox7.ForeColor = System.Drawing.Color.Black
        Me.ComboBox7.ItemHeight = 12
        Me.ComboBox7.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox7.Location = New System.Drawing.Point(134, 32)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox7.TabIndex = 6
        Me.ComboBox7.Text = "1"
        '
        'ComboBox8
        '
        Me.ComboBox8.ForeColor = System.Drawing.Color.Black
        Me.ComboBox8.ItemHeight = 12
        Me.ComboBox8.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox8.Location = New System.Drawing.Point(92, 52)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox8.TabIndex = 5
        Me.ComboBox8.Text = "4"
        '
        'ComboBox9
        '
        Me.ComboBox9.ForeColor = System.Drawing.Color.Black
        Me.ComboBox9.ItemHeight = 12
        Me.ComboBox9.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox9.Location = New System.Drawing.Point(134, 52)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox9.TabIndex = 4
        Me.ComboBox9.Text = "1"
        '
        'ComboBox10
        '
        Me.ComboBox10.ForeColor = System.Drawing.Color.Black
        Me.ComboBox10.ItemHeight = 12
        Me.ComboBox10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox10.Location = New System.Drawing.Point(92, 72)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox10.TabIndex = 16
        Me.ComboBox10.Text = "3"
        '
        'ComboBox11
        '
        Me.ComboBox11.ForeColor = System.Drawing.Color.Black
        Me.ComboBox11.ItemHeight = 12
        Me.ComboBox11.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox11.Location = New System.Drawing.Point(134, 72)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox11.TabIndex = 3
        Me.ComboBox11.Text = "3"
        '
        'ComboBox40
        '
        Me.ComboBox40.ForeColor = System.Drawing.Color.Black
        Me.ComboBox40.ItemHeight = 12
        Me.ComboBox40.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox40.Location = New System.Drawing.Point(92, 92)
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox40.TabIndex = 15
        Me.ComboBox40.Text = "1"
        '
        'ComboBox41
        '
        Me.ComboBox41.ForeColor = System.Drawing.Color.Black
        Me.ComboBox41.ItemHeight = 12
        Me.ComboBox41.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox41.Location = New System.Drawing.Point(134, 92)
        Me.ComboBox41.Name = "ComboBox41"
        Me.ComboBox41.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox41.TabIndex = 8
        Me.ComboBox41.Text = "2"
        '
        'ComboBox48
        '
        Me.ComboBox48.ForeColor = System.Drawing.Color.Black
        Me.ComboBox48.ItemHeight = 12
        Me.ComboBox48.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox48.Location = New System.Drawing.Point(92, 112)
        Me.ComboBox48.Name = "ComboBox48"
        Me.ComboBox48.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox48.TabIndex = 11
        Me.ComboBox48.Text = "2"
        '
        'ComboBox49
        '
        Me.ComboBox49.ForeColor = System.Drawing.Color.Black
        Me.ComboBox49.ItemHeight = 12
        Me.ComboBox49.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox49.Location = New System.Drawing.Point(134, 112)
        Me.ComboBox49.Name = "ComboBox49"
        Me.ComboBox49.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox49.TabIndex = 12
        Me.ComboBox49.Text = "1"
        '
        'frm縦断計画
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(664, 406)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btn閉じる)
        Me.Controls.Add(Me.btn決定)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm縦断計画"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "縦断作図設定"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        CType(Me.NUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox38.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
