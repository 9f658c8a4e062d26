<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmデータ入力
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB測点間隔 As System.Windows.Forms.TextBox
    Friend WithEvents RB切削 As System.Windows.Forms.RadioButton
    Friend WithEvents RBオーバーレイ As System.Windows.Forms.RadioButton
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB測点 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TB追加距離 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB基層厚L As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB基層厚R As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TB現況高L As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TB幅L As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TB現況高R As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB幅R As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btn登録 As System.Windows.Forms.Button
    Friend WithEvents btn決定 As System.Windows.Forms.Button
    Friend WithEvents btn閉じる As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TB測点間隔 = New System.Windows.Forms.TextBox
        Me.RB切削 = New System.Windows.Forms.RadioButton
        Me.RBオーバーレイ = New System.Windows.Forms.RadioButton
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TB測点 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TB追加距離 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TB基層厚L = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TB基層厚R = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TB現況高L = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TB幅L = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TB現況高R = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TB幅R = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.btn登録 = New System.Windows.Forms.Button
        Me.btn決定 = New System.Windows.Forms.Button
        Me.btn閉じる = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TB測点間隔)
        Me.GroupBox1.Controls.Add(Me.RB切削)
        Me.GroupBox1.Controls.Add(Me.RBオーバーレイ)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(608, 48)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "基本データ"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(16, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "測点間隔（ｍ）"
        '
        'TB測点間隔
        '
        Me.TB測点間隔.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB測点間隔.Location = New System.Drawing.Point(104, 17)
        Me.TB測点間隔.Name = "TB測点間隔"
        Me.TB測点間隔.Size = New System.Drawing.Size(59, 19)
        Me.TB測点間隔.TabIndex = 1
        Me.TB測点間隔.Text = "20"
        Me.TB測点間隔.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RB切削
        '
        Me.RB切削.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RB切削.Location = New System.Drawing.Point(208, 16)
        Me.RB切削.Name = "RB切削"
        Me.RB切削.Size = New System.Drawing.Size(80, 24)
        Me.RB切削.TabIndex = 2
        Me.RB切削.Text = "切削"
        '
        'RBオーバーレイ
        '
        Me.RBオーバーレイ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RBオーバーレイ.Location = New System.Drawing.Point(296, 16)
        Me.RBオーバーレイ.Name = "RBオーバーレイ"
        Me.RBオーバーレイ.Size = New System.Drawing.Size(104, 24)
        Me.RBオーバーレイ.TabIndex = 3
        Me.RBオーバーレイ.Text = "オーバーレイ"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(16, 64)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(200, 256)
        Me.ListView1.TabIndex = 1
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "行"
        Me.ColumnHeader1.Width = 32
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "測     点"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "追加距離"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 64
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TB測点)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TB追加距離)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TB基層厚L)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.TB基層厚R)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TB現況高L)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TB幅L)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TB現況高R)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.TB幅R)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(232, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(392, 208)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "測点データ"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "測点　No."
        '
        'TB測点
        '
        Me.TB測点.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB測点.Location = New System.Drawing.Point(112, 21)
        Me.TB測点.Name = "TB測点"
        Me.TB測点.Size = New System.Drawing.Size(59, 19)
        Me.TB測点.TabIndex = 1
        Me.TB測点.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(184, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "＋"
        '
        'TB追加距離
        '
        Me.TB追加距離.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB追加距離.Location = New System.Drawing.Point(208, 21)
        Me.TB追加距離.Name = "TB追加距離"
        Me.TB追加距離.Size = New System.Drawing.Size(59, 19)
        Me.TB追加距離.TabIndex = 3
        Me.TB追加距離.Text = "0"
        Me.TB追加距離.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "基層厚　左(mm)"
        '
        'TB基層厚L
        '
        Me.TB基層厚L.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB基層厚L.Location = New System.Drawing.Point(112, 49)
        Me.TB基層厚L.Name = "TB基層厚L"
        Me.TB基層厚L.Size = New System.Drawing.Size(59, 19)
        Me.TB基層厚L.TabIndex = 5
        Me.TB基層厚L.Text = "0"
        Me.TB基層厚L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(184, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "右(mm)"
        '
        'TB基層厚R
        '
        Me.TB基層厚R.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB基層厚R.Location = New System.Drawing.Point(248, 49)
        Me.TB基層厚R.Name = "TB基層厚R"
        Me.TB基層厚R.Size = New System.Drawing.Size(59, 19)
        Me.TB基層厚R.TabIndex = 7
        Me.TB基層厚R.Text = "0"
        Me.TB基層厚R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "左　現況高(m)"
        '
        'TB現況高L
        '
        Me.TB現況高L.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB現況高L.Location = New System.Drawing.Point(112, 81)
        Me.TB現況高L.Name = "TB現況高L"
        Me.TB現況高L.Size = New System.Drawing.Size(264, 19)
        Me.TB現況高L.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 108)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "左　幅(m)"
        '
        'TB幅L
        '
        Me.TB幅L.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB幅L.Location = New System.Drawing.Point(112, 105)
        Me.TB幅L.Name = "TB幅L"
        Me.TB幅L.Size = New System.Drawing.Size(264, 19)
        Me.TB幅L.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "右　現況高(m)"
        '
        'TB現況高R
        '
        Me.TB現況高R.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB現況高R.Location = New System.Drawing.Point(112, 133)
        Me.TB現況高R.Name = "TB現況高R"
        Me.TB現況高R.Size = New System.Drawing.Size(264, 19)
        Me.TB現況高R.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 160)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "右　幅(m)"
        '
        'TB幅R
        '
        Me.TB幅R.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TB幅R.Location = New System.Drawing.Point(112, 157)
        Me.TB幅R.Name = "TB幅R"
        Me.TB幅R.Size = New System.Drawing.Size(264, 19)
        Me.TB幅R.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(16, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(368, 16)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "※　中心から外側へ、空白で区切って入力（幅は次の点まで、片側18点まで）"
        '
        'btn登録
        '
        Me.btn登録.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn登録.Location = New System.Drawing.Point(344, 288)
        Me.btn登録.Name = "btn登録"
        Me.btn登録.Size = New System.Drawing.Size(88, 32)
        Me.btn登録.TabIndex = 3
        Me.btn登録.Text = "登録"
        '
        'btn決定
        '
        Me.btn決定.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn決定.Location = New System.Drawing.Point(440, 288)
        Me.btn決定.Name = "btn決定"
        Me.btn決定.Size = New System.Drawing.Size(88, 32)
        Me.btn決定.TabIndex = 4
        Me.btn決定.Text = "全データ確定　　（再計算）"
        '
        'btn閉じる
        '
        Me.btn閉じる.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn閉じる.Location = New System.Drawing.Point(536, 288)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(88, 32)
        Me.btn閉じる.TabIndex = 5
        Me.btn閉じる.Text = "閉じる"
        '
        'frmデータ入力
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(640, 336)
        Me.Controls.Add(Me.btn閉じる)
        Me.Controls.Add(Me.btn決定)
        Me.Controls.Add(Me.btn登録)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmデータ入力"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "データ入力"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
