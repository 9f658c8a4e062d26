Partial Public Class frmデータシート

    ''' <summary>
    ''' The data-file path LV基本(0)(1) is a file in the user's documents folder; the profile
    ''' settings write their temporary .bak file beside it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' This runs after InitializeComponent, so it replaces whatever the designer put in row 0,
        ' subitem 1. LV基本 must already have that row and subitem.
        LV基本.Items(0).SubItems(1).Text = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "舗装データ.dat")
    End Sub

    ' 作図の共有変数（Panel3・Panel4・Panel6 の Paint で共用）
    Dim X, Y, X1, Y1, X2, Y2 As Single
    ''' <summary>
    ''' These are form fields, so a value left by one Paint handler is still there for the next
    ''' handler and the next repaint.
    ''' </summary>
    Dim h As Single
    Dim sokuten, sokuten2, NO As String
    ''' <summary>
    ''' The running totals are declared as String, so arithmetic needs an explicit parse and any
    ''' result stored here becomes text.
    ''' </summary>
    Dim 延長計, 延長累計, L体積計, R体積計, LR体積計, L体積累計, R体積累計, LR体積累計 As String
    Dim L面積計, R面積計, LR面積計, L面積累計, R面積累計, LR面積累計 As String
    ''' <summary>
    ''' These are Single, which holds about seven significant digits, so large cumulative values
    ''' lose their last decimals.
    ''' </summary>
    Dim 測点, 測点A, 距離, 距離A, 単距離, 距離計, 距離計A As Single
    Dim 追加距離, 追加距離A, 追加距離B, 勾配高, 勾配高A, 勾配高B, 勾配 As String
    Dim 勾配左, 勾配右, 勾配左A, 勾配右A As Single
    Dim jiban, jibanA, keikaku, keikakuA, morido, kirido As String
    Dim Ln, Rn, LnA, RnA As Integer
    ''' <summary>
    ''' These four are plain Integer codes, not Color or Font objects.
    ''' </summary>
    Dim 線色, 字色, ﾌｫﾝﾄ, 背景色 As Integer

    ' ペン（色＋太さ、Dot = 破線、DDot = 一点鎖線）
    Dim 黒線05 As New Pen(Color.Black, 0.5)
    ''' <summary>
    ''' The pens are built once per form instance and reused across repaints instead of being
    ''' created for each paint. Each one is a GDI+ object that holds an unmanaged handle until it is
    ''' disposed.
    ''' </summary>
    Dim 黒線1 As New Pen(Color.Black, 1)
    ''' <summary>
    ''' The width suffix reads 05 = 0.5, 1 = 1, 15 = 1.5 and 2 = 2.
    ''' </summary>
    Dim 黒線15 As New Pen(Color.Black, 1.5)
    Dim 黒線2 As New Pen(Color.Black, 2)
    ''' <summary>
    ''' Dashed pens come only in widths 1 and 2, and dash-dot pens only in 1 and 1.5, so a name such
    ''' as 黒線15Dot does not exist.
    ''' </summary>
    Dim 黒線1Dot As New Pen(Color.Black, 1) With {.DashStyle = Drawing2D.DashStyle.Dash}
    ''' <summary>
    ''' GDI+ measures dash lengths in multiples of the pen width, so the dashes of 2Dot are twice as
    ''' long as those of 1Dot.
    ''' </summary>
    Dim 黒線2Dot As New Pen(Color.Black, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 黒線1DDot As New Pen(Color.Black, 1) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 黒線15DDot As New Pen(Color.Black, 1.5) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    ''' <summary>
    ''' Every colour after black has the same seven pens: 1, 1.5 and 2, dashed 1 and 2, and dash-dot
    ''' 1 and 1.5. Only black adds a 0.5 pen.
    ''' </summary>
    Dim 赤線1 As New Pen(Color.Red, 1)
    Dim 赤線15 As New Pen(Color.Red, 1.5)
    Dim 赤線2 As New Pen(Color.Red, 2)
    Dim 赤線1Dot As New Pen(Color.Red, 1) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 赤線2Dot As New Pen(Color.Red, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 赤線1DDot As New Pen(Color.Red, 1) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 赤線15DDot As New Pen(Color.Red, 1.5) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 青線1 As New Pen(Color.Blue, 1)
    Dim 青線15 As New Pen(Color.Blue, 1.5)
    Dim 青線2 As New Pen(Color.Blue, 2)
    Dim 青線1Dot As New Pen(Color.Blue, 1) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 青線2Dot As New Pen(Color.Blue, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 青線1DDot As New Pen(Color.Blue, 1) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 青線15DDot As New Pen(Color.Blue, 1.5) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 黄線1 As New Pen(Color.Yellow, 1)
    Dim 黄線15 As New Pen(Color.Yellow, 1.5)
    Dim 黄線2 As New Pen(Color.Yellow, 2)
    Dim 黄線1Dot As New Pen(Color.Yellow, 1) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 黄線2Dot As New Pen(Color.Yellow, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 黄線1DDot As New Pen(Color.Yellow, 1) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 黄線15DDot As New Pen(Color.Yellow, 1.5) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 緑線1 As New Pen(Color.Green, 1)
    Dim 緑線15 As New Pen(Color.Green, 1.5)
    Dim 緑線2 As New Pen(Color.Green, 2)
    Dim 緑線1Dot As New Pen(Color.Green, 1) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 緑線2Dot As New Pen(Color.Green, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 緑線1DDot As New Pen(Color.Green, 1) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 緑線15DDot As New Pen(Color.Green, 1.5) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 茶線1 As New Pen(Color.Brown, 1)
    Dim 茶線15 As New Pen(Color.Brown, 1.5)
    Dim 茶線2 As New Pen(Color.Brown, 2)
    Dim 茶線1Dot As New Pen(Color.Brown, 1) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 茶線2Dot As New Pen(Color.Brown, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 茶線1DDot As New Pen(Color.Brown, 1) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 茶線15DDot As New Pen(Color.Brown, 1.5) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    ''' <summary>
    ''' The 紫 pens use DarkViolet, not Violet.
    ''' </summary>
    Dim 紫線1 As New Pen(Color.DarkViolet, 1)
    Dim 紫線15 As New Pen(Color.DarkViolet, 1.5)
    Dim 紫線2 As New Pen(Color.DarkViolet, 2)
    Dim 紫線1Dot As New Pen(Color.DarkViolet, 1) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 紫線2Dot As New Pen(Color.DarkViolet, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 紫線1DDot As New Pen(Color.DarkViolet, 1) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 紫線15DDot As New Pen(Color.DarkViolet, 1.5) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    ''' <summary>
    ''' The 鼠 pens use Gray.
    ''' </summary>
    Dim 鼠線1 As New Pen(Color.Gray, 1)
    Dim 鼠線15 As New Pen(Color.Gray, 1.5)
    Dim 鼠線2 As New Pen(Color.Gray, 2)
    Dim 鼠線1Dot As New Pen(Color.Gray, 1) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 鼠線2Dot As New Pen(Color.Gray, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 鼠線1DDot As New Pen(Color.Gray, 1) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 鼠線15DDot As New Pen(Color.Gray, 1.5) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 金線1 As New Pen(Color.Gold, 1)
    Dim 金線15 As New Pen(Color.Gold, 1.5)
    Dim 金線2 As New Pen(Color.Gold, 2)
    Dim 金線1Dot As New Pen(Color.Gold, 1) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 金線2Dot As New Pen(Color.Gold, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 金線1DDot As New Pen(Color.Gold, 1) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 金線15DDot As New Pen(Color.Gold, 1.5) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    ''' <summary>
    ''' The 水 pens use Aqua, which is pure cyan.
    ''' </summary>
    Dim 水線1 As New Pen(Color.Aqua, 1)
    Dim 水線15 As New Pen(Color.Aqua, 1.5)
    Dim 水線2 As New Pen(Color.Aqua, 2)
    Dim 水線1Dot As New Pen(Color.Aqua, 1) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 水線2Dot As New Pen(Color.Aqua, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 水線1DDot As New Pen(Color.Aqua, 1) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 水線15DDot As New Pen(Color.Aqua, 1.5) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 白線1 As New Pen(Color.White, 1)
    Dim 白線15 As New Pen(Color.White, 1.5)
    Dim 白線2 As New Pen(Color.White, 2)
    Dim 白線1Dot As New Pen(Color.White, 1) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 白線2Dot As New Pen(Color.White, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Dim 白線1DDot As New Pen(Color.White, 1) With {.DashStyle = Drawing2D.DashStyle.DashDot}
    Dim 白線15DDot As New Pen(Color.White, 1.5) With {.DashStyle = Drawing2D.DashStyle.DashDot}

    ' フォント（G = ＭＳ ゴシック、M = ＭＳ 明朝、数字はポイント）
    Dim ﾌｫﾝﾄ9M As New Font("ＭＳ 明朝", 9)
    ''' <summary>
    ''' Font sizes are in points. Gothic comes in 10, 11, 12, 14, 16 and 20, and Mincho in 9, 10,
    ''' 11, 12, 14 and 20, so there is no 9G or 16M.
    ''' </summary>
    Dim ﾌｫﾝﾄ10G As New Font("ＭＳ ゴシック", 10)
    Dim ﾌｫﾝﾄ10M As New Font("ＭＳ 明朝", 10)
    ''' <summary>
    ''' The family names use full-width ＭＳ. If no installed family has this exact name, the Font
    ''' constructor falls back to a default font instead of throwing.
    ''' </summary>
    Dim ﾌｫﾝﾄ11G As New Font("ＭＳ ゴシック", 11)
    Dim ﾌｫﾝﾄ11M As New Font("ＭＳ 明朝", 11)
    Dim ﾌｫﾝﾄ12G As New Font("ＭＳ ゴシック", 12)
    Dim ﾌｫﾝﾄ12M As New Font("ＭＳ 明朝", 12)
    Dim ﾌｫﾝﾄ14G As New Font("ＭＳ ゴシック", 14)
    Dim ﾌｫﾝﾄ14M As New Font("ＭＳ 明朝", 14)
    Dim ﾌｫﾝﾄ16G As New Font("ＭＳ ゴシック", 16)
    ''' <summary>
    ''' Like the pens, these fonts are created once per form instance and reused across repaints.
    ''' </summary>
    Dim ﾌｫﾝﾄ20G As New Font("ＭＳ ゴシック", 20)
    Dim ﾌｫﾝﾄ20M As New Font("ＭＳ 明朝", 20)

End Class
