<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Menuヘルプ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menuサポート As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu購入手続 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TB1保存 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1DXF As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1印刷 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1ﾌﾟﾚﾋﾞｭｰ As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1ページ設定 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1単印刷 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1入力 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1計画高 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1バーチ As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1横断作図設定 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1縦断作図設定 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1横断図表示 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1縦断図表示 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1体積計算書 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1面積計算書 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1エクセル As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1HOCAD As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1展開図 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB1路肩中分略図 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBar2図番 As System.Windows.Forms.ToolStrip
    Friend WithEvents TB2最前へ As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB2前へ As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB2番号 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TB2L図面数1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TB2L図面数 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TB2次へ As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB2最終へ As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB2縮小 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB2拡大 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB2ズーム As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB2表題サイズ As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 表題１０倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表題１１倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表題１２倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表題１３倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表題１４倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表題１５倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表題１６倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表題１７倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表題１８倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表題１９倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表題２０倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB2数量表サイズ As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 数量表１０倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表１１倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表１２倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表１３倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表１４倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表１５倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表１６倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表１７倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表１８倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表１９倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表２０倍 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB2数量表上下移動 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 数量表上３ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表上２ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表上１ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表移動０ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表下１ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表下２ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表下３ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表下４ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量表下５ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB2文字サイズ As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents Dw5フォント As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dw4フォント As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dw3フォント As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dw2フォント As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dw1フォント As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 等倍0フォント As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Up1フォント As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Up2フォント As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Up3フォント As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Up4フォント As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Up5フォント As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB2作図列数 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 作図４列 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 作図３列 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 作図２列 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 作図１列 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GBox縦断1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBtnL As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnLC As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnR As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnRC As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TBoxDL As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.Menuヘルプ = New System.Windows.Forms.ToolStripMenuItem
        Me.Menuサポート = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu購入手続 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TB1保存 = New System.Windows.Forms.ToolStripButton
        Me.TB1DXF = New System.Windows.Forms.ToolStripButton
        Me.TB1印刷 = New System.Windows.Forms.ToolStripButton
        Me.TB1ﾌﾟﾚﾋﾞｭｰ = New System.Windows.Forms.ToolStripButton
        Me.TB1ページ設定 = New System.Windows.Forms.ToolStripButton
        Me.TB1単印刷 = New System.Windows.Forms.ToolStripButton
        Me.TB1入力 = New System.Windows.Forms.ToolStripButton
        Me.TB1計画高 = New System.Windows.Forms.ToolStripButton
        Me.TB1バーチ = New System.Windows.Forms.ToolStripButton
        Me.TB1横断作図設定 = New System.Windows.Forms.ToolStripButton
        Me.TB1縦断作図設定 = New System.Windows.Forms.ToolStripButton
        Me.TB1横断図表示 = New System.Windows.Forms.ToolStripButton
        Me.TB1縦断図表示 = New System.Windows.Forms.ToolStripButton
        Me.TB1体積計算書 = New System.Windows.Forms.ToolStripButton
        Me.TB1面積計算書 = New System.Windows.Forms.ToolStripButton
        Me.TB1エクセル = New System.Windows.Forms.ToolStripButton
        Me.TB1HOCAD = New System.Windows.Forms.ToolStripButton
        Me.TB1展開図 = New System.Windows.Forms.ToolStripButton
        Me.TB1路肩中分略図 = New System.Windows.Forms.ToolStripButton
        Me.ToolBar2図番 = New System.Windows.Forms.ToolStrip
        Me.TB2最前へ = New System.Windows.Forms.ToolStripButton
        Me.TB2前へ = New System.Windows.Forms.ToolStripButton
        Me.TB2番号 = New System.Windows.Forms.ToolStripTextBox
        Me.TB2L図面数1 = New System.Windows.Forms.ToolStripLabel
        Me.TB2L図面数 = New System.Windows.Forms.ToolStripTextBox
        Me.TB2次へ = New System.Windows.Forms.ToolStripButton
        Me.TB2最終へ = New System.Windows.Forms.ToolStripButton
        Me.TB2縮小 = New System.Windows.Forms.ToolStripButton
        Me.TB2拡大 = New System.Windows.Forms.ToolStripButton
        Me.TB2ズーム = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.TB2表題サイズ = New System.Windows.Forms.ToolStripDropDownButton
        Me.表題１０倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.表題１１倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.表題１２倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.表題１３倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.表題１４倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.表題１５倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.表題１６倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.表題１７倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.表題１８倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.表題１９倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.表題２０倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.TB2数量表サイズ = New System.Windows.Forms.ToolStripDropDownButton
        Me.数量表１０倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表１１倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表１２倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表１３倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表１４倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表１５倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表１６倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表１７倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表１８倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表１９倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表２０倍 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.TB2数量表上下移動 = New System.Windows.Forms.ToolStripDropDownButton
        Me.数量表上３ = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表上２ = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表上１ = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表移動０ = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表下１ = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表下２ = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表下３ = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表下４ = New System.Windows.Forms.ToolStripMenuItem
        Me.数量表下５ = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.TB2文字サイズ = New System.Windows.Forms.ToolStripDropDownButton
        Me.Dw5フォント = New System.Windows.Forms.ToolStripMenuItem
        Me.Dw4フォント = New System.Windows.Forms.ToolStripMenuItem
        Me.Dw3フォント = New System.Windows.Forms.ToolStripMenuItem
        Me.Dw2フォント = New System.Windows.Forms.ToolStripMenuItem
        Me.Dw1フォント = New System.Windows.Forms.ToolStripMenuItem
        Me.等倍0フォント = New System.Windows.Forms.ToolStripMenuItem
        Me.Up1フォント = New System.Windows.Forms.ToolStripMenuItem
        Me.Up2フォント = New System.Windows.Forms.ToolStripMenuItem
        Me.Up3フォント = New System.Windows.Forms.ToolStripMenuItem
        Me.Up4フォント = New System.Windows.Forms.ToolStripMenuItem
        Me.Up5フォント = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.TB2作図列数 = New System.Windows.Forms.ToolStripDropDownButton
        Me.作図４列 = New System.Windows.Forms.ToolStripMenuItem
        Me.作図３列 = New System.Windows.Forms.ToolStripMenuItem
        Me.作図２列 = New System.Windows.Forms.ToolStripMenuItem
        Me.作図１列 = New System.Windows.Forms.ToolStripMenuItem
        Me.GBox縦断1 = New System.Windows.Forms.GroupBox
        Me.RBtnL = New System.Windows.Forms.RadioButton
        Me.RBtnLC = New System.Windows.Forms.RadioButton
        Me.RBtnR = New System.Windows.Forms.RadioButton
        Me.RBtnRC = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.TBoxDL = New System.Windows.Forms.TextBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolBar2図番.SuspendLayout()
        Me.GBox縦断1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menuヘルプ})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.TabIndex = 0
        '
        'Menuヘルプ
        '
        Me.Menuヘルプ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menuサポート, Me.Menu購入手続})
        Me.Menuヘルプ.Name = "Menuヘルプ"
        Me.Menuヘルプ.Text = "ヘルプ"
        '
        'Menuサポート
        '
        Me.Menuサポート.Name = "Menuサポート"
        Me.Menuサポート.Text = "サポート"
        '
        'Menu購入手続
        '
        Me.Menu購入手続.Name = "Menu購入手続"
        Me.Menu購入手続.Text = "購入手続"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TB1保存, Me.TB1DXF, Me.TB1印刷, Me.TB1ﾌﾟﾚﾋﾞｭｰ, Me.TB1ページ設定, Me.TB1単印刷, Me.TB1入力, Me.TB1計画高, Me.TB1バーチ, Me.TB1横断作図設定, Me.TB1縦断作図設定, Me.TB1横断図表示, Me.TB1縦断図表示, Me.TB1体積計算書, Me.TB1面積計算書, Me.TB1エクセル, Me.TB1HOCAD, Me.TB1展開図, Me.TB1路肩中分略図})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.TabIndex = 1
        '
        'TB1保存
        '
        Me.TB1保存.Name = "TB1保存"
        Me.TB1保存.Text = "保存"
        '
        'TB1DXF
        '
        Me.TB1DXF.Name = "TB1DXF"
        Me.TB1DXF.Text = "ＤＸＦ"
        '
        'TB1印刷
        '
        Me.TB1印刷.Name = "TB1印刷"
        Me.TB1印刷.Text = "印刷"
        '
        'TB1ﾌﾟﾚﾋﾞｭｰ
        '
        Me.TB1ﾌﾟﾚﾋﾞｭｰ.Name = "TB1ﾌﾟﾚﾋﾞｭｰ"
        Me.TB1ﾌﾟﾚﾋﾞｭｰ.Text = "ﾌﾟﾚﾋﾞｭｰ"
        '
        'TB1ページ設定
        '
        Me.TB1ページ設定.Name = "TB1ページ設定"
        Me.TB1ページ設定.Text = "ページ設定"
        '
        'TB1単印刷
        '
        Me.TB1単印刷.Name = "TB1単印刷"
        Me.TB1単印刷.Text = "単印刷"
        '
        'TB1入力
        '
        Me.TB1入力.Name = "TB1入力"
        Me.TB1入力.Text = "入力"
        '
        'TB1計画高
        '
        Me.TB1計画高.Name = "TB1計画高"
        Me.TB1計画高.Text = "計画高"
        '
        'TB1バーチ
        '
        Me.TB1バーチ.Name = "TB1バーチ"
        Me.TB1バーチ.Text = "バーチ"
        '
        'TB1横断作図設定
        '
        Me.TB1横断作図設定.Name = "TB1横断作図設定"
        Me.TB1横断作図設定.Text = "横断作図設定"
        '
        'TB1縦断作図設定
        '
        Me.TB1縦断作図設定.Name = "TB1縦断作図設定"
        Me.TB1縦断作図設定.Text = "縦断作図設定"
        '
        'TB1横断図表示
        '
        Me.TB1横断図表示.Name = "TB1横断図表示"
        Me.TB1横断図表示.Text = "横断図"
        '
        'TB1縦断図表示
        '
        Me.TB1縦断図表示.Name = "TB1縦断図表示"
        Me.TB1縦断図表示.Text = "縦断図"
        '
        'TB1体積計算書
        '
        Me.TB1体積計算書.Name = "TB1体積計算書"
        Me.TB1体積計算書.Text = "体積計算書"
        '
        'TB1面積計算書
        '
        Me.TB1面積計算書.Name = "TB1面積計算書"
        Me.TB1面積計算書.Text = "面積計算書"
        '
        'TB1エクセル
        '
        Me.TB1エクセル.Name = "TB1エクセル"
        Me.TB1エクセル.Text = "エクセル"
        '
        'TB1HOCAD
        '
        Me.TB1HOCAD.Name = "TB1HOCAD"
        Me.TB1HOCAD.Text = "ＨＯ－ＣＡＤ"
        '
        'TB1展開図
        '
        Me.TB1展開図.Name = "TB1展開図"
        Me.TB1展開図.Text = "展開図"
        '
        'TB1路肩中分略図
        '
        Me.TB1路肩中分略図.Name = "TB1路肩中分略図"
        Me.TB1路肩中分略図.Text = "路肩中分略図"
        '
        'ToolBar2図番
        '
        Me.ToolBar2図番.AutoSize = False
        Me.ToolBar2図番.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TB2最前へ, Me.TB2前へ, Me.TB2番号, Me.TB2L図面数1, Me.TB2L図面数, Me.TB2次へ, Me.TB2最終へ, Me.TB2縮小, Me.TB2拡大, Me.TB2ズーム, Me.ToolStripSeparator28, Me.TB2表題サイズ, Me.ToolStripSeparator29, Me.TB2数量表サイズ, Me.ToolStripSeparator30, Me.TB2数量表上下移動, Me.ToolStripSeparator31, Me.TB2文字サイズ, Me.ToolStripSeparator32, Me.TB2作図列数})
        Me.ToolBar2図番.Name = "ToolBar2図番"
        Me.ToolBar2図番.Size = New System.Drawing.Size(1024, 40)
        Me.ToolBar2図番.TabIndex = 2
        '
        'TB2最前へ
        '
        Me.TB2最前へ.Name = "TB2最前へ"
        Me.TB2最前へ.Text = "|<"
        '
        'TB2前へ
        '
        Me.TB2前へ.Name = "TB2前へ"
        Me.TB2前へ.Text = "<"
        '
        'TB2番号
        '
        Me.TB2番号.Name = "TB2番号"
        Me.TB2番号.Text = "1"
        Me.TB2番号.Size = New System.Drawing.Size(40, 25)
        '
        'TB2L図面数1
        '
        Me.TB2L図面数1.Name = "TB2L図面数1"
        Me.TB2L図面数1.Text = "／"
        '
        'TB2L図面数
        '
        Me.TB2L図面数.Name = "TB2L図面数"
        Me.TB2L図面数.Text = "1"
        Me.TB2L図面数.Size = New System.Drawing.Size(40, 25)
        Me.TB2L図面数.ReadOnly = True
        '
        'TB2次へ
        '
        Me.TB2次へ.Name = "TB2次へ"
        Me.TB2次へ.Text = ">"
        '
        'TB2最終へ
        '
        Me.TB2最終へ.Name = "TB2最終へ"
        Me.TB2最終へ.Text = ">|"
        '
        'TB2縮小
        '
        Me.TB2縮小.Name = "TB2縮小"
        Me.TB2縮小.Text = "縮小"
        '
        'TB2拡大
        '
        Me.TB2拡大.Name = "TB2拡大"
        Me.TB2拡大.Text = "拡大"
        '
        'TB2ズーム
        '
        Me.TB2ズーム.Name = "TB2ズーム"
        Me.TB2ズーム.Text = "ズーム"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        '
        'TB2表題サイズ
        '
        Me.TB2表題サイズ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.表題１０倍, Me.表題１１倍, Me.表題１２倍, Me.表題１３倍, Me.表題１４倍, Me.表題１５倍, Me.表題１６倍, Me.表題１７倍, Me.表題１８倍, Me.表題１９倍, Me.表題２０倍})
        Me.TB2表題サイズ.Name = "TB2表題サイズ"
        Me.TB2表題サイズ.Tag = "1,20"
        Me.TB2表題サイズ.Text = "表題サイズ" & vbCrLf & "（等　倍）"
        '
        '表題１０倍
        '
        Me.表題１０倍.ForeColor = System.Drawing.Color.Black
        Me.表題１０倍.Name = "表題１０倍"
        Me.表題１０倍.Tag = "0"
        Me.表題１０倍.Text = "（等　倍）"
        '
        '表題１１倍
        '
        Me.表題１１倍.ForeColor = System.Drawing.Color.Maroon
        Me.表題１１倍.Name = "表題１１倍"
        Me.表題１１倍.Tag = "1"
        Me.表題１１倍.Text = "（１．１倍）"
        '
        '表題１２倍
        '
        Me.表題１２倍.ForeColor = System.Drawing.Color.DarkGreen
        Me.表題１２倍.Name = "表題１２倍"
        Me.表題１２倍.Tag = "2"
        Me.表題１２倍.Text = "（１．２倍）"
        '
        '表題１３倍
        '
        Me.表題１３倍.ForeColor = System.Drawing.Color.Teal
        Me.表題１３倍.Name = "表題１３倍"
        Me.表題１３倍.Tag = "3"
        Me.表題１３倍.Text = "（１．３倍）"
        '
        '表題１４倍
        '
        Me.表題１４倍.ForeColor = System.Drawing.Color.DodgerBlue
        Me.表題１４倍.Name = "表題１４倍"
        Me.表題１４倍.Tag = "4"
        Me.表題１４倍.Text = "（１．４倍）"
        '
        '表題１５倍
        '
        Me.表題１５倍.ForeColor = System.Drawing.Color.Magenta
        Me.表題１５倍.Name = "表題１５倍"
        Me.表題１５倍.Tag = "5"
        Me.表題１５倍.Text = "（１．５倍）"
        '
        '表題１６倍
        '
        Me.表題１６倍.ForeColor = System.Drawing.Color.RoyalBlue
        Me.表題１６倍.Name = "表題１６倍"
        Me.表題１６倍.Tag = "6"
        Me.表題１６倍.Text = "（１．６倍）"
        '
        '表題１７倍
        '
        Me.表題１７倍.ForeColor = System.Drawing.Color.Navy
        Me.表題１７倍.Name = "表題１７倍"
        Me.表題１７倍.Tag = "7"
        Me.表題１７倍.Text = "（１．７倍）"
        '
        '表題１８倍
        '
        Me.表題１８倍.ForeColor = System.Drawing.Color.Blue
        Me.表題１８倍.Name = "表題１８倍"
        Me.表題１８倍.Tag = "8"
        Me.表題１８倍.Text = "（１．８倍）"
        '
        '表題１９倍
        '
        Me.表題１９倍.ForeColor = System.Drawing.Color.Indigo
        Me.表題１９倍.Name = "表題１９倍"
        Me.表題１９倍.Tag = "9"
        Me.表題１９倍.Text = "（１．９倍）"
        '
        '表題２０倍
        '
        Me.表題２０倍.ForeColor = System.Drawing.Color.DarkViolet
        Me.表題２０倍.Name = "表題２０倍"
        Me.表題２０倍.Tag = "10"
        Me.表題２０倍.Text = "（２．０倍）"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        '
        'TB2数量表サイズ
        '
        Me.TB2数量表サイズ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.数量表１０倍, Me.数量表１１倍, Me.数量表１２倍, Me.数量表１３倍, Me.数量表１４倍, Me.数量表１５倍, Me.数量表１６倍, Me.数量表１７倍, Me.数量表１８倍, Me.数量表１９倍, Me.数量表２０倍})
        Me.TB2数量表サイズ.Name = "TB2数量表サイズ"
        Me.TB2数量表サイズ.Tag = "1,21"
        Me.TB2数量表サイズ.Text = "断面表サイズ" & vbCrLf & "（等　倍）"
        '
        '数量表１０倍
        '
        Me.数量表１０倍.ForeColor = System.Drawing.Color.Black
        Me.数量表１０倍.Name = "数量表１０倍"
        Me.数量表１０倍.Tag = "0"
        Me.数量表１０倍.Text = "（等　倍）"
        '
        '数量表１１倍
        '
        Me.数量表１１倍.ForeColor = System.Drawing.Color.Maroon
        Me.数量表１１倍.Name = "数量表１１倍"
        Me.数量表１１倍.Tag = "1"
        Me.数量表１１倍.Text = "（１．１倍）"
        '
        '数量表１２倍
        '
        Me.数量表１２倍.ForeColor = System.Drawing.Color.DarkGreen
        Me.数量表１２倍.Name = "数量表１２倍"
        Me.数量表１２倍.Tag = "2"
        Me.数量表１２倍.Text = "（１．２倍）"
        '
        '数量表１３倍
        '
        Me.数量表１３倍.ForeColor = System.Drawing.Color.Teal
        Me.数量表１３倍.Name = "数量表１３倍"
        Me.数量表１３倍.Tag = "3"
        Me.数量表１３倍.Text = "（１．３倍）"
        '
        '数量表１４倍
        '
        Me.数量表１４倍.ForeColor = System.Drawing.Color.DodgerBlue
        Me.数量表１４倍.Name = "数量表１４倍"
        Me.数量表１４倍.Tag = "4"
        Me.数量表１４倍.Text = "（１．４倍）"
        '
        '数量表１５倍
        '
        Me.数量表１５倍.ForeColor = System.Drawing.Color.Magenta
        Me.数量表１５倍.Name = "数量表１５倍"
        Me.数量表１５倍.Tag = "5"
        Me.数量表１５倍.Text = "（１．５倍）"
        '
        '数量表１６倍
        '
        Me.数量表１６倍.ForeColor = System.Drawing.Color.RoyalBlue
        Me.数量表１６倍.Name = "数量表１６倍"
        Me.数量表１６倍.Tag = "6"
        Me.数量表１６倍.Text = "（１．６倍）"
        '
        '数量表１７倍
        '
        Me.数量表１７倍.ForeColor = System.Drawing.Color.Navy
        Me.数量表１７倍.Name = "数量表１７倍"
        Me.数量表１７倍.Tag = "7"
        Me.数量表１７倍.Text = "（１．７倍）"
        '
        '数量表１８倍
        '
        Me.数量表１８倍.ForeColor = System.Drawing.Color.Blue
        Me.数量表１８倍.Name = "数量表１８倍"
        Me.数量表１８倍.Tag = "8"
        Me.数量表１８倍.Text = "（１．８倍）"
        '
        '数量表１９倍
        '
        Me.数量表１９倍.ForeColor = System.Drawing.Color.Indigo
        Me.数量表１９倍.Name = "数量表１９倍"
        Me.数量表１９倍.Tag = "9"
        Me.数量表１９倍.Text = "（１．９倍）"
        '
        '数量表２０倍
        '
        Me.数量表２０倍.ForeColor = System.Drawing.Color.DarkViolet
        Me.数量表２０倍.Name = "数量表２０倍"
        Me.数量表２０倍.Tag = "10"
        Me.数量表２０倍.Text = "（２．０倍）"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        '
        'TB2数量表上下移動
        '
        Me.TB2数量表上下移動.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.数量表上３, Me.数量表上２, Me.数量表上１, Me.数量表移動０, Me.数量表下１, Me.数量表下２, Me.数量表下３, Me.数量表下４, Me.数量表下５})
        Me.TB2数量表上下移動.Name = "TB2数量表上下移動"
        Me.TB2数量表上下移動.Tag = "1,7"
        Me.TB2数量表上下移動.Text = "断面表移動" & vbCrLf & "（０移動無し）"
        '
        '数量表上３
        '
        Me.数量表上３.ForeColor = System.Drawing.Color.Blue
        Me.数量表上３.Name = "数量表上３"
        Me.数量表上３.Tag = "3"
        Me.数量表上３.Text = "（△３上移動）"
        '
        '数量表上２
        '
        Me.数量表上２.ForeColor = System.Drawing.Color.Navy
        Me.数量表上２.Name = "数量表上２"
        Me.数量表上２.Tag = "2"
        Me.数量表上２.Text = "（△２上移動）"
        '
        '数量表上１
        '
        Me.数量表上１.ForeColor = System.Drawing.Color.RoyalBlue
        Me.数量表上１.Name = "数量表上１"
        Me.数量表上１.Tag = "1"
        Me.数量表上１.Text = "（△１上移動）"
        '
        '数量表移動０
        '
        Me.数量表移動０.ForeColor = System.Drawing.Color.Black
        Me.数量表移動０.Name = "数量表移動０"
        Me.数量表移動０.Tag = "0"
        Me.数量表移動０.Text = "（０移動無し）"
        '
        '数量表下１
        '
        Me.数量表下１.ForeColor = System.Drawing.Color.Maroon
        Me.数量表下１.Name = "数量表下１"
        Me.数量表下１.Tag = "-1"
        Me.数量表下１.Text = "（▼１下移動）"
        '
        '数量表下２
        '
        Me.数量表下２.ForeColor = System.Drawing.Color.DarkGreen
        Me.数量表下２.Name = "数量表下２"
        Me.数量表下２.Tag = "-2"
        Me.数量表下２.Text = "（▼２下移動）"
        '
        '数量表下３
        '
        Me.数量表下３.ForeColor = System.Drawing.Color.Teal
        Me.数量表下３.Name = "数量表下３"
        Me.数量表下３.Tag = "-3"
        Me.数量表下３.Text = "（▼３下移動）"
        '
        '数量表下４
        '
        Me.数量表下４.ForeColor = System.Drawing.Color.DodgerBlue
        Me.数量表下４.Name = "数量表下４"
        Me.数量表下４.Tag = "-4"
        Me.数量表下４.Text = "（▼４下移動）"
        '
        '数量表下５
        '
        Me.数量表下５.ForeColor = System.Drawing.Color.Magenta
        Me.数量表下５.Name = "数量表下５"
        Me.数量表下５.Tag = "-5"
        Me.数量表下５.Text = "（▼５下移動）"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        '
        'TB2文字サイズ
        '
        Me.TB2文字サイズ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Dw5フォント, Me.Dw4フォント, Me.Dw3フォント, Me.Dw2フォント, Me.Dw1フォント, Me.等倍0フォント, Me.Up1フォント, Me.Up2フォント, Me.Up3フォント, Me.Up4フォント, Me.Up5フォント})
        Me.TB2文字サイズ.Name = "TB2文字サイズ"
        Me.TB2文字サイズ.Tag = "1,22"
        Me.TB2文字サイズ.Text = "文字サイズ" & vbCrLf & "（等倍０）"
        '
        'Dw5フォント
        '
        Me.Dw5フォント.ForeColor = System.Drawing.Color.DarkViolet
        Me.Dw5フォント.Name = "Dw5フォント"
        Me.Dw5フォント.Tag = "-5"
        Me.Dw5フォント.Text = "（－５）"
        '
        'Dw4フォント
        '
        Me.Dw4フォント.ForeColor = System.Drawing.Color.Indigo
        Me.Dw4フォント.Name = "Dw4フォント"
        Me.Dw4フォント.Tag = "-4"
        Me.Dw4フォント.Text = "（－４）"
        '
        'Dw3フォント
        '
        Me.Dw3フォント.ForeColor = System.Drawing.Color.Blue
        Me.Dw3フォント.Name = "Dw3フォント"
        Me.Dw3フォント.Tag = "-3"
        Me.Dw3フォント.Text = "（－３）"
        '
        'Dw2フォント
        '
        Me.Dw2フォント.ForeColor = System.Drawing.Color.Navy
        Me.Dw2フォント.Name = "Dw2フォント"
        Me.Dw2フォント.Tag = "-2"
        Me.Dw2フォント.Text = "（－２）"
        '
        'Dw1フォント
        '
        Me.Dw1フォント.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Dw1フォント.Name = "Dw1フォント"
        Me.Dw1フォント.Tag = "-1"
        Me.Dw1フォント.Text = "（－１）"
        '
        '等倍0フォント
        '
        Me.等倍0フォント.ForeColor = System.Drawing.Color.Black
        Me.等倍0フォント.Name = "等倍0フォント"
        Me.等倍0フォント.Tag = "0"
        Me.等倍0フォント.Text = "（等倍０）"
        '
        'Up1フォント
        '
        Me.Up1フォント.ForeColor = System.Drawing.Color.Maroon
        Me.Up1フォント.Name = "Up1フォント"
        Me.Up1フォント.Tag = "1"
        Me.Up1フォント.Text = "（＋１）"
        '
        'Up2フォント
        '
        Me.Up2フォント.ForeColor = System.Drawing.Color.DarkGreen
        Me.Up2フォント.Name = "Up2フォント"
        Me.Up2フォント.Tag = "2"
        Me.Up2フォント.Text = "（＋２）"
        '
        'Up3フォント
        '
        Me.Up3フォント.ForeColor = System.Drawing.Color.Teal
        Me.Up3フォント.Name = "Up3フォント"
        Me.Up3フォント.Tag = "3"
        Me.Up3フォント.Text = "（＋３）"
        '
        'Up4フォント
        '
        Me.Up4フォント.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Up4フォント.Name = "Up4フォント"
        Me.Up4フォント.Tag = "4"
        Me.Up4フォント.Text = "（＋４）"
        '
        'Up5フォント
        '
        Me.Up5フォント.ForeColor = System.Drawing.Color.Magenta
        Me.Up5フォント.Name = "Up5フォント"
        Me.Up5フォント.Tag = "5"
        Me.Up5フォント.Text = "（＋５）"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        '
        'TB2作図列数
        '
        Me.TB2作図列数.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.作図４列, Me.作図３列, Me.作図２列, Me.作図１列})
        Me.TB2作図列数.Name = "TB2作図列数"
        Me.TB2作図列数.Tag = "2,10"
        Me.TB2作図列数.Text = "作図列数" & vbCrLf & "（４列ｘ４段）"
        '
        '作図４列
        '
        Me.作図４列.ForeColor = System.Drawing.Color.Black
        Me.作図４列.Name = "作図４列"
        Me.作図４列.Tag = "A"
        Me.作図４列.Text = "（４列ｘ４段）"
        '
        '作図３列
        '
        Me.作図３列.ForeColor = System.Drawing.Color.Maroon
        Me.作図３列.Name = "作図３列"
        Me.作図３列.Tag = "B"
        Me.作図３列.Text = "（３列ｘ４段）"
        '
        '作図２列
        '
        Me.作図２列.ForeColor = System.Drawing.Color.Green
        Me.作図２列.Name = "作図２列"
        Me.作図２列.Tag = "C"
        Me.作図２列.Text = "（２列ｘ４段）"
        '
        '作図１列
        '
        Me.作図１列.ForeColor = System.Drawing.Color.Blue
        Me.作図１列.Name = "作図１列"
        Me.作図１列.Tag = "D"
        Me.作図１列.Text = "（１列ｘ４段）"
        '
        'GBox縦断1
        '
        Me.GBox縦断1.Controls.Add(Me.TBoxDL)
        Me.GBox縦断1.Controls.Add(Me.Label1)
        Me.GBox縦断1.Controls.Add(Me.RBtnRC)
        Me.GBox縦断1.Controls.Add(Me.RBtnR)
        Me.GBox縦断1.Controls.Add(Me.RBtnLC)
        Me.GBox縦断1.Controls.Add(Me.RBtnL)
        Me.GBox縦断1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GBox縦断1.Name = "GBox縦断1"
        Me.GBox縦断1.Size = New System.Drawing.Size(792, 44)
        Me.GBox縦断1.TabIndex = 3
        Me.GBox縦断1.TabStop = False
        Me.GBox縦断1.Text = "計画高位置"
        Me.GBox縦断1.Visible = False
        '
        'RBtnL
        '
        Me.RBtnL.AutoSize = True
        Me.RBtnL.Location = New System.Drawing.Point(12, 18)
        Me.RBtnL.Name = "RBtnL"
        Me.RBtnL.Tag = "1"
        Me.RBtnL.TabIndex = 0
        Me.RBtnL.Text = "Ｌ"
        '
        'RBtnLC
        '
        Me.RBtnLC.AutoSize = True
        Me.RBtnLC.Location = New System.Drawing.Point(68, 18)
        Me.RBtnLC.Name = "RBtnLC"
        Me.RBtnLC.Tag = "2"
        Me.RBtnLC.TabIndex = 1
        Me.RBtnLC.Text = "LC"
        '
        'RBtnR
        '
        Me.RBtnR.AutoSize = True
        Me.RBtnR.Location = New System.Drawing.Point(124, 18)
        Me.RBtnR.Name = "RBtnR"
        Me.RBtnR.Tag = "3"
        Me.RBtnR.TabIndex = 2
        Me.RBtnR.Text = "Ｒ"
        '
        'RBtnRC
        '
        Me.RBtnRC.AutoSize = True
        Me.RBtnRC.Location = New System.Drawing.Point(180, 18)
        Me.RBtnRC.Name = "RBtnRC"
        Me.RBtnRC.Tag = "4"
        Me.RBtnRC.TabIndex = 3
        Me.RBtnRC.Text = "RC"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(252, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "基準ＤＬ＝"
        '
        'TBoxDL
        '
        Me.TBoxDL.Location = New System.Drawing.Point(320, 16)
        Me.TBoxDL.Name = "TBoxDL"
        Me.TBoxDL.Size = New System.Drawing.Size(64, 19)
        Me.TBoxDL.TabIndex = 4
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel1, Me.StatusLabel2, Me.StatusLabel3})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.TabIndex = 4
        '
        'StatusLabel1
        '
        Me.StatusLabel1.Name = "StatusLabel1"
        '
        'StatusLabel2
        '
        Me.StatusLabel2.Name = "StatusLabel2"
        '
        'StatusLabel3
        '
        Me.StatusLabel3.Name = "StatusLabel3"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1024, 720)
        Me.Controls.Add(Me.GBox縦断1)
        Me.Controls.Add(Me.ToolBar2図番)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "切削オーバーレイ設計"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolBar2図番.ResumeLayout(False)
        Me.GBox縦断1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
