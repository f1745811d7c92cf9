''' <summary>
''' Small dialog that asks for a whole number and stores it in kojin_kensaku_suu when it lies from 1
''' to group_set_suu. Cancel instead sets cancel_rq to 1. The key handlers block non-digit
''' characters, and Enter moves focus to the OK button.
''' </summary>
Public Class Form83

    ''' <summary>
    ''' Set by KeyDown and read by the KeyPress that follows it for the same key.
    ''' </summary>
    Private nonNumberEntered As Boolean = False

    Public Sub New()
        MyBase.New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()


    End Sub

    Private Sub Form83_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        kojin_kensaku_suu = 1
        cancel_rq = 0
        TextBox1.Text = kojin_kensaku_suu.ToString
        TextBox1.Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Accepts only whole values of at least 1: "2.5" gives Val 2.5 but Int 2, so it is
        ' rejected.
        If Val(Trim(TextBox1.Text)) >= 1 AndAlso Val(Trim(TextBox1.Text)) = Int(Val(Trim(TextBox1.Text))) Then
            ' With group_set_suu = 2, entering "3" shows the warning, and the box is then cleared
            ' for another try.
            If group_set_suu >= Val(Trim(TextBox1.Text)) Then
                kojin_kensaku_suu = Val(Trim(TextBox1.Text))
                Me.Close()
                Exit Sub
            Else
                Dim result As DialogResult = MessageBox.Show("登録数以上の割付はできません。", "注意",
                                                             MessageBoxButtons.OK,
                                                             MessageBoxIcon.Warning)
                If result <> Windows.Forms.DialogResult.OK Then Exit Sub
            End If
        Else
            Dim result As DialogResult = MessageBox.Show("入力値が無効です。", "注意",
                                                             MessageBoxButtons.OK,
                                                             MessageBoxIcon.Warning)
            If result <> Windows.Forms.DialogResult.OK Then Exit Sub
        End If
        ' Reached after either warning is dismissed; the invalid entry is erased and focus is
        ' returned to the box.
        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        cancel_rq = 1
        Me.Close()
    End Sub


    ''' <summary>
    ''' Digit characters always pass. Any other character is suppressed only when the preceding
    ''' KeyDown flagged it, which lets backspace through.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                ' 無効な入力の場合はイベントハンドラに処理済みと伝える
                If Me.nonNumberEntered = True Then e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The flag is reset on every key. Back, Delete and Enter never set it, and Enter additionally
    ''' moves focus to Button1.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        Me.nonNumberEntered = False
        If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Delete Then
            If e.KeyCode = Keys.Enter Then
                Button1.Focus()
            Else
                '数字でないキーが押されたことを記録する
                Me.nonNumberEntered = True
            End If
        End If
    End Sub

End Class
