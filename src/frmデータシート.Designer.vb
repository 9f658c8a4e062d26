<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmデータシート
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

    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents Cmnuデータ入力 As System.Windows.Forms.MenuItem
    Friend WithEvents Cmnu横断図 As System.Windows.Forms.MenuItem
    Friend WithEvents Cmnu縦断図 As System.Windows.Forms.MenuItem
    Friend WithEvents Cmnu横断計画 As System.Windows.Forms.MenuItem
    Friend WithEvents Cmenu縦断計画 As System.Windows.Forms.MenuItem
    Friend WithEvents Cmenu勾配 As System.Windows.Forms.MenuItem
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"基本0", "", "", "", "", "", "", "", "50", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"基本1", "0", "", "20", "600", "1850", "横断図", "0", "横　断　面　図", "平成○○年度　△△△△線　　", "舗装修繕工事", "切削オーバーレイ工", "○○市□□地内", "○○県△△土木事務所", "1", "1", "1", "1", "1", "", "0", "0", "0", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"基本2", "100", "50", "5", "10", "", "横断面図", "1", "1", "1", "A", "", "", "1", "180", "100", "", "1", "1", "", "2", "1", "", "", "1", "", "", "", "", "", "", "", ""})
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"基本3", "1A", "縦　断　面　図", "縦断面図", "1.0", "1.0", "1", "1", "500", "100", "2", "1", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0", "0"})
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定0", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定1", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定2", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定3", "", "測点", "単距離", "追加距離", "現況高", "計画高", "切削厚", "OR厚", "勾配", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定4", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定5", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定6", "1A", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定7", "1", "1", "6", "5", "1", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定8", "2", "1", "2", "1", "2", "1", "ＭＳ 明朝", "ＭＳ ゴシック", "ＭＳ 明朝", "ＭＳ ゴシック", "ＭＳ 明朝", "ＭＳ ゴシック", "1", "1", "1", "1", "1", "1"})
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定9", "1", "5", "7", "5", "1", "1", "7", "5", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定10", "2", "1", "1", "2", "1", "ＭＳ 明朝", "ＭＳ ゴシック", "ＭＳ ゴシック", "ＭＳ 明朝", "ＭＳ ゴシック", "1", "1", "1", "1", "1", "", "", ""})
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定11", "1", "1", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定12", "1", "3", "3", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定13", "5", "1", "4", "1", "3", "2", "2", "1", "1", "1", "", "", "", "", "", "", "", ""})
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定14", "4", "4", "8", "8", "3.5", "3.5", "3", "3", "2.5", "2.5", "2.5", "2.5", "", "", "", "", "", ""})
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定15", "4", "5", "2", "2", "2", "2", "", "", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定16", "5", "1", "4", "1", "3", "3", "1", "2", "2", "1", "2", "1", "3", "1", "4", "2", "", ""})
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定17", "4", "5", "4", "4", "2", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定18", "4", "4", "8", "8", "3.5", "3.5", "4", "4", "4", "4", "", "", "", "", "", "", "", ""})
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"設定19", "2", "2", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Me.LV基本 = New System.Windows.Forms.ListView
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.Cmnuデータ入力 = New System.Windows.Forms.MenuItem
        Me.Cmnu横断図 = New System.Windows.Forms.MenuItem
        Me.Cmnu縦断図 = New System.Windows.Forms.MenuItem
        Me.Cmnu体積 = New System.Windows.Forms.MenuItem
        Me.Cmnu面積 = New System.Windows.Forms.MenuItem
        Me.Cmnu横断計画 = New System.Windows.Forms.MenuItem
        Me.Cmenu縦断計画 = New System.Windows.Forms.MenuItem
        Me.Cmenu勾配 = New System.Windows.Forms.MenuItem
        Me.CMenu横断計画 = New System.Windows.Forms.MenuItem
        Me.CMenuﾊﾞｰﾁｶﾙ = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'LV基本
        '
        Me.LV基本.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4})
        Me.LV基本.Name = "LV基本"
        Me.LV基本.TabIndex = 0
        Me.LV基本.Visible = False
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(-100, -100)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(10, 10)
        Me.ListView1.TabIndex = 1
        Me.ListView1.TabStop = False
        '
        'ListView2
        '
        Me.ListView2.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17, ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem24})
        Me.ListView2.Name = "ListView2"
        Me.ListView2.TabIndex = 2
        Me.ListView2.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.ContextMenu = Me.ContextMenu1
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(3300, 2400)
        Me.Panel1.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.ContextMenu = Me.ContextMenu1
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(3300, 2400)
        Me.Panel3.TabIndex = 4
        Me.Panel3.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.ContextMenu = Me.ContextMenu1
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(3300, 2400)
        Me.Panel4.TabIndex = 5
        Me.Panel4.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.ContextMenu = Me.ContextMenu1
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(3300, 2400)
        Me.Panel6.TabIndex = 6
        Me.Panel6.Visible = False
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Cmnuデータ入力, Me.Cmnu横断図, Me.Cmnu縦断図, Me.Cmnu体積, Me.Cmnu面積, Me.Cmnu横断計画, Me.Cmenu縦断計画, Me.Cmenu勾配, Me.CMenu横断計画, Me.CMenuﾊﾞｰﾁｶﾙ})
        '
        'Cmnuデータ入力
        '
        Me.Cmnuデータ入力.Index = 0
        Me.Cmnuデータ入力.Text = "データ入力"
        '
        'Cmnu横断図
        '
        Me.Cmnu横断図.Index = 1
        Me.Cmnu横断図.Text = "横断図表示"
        '
        'Cmnu縦断図
        '
        Me.Cmnu縦断図.Index = 2
        Me.Cmnu縦断図.Text = "縦断図表示"
        '
        'Cmnu体積
        '
        Me.Cmnu体積.Index = 3
        Me.Cmnu体積.Text = "体積計算書"
        '
        'Cmnu面積
        '
        Me.Cmnu面積.Index = 4
        Me.Cmnu面積.Text = "面積計算書"
        '
        'Cmnu横断計画
        '
        Me.Cmnu横断計画.Index = 5
        Me.Cmnu横断計画.Text = "横断作図設定"
        '
        'Cmenu縦断計画
        '
        Me.Cmenu縦断計画.Index = 6
        Me.Cmenu縦断計画.Text = "縦断作図設定"
        '
        'Cmenu勾配
        '
        Me.Cmenu勾配.Index = 7
        Me.Cmenu勾配.Text = "縦断計画高（センター・路肩）"
        '
        'CMenu横断計画
        '
        Me.CMenu横断計画.Index = 8
        Me.CMenu横断計画.Text = "横断中間点計画高"
        '
        'CMenuﾊﾞｰﾁｶﾙ
        '
        Me.CMenuﾊﾞｰﾁｶﾙ.Index = 9
        Me.CMenuﾊﾞｰﾁｶﾙ.Text = "バーチカル"
        '
        'frmデータシート
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.ContextMenu = Me.ContextMenu1
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.LV基本)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmデータシート"
        Me.Text = "データシート"
        Me.ResumeLayout(False)

    End Sub
End Class
