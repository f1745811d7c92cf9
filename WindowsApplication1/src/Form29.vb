''' <summary>
''' Password dialog. Each protected function (PC用パスワード設定, Form8) opens it and then reads its
''' security_* flag; Form30.Button3 (PC password screen) needs security_mode = 3. The entered
''' password is compared with the master, system and operator passwords of PCﾊﾟｽﾜｰﾄﾞ
''' (PC2004_00.ars): master gives level 3 (everything), system 2 and operator 1 (the system_* /
''' operate_* permissions). A password that matches none logs out (level 0, every flag False).
''' cancel_rq is 0 after ＯＫ and 1 after キャンセル.
''' </summary>
Public Class Form29

    Private Sub Form29_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cancel_rq = 1
        If security_ON Then
            Label1.Text = "マスターのパスワードを入力してください。"
        End If
        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim level As Integer
        level = pass_level_chk(Trim(TextBox1.Text))
        security_mode = level
        security_item_set(level)
        cancel_rq = 0
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cancel_rq = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills PCﾊﾟｽﾜｰﾄﾞ from PC2004_00.ars, as Form8.pc_pass_koumoku does.
    ''' </summary>
    Private Sub pass_data_load()
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;" & "Data Source = " & _Application_StartupPath & "\PC2004_00.ars"
        PCﾊﾟｽﾜｰﾄﾞDataSet.Clear()
        PCﾊﾟｽﾜｰﾄﾞAdapter1.Fill(PCﾊﾟｽﾜｰﾄﾞDataSet, "PCﾊﾟｽﾜｰﾄﾞ")
    End Sub

    ''' <summary>
    ''' Level of the password pass: 3 master, 2 system, 1 operator, 0 no match. An empty entry and
    ''' an unset (empty) stored password never match.
    ''' </summary>
    Public Function pass_level_chk(ByVal pass As String) As Integer
        Dim level As Integer = 0
        If pass <> "" Then
            pass_data_load()
            With PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0)
                If pass = Trim(.Item("マスターパスワード") & "") Then
                    level = 3
                ElseIf pass = Trim(.Item("システムパスワード") & "") Then
                    level = 2
                ElseIf pass = Trim(.Item("オペレータパスワード") & "") Then
                    level = 1
                End If
            End With
            PCﾊﾟｽﾜｰﾄﾞDataSet.Clear()
            OleDbConnection1.Close()
        End If
        Return level
    End Function

    ''' <summary>
    ''' Sets the security_* flags for a level: 0 clears them all, 3 (master) sets them all, 2 takes
    ''' the system_* columns and 1 the operate_* columns (non-zero = allowed), with the flag and
    ''' column pairs of Form8.pc_pass_koumoku.
    ''' </summary>
    Public Sub security_item_set(ByVal level As Integer)
        Select Case level
            Case 1, 2
                Dim head As String
                If level = 2 Then
                    head = "system_"
                Else
                    head = "operate_"
                End If
                pass_data_load()
                With PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0)
                    security_tsuuchi = (Val(.Item(head & "通知") & "") <> 0)
                    security_message = (Val(.Item(head & "通知内容") & "") <> 0)
                    security_kekka = (Val(.Item(head & "結果") & "") <> 0)
                    security_file = (Val(.Item(head & "ファイル管理") & "") <> 0)
                    security_tdata = (Val(.Item(head & "通知先登録") & "") <> 0)
                    security_settei = (Val(.Item(head & "初期設定") & "") <> 0)
                    security_pc_end = (Val(.Item(head & "終了") & "") <> 0)
                    security_pc_lan = (Val(.Item(head & "LAN接続") & "") <> 0)
                End With
                PCﾊﾟｽﾜｰﾄﾞDataSet.Clear()
                OleDbConnection1.Close()
            Case Else
                Dim allow As Boolean = (level = 3)
                security_tsuuchi = allow
                security_message = allow
                security_kekka = allow
                security_file = allow
                security_tdata = allow
                security_settei = allow
                security_pc_end = allow
                security_pc_lan = allow
        End Select
    End Sub

End Class
