Partial Class frm横断計画
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm横断計画))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox53 = New System.Windows.Forms.GroupBox
        Me.RButton計11 = New System.Windows.Forms.RadioButton
        Me.RButton計1 = New System.Windows.Forms.RadioButton
        Me.GroupBox51 = New System.Windows.Forms.GroupBox
        Me.RButtonC11 = New System.Windows.Forms.RadioButton
        Me.RButtonC1 = New System.Windows.Forms.RadioButton
        Me.GroupBox45 = New System.Windows.Forms.GroupBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.ComboBox29 = New System.Windows.Forms.ComboBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.ComboBox28 = New System.Windows.Forms.ComboBox
        Me.ComboBox27 = New System.Windows.Forms.ComboBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.NUp1 = New System.Windows.Forms.NumericUpDown
        Me.btn標準設定 = New System.Windows.Forms.Button
        Me.btn始点座標 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox50 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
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
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CB横断線色一括 = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CB横断文字色一括 = New System.Windows.Forms.ComboBox
        Me.RB横断G一括 = New System.Windows.Forms.RadioButton
        Me.RB横断M一括 = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.btn横断標準設定 = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.CB横断背景色 = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.CB横断文字色6 = New System.Windows.Forms.ComboBox
        Me.RB横断G6 = New System.Windows.Forms.RadioButton
        Me.RB横断M6 = New System.Windows.Forms.RadioButton
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.CB横断文字色5 = New System.Windows.Forms.ComboBox
        Me.RB横断G5 = New System.Windows.Forms.RadioButton
        Me.RB横断M5 = New System.Windows.Forms.RadioButton
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBox39 = New System.Windows.Forms.GroupBox
        Me.CB横断文字色4 = New System.Windows.Forms.ComboBox
        Me.RB横断G4 = New System.Windows.Forms.RadioButton
        Me.RB横断M4 = New System.Windows.Forms.RadioButton
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox40 = New System.Windows.Forms.GroupBox
        Me.RB横断G2 = New System.Windows.Forms.RadioButton
        Me.RB横断M2 = New System.Windows.Forms.RadioButton
        Me.Label32 = New System.Windows.Forms.Label
        Me.CB横断文字色2 = New System.Windows.Forms.ComboBox
        Me.GroupBox41 = New System.Windows.Forms.GroupBox
        Me.CB横断文字色1 = New System.Windows.Forms.ComboBox
        Me.RB横断G1 = New System.Windows.Forms.RadioButton
        Me.RB横断M1 = New System.Windows.Forms.RadioButton
        Me.Label33 = New System.Windows.Forms.Label
        Me.GroupBox42 = New System.Windows.Forms.GroupBox
        Me.CB横断文字色3 = New System.Windows.Forms.ComboBox
        Me.RB横断G3 = New System.Windows.Forms.RadioButton
        Me.RB横断M3 = New System.Windows.Forms.RadioButton
        Me.Label34 = New System.Windows.Forms.Label
        Me.GroupBox43 = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.GroupBox44 = New System.Windows.Forms.GroupBox
        Me.CB横断線色5 = New System.Windows.Forms.ComboBox
        Me.CB横断線色4 = New System.Windows.Forms.ComboBox
        Me.CB横断線色3 = New System.Windows.Forms.ComboBox
        Me.CB横断線色2 = New System.Windows.Forms.ComboBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.CB横断線色1 = New System.Windows.Forms.ComboBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.btnＨＯ横断標準設定 = New System.Windows.Forms.Button
        Me.GroupBox46 = New System.Windows.Forms.GroupBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.GroupBox47 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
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
        Me.GroupBox48 = New System.Windows.Forms.GroupBox
        Me.ComboBox47 = New System.Windows.Forms.ComboBox
        Me.ComboBox46 = New System.Windows.Forms.ComboBox
        Me.ComboBox45 = New System.Windows.Forms.ComboBox
        Me.ComboBox44 = New System.Windows.Forms.ComboBox
        Me.ComboBox43 = New System.Windows.Forms.ComboBox
        Me.ComboBox42 = New System.Windows.Forms.ComboBox
        Me.NUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.NUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.NUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox49 = New System.Windows.Forms.GroupBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.ComboBox38 = New System.Windows.Forms.ComboBox
        Me.ComboBox39 = New System.Windows.Forms.ComboBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.ComboBox35 = New System.Windows.Forms.ComboBox
        Me.ComboBox34 = New System.Windows.Forms.ComboBox
        Me.ComboBox33 = New System.Windows.Forms.ComboBox
        Me.ComboBox32 = New System.Windows.Forms.ComboBox
        Me.ComboBox31 = New System.Windows.Forms.ComboBox
        Me.ComboBox30 = New System.Windows.Forms.ComboBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.ComboBox36 = New System.Windows.Forms.ComboBox
        Me.ComboBox37 = New System.Windows.Forms.ComboBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.btn決定 = New System.Windows.Forms.Button
        Me.btn閉じる = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NUp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        CType(Me.NUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox49.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabControl1.Location = New System.Drawing.Point(4, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(596, 344)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TabPage2.Controls.Add(Me.GroupBox53)
        Me.TabPage2.Controls.Add(Me.GroupBox51)
        Me.TabPage2.Controls.Add(Me.GroupBox45)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.btn標準設定)
        Me.TabPage2.Controls.Add(Me.btn始点座標)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(588, 318)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "作図詳細設定"
        '
        'GroupBox53
        '
        Me.GroupBox53.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox53.Controls.Add(Me.RButton計11)
        Me.GroupBox53.Controls.Add(Me.RButton計1)
        Me.GroupBox53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox53.Location = New System.Drawing.Point(16, 252)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(170, 56)
        Me.GroupBox53.TabIndex = 84
        Me.GroupBox53.TabStop = False
        Me.GroupBox53.Text = "断面計算表の合計表示"
        '
        'RButton計11
        '
        Me.RButton計11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RButton計11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RButton計11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RButton計11.ForeColor = System.Drawing.Color.Black
        Me.RButton計11.Location = New System.Drawing.Point(6, 18)
        Me.RButton計11.Name = "RButton計11"
        Me.RButton計11.Size = New System.Drawing.Size(154, 16)
        Me.RButton計11.TabIndex = 45
        Me.RButton計11.Text = "左計＆右計での計表示"
        Me.RButton計11.UseVisualStyleBackColor = False
        '
        'RButton計1
        '
        Me.RButton計1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RButton計1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RButton計1.ForeColor = System.Drawing.Color.Black
        Me.RButton計1.Location = New System.Drawing.Point(6, 36)
        Me.RButton計1.Name = "RButton計1"
        Me.RButton計1.Size = New System.Drawing.Size(154, 16)
        Me.RButton計1.TabIndex = 72
        Me.RButton計1.Text = "左右計での合計表示"
        Me.ToolTip1.SetToolTip(Me.RButton計1, "文字フォントを変更します")
        Me.RButton計1.UseVisualStyleBackColor = False
        '
        'GroupBox51
        '
        Me.GroupBox51.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox51.Controls.Add(Me.RButtonC11)
        Me.GroupBox51.Controls.Add(Me.RButtonC1)
        Me.GroupBox51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox51.Location = New System.Drawing.Point(16, 185)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(170, 56)
        Me.GroupBox51.TabIndex = 82
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "断面計算表のセンター表示"
        '
        'RButtonC11
        '
        Me.RButtonC11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RButtonC11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RButtonC11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RButtonC11.ForeColor = System.Drawing.Color.Black
        Me.RButtonC11.Location = New System.Drawing.Point(6, 18)
        Me.RButtonC11.Name = "RButtonC11"
        Me.RButtonC11.Size = New System.Drawing.Size(158, 16)
        Me.RButtonC11.TabIndex = 45
        Me.RButtonC11.Text = "Ｌ１＆Ｒ１の２測点表示"
        Me.RButtonC11.UseVisualStyleBackColor = False
        '
        'RButtonC1
        '
        Me.RButtonC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RButtonC1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RButtonC1.ForeColor = System.Drawing.Color.Black
        Me.RButtonC1.Location = New System.Drawing.Point(6, 36)
        Me.RButtonC1.Name = "RButtonC1"
        Me.RButtonC1.Size = New System.Drawing.Size(158, 16)
        Me.RButtonC1.TabIndex = 72
        Me.RButtonC1.Text = "Ｃの１測点表示（中分無し）"
        Me.ToolTip1.SetToolTip(Me.RButtonC1, "文字フォントを変更します")
        Me.RButtonC1.UseVisualStyleBackColor = False
        '
        'GroupBox45
        '
        Me.GroupBox45.BackColor = System.Drawing.Color.BurlyWood
        Me.GroupBox45.Controls.Add(Me.Label63)
        Me.GroupBox45.Controls.Add(Me.ComboBox29)
        Me.GroupBox45.Controls.Add(Me.Label69)
        Me.GroupBox45.Controls.Add(Me.ComboBox28)
        Me.GroupBox45.Controls.Add(Me.ComboBox27)
        Me.GroupBox45.Controls.Add(Me.Label70)
        Me.GroupBox45.ForeColor = System.Drawing.Color.Red
        Me.GroupBox45.Location = New System.Drawing.Point(436, 164)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(124, 84)
        Me.GroupBox45.TabIndex = 40
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "小数点以下の桁数"
        Me.ToolTip1.SetToolTip(Me.GroupBox45, "小数点以下の桁数を変更します")
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Tan
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(4, 60)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(68, 16)
        Me.Label63.TabIndex = 38
        Me.Label63.Text = "数量表体積"
        Me.ToolTip1.SetToolTip(Me.Label63, "小数点以下の桁数を変更します")
        '
        'ComboBox29
        '
        Me.ComboBox29.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ComboBox29.Items.AddRange(New Object() {"1", "2", "3"})
        Me.ComboBox29.Location = New System.Drawing.Point(76, 56)
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox29.TabIndex = 37
        Me.ComboBox29.Text = "3"
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.BurlyWood
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(4, 40)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(68, 16)
        Me.Label69.TabIndex = 36
        Me.Label69.Text = "数量表面積"
        Me.ToolTip1.SetToolTip(Me.Label69, "小数点以下の桁数を変更します")
        '
        'ComboBox28
        '
        Me.ComboBox28.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ComboBox28.Items.AddRange(New Object() {"1", "2", "3"})
        Me.ComboBox28.Location = New System.Drawing.Point(76, 36)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox28.TabIndex = 35
        Me.ComboBox28.Text = "3"
        '
        'ComboBox27
        '
        Me.ComboBox27.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ComboBox27.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.ComboBox27.Location = New System.Drawing.Point(76, 16)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox27.TabIndex = 33
        Me.ComboBox27.Text = "1"
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.BurlyWood
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(4, 20)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(68, 16)
        Me.Label70.TabIndex = 34
        Me.Label70.Text = "横断勾配"
        Me.ToolTip1.SetToolTip(Me.Label70, "小数点以下の桁数を変更します")
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.NUp1)
        Me.GroupBox2.Location = New System.Drawing.Point(400, 92)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(176, 56)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "断面計算表の位置(mm)"
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 26)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "＋上へ移動する↑" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "－下へ移動する↓"
        Me.ToolTip1.SetToolTip(Me.Label7, "始点座標、縦横縮尺を変更します")
        '
        'NUp1
        '
        Me.NUp1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NUp1.Location = New System.Drawing.Point(104, 24)
        Me.NUp1.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NUp1.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.NUp1.Name = "NUp1"
        Me.NUp1.Size = New System.Drawing.Size(56, 19)
        Me.NUp1.TabIndex = 29
        Me.NUp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn標準設定
        '
        Me.btn標準設定.BackColor = System.Drawing.SystemColors.Control
        Me.btn標準設定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn標準設定.Location = New System.Drawing.Point(444, 268)
        Me.btn標準設定.Name = "btn標準設定"
        Me.btn標準設定.Size = New System.Drawing.Size(104, 28)
        Me.btn標準設定.TabIndex = 32
        Me.btn標準設定.Text = "標準設定に戻す"
        Me.ToolTip1.SetToolTip(Me.btn標準設定, "マニュアル設定を標準設定に戻します")
        Me.btn標準設定.UseVisualStyleBackColor = False
        '
        'btn始点座標
        '
        Me.btn始点座標.BackColor = System.Drawing.SystemColors.Control
        Me.btn始点座標.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn始点座標.Location = New System.Drawing.Point(400, 56)
        Me.btn始点座標.Name = "btn始点座標"
        Me.btn始点座標.Size = New System.Drawing.Size(104, 28)
        Me.btn始点座標.TabIndex = 31
        Me.btn始点座標.Text = "始点座標の変更"
        Me.ToolTip1.SetToolTip(Me.btn始点座標, "始点座標を変更します")
        Me.btn始点座標.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.GroupBox50)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.GroupBox33)
        Me.Panel1.Controls.Add(Me.GroupBox32)
        Me.Panel1.Controls.Add(Me.GroupBox31)
        Me.Panel1.Controls.Add(Me.GroupBox30)
        Me.Panel1.Controls.Add(Me.GroupBox29)
        Me.Panel1.Controls.Add(Me.GroupBox28)
        Me.Panel1.Controls.Add(Me.GroupBox27)
        Me.Panel1.Controls.Add(Me.GroupBox26)
        Me.Panel1.Controls.Add(Me.GroupBox25)
        Me.Panel1.Controls.Add(Me.GroupBox19)
        Me.Panel1.Controls.Add(Me.GroupBox20)
        Me.Panel1.Controls.Add(Me.GroupBox21)
        Me.Panel1.Controls.Add(Me.GroupBox22)
        Me.Panel1.Controls.Add(Me.GroupBox23)
        Me.Panel1.Controls.Add(Me.GroupBox24)
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Controls.Add(Me.GroupBox18)
        Me.Panel1.Controls.Add(Me.GroupBox13)
        Me.Panel1.Controls.Add(Me.GroupBox17)
        Me.Panel1.Controls.Add(Me.GroupBox12)
        Me.Panel1.Controls.Add(Me.GroupBox10)
        Me.Panel1.Controls.Add(Me.GroupBox14)
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.Panel1.Controls.Add(Me.GroupBox16)
        Me.Panel1.Controls.Add(Me.GroupBox15)
        Me.Panel1.Controls.Add(Me.GroupBox11)
        Me.Panel1.ForeColor = System.Drawing.Color.Transparent
        Me.Panel1.Location = New System.Drawing.Point(200, 156)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 152)
        Me.Panel1.TabIndex = 28
        '
        'GroupBox50
        '
        Me.GroupBox50.BackColor = System.Drawing.Color.Black
        Me.GroupBox50.Location = New System.Drawing.Point(49, 77)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(96, 1)
        Me.GroupBox50.TabIndex = 52
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "GroupBox50"
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(72, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 12)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "Ｃ"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(60, 124)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 12)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "合計"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(20, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 12)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "DL="
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(152, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 12)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "DL="
        '
        'Label60
        '
        Me.Label60.ForeColor = System.Drawing.Color.Blue
        Me.Label60.Location = New System.Drawing.Point(140, 48)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(16, 12)
        Me.Label60.TabIndex = 47
        Me.Label60.Text = "Ｒ"
        '
        'Label58
        '
        Me.Label58.ForeColor = System.Drawing.Color.Blue
        Me.Label58.Location = New System.Drawing.Point(76, 48)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(44, 12)
        Me.Label58.TabIndex = 45
        Me.Label58.Text = "Ｃ"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.ForeColor = System.Drawing.Color.Blue
        Me.Label57.Location = New System.Drawing.Point(36, 48)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(16, 12)
        Me.Label57.TabIndex = 44
        Me.Label57.Text = "Ｌ"
        '
        'GroupBox33
        '
        Me.GroupBox33.BackColor = System.Drawing.Color.Black
        Me.GroupBox33.Location = New System.Drawing.Point(120, 96)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(1, 24)
        Me.GroupBox33.TabIndex = 43
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "GroupBox33"
        '
        'GroupBox32
        '
        Me.GroupBox32.BackColor = System.Drawing.Color.Black
        Me.GroupBox32.Location = New System.Drawing.Point(72, 96)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(1, 24)
        Me.GroupBox32.TabIndex = 42
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "GroupBox32"
        '
        'GroupBox31
        '
        Me.GroupBox31.BackColor = System.Drawing.Color.Black
        Me.GroupBox31.Location = New System.Drawing.Point(96, 96)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(1, 24)
        Me.GroupBox31.TabIndex = 41
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "GroupBox31"
        '
        'GroupBox30
        '
        Me.GroupBox30.BackColor = System.Drawing.Color.Black
        Me.GroupBox30.Location = New System.Drawing.Point(48, 80)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(96, 1)
        Me.GroupBox30.TabIndex = 40
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "GroupBox30"
        '
        'GroupBox29
        '
        Me.GroupBox29.BackColor = System.Drawing.Color.Black
        Me.GroupBox29.Location = New System.Drawing.Point(48, 64)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(96, 1)
        Me.GroupBox29.TabIndex = 39
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "GroupBox29"
        '
        'GroupBox28
        '
        Me.GroupBox28.BackColor = System.Drawing.Color.Black
        Me.GroupBox28.Location = New System.Drawing.Point(48, 84)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(96, 1)
        Me.GroupBox28.TabIndex = 38
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "GroupBox28"
        '
        'GroupBox27
        '
        Me.GroupBox27.BackColor = System.Drawing.Color.Black
        Me.GroupBox27.Location = New System.Drawing.Point(144, 60)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(1, 24)
        Me.GroupBox27.TabIndex = 37
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "GroupBox27"
        '
        'GroupBox26
        '
        Me.GroupBox26.BackColor = System.Drawing.Color.Black
        Me.GroupBox26.Location = New System.Drawing.Point(96, 60)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(1, 24)
        Me.GroupBox26.TabIndex = 36
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "GroupBox26"
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.Black
        Me.GroupBox25.Location = New System.Drawing.Point(48, 60)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(1, 24)
        Me.GroupBox25.TabIndex = 35
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "GroupBox25"
        '
        'GroupBox19
        '
        Me.GroupBox19.BackColor = System.Drawing.Color.Black
        Me.GroupBox19.Location = New System.Drawing.Point(48, 112)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(96, 1)
        Me.GroupBox19.TabIndex = 34
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "GroupBox19"
        '
        'GroupBox20
        '
        Me.GroupBox20.BackColor = System.Drawing.Color.Black
        Me.GroupBox20.Location = New System.Drawing.Point(48, 96)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(1, 24)
        Me.GroupBox20.TabIndex = 29
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "GroupBox20"
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.Color.Black
        Me.GroupBox21.Location = New System.Drawing.Point(48, 104)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(96, 1)
        Me.GroupBox21.TabIndex = 33
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "GroupBox21"
        '
        'GroupBox22
        '
        Me.GroupBox22.BackColor = System.Drawing.Color.Black
        Me.GroupBox22.Location = New System.Drawing.Point(144, 96)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(1, 24)
        Me.GroupBox22.TabIndex = 30
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "GroupBox22"
        '
        'GroupBox23
        '
        Me.GroupBox23.BackColor = System.Drawing.Color.Black
        Me.GroupBox23.Location = New System.Drawing.Point(48, 120)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(96, 1)
        Me.GroupBox23.TabIndex = 32
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "GroupBox23"
        '
        'GroupBox24
        '
        Me.GroupBox24.BackColor = System.Drawing.Color.Black
        Me.GroupBox24.Location = New System.Drawing.Point(48, 96)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(96, 1)
        Me.GroupBox24.TabIndex = 31
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "GroupBox24"
        '
        'Label48
        '
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(64, 24)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(60, 16)
        Me.Label48.TabIndex = 28
        Me.Label48.Text = "横" & Global.Microsoft.VisualBasic.ChrW(12288) & "断" & Global.Microsoft.VisualBasic.ChrW(12288) & "図"
        '
        'GroupBox18
        '
        Me.GroupBox18.BackColor = System.Drawing.Color.Black
        Me.GroupBox18.Location = New System.Drawing.Point(172, 132)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(36, 1)
        Me.GroupBox18.TabIndex = 10
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "GroupBox18"
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.Black
        Me.GroupBox13.Location = New System.Drawing.Point(172, 116)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(2, 24)
        Me.GroupBox13.TabIndex = 5
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "GroupBox13"
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.Color.Black
        Me.GroupBox17.Location = New System.Drawing.Point(172, 124)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(36, 1)
        Me.GroupBox17.TabIndex = 9
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "GroupBox17"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.Black
        Me.GroupBox12.ForeColor = System.Drawing.Color.Transparent
        Me.GroupBox12.Location = New System.Drawing.Point(212, 8)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(2, 136)
        Me.GroupBox12.TabIndex = 4
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "GroupBox12"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Black
        Me.GroupBox10.ForeColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(204, 2)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "GroupBox10"
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.Black
        Me.GroupBox14.Location = New System.Drawing.Point(208, 116)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(2, 24)
        Me.GroupBox14.TabIndex = 6
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "GroupBox14"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Black
        Me.GroupBox9.ForeColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(204, 2)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "GroupBox9"
        '
        'GroupBox16
        '
        Me.GroupBox16.BackColor = System.Drawing.Color.Black
        Me.GroupBox16.Location = New System.Drawing.Point(172, 140)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(38, 2)
        Me.GroupBox16.TabIndex = 8
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "GroupBox16"
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.Black
        Me.GroupBox15.Location = New System.Drawing.Point(172, 116)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(36, 2)
        Me.GroupBox15.TabIndex = 7
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "GroupBox15"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.Black
        Me.GroupBox11.ForeColor = System.Drawing.Color.Transparent
        Me.GroupBox11.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(2, 136)
        Me.GroupBox11.TabIndex = 3
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "GroupBox11"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.CheckBox7)
        Me.GroupBox5.Controls.Add(Me.CheckBox5)
        Me.GroupBox5.Controls.Add(Me.CheckBox6)
        Me.GroupBox5.Controls.Add(Me.CheckBox4)
        Me.GroupBox5.Controls.Add(Me.CheckBox3)
        Me.GroupBox5.Controls.Add(Me.CheckBox2)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(170, 165)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "作図詳細（線・文字）"
        Me.ToolTip1.SetToolTip(Me.GroupBox5, "チェックオンで作図します")
        '
        'CheckBox7
        '
        Me.CheckBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox7.ForeColor = System.Drawing.Color.Black
        Me.CheckBox7.Location = New System.Drawing.Point(10, 138)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(140, 20)
        Me.CheckBox7.TabIndex = 10
        Me.CheckBox7.Text = "計画高線"
        Me.ToolTip1.SetToolTip(Me.CheckBox7, "チェックオンで作図します")
        '
        'CheckBox5
        '
        Me.CheckBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(10, 112)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(140, 20)
        Me.CheckBox5.TabIndex = 9
        Me.CheckBox5.Text = "ＤＬ表示"
        Me.ToolTip1.SetToolTip(Me.CheckBox5, "チェックオンで作図します")
        '
        'CheckBox6
        '
        Me.CheckBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox6.ForeColor = System.Drawing.Color.Green
        Me.CheckBox6.Location = New System.Drawing.Point(10, 88)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(140, 20)
        Me.CheckBox6.TabIndex = 8
        Me.CheckBox6.Text = "断面計算表"
        Me.ToolTip1.SetToolTip(Me.CheckBox6, "チェックオンで作図します")
        '
        'CheckBox4
        '
        Me.CheckBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Location = New System.Drawing.Point(10, 64)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(140, 20)
        Me.CheckBox4.TabIndex = 7
        Me.CheckBox4.Text = "図面タイトル" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "文字"
        Me.ToolTip1.SetToolTip(Me.CheckBox4, "チェックオンで作図します")
        '
        'CheckBox3
        '
        Me.CheckBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(10, 40)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(140, 20)
        Me.CheckBox3.TabIndex = 6
        Me.CheckBox3.Text = "図面表題（線・文字）"
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "チェックオンで作図します")
        '
        'CheckBox2
        '
        Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(10, 16)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(140, 20)
        Me.CheckBox2.TabIndex = 5
        Me.CheckBox2.Text = "図面枠線"
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "チェックオンで作図します")
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.TextBox17)
        Me.GroupBox1.Controls.Add(Me.TextBox16)
        Me.GroupBox1.Controls.Add(Me.TextBox22)
        Me.GroupBox1.Controls.Add(Me.TextBox21)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(204, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 128)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "図" & Global.Microsoft.VisualBasic.ChrW(12288) & "面" & Global.Microsoft.VisualBasic.ChrW(12288) & "設" & Global.Microsoft.VisualBasic.ChrW(12288) & "定"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "始点座標、縦横縮尺を変更します")
        '
        'TextBox17
        '
        Me.TextBox17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox17.Location = New System.Drawing.Point(128, 44)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(48, 19)
        Me.TextBox17.TabIndex = 11
        Me.TextBox17.Text = "1850"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox17, "Ｘ１＝０" & Global.Microsoft.VisualBasic.ChrW(12288) & "Ｙ１＝０" & Global.Microsoft.VisualBasic.ChrW(12288) & "は左下、右上座標はＸ１＝３２５０" & Global.Microsoft.VisualBasic.ChrW(12288) & "Ｙ１＝２２９０")
        '
        'TextBox16
        '
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox16.Location = New System.Drawing.Point(128, 20)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(48, 19)
        Me.TextBox16.TabIndex = 10
        Me.TextBox16.Text = "600"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox16, "Ｘ１＝０" & Global.Microsoft.VisualBasic.ChrW(12288) & "Ｙ１＝０" & Global.Microsoft.VisualBasic.ChrW(12288) & "は左下、右上座標はＸ１＝３２５０" & Global.Microsoft.VisualBasic.ChrW(12288) & "Ｙ１＝２２９０")
        '
        'TextBox22
        '
        Me.TextBox22.ForeColor = System.Drawing.Color.Black
        Me.TextBox22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox22.Location = New System.Drawing.Point(128, 92)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(48, 19)
        Me.TextBox22.TabIndex = 7
        Me.TextBox22.Text = "50"
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox21
        '
        Me.TextBox21.ForeColor = System.Drawing.Color.Black
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox21.Location = New System.Drawing.Point(128, 68)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(48, 19)
        Me.TextBox21.TabIndex = 6
        Me.TextBox21.Text = "100"
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "縦（高さ）縮尺＝１／"
        Me.ToolTip1.SetToolTip(Me.Label4, "始点座標、縦横縮尺を変更します")
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(12, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "横（幅員）縮尺＝１／"
        Me.ToolTip1.SetToolTip(Me.Label3, "始点座標、縦横縮尺を変更します")
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "始点座標" & Global.Microsoft.VisualBasic.ChrW(12288) & "  " & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "Ｙ１＝"
        Me.ToolTip1.SetToolTip(Me.Label2, "始点座標、縦横縮尺を変更します")
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "始点座標" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "  " & Global.Microsoft.VisualBasic.ChrW(12288) & "Ｘ１＝"
        Me.ToolTip1.SetToolTip(Me.Label1, "始点座標、縦横縮尺を変更します")
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(588, 318)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "タイトル表題"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.TextBox7)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(96, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(332, 44)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "横断図用タイトル"
        '
        'TextBox7
        '
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox7.Location = New System.Drawing.Point(8, 16)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(316, 19)
        Me.TextBox7.TabIndex = 2
        Me.TextBox7.Text = "横" & Global.Microsoft.VisualBasic.ChrW(12288) & "断" & Global.Microsoft.VisualBasic.ChrW(12288) & "面" & Global.Microsoft.VisualBasic.ChrW(12288) & "図"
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
        Me.GroupBox6.Location = New System.Drawing.Point(96, 72)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(332, 220)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "図面表題"
        '
        'TextBox14
        '
        Me.TextBox14.ForeColor = System.Drawing.Color.Black
        Me.TextBox14.Location = New System.Drawing.Point(208, 152)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(40, 19)
        Me.TextBox14.TabIndex = 20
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
        Me.TextBox13.Location = New System.Drawing.Point(264, 152)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(40, 19)
        Me.TextBox13.TabIndex = 5
        '
        'TextBox12
        '
        Me.TextBox12.ForeColor = System.Drawing.Color.Black
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox12.Location = New System.Drawing.Point(92, 116)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(220, 19)
        Me.TextBox12.TabIndex = 4
        Me.TextBox12.Text = "横断面図"
        '
        'TextBox11
        '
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
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox8.Location = New System.Drawing.Point(92, 20)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(220, 19)
        Me.TextBox8.TabIndex = 0
        Me.TextBox8.Text = "平成○○年度" & Global.Microsoft.VisualBasic.ChrW(12288) & "△△△△線" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288)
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
        Me.Label47.Size = New System.Drawing.Size(16, 16)
        Me.Label47.TabIndex = 16
        Me.Label47.Text = "／"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox38)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.btn横断標準設定)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.GroupBox34)
        Me.TabPage4.Controls.Add(Me.GroupBox35)
        Me.TabPage4.Controls.Add(Me.GroupBox43)
        Me.TabPage4.Controls.Add(Me.GroupBox44)
        Me.TabPage4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(588, 318)
        Me.TabPage4.TabIndex = 8
        Me.TabPage4.Text = "環境設定"
        '
        'GroupBox38
        '
        Me.GroupBox38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox38.Controls.Add(Me.Label9)
        Me.GroupBox38.Controls.Add(Me.CB横断線色一括)
        Me.GroupBox38.Location = New System.Drawing.Point(8, 164)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(148, 36)
        Me.GroupBox38.TabIndex = 84
        Me.GroupBox38.TabStop = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(4, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 24)
        Me.Label9.TabIndex = 82
        Me.Label9.Text = "全線色" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "一括変更"
        Me.ToolTip1.SetToolTip(Me.Label9, "線色を変更します")
        '
        'CB横断線色一括
        '
        Me.CB横断線色一括.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB横断線色一括.Location = New System.Drawing.Point(100, 8)
        Me.CB横断線色一括.Name = "CB横断線色一括"
        Me.CB横断線色一括.Size = New System.Drawing.Size(44, 20)
        Me.CB横断線色一括.TabIndex = 83
        Me.CB横断線色一括.Text = "1"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.CB横断文字色一括)
        Me.GroupBox3.Controls.Add(Me.RB横断G一括)
        Me.GroupBox3.Controls.Add(Me.RB横断M一括)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Location = New System.Drawing.Point(244, 204)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(230, 36)
        Me.GroupBox3.TabIndex = 81
        Me.GroupBox3.TabStop = False
        '
        'CB横断文字色一括
        '
        Me.CB横断文字色一括.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB横断文字色一括.Location = New System.Drawing.Point(72, 10)
        Me.CB横断文字色一括.Name = "CB横断文字色一括"
        Me.CB横断文字色一括.Size = New System.Drawing.Size(44, 20)
        Me.CB横断文字色一括.TabIndex = 86
        Me.CB横断文字色一括.Text = "1"
        '
        'RB横断G一括
        '
        Me.RB横断G一括.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB横断G一括.ForeColor = System.Drawing.Color.Black
        Me.RB横断G一括.Location = New System.Drawing.Point(122, 12)
        Me.RB横断G一括.Name = "RB横断G一括"
        Me.RB横断G一括.Size = New System.Drawing.Size(52, 16)
        Me.RB横断G一括.TabIndex = 45
        Me.RB横断G一括.Text = "ｺﾞｼｯｸ"
        '
        'RB横断M一括
        '
        Me.RB横断M一括.ForeColor = System.Drawing.Color.Black
        Me.RB横断M一括.Location = New System.Drawing.Point(178, 12)
        Me.RB横断M一括.Name = "RB横断M一括"
        Me.RB横断M一括.Size = New System.Drawing.Size(48, 16)
        Me.RB横断M一括.TabIndex = 72
        Me.RB横断M一括.Text = "明朝"
        Me.ToolTip1.SetToolTip(Me.RB横断M一括, "文字フォントを変更します")
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(2, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 24)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "全文字          一括変更"
        Me.ToolTip1.SetToolTip(Me.Label8, "文字フォントを変更します")
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Gray
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(36, 236)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(100, 40)
        Me.GroupBox4.TabIndex = 57
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "グリッド表示"
        Me.ToolTip1.SetToolTip(Me.GroupBox4, "チェックオンでグリッドを表示します")
        '
        'CheckBox1
        '
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox1.Location = New System.Drawing.Point(12, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(84, 20)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "グリッド有り"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "チェックオンでグリッドを表示します")
        '
        'btn横断標準設定
        '
        Me.btn横断標準設定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn横断標準設定.Location = New System.Drawing.Point(276, 260)
        Me.btn横断標準設定.Name = "btn横断標準設定"
        Me.btn横断標準設定.Size = New System.Drawing.Size(96, 24)
        Me.btn横断標準設定.TabIndex = 56
        Me.btn横断標準設定.Text = "標準設定に戻す"
        Me.ToolTip1.SetToolTip(Me.btn横断標準設定, "ユーザー設定を標準設定に戻します")
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.White
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.Label28)
        Me.GroupBox8.Controls.Add(Me.Label30)
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.Label17)
        Me.GroupBox8.Controls.Add(Me.Label29)
        Me.GroupBox8.Controls.Add(Me.Label24)
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(492, 72)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(84, 226)
        Me.GroupBox8.TabIndex = 55
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "背景色番号" & Global.Microsoft.VisualBasic.ChrW(12288)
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
        Me.Label27.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "６"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Gainsboro
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(20, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 16)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "３"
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
        Me.Label28.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "２"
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
        Me.Label30.Text = Global.Microsoft.VisualBasic.ChrW(12288) & "１１"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.SkyBlue
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(20, 65)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 16)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "４"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.LightCyan
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(20, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 50
        Me.Label16.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "５"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Green
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(20, 116)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 16)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "７"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.LightGreen
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(20, 133)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 16)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "８"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(20, 167)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 16)
        Me.Label17.TabIndex = 49
        Me.Label17.Text = Global.Microsoft.VisualBasic.ChrW(12288) & "１０"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.RosyBrown
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(20, 150)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(48, 16)
        Me.Label29.TabIndex = 48
        Me.Label29.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "９"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Thistle
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(20, 201)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 16)
        Me.Label24.TabIndex = 51
        Me.Label24.Text = Global.Microsoft.VisualBasic.ChrW(12288) & "１２"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(20, 14)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 16)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "    １"
        '
        'GroupBox34
        '
        Me.GroupBox34.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox34.Controls.Add(Me.CB横断背景色)
        Me.GroupBox34.Controls.Add(Me.Label31)
        Me.GroupBox34.ForeColor = System.Drawing.Color.Red
        Me.GroupBox34.Location = New System.Drawing.Point(484, 24)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(96, 40)
        Me.GroupBox34.TabIndex = 54
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.GroupBox34, "背景色を変更します")
        '
        'CB横断背景色
        '
        Me.CB横断背景色.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.CB横断背景色.Location = New System.Drawing.Point(48, 12)
        Me.CB横断背景色.Name = "CB横断背景色"
        Me.CB横断背景色.Size = New System.Drawing.Size(40, 20)
        Me.CB横断背景色.TabIndex = 33
        Me.CB横断背景色.Text = "1"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(4, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(48, 16)
        Me.Label31.TabIndex = 34
        Me.Label31.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Label31, "背景色を変更します")
        '
        'GroupBox35
        '
        Me.GroupBox35.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox35.Controls.Add(Me.GroupBox36)
        Me.GroupBox35.Controls.Add(Me.GroupBox37)
        Me.GroupBox35.Controls.Add(Me.GroupBox39)
        Me.GroupBox35.Controls.Add(Me.GroupBox40)
        Me.GroupBox35.Controls.Add(Me.GroupBox41)
        Me.GroupBox35.Controls.Add(Me.GroupBox42)
        Me.GroupBox35.ForeColor = System.Drawing.Color.Red
        Me.GroupBox35.Location = New System.Drawing.Point(240, 24)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(236, 172)
        Me.GroupBox35.TabIndex = 53
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "文" & Global.Microsoft.VisualBasic.ChrW(12288) & "字" & Global.Microsoft.VisualBasic.ChrW(12288) & "色" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "字" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "体"
        Me.ToolTip1.SetToolTip(Me.GroupBox35, "文字フォントを変更します")
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.CB横断文字色6)
        Me.GroupBox36.Controls.Add(Me.RB横断G6)
        Me.GroupBox36.Controls.Add(Me.RB横断M6)
        Me.GroupBox36.Controls.Add(Me.Label18)
        Me.GroupBox36.Location = New System.Drawing.Point(4, 142)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(230, 26)
        Me.GroupBox36.TabIndex = 80
        Me.GroupBox36.TabStop = False
        '
        'CB横断文字色6
        '
        Me.CB横断文字色6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB横断文字色6.Location = New System.Drawing.Point(74, 6)
        Me.CB横断文字色6.Name = "CB横断文字色6"
        Me.CB横断文字色6.Size = New System.Drawing.Size(44, 20)
        Me.CB横断文字色6.TabIndex = 86
        Me.CB横断文字色6.Text = "1"
        '
        'RB横断G6
        '
        Me.RB横断G6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB横断G6.ForeColor = System.Drawing.Color.Black
        Me.RB横断G6.Location = New System.Drawing.Point(124, 8)
        Me.RB横断G6.Name = "RB横断G6"
        Me.RB横断G6.Size = New System.Drawing.Size(52, 16)
        Me.RB横断G6.TabIndex = 45
        Me.RB横断G6.Text = "ｺﾞｼｯｸ"
        '
        'RB横断M6
        '
        Me.RB横断M6.ForeColor = System.Drawing.Color.Black
        Me.RB横断M6.Location = New System.Drawing.Point(180, 8)
        Me.RB横断M6.Name = "RB横断M6"
        Me.RB横断M6.Size = New System.Drawing.Size(48, 16)
        Me.RB横断M6.TabIndex = 72
        Me.RB横断M6.Text = "明朝"
        Me.ToolTip1.SetToolTip(Me.RB横断M6, "文字フォントを変更します")
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(2, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 16)
        Me.Label18.TabIndex = 47
        Me.Label18.Text = "数量表数字"
        Me.ToolTip1.SetToolTip(Me.Label18, "文字フォントを変更します")
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.CB横断文字色5)
        Me.GroupBox37.Controls.Add(Me.RB横断G5)
        Me.GroupBox37.Controls.Add(Me.RB横断M5)
        Me.GroupBox37.Controls.Add(Me.Label19)
        Me.GroupBox37.Location = New System.Drawing.Point(4, 116)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(230, 26)
        Me.GroupBox37.TabIndex = 79
        Me.GroupBox37.TabStop = False
        '
        'CB横断文字色5
        '
        Me.CB横断文字色5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB横断文字色5.Location = New System.Drawing.Point(74, 6)
        Me.CB横断文字色5.Name = "CB横断文字色5"
        Me.CB横断文字色5.Size = New System.Drawing.Size(44, 20)
        Me.CB横断文字色5.TabIndex = 85
        Me.CB横断文字色5.Text = "1"
        '
        'RB横断G5
        '
        Me.RB横断G5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB横断G5.ForeColor = System.Drawing.Color.Black
        Me.RB横断G5.Location = New System.Drawing.Point(124, 8)
        Me.RB横断G5.Name = "RB横断G5"
        Me.RB横断G5.Size = New System.Drawing.Size(52, 16)
        Me.RB横断G5.TabIndex = 45
        Me.RB横断G5.Text = "ｺﾞｼｯｸ"
        '
        'RB横断M5
        '
        Me.RB横断M5.ForeColor = System.Drawing.Color.Black
        Me.RB横断M5.Location = New System.Drawing.Point(180, 8)
        Me.RB横断M5.Name = "RB横断M5"
        Me.RB横断M5.Size = New System.Drawing.Size(48, 16)
        Me.RB横断M5.TabIndex = 72
        Me.RB横断M5.Text = "明朝"
        Me.ToolTip1.SetToolTip(Me.RB横断M5, "文字フォントを変更します")
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(4, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(68, 16)
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "数量表表題"
        Me.ToolTip1.SetToolTip(Me.Label19, "文字フォントを変更します")
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.CB横断文字色4)
        Me.GroupBox39.Controls.Add(Me.RB横断G4)
        Me.GroupBox39.Controls.Add(Me.RB横断M4)
        Me.GroupBox39.Controls.Add(Me.Label25)
        Me.GroupBox39.Location = New System.Drawing.Point(4, 90)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(230, 26)
        Me.GroupBox39.TabIndex = 78
        Me.GroupBox39.TabStop = False
        '
        'CB横断文字色4
        '
        Me.CB横断文字色4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB横断文字色4.Location = New System.Drawing.Point(74, 6)
        Me.CB横断文字色4.Name = "CB横断文字色4"
        Me.CB横断文字色4.Size = New System.Drawing.Size(44, 20)
        Me.CB横断文字色4.TabIndex = 84
        Me.CB横断文字色4.Text = "1"
        '
        'RB横断G4
        '
        Me.RB横断G4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB横断G4.ForeColor = System.Drawing.Color.Black
        Me.RB横断G4.Location = New System.Drawing.Point(124, 8)
        Me.RB横断G4.Name = "RB横断G4"
        Me.RB横断G4.Size = New System.Drawing.Size(52, 16)
        Me.RB横断G4.TabIndex = 45
        Me.RB横断G4.Text = "ｺﾞｼｯｸ"
        '
        'RB横断M4
        '
        Me.RB横断M4.ForeColor = System.Drawing.Color.Black
        Me.RB横断M4.Location = New System.Drawing.Point(180, 8)
        Me.RB横断M4.Name = "RB横断M4"
        Me.RB横断M4.Size = New System.Drawing.Size(48, 16)
        Me.RB横断M4.TabIndex = 72
        Me.RB横断M4.Text = "明朝"
        Me.ToolTip1.SetToolTip(Me.RB横断M4, "文字フォントを変更します")
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(4, 10)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(68, 16)
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "幅員文字"
        Me.ToolTip1.SetToolTip(Me.Label25, "文字フォントを変更します")
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.RB横断G2)
        Me.GroupBox40.Controls.Add(Me.RB横断M2)
        Me.GroupBox40.Controls.Add(Me.Label32)
        Me.GroupBox40.Controls.Add(Me.CB横断文字色2)
        Me.GroupBox40.Location = New System.Drawing.Point(4, 38)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(230, 26)
        Me.GroupBox40.TabIndex = 76
        Me.GroupBox40.TabStop = False
        '
        'RB横断G2
        '
        Me.RB横断G2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB横断G2.ForeColor = System.Drawing.Color.Black
        Me.RB横断G2.Location = New System.Drawing.Point(124, 8)
        Me.RB横断G2.Name = "RB横断G2"
        Me.RB横断G2.Size = New System.Drawing.Size(52, 16)
        Me.RB横断G2.TabIndex = 45
        Me.RB横断G2.Text = "ｺﾞｼｯｸ"
        '
        'RB横断M2
        '
        Me.RB横断M2.ForeColor = System.Drawing.Color.Black
        Me.RB横断M2.Location = New System.Drawing.Point(180, 8)
        Me.RB横断M2.Name = "RB横断M2"
        Me.RB横断M2.Size = New System.Drawing.Size(48, 16)
        Me.RB横断M2.TabIndex = 72
        Me.RB横断M2.Text = "明朝"
        Me.ToolTip1.SetToolTip(Me.RB横断M2, "文字フォントを変更します")
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(2, 8)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(68, 16)
        Me.Label32.TabIndex = 36
        Me.Label32.Text = "タイトル文字"
        Me.ToolTip1.SetToolTip(Me.Label32, "文字フォントを変更します")
        '
        'CB横断文字色2
        '
        Me.CB横断文字色2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB横断文字色2.Location = New System.Drawing.Point(74, 6)
        Me.CB横断文字色2.Name = "CB横断文字色2"
        Me.CB横断文字色2.Size = New System.Drawing.Size(44, 20)
        Me.CB横断文字色2.TabIndex = 82
        Me.CB横断文字色2.Text = "1"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.CB横断文字色1)
        Me.GroupBox41.Controls.Add(Me.RB横断G1)
        Me.GroupBox41.Controls.Add(Me.RB横断M1)
        Me.GroupBox41.Controls.Add(Me.Label33)
        Me.GroupBox41.Location = New System.Drawing.Point(4, 12)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(230, 26)
        Me.GroupBox41.TabIndex = 75
        Me.GroupBox41.TabStop = False
        '
        'CB横断文字色1
        '
        Me.CB横断文字色1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB横断文字色1.Location = New System.Drawing.Point(74, 6)
        Me.CB横断文字色1.Name = "CB横断文字色1"
        Me.CB横断文字色1.Size = New System.Drawing.Size(44, 20)
        Me.CB横断文字色1.TabIndex = 81
        Me.CB横断文字色1.Text = "1"
        '
        'RB横断G1
        '
        Me.RB横断G1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB横断G1.ForeColor = System.Drawing.Color.Black
        Me.RB横断G1.Location = New System.Drawing.Point(124, 8)
        Me.RB横断G1.Name = "RB横断G1"
        Me.RB横断G1.Size = New System.Drawing.Size(52, 16)
        Me.RB横断G1.TabIndex = 45
        Me.RB横断G1.Text = "ｺﾞｼｯｸ"
        '
        'RB横断M1
        '
        Me.RB横断M1.ForeColor = System.Drawing.Color.Black
        Me.RB横断M1.Location = New System.Drawing.Point(180, 8)
        Me.RB横断M1.Name = "RB横断M1"
        Me.RB横断M1.Size = New System.Drawing.Size(48, 16)
        Me.RB横断M1.TabIndex = 72
        Me.RB横断M1.Text = "明朝"
        Me.ToolTip1.SetToolTip(Me.RB横断M1, "文字フォントを変更します")
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(4, 8)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(68, 16)
        Me.Label33.TabIndex = 37
        Me.Label33.Text = "表題文字"
        Me.ToolTip1.SetToolTip(Me.Label33, "文字フォントを変更します")
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.CB横断文字色3)
        Me.GroupBox42.Controls.Add(Me.RB横断G3)
        Me.GroupBox42.Controls.Add(Me.RB横断M3)
        Me.GroupBox42.Controls.Add(Me.Label34)
        Me.GroupBox42.Location = New System.Drawing.Point(4, 64)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(230, 26)
        Me.GroupBox42.TabIndex = 77
        Me.GroupBox42.TabStop = False
        '
        'CB横断文字色3
        '
        Me.CB横断文字色3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB横断文字色3.Location = New System.Drawing.Point(74, 6)
        Me.CB横断文字色3.Name = "CB横断文字色3"
        Me.CB横断文字色3.Size = New System.Drawing.Size(44, 20)
        Me.CB横断文字色3.TabIndex = 83
        Me.CB横断文字色3.Text = "1"
        '
        'RB横断G3
        '
        Me.RB横断G3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RB横断G3.ForeColor = System.Drawing.Color.Black
        Me.RB横断G3.Location = New System.Drawing.Point(124, 8)
        Me.RB横断G3.Name = "RB横断G3"
        Me.RB横断G3.Size = New System.Drawing.Size(52, 16)
        Me.RB横断G3.TabIndex = 45
        Me.RB横断G3.Text = "ｺﾞｼｯｸ"
        '
        'RB横断M3
        '
        Me.RB横断M3.ForeColor = System.Drawing.Color.Black
        Me.RB横断M3.Location = New System.Drawing.Point(180, 8)
        Me.RB横断M3.Name = "RB横断M3"
        Me.RB横断M3.Size = New System.Drawing.Size(48, 16)
        Me.RB横断M3.TabIndex = 72
        Me.RB横断M3.Text = "明朝"
        Me.ToolTip1.SetToolTip(Me.RB横断M3, "文字フォントを変更します")
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(4, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(68, 16)
        Me.Label34.TabIndex = 38
        Me.Label34.Text = "測点文字"
        Me.ToolTip1.SetToolTip(Me.Label34, "文字フォントを変更します")
        '
        'GroupBox43
        '
        Me.GroupBox43.BackColor = System.Drawing.Color.White
        Me.GroupBox43.Controls.Add(Me.Label35)
        Me.GroupBox43.Controls.Add(Me.Label49)
        Me.GroupBox43.Controls.Add(Me.Label50)
        Me.GroupBox43.Controls.Add(Me.Label51)
        Me.GroupBox43.Controls.Add(Me.Label52)
        Me.GroupBox43.Controls.Add(Me.Label53)
        Me.GroupBox43.Controls.Add(Me.Label54)
        Me.GroupBox43.Controls.Add(Me.Label55)
        Me.GroupBox43.Controls.Add(Me.Label56)
        Me.GroupBox43.Controls.Add(Me.Label61)
        Me.GroupBox43.Controls.Add(Me.Label62)
        Me.GroupBox43.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox43.Location = New System.Drawing.Point(160, 24)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(72, 212)
        Me.GroupBox43.TabIndex = 52
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "色 番 号" & Global.Microsoft.VisualBasic.ChrW(12288)
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(12, 190)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(48, 16)
        Me.Label35.TabIndex = 30
        Me.Label35.Text = "  １１"
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.DarkGray
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(12, 139)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(48, 16)
        Me.Label49.TabIndex = 29
        Me.Label49.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "８"
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Aqua
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(12, 173)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(48, 16)
        Me.Label50.TabIndex = 24
        Me.Label50.Text = Global.Microsoft.VisualBasic.ChrW(12288) & "１０"
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Gold
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(12, 156)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(48, 16)
        Me.Label51.TabIndex = 23
        Me.Label51.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "９"
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.DarkViolet
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(12, 122)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(48, 16)
        Me.Label52.TabIndex = 22
        Me.Label52.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "７"
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Yellow
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(12, 71)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(48, 16)
        Me.Label53.TabIndex = 3
        Me.Label53.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "４"
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Green
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(12, 88)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(48, 16)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "５"
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Brown
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(12, 105)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(48, 16)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "６"
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Black
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(12, 20)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(48, 16)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "１"
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Red
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(12, 37)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(48, 16)
        Me.Label61.TabIndex = 1
        Me.Label61.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "２"
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Blue
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(12, 54)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(48, 16)
        Me.Label62.TabIndex = 2
        Me.Label62.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "３"
        '
        'GroupBox44
        '
        Me.GroupBox44.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox44.Controls.Add(Me.CB横断線色5)
        Me.GroupBox44.Controls.Add(Me.CB横断線色4)
        Me.GroupBox44.Controls.Add(Me.CB横断線色3)
        Me.GroupBox44.Controls.Add(Me.CB横断線色2)
        Me.GroupBox44.Controls.Add(Me.Label68)
        Me.GroupBox44.Controls.Add(Me.Label67)
        Me.GroupBox44.Controls.Add(Me.Label65)
        Me.GroupBox44.Controls.Add(Me.Label66)
        Me.GroupBox44.Controls.Add(Me.CB横断線色1)
        Me.GroupBox44.Controls.Add(Me.Label64)
        Me.GroupBox44.ForeColor = System.Drawing.Color.Red
        Me.GroupBox44.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(152, 128)
        Me.GroupBox44.TabIndex = 51
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "線" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "色"
        Me.ToolTip1.SetToolTip(Me.GroupBox44, "線色を変更します")
        '
        'CB横断線色5
        '
        Me.CB横断線色5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB横断線色5.Location = New System.Drawing.Point(102, 104)
        Me.CB横断線色5.Name = "CB横断線色5"
        Me.CB横断線色5.Size = New System.Drawing.Size(44, 20)
        Me.CB横断線色5.TabIndex = 46
        Me.CB横断線色5.Text = "1"
        '
        'CB横断線色4
        '
        Me.CB横断線色4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB横断線色4.Location = New System.Drawing.Point(102, 82)
        Me.CB横断線色4.Name = "CB横断線色4"
        Me.CB横断線色4.Size = New System.Drawing.Size(44, 20)
        Me.CB横断線色4.TabIndex = 45
        Me.CB横断線色4.Text = "5"
        '
        'CB横断線色3
        '
        Me.CB横断線色3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB横断線色3.Location = New System.Drawing.Point(102, 60)
        Me.CB横断線色3.Name = "CB横断線色3"
        Me.CB横断線色3.Size = New System.Drawing.Size(44, 20)
        Me.CB横断線色3.TabIndex = 44
        Me.CB横断線色3.Text = "6"
        '
        'CB横断線色2
        '
        Me.CB横断線色2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB横断線色2.Location = New System.Drawing.Point(102, 38)
        Me.CB横断線色2.Name = "CB横断線色2"
        Me.CB横断線色2.Size = New System.Drawing.Size(44, 20)
        Me.CB横断線色2.TabIndex = 43
        Me.CB横断線色2.Text = "1"
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(4, 104)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(88, 16)
        Me.Label68.TabIndex = 42
        Me.Label68.Text = "数量表線色"
        Me.ToolTip1.SetToolTip(Me.Label68, "線色を変更します")
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(4, 83)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(88, 16)
        Me.Label67.TabIndex = 40
        Me.Label67.Text = "引出線色"
        Me.ToolTip1.SetToolTip(Me.Label67, "線色を変更します")
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(4, 62)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(92, 16)
        Me.Label65.TabIndex = 38
        Me.Label65.Text = "切削計画高線色"
        Me.ToolTip1.SetToolTip(Me.Label65, "線色を変更します")
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(2, 41)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(94, 16)
        Me.Label66.TabIndex = 36
        Me.Label66.Text = "現況舗装高線色"
        Me.ToolTip1.SetToolTip(Me.Label66, "線色を変更します")
        '
        'CB横断線色1
        '
        Me.CB横断線色1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"})
        Me.CB横断線色1.Location = New System.Drawing.Point(102, 16)
        Me.CB横断線色1.Name = "CB横断線色1"
        Me.CB横断線色1.Size = New System.Drawing.Size(44, 20)
        Me.CB横断線色1.TabIndex = 36
        Me.CB横断線色1.Text = "1"
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(4, 20)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(88, 16)
        Me.Label64.TabIndex = 37
        Me.Label64.Text = "図面枠線色"
        Me.ToolTip1.SetToolTip(Me.Label64, "線色を変更します")
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.btnＨＯ横断標準設定)
        Me.TabPage5.Controls.Add(Me.GroupBox46)
        Me.TabPage5.Controls.Add(Me.GroupBox47)
        Me.TabPage5.Controls.Add(Me.GroupBox48)
        Me.TabPage5.Controls.Add(Me.GroupBox49)
        Me.TabPage5.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(588, 318)
        Me.TabPage5.TabIndex = 9
        Me.TabPage5.Text = "HO_CAD環境設定"
        '
        'btnＨＯ横断標準設定
        '
        Me.btnＨＯ横断標準設定.BackColor = System.Drawing.SystemColors.Control
        Me.btnＨＯ横断標準設定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnＨＯ横断標準設定.Location = New System.Drawing.Point(328, 264)
        Me.btnＨＯ横断標準設定.Name = "btnＨＯ横断標準設定"
        Me.btnＨＯ横断標準設定.Size = New System.Drawing.Size(96, 24)
        Me.btnＨＯ横断標準設定.TabIndex = 18
        Me.btnＨＯ横断標準設定.Text = "標準設定に戻す"
        Me.btnＨＯ横断標準設定.UseVisualStyleBackColor = False
        '
        'GroupBox46
        '
        Me.GroupBox46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox46.Controls.Add(Me.TextBox2)
        Me.GroupBox46.Controls.Add(Me.TextBox1)
        Me.GroupBox46.Controls.Add(Me.Label86)
        Me.GroupBox46.Controls.Add(Me.Label87)
        Me.GroupBox46.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox46.Location = New System.Drawing.Point(320, 172)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(140, 68)
        Me.GroupBox46.TabIndex = 17
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "始点座標"
        '
        'TextBox2
        '
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox2.Location = New System.Drawing.Point(92, 42)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(40, 19)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Text = "100"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1.Location = New System.Drawing.Point(92, 18)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(40, 19)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Text = "180"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label86
        '
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(6, 46)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(84, 16)
        Me.Label86.TabIndex = 3
        Me.Label86.Text = "始点座標" & Global.Microsoft.VisualBasic.ChrW(12288) & "Ｙ＝"
        '
        'Label87
        '
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(6, 22)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(84, 16)
        Me.Label87.TabIndex = 2
        Me.Label87.Text = "始点座標" & Global.Microsoft.VisualBasic.ChrW(12288) & "Ｘ＝"
        '
        'GroupBox47
        '
        Me.GroupBox47.BackColor = System.Drawing.Color.White
        Me.GroupBox47.Controls.Add(Me.Label12)
        Me.GroupBox47.Controls.Add(Me.Label13)
        Me.GroupBox47.Controls.Add(Me.Label14)
        Me.GroupBox47.Controls.Add(Me.Label15)
        Me.GroupBox47.Controls.Add(Me.Label59)
        Me.GroupBox47.Controls.Add(Me.Label71)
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
        Me.GroupBox47.Location = New System.Drawing.Point(216, 4)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(331, 152)
        Me.GroupBox47.TabIndex = 16
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "ペン色と線の太さ(標準)        " & Global.Microsoft.VisualBasic.ChrW(12288) & "  線" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "種" & Global.Microsoft.VisualBasic.ChrW(12288)
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(66, 75)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 16)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "0.35mm"
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(66, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 16)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "0.25mm"
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(66, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 16)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "0.18mm"
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(66, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 16)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "0.13mm"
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
        'Label71
        '
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(66, 92)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(49, 16)
        Me.Label71.TabIndex = 26
        Me.Label71.Text = "0.50mm"
        '
        'Label88
        '
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(152, 132)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(84, 16)
        Me.Label88.TabIndex = 13
        Me.Label88.Text = "８" & Global.Microsoft.VisualBasic.ChrW(12288) & "―・・―・・―"
        '
        'Label89
        '
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(152, 116)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(84, 16)
        Me.Label89.TabIndex = 12
        Me.Label89.Text = "７" & Global.Microsoft.VisualBasic.ChrW(12288) & "-・・-・・-・・"
        '
        'Label90
        '
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(152, 100)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(84, 16)
        Me.Label90.TabIndex = 11
        Me.Label90.Text = "６" & Global.Microsoft.VisualBasic.ChrW(12288) & "―・―・―・"
        '
        'Label91
        '
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(152, 84)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(84, 16)
        Me.Label91.TabIndex = 10
        Me.Label91.Text = "５" & Global.Microsoft.VisualBasic.ChrW(12288) & "-・-・-・-・-"
        '
        'Label92
        '
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(152, 68)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(84, 16)
        Me.Label92.TabIndex = 9
        Me.Label92.Text = "４" & Global.Microsoft.VisualBasic.ChrW(12288) & "・ ・ ・ ・ ・ ・"
        '
        'Label93
        '
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(152, 52)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(84, 16)
        Me.Label93.TabIndex = 8
        Me.Label93.Text = "３" & Global.Microsoft.VisualBasic.ChrW(12288) & "- - - - - -"
        '
        'Label94
        '
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(152, 36)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(84, 16)
        Me.Label94.TabIndex = 7
        Me.Label94.Text = "２" & Global.Microsoft.VisualBasic.ChrW(12288) & "・・・・・・・・・"
        '
        'Label95
        '
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(152, 20)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(84, 16)
        Me.Label95.TabIndex = 6
        Me.Label95.Text = "１" & Global.Microsoft.VisualBasic.ChrW(12288) & "―――――"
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
        Me.Label97.Text = "点" & Global.Microsoft.VisualBasic.ChrW(12288) & "線"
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
        Me.Label99.Text = "実" & Global.Microsoft.VisualBasic.ChrW(12288) & "線"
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
        Me.Label104.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "４"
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
        Me.Label105.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "５"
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
        Me.Label106.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "６"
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
        Me.Label107.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "１"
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
        Me.Label108.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "２"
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
        Me.Label109.Text = Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "３"
        '
        'GroupBox48
        '
        Me.GroupBox48.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox48.Controls.Add(Me.ComboBox47)
        Me.GroupBox48.Controls.Add(Me.ComboBox46)
        Me.GroupBox48.Controls.Add(Me.ComboBox45)
        Me.GroupBox48.Controls.Add(Me.ComboBox44)
        Me.GroupBox48.Controls.Add(Me.ComboBox43)
        Me.GroupBox48.Controls.Add(Me.ComboBox42)
        Me.GroupBox48.Controls.Add(Me.NUpDown11)
        Me.GroupBox48.Controls.Add(Me.NUpDown12)
        Me.GroupBox48.Controls.Add(Me.NUpDown9)
        Me.GroupBox48.Controls.Add(Me.NUpDown10)
        Me.GroupBox48.Controls.Add(Me.NUpDown7)
        Me.GroupBox48.Controls.Add(Me.NUpDown8)
        Me.GroupBox48.Controls.Add(Me.NUpDown5)
        Me.GroupBox48.Controls.Add(Me.NUpDown6)
        Me.GroupBox48.Controls.Add(Me.NUpDown3)
        Me.GroupBox48.Controls.Add(Me.NUpDown4)
        Me.GroupBox48.Controls.Add(Me.Label110)
        Me.GroupBox48.Controls.Add(Me.Label111)
        Me.GroupBox48.Controls.Add(Me.Label112)
        Me.GroupBox48.Controls.Add(Me.Label113)
        Me.GroupBox48.Controls.Add(Me.Label114)
        Me.GroupBox48.Controls.Add(Me.Label115)
        Me.GroupBox48.Controls.Add(Me.Label116)
        Me.GroupBox48.Controls.Add(Me.NUpDown1)
        Me.GroupBox48.Controls.Add(Me.NUpDown2)
        Me.GroupBox48.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox48.Location = New System.Drawing.Point(24, 160)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(224, 160)
        Me.GroupBox48.TabIndex = 15
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "文字色・文字寸法の設定(mm)"
        '
        'ComboBox47
        '
        Me.ComboBox47.ForeColor = System.Drawing.Color.Black
        Me.ComboBox47.ItemHeight = 12
        Me.ComboBox47.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox47.Location = New System.Drawing.Point(78, 132)
        Me.ComboBox47.Name = "ComboBox47"
        Me.ComboBox47.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox47.TabIndex = 51
        Me.ComboBox47.Text = "2"
        '
        'ComboBox46
        '
        Me.ComboBox46.ForeColor = System.Drawing.Color.Black
        Me.ComboBox46.ItemHeight = 12
        Me.ComboBox46.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox46.Location = New System.Drawing.Point(78, 112)
        Me.ComboBox46.Name = "ComboBox46"
        Me.ComboBox46.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox46.TabIndex = 50
        Me.ComboBox46.Text = "2"
        '
        'ComboBox45
        '
        Me.ComboBox45.ForeColor = System.Drawing.Color.Black
        Me.ComboBox45.ItemHeight = 12
        Me.ComboBox45.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox45.Location = New System.Drawing.Point(78, 94)
        Me.ComboBox45.Name = "ComboBox45"
        Me.ComboBox45.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox45.TabIndex = 49
        Me.ComboBox45.Text = "2"
        '
        'ComboBox44
        '
        Me.ComboBox44.ForeColor = System.Drawing.Color.Black
        Me.ComboBox44.ItemHeight = 12
        Me.ComboBox44.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox44.Location = New System.Drawing.Point(78, 72)
        Me.ComboBox44.Name = "ComboBox44"
        Me.ComboBox44.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox44.TabIndex = 48
        Me.ComboBox44.Text = "2"
        '
        'ComboBox43
        '
        Me.ComboBox43.ForeColor = System.Drawing.Color.Black
        Me.ComboBox43.ItemHeight = 12
        Me.ComboBox43.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox43.Location = New System.Drawing.Point(78, 52)
        Me.ComboBox43.Name = "ComboBox43"
        Me.ComboBox43.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox43.TabIndex = 47
        Me.ComboBox43.Text = "5"
        '
        'ComboBox42
        '
        Me.ComboBox42.ForeColor = System.Drawing.Color.Black
        Me.ComboBox42.ItemHeight = 12
        Me.ComboBox42.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox42.Location = New System.Drawing.Point(78, 32)
        Me.ComboBox42.Name = "ComboBox42"
        Me.ComboBox42.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox42.TabIndex = 46
        Me.ComboBox42.Text = "4"
        '
        'NUpDown11
        '
        Me.NUpDown11.DecimalPlaces = 1
        Me.NUpDown11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown11.Location = New System.Drawing.Point(120, 132)
        Me.NUpDown11.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown11.Name = "NUpDown11"
        Me.NUpDown11.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown11.TabIndex = 44
        Me.NUpDown11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown11.Value = New Decimal(New Integer() {25, 0, 0, 65536})
        '
        'NUpDown12
        '
        Me.NUpDown12.DecimalPlaces = 1
        Me.NUpDown12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown12.Location = New System.Drawing.Point(168, 132)
        Me.NUpDown12.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown12.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown12.Name = "NUpDown12"
        Me.NUpDown12.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown12.TabIndex = 45
        Me.NUpDown12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown12.Value = New Decimal(New Integer() {25, 0, 0, 65536})
        '
        'NUpDown9
        '
        Me.NUpDown9.DecimalPlaces = 1
        Me.NUpDown9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown9.Location = New System.Drawing.Point(120, 112)
        Me.NUpDown9.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown9.Name = "NUpDown9"
        Me.NUpDown9.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown9.TabIndex = 42
        Me.NUpDown9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown9.Value = New Decimal(New Integer() {25, 0, 0, 65536})
        '
        'NUpDown10
        '
        Me.NUpDown10.DecimalPlaces = 1
        Me.NUpDown10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown10.Location = New System.Drawing.Point(168, 112)
        Me.NUpDown10.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown10.Name = "NUpDown10"
        Me.NUpDown10.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown10.TabIndex = 43
        Me.NUpDown10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown10.Value = New Decimal(New Integer() {25, 0, 0, 65536})
        '
        'NUpDown7
        '
        Me.NUpDown7.DecimalPlaces = 1
        Me.NUpDown7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown7.Location = New System.Drawing.Point(120, 94)
        Me.NUpDown7.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown7.Name = "NUpDown7"
        Me.NUpDown7.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown7.TabIndex = 40
        Me.NUpDown7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown7.Value = New Decimal(New Integer() {30, 0, 0, 65536})
        '
        'NUpDown8
        '
        Me.NUpDown8.DecimalPlaces = 1
        Me.NUpDown8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown8.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown8.Location = New System.Drawing.Point(168, 94)
        Me.NUpDown8.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown8.Name = "NUpDown8"
        Me.NUpDown8.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown8.TabIndex = 41
        Me.NUpDown8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown8.Value = New Decimal(New Integer() {30, 0, 0, 65536})
        '
        'NUpDown5
        '
        Me.NUpDown5.DecimalPlaces = 1
        Me.NUpDown5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown5.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown5.Location = New System.Drawing.Point(120, 72)
        Me.NUpDown5.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown5.Name = "NUpDown5"
        Me.NUpDown5.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown5.TabIndex = 38
        Me.NUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown5.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        '
        'NUpDown6
        '
        Me.NUpDown6.DecimalPlaces = 1
        Me.NUpDown6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown6.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown6.Location = New System.Drawing.Point(168, 72)
        Me.NUpDown6.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown6.Name = "NUpDown6"
        Me.NUpDown6.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown6.TabIndex = 39
        Me.NUpDown6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown6.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        '
        'NUpDown3
        '
        Me.NUpDown3.DecimalPlaces = 1
        Me.NUpDown3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown3.Location = New System.Drawing.Point(120, 52)
        Me.NUpDown3.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NUpDown3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown3.Name = "NUpDown3"
        Me.NUpDown3.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown3.TabIndex = 36
        Me.NUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown3.Value = New Decimal(New Integer() {80, 0, 0, 65536})
        '
        'NUpDown4
        '
        Me.NUpDown4.DecimalPlaces = 1
        Me.NUpDown4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown4.Location = New System.Drawing.Point(168, 52)
        Me.NUpDown4.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NUpDown4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown4.Name = "NUpDown4"
        Me.NUpDown4.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown4.TabIndex = 37
        Me.NUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown4.Value = New Decimal(New Integer() {80, 0, 0, 65536})
        '
        'Label110
        '
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(80, 18)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(136, 14)
        Me.Label110.TabIndex = 34
        Me.Label110.Text = "文字色" & Global.Microsoft.VisualBasic.ChrW(12288) & "文字高" & Global.Microsoft.VisualBasic.ChrW(12288) & "文字幅"
        '
        'Label111
        '
        Me.Label111.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label111.Location = New System.Drawing.Point(10, 114)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(68, 14)
        Me.Label111.TabIndex = 27
        Me.Label111.Text = "数量表文字"
        '
        'Label112
        '
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(10, 54)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(68, 14)
        Me.Label112.TabIndex = 23
        Me.Label112.Text = "ﾀｲﾄﾙ文字"
        '
        'Label113
        '
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(10, 34)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(66, 14)
        Me.Label113.TabIndex = 22
        Me.Label113.Text = "表題文字"
        '
        'Label114
        '
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(10, 134)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(64, 16)
        Me.Label114.TabIndex = 18
        Me.Label114.Text = "数量数字"
        '
        'Label115
        '
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(10, 74)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(64, 14)
        Me.Label115.TabIndex = 3
        Me.Label115.Text = "測点文字"
        '
        'Label116
        '
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(10, 94)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(64, 14)
        Me.Label116.TabIndex = 1
        Me.Label116.Text = "幅員文字"
        '
        'NUpDown1
        '
        Me.NUpDown1.DecimalPlaces = 1
        Me.NUpDown1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown1.Location = New System.Drawing.Point(120, 32)
        Me.NUpDown1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown1.Name = "NUpDown1"
        Me.NUpDown1.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown1.TabIndex = 14
        Me.NUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown1.Value = New Decimal(New Integer() {40, 0, 0, 65536})
        '
        'NUpDown2
        '
        Me.NUpDown2.DecimalPlaces = 1
        Me.NUpDown2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUpDown2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUpDown2.Location = New System.Drawing.Point(168, 32)
        Me.NUpDown2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDown2.Name = "NUpDown2"
        Me.NUpDown2.Size = New System.Drawing.Size(48, 20)
        Me.NUpDown2.TabIndex = 15
        Me.NUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDown2.Value = New Decimal(New Integer() {40, 0, 0, 65536})
        '
        'GroupBox49
        '
        Me.GroupBox49.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox49.Controls.Add(Me.Label118)
        Me.GroupBox49.Controls.Add(Me.Label119)
        Me.GroupBox49.Controls.Add(Me.ComboBox38)
        Me.GroupBox49.Controls.Add(Me.ComboBox39)
        Me.GroupBox49.Controls.Add(Me.Label121)
        Me.GroupBox49.Controls.Add(Me.Label122)
        Me.GroupBox49.Controls.Add(Me.ComboBox35)
        Me.GroupBox49.Controls.Add(Me.ComboBox34)
        Me.GroupBox49.Controls.Add(Me.ComboBox33)
        Me.GroupBox49.Controls.Add(Me.ComboBox32)
        Me.GroupBox49.Controls.Add(Me.ComboBox31)
        Me.GroupBox49.Controls.Add(Me.ComboBox30)
        Me.GroupBox49.Controls.Add(Me.Label123)
        Me.GroupBox49.Controls.Add(Me.ComboBox36)
        Me.GroupBox49.Controls.Add(Me.ComboBox37)
        Me.GroupBox49.Controls.Add(Me.Label124)
        Me.GroupBox49.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox49.Location = New System.Drawing.Point(24, 4)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(176, 148)
        Me.GroupBox49.TabIndex = 14
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "線の詳細設定"
        '
        'Label118
        '
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(92, 20)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(72, 16)
        Me.Label118.TabIndex = 17
        Me.Label118.Text = "線色" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "線種 "
        '
        'Label119
        '
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Location = New System.Drawing.Point(6, 42)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(80, 14)
        Me.Label119.TabIndex = 14
        Me.Label119.Text = "図面枠線"
        '
        'ComboBox38
        '
        Me.ComboBox38.ForeColor = System.Drawing.Color.Black
        Me.ComboBox38.ItemHeight = 12
        Me.ComboBox38.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox38.Location = New System.Drawing.Point(88, 118)
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox38.TabIndex = 12
        Me.ComboBox38.Text = "1"
        '
        'ComboBox39
        '
        Me.ComboBox39.ForeColor = System.Drawing.Color.Black
        Me.ComboBox39.ItemHeight = 12
        Me.ComboBox39.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox39.Location = New System.Drawing.Point(130, 118)
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox39.TabIndex = 11
        Me.ComboBox39.Text = "1"
        '
        'Label121
        '
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(6, 102)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(80, 14)
        Me.Label121.TabIndex = 10
        Me.Label121.Text = "引出し線"
        '
        'Label122
        '
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(6, 82)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(80, 14)
        Me.Label122.TabIndex = 9
        Me.Label122.Text = "切削計画高線"
        '
        'ComboBox35
        '
        Me.ComboBox35.ForeColor = System.Drawing.Color.Black
        Me.ComboBox35.ItemHeight = 12
        Me.ComboBox35.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox35.Location = New System.Drawing.Point(130, 78)
        Me.ComboBox35.Name = "ComboBox35"
        Me.ComboBox35.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox35.TabIndex = 8
        Me.ComboBox35.Text = "2"
        '
        'ComboBox34
        '
        Me.ComboBox34.ForeColor = System.Drawing.Color.Black
        Me.ComboBox34.ItemHeight = 12
        Me.ComboBox34.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox34.Location = New System.Drawing.Point(88, 78)
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox34.TabIndex = 7
        Me.ComboBox34.Text = "3"
        '
        'ComboBox33
        '
        Me.ComboBox33.ForeColor = System.Drawing.Color.Black
        Me.ComboBox33.ItemHeight = 12
        Me.ComboBox33.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox33.Location = New System.Drawing.Point(130, 58)
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox33.TabIndex = 6
        Me.ComboBox33.Text = "1"
        '
        'ComboBox32
        '
        Me.ComboBox32.ForeColor = System.Drawing.Color.Black
        Me.ComboBox32.ItemHeight = 12
        Me.ComboBox32.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox32.Location = New System.Drawing.Point(88, 58)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox32.TabIndex = 5
        Me.ComboBox32.Text = "4"
        '
        'ComboBox31
        '
        Me.ComboBox31.ForeColor = System.Drawing.Color.Black
        Me.ComboBox31.ItemHeight = 12
        Me.ComboBox31.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox31.Location = New System.Drawing.Point(130, 38)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox31.TabIndex = 4
        Me.ComboBox31.Text = "1"
        '
        'ComboBox30
        '
        Me.ComboBox30.ForeColor = System.Drawing.Color.Black
        Me.ComboBox30.ItemHeight = 12
        Me.ComboBox30.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox30.Location = New System.Drawing.Point(88, 38)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox30.TabIndex = 3
        Me.ComboBox30.Text = "5"
        '
        'Label123
        '
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(6, 62)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(80, 14)
        Me.Label123.TabIndex = 0
        Me.Label123.Text = "現況舗装高線"
        '
        'ComboBox36
        '
        Me.ComboBox36.ForeColor = System.Drawing.Color.Black
        Me.ComboBox36.ItemHeight = 12
        Me.ComboBox36.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox36.Location = New System.Drawing.Point(88, 98)
        Me.ComboBox36.Name = "ComboBox36"
        Me.ComboBox36.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox36.TabIndex = 6
        Me.ComboBox36.Text = "2"
        '
        'ComboBox37
        '
        Me.ComboBox37.ForeColor = System.Drawing.Color.Black
        Me.ComboBox37.ItemHeight = 12
        Me.ComboBox37.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox37.Location = New System.Drawing.Point(130, 98)
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.Size = New System.Drawing.Size(40, 20)
        Me.ComboBox37.TabIndex = 7
        Me.ComboBox37.Text = "1"
        '
        'Label124
        '
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(6, 122)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(80, 14)
        Me.Label124.TabIndex = 9
        Me.Label124.Text = "数量表線"
        '
        'btn決定
        '
        Me.btn決定.BackColor = System.Drawing.SystemColors.Control
        Me.btn決定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn決定.Location = New System.Drawing.Point(320, 360)
        Me.btn決定.Name = "btn決定"
        Me.btn決定.Size = New System.Drawing.Size(68, 24)
        Me.btn決定.TabIndex = 1
        Me.btn決定.Text = "入力確定"
        Me.ToolTip1.SetToolTip(Me.btn決定, "変更データを確定します")
        Me.btn決定.UseVisualStyleBackColor = False
        '
        'btn閉じる
        '
        Me.btn閉じる.BackColor = System.Drawing.SystemColors.Control
        Me.btn閉じる.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn閉じる.Location = New System.Drawing.Point(400, 360)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(68, 24)
        Me.btn閉じる.TabIndex = 2
        Me.btn閉じる.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.btn閉じる, "画面を閉じます")
        Me.btn閉じる.UseVisualStyleBackColor = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'frm横断計画
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(608, 399)
        Me.Controls.Add(Me.btn閉じる)
        Me.Controls.Add(Me.btn決定)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm横断計画"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "横断作図設定"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.NUp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox44.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox48.ResumeLayout(False)
        CType(Me.NUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox49.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
