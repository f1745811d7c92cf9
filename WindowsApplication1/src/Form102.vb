''' <summary>
''' 初期化中: runs the initialisation chosen in init_menu (form26 new file) one item per timer
''' tick, using form26's initialisers, then closes. form26 afterwards clears the file record and,
''' when logged in, sends the reset data to the device.
''' </summary>
Public Class Form102

    Dim step_no As Integer

    Private Sub Form102_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        step_no = 0
        Label2.Text = ""
        Me.Cursor = Cursors.WaitCursor
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer stays off while an item runs, so a slow initialiser cannot be re-entered by
        ' another tick; it is turned back on only after step_no advances.
        Timer1.Enabled = False
        Select Case step_no
            Case 0
                ' A zero entry skips the item but step_no still advances, so every run takes eight
                ' ticks, whatever was ticked.
                If init_menu(0) Then
                    Label2.Text = "初期設定"
                    f18.shoki_initial_set()
                End If
            Case 1
                If init_menu(1) Then
                    Label2.Text = "通知先登録"
                    f18.tsuuchisaki_data_initial()
                End If
            Case 2
                If init_menu(2) Then
                    ' Item 2 covers four initialisers, all run within this one tick.
                    Label2.Text = "通知内容（ポケベル・メール・メッセージ）"
                    f18.pokebell_initial_set()
                    f18.mails_initial_set()
                    f18.message_initial_set()
                    f18.pc_file_initial_set()
                End If
            Case 3
                If init_menu(3) Then
                    Label2.Text = "通知結果・履歴"
                    f18.kekka_pc_initial_set()
                    f18.rireki_initial_set()
                End If
            Case 4
                If init_menu(4) Then
                    Label2.Text = "ＰＣ用パスワード"
                    f18.pc_safty_initial_set()
                End If
            Case 5
                If init_menu(5) Then
                    Label2.Text = "システム設定"
                    f18.pc_system_initial_set()
                End If
            Case 6
                If init_menu(6) Then
                    Label2.Text = "ＬＡＮ接続設定"
                    f18.pc_lan_initial_set()
                End If
            ' This is reached when step_no is 7, after all seven items. The timer is not
            ' re-enabled, so no further tick follows the close.
            Case Else
                Me.Cursor = Cursors.Default
                Me.Close()
                Exit Sub
        End Select
        step_no = step_no + 1
        Timer1.Enabled = True
    End Sub
End Class
