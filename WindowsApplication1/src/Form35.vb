''' <summary>
''' Recipient choice of the per-information notification (MDI child of Form57, opened by Form21
''' after the information is chosen; global f61 for jouhou_hantei_chk). A recipient (通知先 1-10 of
''' information jouhou_step) can be chosen when it has groups and something to send. The choice
''' goes to jouhou2_step(0) / jouhou_2_name_field(0) and the group selection (Form49) follows in
''' the same host; 戻る sets cancel_rq = 1.
''' </summary>
Public Class Form35

    Private ReadOnly zenkaku_no() As String = {"１", "２", "３", "４", "５", "６", "７", "８", "９", "１０"}

    Private Sub Form35_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim btn() As Button = {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9, Button10}
        If f9.情報別名DataSet.Tables("情報別名").Rows.Count = 0 Then
            f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
            f9.情報別名Adapter1.Fill(f9.情報別名DataSet, "情報別名")
        End If
        Label1.Text = "情報 " & jouhou_step & "：" & jouhou_1_name_field
        For n As Integer = 1 To 10
            btn(n - 1).Text = f9.情報別名DataSet.Tables("情報別名").Rows(jouhou_step - 1).Item("通知先" & zenkaku_no(n - 1) & "名") & ""
            btn(n - 1).BackColor = ColorTranslator.FromWin32(jouhou_off_color)
            btn(n - 1).Visible = tsuuchisaki_chk(n)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click
        Dim btn As Button = CType(sender, Button)
        btn.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
        btn.Refresh()
        jouhou2_step(0) = CByte(Val(btn.Tag))
        jouhou_2_name_field(0) = btn.Text
        cancel_rq = 0
        Dim nForm As New Form49
        nForm.MdiParent = Me.MdiParent
        nForm.Show()
        Me.Close()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        cancel_rq = 1
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Number of recipients of information jouhou_step that can be chosen (0 = none). Needs
    ''' 情報別設定 of f9 filled.
    ''' </summary>
    Public Function jouhou_hantei_chk() As Integer
        Dim cnt As Integer = 0
        For n As Integer = 1 To 10
            If tsuuchisaki_chk(n) Then cnt = cnt + 1
        Next
        Return cnt
    End Function

    ''' <summary>
    ''' Recipient n can be chosen when it has groups (Form30.jouhou_tsuuchisaki_group_suu_chk) and its
    ''' setting sends at least one of the identity message, the information message and mail
    ''' (items 4-6 of 通知先n設定).
    ''' </summary>
    Private Function tsuuchisaki_chk(ByVal n As Integer) As Boolean
        Dim s() As String
        If f51.jouhou_tsuuchisaki_group_suu_chk(jouhou_step, n) = 0 Then Return False
        s = CStr(f9.情報別設定DataSet.Tables("情報別設定").Rows(jouhou_step - 1).Item(n) & "").Split(","c)
        If s.Length < 7 Then Return False
        Return Val(s(4)) <> 0 Or Val(s(5)) <> 0 Or Val(s(6)) <> 0
    End Function

End Class
