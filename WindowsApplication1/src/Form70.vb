''' <summary>
''' 人数制限: asks how many of the tsuuchi_soukensuu members are to be notified (Form27 and
''' Form49 before a start, when the limit is entered per notification). Button1 stores the number
''' in ninzu_kensuu with cancel_rq = 0; Button2 leaves with cancel_rq = 1.
''' </summary>
Public Class Form70

    Private Sub Form70_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cancel_rq = 1
        Label3.Text = tsuuchi_soukensuu & "人"
        ' The number last used is offered again while it still fits the total.
        If ninzu_kensuu > 0 And ninzu_kensuu <= tsuuchi_soukensuu Then
            TextBox1.Text = ninzu_kensuu
        Else
            TextBox1.Text = tsuuchi_soukensuu
        End If
        TextBox1.SelectAll()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ret As DialogResult
        Dim suu As Integer

        suu = CInt(Val(TextBox1.Text))
        If Trim(TextBox1.Text) = "" Or suu < 1 Or suu > tsuuchi_soukensuu Then
            ret = MessageBox.Show("1～" & tsuuchi_soukensuu & "の人数を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox1.Focus()
            Exit Sub
        End If
        ninzu_kensuu = suu
        cancel_rq = 0
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cancel_rq = 1
        Me.Close()
    End Sub

    ' Digits only; Enter moves to the set button.
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = ChrW(13) Then
            Button1.Focus()
            e.Handled = True
        ElseIf (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> ChrW(8) Then
            e.Handled = True
        End If
    End Sub
End Class
