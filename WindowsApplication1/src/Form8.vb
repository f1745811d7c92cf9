Public Class Form8
    Dim b_pass1 As String
    Dim b_pass2 As String

#Region "Enter keyの動作設定（テキスト⇒非テキスト⇒ボタン）"
    Private nonNumberEntered As Boolean = False

#End Region

#Region "ロード時動作"
    Private Sub セキュリティ_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;" & "Data Source = " & _Application_StartupPath & "\PC2004_00.ars"
        PCﾊﾟｽﾜｰﾄﾞAdapter1.Fill(PCﾊﾟｽﾜｰﾄﾞDataSet, "PCﾊﾟｽﾜｰﾄﾞ")
        Password_settei_load()
        ComboBox43.SelectedIndex = 0
        Password_koumoku_load(0)                                ' 権限をマスターに設定し、パスワード項目を読み込む
        CheckBox47.Focus()
    End Sub
#End Region

#Region "パスワード関連動作"
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim pass_level As Integer
        Dim pass_now As String
        Dim pass_2_rs As String
        Dim pass_3_rs As String

        b_pass1 = Trim(TextBox42.Text)                           ' 入力されたパスワードを代入（1回目）
        b_pass2 = Trim(TextBox41.Text)                           ' 　　　　　　〃　        （2回目）

        If b_pass1 = "" Then GoTo FOCUS_SET                     ' パスワードが入っているか確認
        If b_pass1 <> b_pass2 Then GoTo FOCUS_SET               ' 1回目と2回目が一致しているか確認

        If f28.str_check(b_pass1) OrElse f2.moji_str_chk(b_pass1) OrElse f28.str_check(b_pass2) OrElse f2.moji_str_chk(b_pass2) Then
            Dim diret As DialogResult = MessageBox.Show("パスワードの入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If diret = Windows.Forms.DialogResult.OK Then    ' OKが選択されたとき
                GoTo TEXT_CLEAR
            End If
        End If

        pass_level = ComboBox43.SelectedIndex
        pass_now = b_pass2
        Select Case pass_level                                  ' パスワードの変更レベル
            Case 2                                              ' オペレータレベル
                pass_2_rs = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("システムパスワード")
                If pass_now = pass_2_rs Then
                    Dim diret As DialogResult = MessageBox.Show("このパスワードはシステムで使用されています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If diret = Windows.Forms.DialogResult.OK Then
                        TextBox42.Text = ""
                        TextBox41.Text = ""
                        TextBox42.Focus()
                        Return
                    End If

                End If
                pass_3_rs = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("マスターパスワード")
                If pass_now = pass_3_rs Then
                    Dim diret As DialogResult = MessageBox.Show("このパスワードはマスターで使用されています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If diret = Windows.Forms.DialogResult.OK Then
                        TextBox42.Text = ""
                        TextBox41.Text = ""
                        TextBox42.Focus()
                        Return
                    End If

                End If
            Case 1                                              ' システムレベル
                pass_2_rs = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("オペレータパスワード")
                If pass_now = pass_2_rs Then
                    Dim diret As DialogResult = MessageBox.Show("このパスワードはオペレータで使用されています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If diret = Windows.Forms.DialogResult.OK Then
                        TextBox42.Text = ""
                        TextBox41.Text = ""
                        TextBox42.Focus()
                        Return
                    End If

                End If
                pass_3_rs = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("マスターパスワード")
                If pass_now = pass_3_rs Then
                    Dim diret As DialogResult = MessageBox.Show("このパスワードはマスターで使用されています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If diret = Windows.Forms.DialogResult.OK Then
                        TextBox42.Text = ""
                        TextBox41.Text = ""
                        TextBox42.Focus()
                        Return
                    End If

                End If
            Case 0                                              ' マスターレベル
                pass_2_rs = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("オペレータパスワード")
                If pass_now = pass_2_rs Then
                    Dim diret As DialogResult = MessageBox.Show("このパスワードはオペレータで使用されています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If diret = Windows.Forms.DialogResult.OK Then
                        TextBox42.Text = ""
                        TextBox41.Text = ""
                        TextBox42.Focus()
                        Return
                    End If

                End If
                pass_3_rs = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("システムパスワード")
                If pass_now = pass_3_rs Then
                    Dim diret As DialogResult = MessageBox.Show("このパスワードはシステムで使用されています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If diret = Windows.Forms.DialogResult.OK Then
                        TextBox42.Text = ""
                        TextBox41.Text = ""
                        TextBox42.Focus()
                        Return
                    End If

                End If
        End Select
        Password_koumoku_store(pass_level)                      ' パスワードを格納する

        TextBox55.Text = pass_now
        TextBox42.Text = ""
        TextBox41.Text = ""
        GoTo NEXT_FOCUS

FOCUS_SET:
        Dim diret2 As DialogResult = MessageBox.Show("もう一度パスワードを入力してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        If diret2 <> Windows.Forms.DialogResult.OK Then GoTo NEXT_FOCUS

TEXT_CLEAR:
        TextBox42.Text = ""
        TextBox41.Text = ""
        TextBox42.Focus()
        Exit Sub

NEXT_FOCUS:
        Button1.Focus()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim pass_level As Integer
        pass_level = ComboBox43.SelectedIndex
        Password_koumoku_clr(pass_level)
        TextBox42.Text = ""
        TextBox41.Text = ""
        TextBox55.Text = ""
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim mst_pass As String
        Dim new_pass1 As String
        Dim new_pass2 As String
        Dim level_chk As Integer = 0

        If CheckBox47.Checked Then level_chk = 1                 '「印刷」は除く
        If CheckBox46.Checked Then level_chk = 1
        If CheckBox45.Checked Then level_chk = 1
        If CheckBox2.Checked Then level_chk = 1
        If CheckBox36.Checked Then level_chk = 1
        If CheckBox43.Checked Then level_chk = 1
        If CheckBox3.Checked Then level_chk = 1

        If level_chk <> 0 Then                                  ' どれか一つで「チェックON」なら
            mst_pass = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("マスターパスワード")

            mst_pass = Trim(mst_pass)                           ' マスタパスワードの空白を見開く
            If mst_pass <> "" Then
                Password_settei_store()                         ' 設定項目を一時格納する
                If CheckBox47.Checked = False Then
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知") = 0
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知") = 0
                End If
                If CheckBox46.Checked = False Then
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知内容") = 0
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知内容") = 0
                End If
                If CheckBox45.Checked = False Then
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_結果") = 0
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_結果") = 0
                End If
                If CheckBox2.Checked = False Then
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_ファイル管理") = 0
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_ファイル管理") = 0
                End If
                If CheckBox36.Checked = False Then
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知先登録") = 0
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知先登録") = 0
                End If
                If CheckBox43.Checked = False Then
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_初期設定") = 0
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_初期設定") = 0
                End If
                If CheckBox3.Checked = False Then
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_終了") = 0
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_終了") = 0
                End If
                If CheckBox19.Checked = False Then                  'LAN接続
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_LAN接続") = 0
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_LAN接続") = 0
                End If

                If ComboBox43.Text <> "" Then                   ' 権限コンボボックス更新
                    new_pass1 = Trim(TextBox42.Text)            ' 新しいパスワードを登録
                    new_pass2 = Trim(TextBox41.Text)

                    If new_pass1 <> "" And new_pass2 <> "" Then
                        Button4_Click(Button4, e)               ' 設定ボタンと同じ確認を行いパスワードを格納する
                        If TextBox55.Text <> new_pass2 OrElse b_pass1 <> b_pass2 Then Exit Sub

                    ElseIf new_pass1 <> "" And new_pass2 = "" Or new_pass1 = "" And new_pass2 <> "" Then
                        Dim diret1 As DialogResult = MessageBox.Show("パスワードを入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        If diret1 = Windows.Forms.DialogResult.OK Then
                            TextBox42.Focus()
                            Exit Sub                            ' 確認「OK」終了
                        End If
                    End If
                End If

                Dim diret As DialogResult = MessageBox.Show("パスワード設定を変更する場合はマスターのパスワードが必要になります。　マスターのパスワード ： " & mst_pass, "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                If diret <> Windows.Forms.DialogResult.OK Then Exit Sub
            Else
                Dim diret As DialogResult = MessageBox.Show("マスターのパスワードを設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                If diret = Windows.Forms.DialogResult.OK Then   ' マスターパスワード無しダイアログ表示
                    TextBox42.Focus()
                    Exit Sub
                End If
                Exit Sub
            End If
        End If

        Password_settei_store()                                 ' 設定項目を一時格納する
        mst_pass = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("マスターパスワード")
        mst_pass = Trim(mst_pass)
        PCﾊﾟｽﾜｰﾄﾞAdapter1.Update(PCﾊﾟｽﾜｰﾄﾞDataSet, "PCﾊﾟｽﾜｰﾄﾞ")
        form1_dsp.pass_set_int()
        Me.MdiParent.Close()
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As System.EventArgs) Handles Button2.Click
        Me.MdiParent.Close()
    End Sub

    Private Sub ComboBox43_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox43.SelectedIndexChanged
        Dim pass_level As Integer

        pass_level = ComboBox43.SelectedIndex
        Password_koumoku_load(pass_level)
    End Sub

    Public Sub Password_settei_load()                           ' 操作権限選択（保存されたデータを読み込む）
        Dim val As Integer
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知")
        If val <> 0 Then
            CheckBox5.Checked = True
        Else
            CheckBox5.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知内容")
        If val <> 0 Then
            CheckBox8.Checked = True
        Else
            CheckBox8.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_結果")
        If val <> 0 Then
            CheckBox6.Checked = True
        Else
            CheckBox6.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_ファイル管理")
        If val <> 0 Then
            CheckBox4.Checked = True
        Else
            CheckBox4.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知先登録")
        If val <> 0 Then
            CheckBox9.Checked = True
        Else
            CheckBox9.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_初期設定")
        If val <> 0 Then
            CheckBox7.Checked = True
        Else
            CheckBox7.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_終了")
        If val <> 0 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_LAN接続")
        If val <> 0 Then
            CheckBox18.Checked = True
        Else
            CheckBox18.Checked = False
        End If

        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知")
        If val <> 0 Then
            CheckBox12.Checked = True
        Else
            CheckBox12.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知内容")
        If val <> 0 Then
            CheckBox15.Checked = True
        Else
            CheckBox15.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_結果")
        If val <> 0 Then
            CheckBox13.Checked = True
        Else
            CheckBox13.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_ファイル管理")
        If val <> 0 Then
            CheckBox11.Checked = True
        Else
            CheckBox11.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知先登録")
        If val <> 0 Then
            CheckBox16.Checked = True
        Else
            CheckBox16.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_初期設定")
        If val <> 0 Then
            CheckBox14.Checked = True
        Else
            CheckBox14.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_終了")
        If val <> 0 Then
            CheckBox10.Checked = True
        Else
            CheckBox10.Checked = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_LAN接続")
        If val <> 0 Then
            CheckBox17.Checked = True
        Else
            CheckBox17.Checked = False
        End If

        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知")              'チェックボックス
        If val <> 0 Then
            CheckBox47.Checked = True                           '　CheckBoxをONにする
        Else
            CheckBox47.Checked = False                          '　CheckBoxをOFFにする
            CheckBox5.Checked = False
            CheckBox12.Checked = False
            CheckBox5.Enabled = False
            CheckBox12.Enabled = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知内容")        'チェックボックス
        If val <> 0 Then
            CheckBox46.Checked = True                           '　CheckBoxをONにする
        Else
            CheckBox46.Checked = False                          '　CheckBoxをOFFにする
            CheckBox8.Checked = False
            CheckBox15.Checked = False
            CheckBox8.Enabled = False
            CheckBox15.Enabled = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("結果")           'チェックボックス
        If val <> 0 Then
            CheckBox45.Checked = True                           '　CheckBoxをONにする
        Else
            CheckBox45.Checked = False                          '　CheckBoxをOFFにする
            CheckBox6.Checked = False
            CheckBox13.Checked = False
            CheckBox6.Enabled = False
            CheckBox13.Enabled = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("ファイル管理")      'チェックボックス
        If val <> 0 Then
            CheckBox2.Checked = True                            '　CheckBoxをONにする
        Else
            CheckBox2.Checked = False                           '　CheckBoxをOFFにする
            CheckBox4.Checked = False
            CheckBox11.Checked = False
            CheckBox4.Enabled = False
            CheckBox11.Enabled = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知先登録")        'チェックボックス
        If val <> 0 Then
            CheckBox36.Checked = True                           '　CheckBoxをONにする
        Else
            CheckBox36.Checked = False                          '　CheckBoxをOFFにする
            CheckBox9.Checked = False
            CheckBox16.Checked = False
            CheckBox9.Enabled = False
            CheckBox16.Enabled = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("初期設定")        'チェックボックス
        If val <> 0 Then
            CheckBox43.Checked = True                           '　CheckBoxをONにする
        Else
            CheckBox43.Checked = False                          '　CheckBoxをOFFにする
            CheckBox7.Checked = False
            CheckBox14.Checked = False
            CheckBox7.Enabled = False
            CheckBox14.Enabled = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("終了")      'チェックボックス
        If val <> 0 Then
            CheckBox3.Checked = True                            '　CheckBoxをONにする
        Else
            CheckBox3.Checked = False                           '　CheckBoxをOFFにする
            CheckBox1.Checked = False
            CheckBox10.Checked = False
            CheckBox1.Enabled = False
            CheckBox10.Enabled = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("LAN接続")      'チェックボックス
        If val <> 0 Then
            CheckBox19.Checked = True                            '　CheckBoxをONにする
        Else
            CheckBox19.Checked = False                           '　CheckBoxをOFFにする
            CheckBox18.Checked = False
            CheckBox17.Checked = False
            CheckBox18.Enabled = False
            CheckBox17.Enabled = False
        End If
    End Sub

    Public Sub Password_settei_store()                          ' 操作権限選択（保存する為の準備）
        If CheckBox47.Checked Then                          '　通知許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知") = 0
        End If
        If CheckBox46.Checked Then                          '　内容許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知内容") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知内容") = 0
        End If
        If CheckBox45.Checked Then                          '　結果許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("結果") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("結果") = 0
        End If
        If CheckBox2.Checked Then                           '　ファイル管理許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("ファイル管理") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("ファイル管理") = 0
        End If
        If CheckBox36.Checked Then                          '　通知先許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知先登録") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知先登録") = 0
        End If
        If CheckBox43.Checked Then                          '　初期設定許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("初期設定") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("初期設定") = 0
        End If
        If CheckBox3.Checked Then                           '　終了許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("終了") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("終了") = 0
        End If
        If CheckBox19.Checked Then                           '　LAN接続許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("LAN接続") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("LAN接続") = 0
        End If

        If CheckBox5.Checked Then                           'システム　通知許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知") = 0
        End If
        If CheckBox8.Checked Then                           'システム　内容許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知内容") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知内容") = 0
        End If
        If CheckBox6.Checked Then                           'システム　結果許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_結果") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_結果") = 0
        End If
        If CheckBox4.Checked Then                           'システム　ファイル管理許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_ファイル管理") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_ファイル管理") = 0
        End If
        If CheckBox9.Checked Then                           'システム　通知許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知先登録") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知先登録") = 0
        End If
        If CheckBox7.Checked Then                           'システム　初期設定許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_初期設定") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_初期設定") = 0
        End If
        If CheckBox1.Checked Then                           'システム　終了許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_終了") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_終了") = 0
        End If
        If CheckBox18.Checked Then                           'システム　LAN接続許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_LAN接続") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_LAN接続") = 0
        End If

        If CheckBox12.Checked Then                          'オペレータ　通知許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知") = 0
        End If
        If CheckBox15.Checked Then                          'オペレータ　内容許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知内容") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知内容") = 0
        End If
        If CheckBox13.Checked Then                          'オペレータ　結果許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_結果") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_結果") = 0
        End If
        If CheckBox11.Checked Then                          'オペレータ　ファイル管理許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_ファイル管理") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_ファイル管理") = 0
        End If
        If CheckBox16.Checked Then                          'オペレータ　通知許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知先登録") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知先登録") = 0
        End If
        If CheckBox14.Checked Then                          'オペレータ　初期設定許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_初期設定") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_初期設定") = 0
        End If
        If CheckBox10.Checked Then                          'オペレータ　終了許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_終了") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_終了") = 0
        End If
        If CheckBox17.Checked Then                          'オペレータ　LAN接続許可
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_LAN接続") = 1
        Else
            PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_LAN接続") = 0
        End If
    End Sub

    Public Sub Password_koumoku_load(level As Integer)          ' パスワード項目読み込み
        Select Case level
            Case 2
                TextBox55.Text = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("オペレータパスワード") & ""
            Case 1
                TextBox55.Text = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("システムパスワード") & ""
            Case 0
                TextBox55.Text = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("マスターパスワード") & ""
        End Select
        TextBox42.Text = ""
        TextBox41.Text = ""
    End Sub

    Public Sub Password_koumoku_store(level As Integer)        ' パスワード項目保存
        Dim new_pass As String

        new_pass = b_pass2

        Select Case level
            Case 2
                If new_pass <> "" Then
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("オペレータパスワード") = new_pass
                End If
            Case 1
                If new_pass <> "" Then
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("システムパスワード") = new_pass
                End If
            Case 0
                If new_pass <> "" Then
                    PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("マスターパスワード") = new_pass
                End If
        End Select
    End Sub

    Public Function pc_pass_koumoku() As Integer                ' パスワード項目読み込み
        Dim ON_cnt As Integer = 0

        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;" & "Data Source = " & _Application_StartupPath & "\PC2004_00.ars"
        PCﾊﾟｽﾜｰﾄﾞAdapter1.Fill(PCﾊﾟｽﾜｰﾄﾞDataSet, "PCﾊﾟｽﾜｰﾄﾞ")

        Dim val As Integer
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知")              'チェックボックス
        If val <> 0 Then                                        '１以上（クラスON)なら				
            ON_cnt += 1                                         '　ONチェックボックスの数を＋１する
            pc_tsuuchi_sel = True
        Else
            pc_tsuuchi_sel = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知内容")        'チェックボックス
        If val <> 0 Then                                    '１以上（クラスON)なら				
            ON_cnt += 1                                     '　ONチェックボックスの数を＋１する
            pc_message_sel = True
        Else
            pc_message_sel = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("結果")           'チェックボックス
        If val <> 0 Then                                    '１以上（クラスON)なら				
            ON_cnt += 1                                     '　ONチェックボックスの数を＋１する
            pc_kekka_sel = True
        Else
            pc_kekka_sel = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("ファイル管理")      'チェックボックス
        If val <> 0 Then                                    '１以上（クラスON)なら				
            ON_cnt += 1                                     '　ONチェックボックスの数を＋１する
            pc_file_sel = True
        Else
            pc_file_sel = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知先登録")        'チェックボックス
        If val <> 0 Then                                    '１以上（クラスON)なら				
            ON_cnt += 1                                     '　ONチェックボックスの数を＋１する
            pc_tdata_sel = True
        Else
            pc_tdata_sel = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("初期設定")        'チェックボックス
        If val <> 0 Then                                    '１以上（クラスON)なら				
            ON_cnt += 1                                     '　ONチェックボックスの数を＋１する
            pc_settei_sel = True
        Else
            pc_settei_sel = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("終了")        'チェックボックス
        If val <> 0 Then                                    '１以上（クラスON)なら				
            ON_cnt += 1                                     '　ONチェックボックスの数を＋１する
            pc_pc_end_sel = True
        Else
            pc_pc_end_sel = False
        End If
        val = PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("LAN接続")        'チェックボックス
        If val <> 0 Then                                    '１以上（クラスON)なら				
            ON_cnt += 1                                     '　ONチェックボックスの数を＋１する
            pc_pc_lan_sel = True
        Else
            pc_pc_lan_sel = False
        End If

        PCﾊﾟｽﾜｰﾄﾞDataSet.Clear()
        pc_pass_koumoku = ON_cnt
    End Function

    Public Sub Password_koumoku_clr(level As Integer)          ' パスワード項目クリア
        Select Case level
            Case 2
                PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("オペレータパスワード") = ""
            Case 1
                PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("システムパスワード") = ""
            Case 0
                PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("マスターパスワード") = ""
        End Select
    End Sub
#End Region

#Region "Enter keyの動作設定（テキスト⇒非テキスト⇒ボタン）"

    Private Sub CheckBox47_Click(sender As Object, e As System.EventArgs) Handles CheckBox3.Click, CheckBox2.Click, CheckBox47.Click, CheckBox45.Click, CheckBox43.Click, CheckBox46.Click, CheckBox36.Click, CheckBox19.Click
        Dim btn As CheckBox = CType(sender, CheckBox)
        'コントロール名によって処理を分岐する
        Select Case btn.Name
            Case "CheckBox47"
                If btn.Checked = True Then
                    CheckBox5.Enabled = True
                    CheckBox12.Enabled = True
                Else
                    CheckBox5.Enabled = False
                    CheckBox5.Checked = False
                    CheckBox12.Enabled = False
                    CheckBox12.Checked = False
                End If
            Case "CheckBox46"
                If btn.Checked = True Then
                    CheckBox8.Enabled = True
                    CheckBox15.Enabled = True
                Else
                    CheckBox8.Enabled = False
                    CheckBox8.Checked = False
                    CheckBox15.Enabled = False
                    CheckBox15.Checked = False
                End If
            Case "CheckBox45"
                If btn.Checked = True Then
                    CheckBox6.Enabled = True
                    CheckBox13.Enabled = True
                Else
                    CheckBox6.Enabled = False
                    CheckBox6.Checked = False
                    CheckBox13.Enabled = False
                    CheckBox13.Checked = False
                End If
            Case "CheckBox2"
                If btn.Checked = True Then
                    CheckBox4.Enabled = True
                    CheckBox11.Enabled = True
                Else
                    CheckBox4.Enabled = False
                    CheckBox4.Checked = False
                    CheckBox11.Enabled = False
                    CheckBox11.Checked = False
                End If
            Case "CheckBox36"
                If btn.Checked = True Then
                    CheckBox9.Enabled = True
                    CheckBox16.Enabled = True
                Else
                    CheckBox9.Enabled = False
                    CheckBox9.Checked = False
                    CheckBox16.Enabled = False
                    CheckBox16.Checked = False
                End If
            Case "CheckBox43"
                If btn.Checked = True Then
                    CheckBox7.Enabled = True
                    CheckBox14.Enabled = True
                Else
                    CheckBox7.Enabled = False
                    CheckBox7.Checked = False
                    CheckBox14.Enabled = False
                    CheckBox14.Checked = False
                End If
            Case "CheckBox3"
                If btn.Checked = True Then
                    CheckBox1.Enabled = True
                    CheckBox10.Enabled = True
                Else
                    CheckBox1.Enabled = False
                    CheckBox1.Checked = False
                    CheckBox10.Enabled = False
                    CheckBox10.Checked = False
                End If
            Case "CheckBox19"
                If btn.Checked = True Then
                    CheckBox18.Enabled = True
                    CheckBox17.Enabled = True
                Else
                    CheckBox18.Enabled = False
                    CheckBox18.Checked = False
                    CheckBox17.Enabled = False
                    CheckBox17.Checked = False
                End If
        End Select
    End Sub

    Private Sub CheckBox47_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox47.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox47_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox47.KeyDown
        Me.nonNumberEntered = False

        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                If CheckBox47.Checked = True Then
                    CheckBox5.Focus()
                Else
                    CheckBox45.Focus()
                End If

            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub

    Private Sub CheckBox45_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox45.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox45_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox45.KeyDown
        Me.nonNumberEntered = False

        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                If CheckBox45.Checked = True Then
                    CheckBox6.Focus()
                Else
                    CheckBox43.Focus()
                End If
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub

    Private Sub CheckBox43_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox43.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox43_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox43.KeyDown
        Me.nonNumberEntered = False

        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                If CheckBox43.Checked = True Then
                    CheckBox7.Focus()
                Else
                    CheckBox36.Focus()
                End If
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox36_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox36.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox36_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox36.KeyDown
        Me.nonNumberEntered = False

        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                If CheckBox36.Checked = True Then
                    CheckBox9.Focus()
                Else
                    CheckBox46.Focus()
                End If
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox46_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox46.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox46_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox46.KeyDown
        Me.nonNumberEntered = False

        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                If CheckBox46.Checked = True Then
                    CheckBox8.Focus()
                Else
                    CheckBox2.Focus()
                End If
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox2.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox2.KeyDown
        Me.nonNumberEntered = False

        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                If CheckBox2.Checked = True Then
                    CheckBox4.Focus()
                Else
                    CheckBox3.Focus()
                End If
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox3.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox3.KeyDown
        Me.nonNumberEntered = False

        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                If CheckBox3.Checked = True Then
                    CheckBox1.Focus()
                Else
                    ComboBox43.Focus()
                End If
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox5.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox5.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                CheckBox12.Focus()

            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub

    Private Sub CheckBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox6.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox6.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                CheckBox13.Focus()
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub

    Private Sub CheckBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox7.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox7.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                CheckBox14.Focus()
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub

    Private Sub CheckBox9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox9.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox9.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                CheckBox16.Focus()
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub

    Private Sub CheckBox8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox8.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox8.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                CheckBox15.Focus()
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox4.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox4.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                CheckBox11.Focus()
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox1.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox1.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                CheckBox10.Focus()
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox12.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox12.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                CheckBox45.Focus()
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox13.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox13_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox13.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                CheckBox43.Focus()
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox14.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox14_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox14.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                CheckBox36.Focus()
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox16_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox16.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox16_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox16.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                CheckBox46.Focus()
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox15_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox15.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox15_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox15.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                CheckBox2.Focus()
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox11.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox11.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                CheckBox3.Focus()
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub CheckBox10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox10.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub CheckBox10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox10.KeyDown
        Me.nonNumberEntered = False
        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                ComboBox43.Focus()
            Case Else
                Me.nonNumberEntered = True
        End Select
    End Sub
    Private Sub ComboBox43_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox43.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub ComboBox43_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox43.KeyDown
        Me.nonNumberEntered = False

        Select Case e.KeyCode
            Case 13
                'Enterキーが押されたとき
                TextBox42.Focus()
            Case Else
                '押されたキーが数字でなかった時は、Trueにする
                Me.nonNumberEntered = True
        End Select
    End Sub

    Private Sub TextBox42_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox42.KeyPress
        Select Case e.KeyChar
            Case Chr(39)
                e.Handled = True
            Case Chr(44)
                e.Handled = True
            Case Chr(34)
                e.Handled = True
            Case Else
                If Me.nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub

    Private Sub TextBox42_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown
        Me.nonNumberEntered = False

        If e.KeyCode <> 8 And e.KeyCode <> 46 Then
            Select Case e.KeyCode
                Case 13
                    'Enterキーが押されたとき
                    Button4.Focus()
            End Select
        End If
    End Sub

    Private Sub TextBox41_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox41.KeyPress
        Select Case e.KeyChar
            Case Chr(39)
                e.Handled = True
            Case Chr(44)
                e.Handled = True
            Case Chr(34)
                e.Handled = True
            Case Else
                If Me.nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub

    Private Sub TextBox41_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox41.KeyDown
        Me.nonNumberEntered = False
        If e.KeyCode <> 8 And e.KeyCode <> 46 Then
            Select Case e.KeyCode
                Case 13
                    'Enterキーが押されたとき
                    Button4.Focus()
            End Select
        End If
    End Sub
    Private Sub Button4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Button4.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub Button4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Button4.KeyDown
        Me.nonNumberEntered = False
        If e.KeyCode <> 8 And e.KeyCode <> 46 Then
            Select Case e.KeyCode
                Case 13
                    'Enterキーが押されたとき
                    Button1.Focus()
                Case Else
                    '押されたキーが数字でなかった時は、Trueにする
                    Me.nonNumberEntered = True
            End Select
        End If
    End Sub
    Private Sub TextBox55_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox55.KeyDown
        Me.nonNumberEntered = True
    End Sub

    Private Sub TextBox55_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox55.KeyPress
        If Me.nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub TextBox41_TextChanged(sender As Object, e As EventArgs) Handles TextBox42.TextChanged, TextBox41.TextChanged
        Dim txt As TextBox = CType(sender, TextBox)
        f2.moji_chk(txt)
    End Sub

#End Region

#Region "ヘルプ機能と印刷機能"
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Call f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")
    End Sub


    Private Sub Button11_Click(sender As Object, e As System.EventArgs) Handles Button11.Click
        print_mode = 2
        print_select_mode = 3
        Dim f As New Form52
        f.ShowDialog()
        f.Dispose()
    End Sub

#End Region

End Class
