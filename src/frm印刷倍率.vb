''' <summary>
''' Lets the user pick a print scale of 100, 50 or 35 and stores it as text in column index 8 of the
''' first row of fデータ.LV基本. On load, the stored value selects the matching radio button. Each
''' button's CheckedChanged handler puts its number into InsatuBairitu, and btn決定 copies that text
''' back. The remaining handlers only highlight controls under the mouse.
''' </summary>
Public Class frm印刷倍率

    Private Sub frm印刷倍率_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Requires LV基本 to have a first row with at least nine subitems, or this indexing throws.
        ' Setting Checked here raises that button's CheckedChanged, which fills InsatuBairitu.
        If fデータ.LV基本.Items(0).SubItems(8).Text = "100" Then
            RadioButton1.Checked = True
        ElseIf fデータ.LV基本.Items(0).SubItems(8).Text = "50" Then
            RadioButton2.Checked = True
        ElseIf fデータ.LV基本.Items(0).SubItems(8).Text = "35" Then
            RadioButton3.Checked = True
        Else
            RadioButton2.Checked = True
        End If
    End Sub

    Private Sub btn決定_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn決定.MouseEnter
        ' Highlight colour on hover; MouseLeave restores WhiteSmoke.
        btn決定.BackColor = Color.FromArgb(180, 220, 255)
    End Sub
    Private Sub btn決定_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btn決定.MouseLeave
        btn決定.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub btn決定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn決定.Click
        ' The label text is what gets saved, not the radio state directly; choosing RadioButton3,
        ' for example, stores "35".
        fデータ.LV基本.Items(0).SubItems(8).Text = InsatuBairitu.Text
        Me.Close()
    End Sub

    Private Sub btn閉じる_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.MouseEnter
        btn閉じる.BackColor = Color.FromArgb(180, 220, 255)
    End Sub
    Private Sub btn閉じる_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btn閉じる.MouseLeave
        btn閉じる.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click
        ' Closes without writing, so the stored scale stays as it was.
        Me.Close()
    End Sub

    Private Sub RadioButton1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.MouseEnter
        RadioButton1.BackColor = Color.FromArgb(180, 220, 255)
    End Sub
    Private Sub RadioButton1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton1.MouseLeave
        RadioButton1.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Each button maps to one fixed value: 1 gives 100, 2 gives 50, 3 gives 35.
        InsatuBairitu.Text = "100"
    End Sub

    Private Sub RadioButton2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.MouseEnter
        RadioButton2.BackColor = Color.FromArgb(180, 220, 255)
    End Sub
    Private Sub RadioButton2_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton2.MouseLeave
        RadioButton2.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        InsatuBairitu.Text = "50"
    End Sub

    Private Sub RadioButton3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.MouseEnter
        RadioButton3.BackColor = Color.FromArgb(180, 220, 255)
    End Sub
    Private Sub RadioButton3_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton3.MouseLeave
        RadioButton3.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        InsatuBairitu.Text = "35"
    End Sub
End Class
