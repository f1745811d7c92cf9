''' <summary>
''' 初期設定 menu (Form81, from Form30 Button9): opens each setting screen in its host —
''' device settings 回線 (Form59), 通知 (Form60), 着信 (Form58), 共通 (Form108), パスワード
''' (Form61), メール (Form62), テスト発信 (Form63), リモコンＩＤ (Form64); PC settings システム
''' (Form80) and ＬＡＮ接続 (Form45). Form108 and Form45 have no host form of their own and open
''' through host_show. Form30 reloads the settings when this menu closes.
''' </summary>
Public Class Form23

    ''' <summary>
    ''' Shows child modally inside a new borderless MDI host laid out like the host forms
    ''' (Form58-Form64): the child closes it with Me.MdiParent.Close().
    ''' </summary>
    Friend Shared Sub host_show(ByVal child As Form)
        Dim host As New Form
        host.AutoScaleBaseSize = New Size(5, 12)
        host.ClientSize = New Size(1020, 740)
        host.ControlBox = False
        host.FormBorderStyle = FormBorderStyle.None
        host.IsMdiContainer = True
        host.MaximizeBox = False
        host.MinimizeBox = False
        host.ShowInTaskbar = False
        host.StartPosition = FormStartPosition.CenterScreen
        AddHandler host.Load, Sub(sender As Object, e As EventArgs)
                                  child.MdiParent = host
                                  child.Show()
                              End Sub
        host.ShowDialog()
        host.Dispose()
    End Sub

    Private Sub settei_open(ByVal host As Form)
        Me.Enabled = False
        host.ShowDialog()
        host.Dispose()
        Me.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        settei_open(New Form59)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        settei_open(New Form60)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        settei_open(New Form58)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Enabled = False
        host_show(New Form108)
        Me.Enabled = True
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        settei_open(New Form61)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        settei_open(New Form62)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        settei_open(New Form63)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        settei_open(New Form64)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        settei_open(New Form80)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.Enabled = False
        host_show(New Form45)
        Me.Enabled = True
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Me.MdiParent.Close()
    End Sub
End Class
