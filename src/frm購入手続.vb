' Shows a purchase form: on load it reads a value from the current user's registry into Label4,
' and its buttons either open order pages in the default browser or quit the application. The
' close button and the three link buttons each have a MouseEnter handler that sets a light blue
' back color and a MouseLeave handler that resets it to WhiteSmoke, marking hover.
Imports Microsoft.Win32
Public Class frm購入手続

    ''' <summary>
    ''' The registry key must exist: OpenSubKey returns Nothing for an absent key, and GetValue is
    ''' then called on the result without a check.
    ''' </summary>
    Private Sub 購入手続_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim rKey As Microsoft.Win32.RegistryKey 'レジストリオブジェクト定義

        rKey = Registry.CurrentUser

        'SoftWareの下位レジストリキーを開く
        rKey = rKey.OpenSubKey("Software\OBTARIX Office\sesaku2")
        ' OpenSubKey is called without a writable flag, so the key is opened read-only; this
        ' handler only reads it.
        Dim st仮PassNO As String = CStr(rKey.GetValue("仮PassNO"))
        Me.Label4.Text = st仮PassNO

    End Sub

    '終了ボタンの処理+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub btn閉じる_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.MouseEnter
        btn閉じる.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub btn閉じる_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.MouseLeave
        btn閉じる.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click
        ' Ends the whole application, not only this form, so any other open forms close too.
        Application.Exit()
    End Sub

    Private Sub Vector_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vector.MouseEnter
        Vector.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub Vector_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vector.MouseLeave
        Vector.BackColor = Color.WhiteSmoke
    End Sub


    Private Sub Vector_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vector.Click
        ' Process.Start with a URL hands it to the shell, which opens the default browser; the
        ' launched process is not tracked.
        System.Diagnostics.Process.Start("http://n.shop.vector.co.jp/service/servlet/Catalogue.Detail.Top?ITEM_NO=SR111461")
    End Sub

    Private Sub btn銀行振込_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn銀行振込.MouseEnter
        Btn銀行振込.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub btn銀行振込_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn銀行振込.MouseLeave
        Btn銀行振込.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub Btn銀行振込_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn銀行振込.Click
        ' The bank transfer and upgrade buttons differ only in the page they open.
        System.Diagnostics.Process.Start("http://order.example/mail_v2/SskKoonyuMail.htm")
    End Sub

    Private Sub btnＵＰ申込_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnＵＰ申込.MouseEnter
        BtnＵＰ申込.BackColor = Color.FromArgb(180, 220, 255)
    End Sub

    Private Sub btnＵＰ申込_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnＵＰ申込.MouseLeave
        BtnＵＰ申込.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub BtnＵＰ申込_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnＵＰ申込.Click
        System.Diagnostics.Process.Start("http://order.example/mail_v2/SskUPKoonyuMail.htm")
    End Sub
End Class
