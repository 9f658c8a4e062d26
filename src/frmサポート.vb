''' <summary>
''' A support form whose buttons open web pages through Process.Start, close the form, or gate one
''' page behind a registry check. Each button shares one pattern: MouseEnter tints it LightSkyBlue
''' and MouseLeave restores WhiteSmoke, so a hover highlight lasts only while the pointer is over
''' it. Handlers keep no state between calls, and the buttons work in any order.
''' </summary>
Public Class frmサポート

    ''' <summary>
    ''' The Enter and Leave colours must stay paired: changing one without the other leaves the
    ''' button stuck in the hover or normal colour.
    ''' </summary>
    Private Sub メール_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles メール.MouseEnter
        メール.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub メール_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles メール.MouseLeave
        メール.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub メール_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles メール.Click
        ' The address is handed to Process.Start as the file name, so it opens in whatever the
        ' shell associates with the URL. Nothing catches a failure here, unlike the handlers that
        ' use On Error.
        System.Diagnostics.Process.Start("http://www.xyz.example/mail_v2/YoubouMail.htm")
    End Sub

    Private Sub ホームページ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ホームページ.MouseEnter
        ホームページ.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub ホームページ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ホームページ.MouseLeave
        ホームページ.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub ホームページ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ホームページ.Click
        System.Diagnostics.Process.Start("http://www.xyz.example")
    End Sub

    Private Sub 閉じる_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.MouseEnter
        閉じる.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub 閉じる_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.MouseLeave
        閉じる.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub 閉じる_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 閉じる.Click
        ' Only this button closes the form; the others leave it open after launching a page.
        Me.Close()
    End Sub

    Private Sub SaiPass_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaiPass.MouseEnter
        SaiPass.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub SaiPass_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaiPass.MouseLeave
        SaiPass.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub SaiPass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaiPass.Click
        System.Diagnostics.Process.Start("http://www.xyz.example/mail_v2/SskSaiPassMail.htm")
    End Sub

    Private Sub ユーザー登録_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ユーザー登録.MouseEnter
        ユーザー登録.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub ユーザー登録_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ユーザー登録.MouseLeave
        ユーザー登録.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub ユーザー登録_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ユーザー登録.Click
        ' Every failure below, such as a missing key (rkey is Nothing) or a non-numeric stored
        ' value, jumps to L0, so the click silently does nothing and shows no message.
        On Error GoTo L0
        Dim Password = Microsoft.Win32.Registry.CurrentUser
        Dim rkey As Microsoft.Win32.RegistryKey
        ' The value read here and the value compared against later come from two different subkeys
        ' of CurrentUser, so both must exist for the page to open.
        rkey = Password.OpenSubKey("Software\OBTARIX Office\sesaku2")
        Dim 仮PassNo As String
        仮PassNo = rkey.GetValue("仮PassNO")
        ' The stored text is converted to a number, divided by 5, multiplied by 4 and offset by
        ' 520052. For example, "100" gives 520132 and "7" gives 520057.6, and the result is stored
        ' back as text.
        Dim 本PassNo As String
        本PassNo = 仮PassNo / 5 * 4 + 520052
        'レジストリーの値を取り出す
        rkey = Microsoft.Win32.Registry.CurrentUser
        '開くキー
        rkey = rkey.OpenSubKey("Software\obrator\ssk2")
        '指定した値を取り出す
        Dim 本言葉 As String
        本言葉 = rkey.GetValue("HPNO")
        ' This compares text, so the stored HPNO must match the derived number's string form
        ' exactly, including any decimal part.
        If 本言葉 = 本PassNo Then
            System.Diagnostics.Process.Start("http://www.xyz.example/mail_v2/SskYuuzaMail.htm")
        Else
            ' Only a readable but mismatched value reaches this message; read errors never do.
            MessageBox.Show("本パスワードが認証されていません 。", "ユーザー認証", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' Exit Sub keeps the success path from falling into the empty error label.
        Exit Sub
L0:
    End Sub

    Private Sub ライセンス更新_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ライセンス更新.MouseEnter
        ライセンス更新.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub ライセンス更新_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ライセンス更新.MouseLeave
        ライセンス更新.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub ライセンス更新_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ライセンス更新.Click
        ' If Process.Start throws, the error is swallowed and the click has no visible effect.
        On Error GoTo L0
        System.Diagnostics.Process.Start("http://www.xyz.example/mail_v2/SskKoosinMail.htm")
        Exit Sub
L0:
    End Sub

    Private Sub システムアップ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles システムアップ.MouseEnter
        システムアップ.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub システムアップ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles システムアップ.MouseLeave
        システムアップ.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub システムアップ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles システムアップ.Click
        ' This and the other launch handlers without On Error let a Process.Start failure
        ' propagate out of the event.
        System.Diagnostics.Process.Start("http://www.xyz.example/mail_v2/SskUPKoonyuMail.htm")
    End Sub

    Private Sub ソフト購入_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ソフト購入.MouseEnter
        ソフト購入.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub ソフト購入_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ソフト購入.MouseLeave
        ソフト購入.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub ソフト購入_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ソフト購入.Click
        System.Diagnostics.Process.Start("http://www.xyz.example/mail_v2/SskKoonyuMail.htm")
    End Sub
End Class
