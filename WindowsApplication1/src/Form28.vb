''' <summary>
''' 通知 menu when no kind is fixed (ＰＣ用設定 通知指定 = 0 "指定しない"), shown in Form66: the
''' operator picks the kind and the screen of that kind opens as the notify menu of Form1 opens
''' it for a fixed kind. cancel_rq = 0 tells Form1 that a notification was started; any other way
''' out leaves cancel_rq = 1, and Form1 then ends the PC operation (10403).
''' </summary>
Public Class Form28

    Private Sub Form28_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cancel_rq = 1
    End Sub

    '　マニュアル（グループ）通知
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dr As DialogResult

        If f51.group_kojin_suu_keisan() = 0 Then
            dr = MessageBox.Show("グループの登録がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If fugouri_ng(14) Then Exit Sub
        tsuuchi_mode = 14
        Dim form2 As New Form24
        form2.ShowDialog()
        form2.Dispose()
        tsuuchi_kakunin()
    End Sub

    '　ワンタッチ通知
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim dr As DialogResult

        If f51.one_touroku_chk() = 0 Then
            dr = MessageBox.Show("ワンタッチの設定がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If fugouri_ng(13) Then Exit Sub
        tsuuchi_mode = 13
        Dim form2 As New Form17
        form2.ShowDialog()
        form2.Dispose()
        tsuuchi_kakunin()
    End Sub

    '　情報別通知
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dr As DialogResult
        Dim i, suu As Integer

        suu = 0
        For i = 1 To 6
            suu = suu + f51.jouhou_group_suu_chk(i)
        Next
        If suu = 0 Then
            dr = MessageBox.Show("情報別通知の設定がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If fugouri_ng(2) Then Exit Sub
        tsuuchi_mode = 2
        Dim form2 As New Form56
        form2.ShowDialog()
        form2.Dispose()
        tsuuchi_kakunin()
    End Sub

    '　タイマー通知
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim dr As DialogResult

        ' While a timer is already waiting the timer screen only shows it, so the checks are
        ' skipped as in Form1.
        If Not timer_kidou Then
            If f51.timer_s_check() = 0 Then
                dr = MessageBox.Show("タイマー通知の設定がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If fugouri_ng(3) Then Exit Sub
        End If
        Dim form3 As New Form128
        form3.ShowDialog()
        form3.Dispose()
        ' A timer only waits on the device, so the PC operation ends afterwards (cancel_rq = 1 makes
        ' Form1 send 10403), as after Form1's own timer screen.
        cancel_rq = 1
        Me.MdiParent.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        cancel_rq = 1
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Runs Form88 for the kind; True when the check failed.
    ''' </summary>
    Private Function fugouri_ng(ByVal mode As Byte) As Boolean
        fugouri_mode = mode
        Dim form As New Form88
        form.ShowDialog()
        form.Dispose()
        Return chekc_result <> 0
    End Function

    ''' <summary>
    ''' After a notification screen: cancel_rq = 0 means it started, and this menu closes with that
    ''' result; otherwise the menu stays for another choice.
    ''' </summary>
    Private Sub tsuuchi_kakunin()
        If cancel_rq = 0 Then
            Me.MdiParent.Close()
        Else
            cancel_rq = 1
        End If
    End Sub
End Class
