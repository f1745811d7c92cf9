''' <summary>
''' グループ検索 for Form19. kensaku_rq tells the caller what to search: 0 nothing, 11 the group
''' names that contain kensaku_koumoku, 12 the group name equal to it.
''' </summary>
Public Class Form77

    ''' <summary>
    ''' Resetting kensaku_rq here means closing the window any way other than Button1 reports no
    ''' search; the contains option is the default.
    ''' </summary>
    Private Sub Form77_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        kensaku_rq = 0
        RadioButton1.Checked = True
        TextBox1.Text = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim k As DialogResult

        ' Cleared first so every early exit below leaves no search requested.
        kensaku_rq = 0
        If Trim(TextBox1.Text).Length = 0 Then
            k = MessageBox.Show("グループ名がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox1.Focus()
            Exit Sub
        End If
        ' A non-zero f56.str_check result stops the text before it is handed to the caller.
        If f56.str_check(TextBox1.Text) <> 0 Then
            k = MessageBox.Show("検索できない文字があります。 ( ) ' , などは使用しないでください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox1.Focus()
            Exit Sub
        End If
        ' Worked case: "営業" with RadioButton1 gives 11, a contains search; any other choice gives
        ' 12, an exact match.
        If RadioButton1.Checked Then
            kensaku_rq = 11
        Else
            kensaku_rq = 12
        End If
        kensaku_koumoku = TextBox1.Text
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        kensaku_rq = 0
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Enter (13) moves focus to Button1 instead of being typed; Handled drops the key.
        If e.KeyChar = ChrW(13) Then
            Button1.Focus()
            e.Handled = True
        End If
    End Sub
End Class
