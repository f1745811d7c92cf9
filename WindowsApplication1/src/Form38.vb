' A settings window for notification options, kept in row 0 of one Jet database table. On load it
' fills its own data set plus those held by f6, f16 and f17, and tsuchi1_load copies the row's
' columns into the controls and builds three selection lists. Button7 checks the identity and
' one-touch choices, calls tsuchi1_store, writes the table back, recounts per-group stop figures
' in kojin_teisi_chk, then clears the data sets and closes the MDI parent. Button2 does the same
' cleanup without writing anything, and the checkbox Click handlers enable or disable the controls
' that depend on each box.
Imports System.Text
Imports System.IO.Ports
Imports JpnKanaConvHelper

Partial Public Class Form38
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only in tsuchi1_load, where they name the folder and the two text files read to label
    ''' the identity-message list.
    ''' </summary>
    Dim message_folder As String
    Dim message_time As String
    Dim message_file As String

    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox176 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The connection and adapter fill Tsuchi1_DataSet's table "通知設定(1)". Every read and check in
    ''' this form uses only Rows(0) of that table.
    ''' </summary>
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents 通知１Adapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Tsuchi1_DataSet As DataSet3
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' All four data sets must be filled before tsuchi1_load runs. It reads f6's "着信設定" row 0 and
    ''' rows 0 to 99 of f16's "ポケベル" and f17's "メール" tables, so a missing fill or a shorter table
    ''' makes it fail.
    ''' </summary>
    Private Sub Form38_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each database is a Jet 4.0 file in the application's startup folder, and the connection
        ' string is rebuilt on every load.
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        Me.通知１Adapter1.Fill(Me.Tsuchi1_DataSet, "通知設定(1)")

        f6.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f6.着信Adapter1.Fill(f6.Chakusin_DataSet, "着信設定")

        f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
        f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")

        f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
        f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")

        Call tsuchi1_load()

    End Sub

    ''' <summary>
    ''' Saves only after every check passes. Any check that exits the method leaves the database,
    ''' settei_henkou and the window as they were.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim str, str9, strdate As String

        Dim mess, op As Integer

        ' With the identity message on (CheckBox13) and CheckBox20 checked, the ID must be
        ' non-empty and f2.mojisuu_only_str_chk must return 0 for it. Otherwise the user is
        ' warned, focus returns to TextBox1 and nothing is saved.
        If CheckBox13.Checked = True Then
            If CheckBox20.Checked = True Then
                If TextBox1.Text = "" Then
                    mess = MessageBox.Show("ＩＤ番号を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If mess = DialogResult.OK Then
                        TextBox1.Focus()
                        Exit Sub
                    End If
                Else
                    If (f2.mojisuu_only_str_chk(TextBox1.Text) <> 0) Then
                        mess = MessageBox.Show("ＩＤ番号の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        If mess = DialogResult.OK Then
                            TextBox1.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Else
            ' With the identity message off, a checked CheckBox20 and an empty ID are not
            ' rejected. The box is simply unchecked before saving.
            If CheckBox20.Checked = True Then
                If TextBox1.Text = "" Then
                    CheckBox20.Checked = False
                End If
            End If
        End If

        ' ComboBox25 shows the stored value minus one, so index 0 means stored value 1. Row 0
        ' still holds the value loaded at open, because tsuchi1_store runs later. For example, a
        ' stored 2 appears as index 1, and choosing index 0 reaches the prompt when
        ' f51.timer_tsu_taishou_chk is nonzero. Yes clears all timers through f51; No refocuses
        ' and aborts.
        If ComboBox25.SelectedIndex = 0 Then
            If (Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　ワンタッチ") = 2) Then
                If (f51.timer_tsu_taishou_chk <> 0) Then
                    Dim com As DialogResult
                    com = MessageBox.Show("タイマー登録に追加式では不合理なワンタッチ割付されています。消去してもよろしいですか？", "注意", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                    Select Case com
                        Case DialogResult.Yes
                            Call f51.timer_all_clear()
                        Case DialogResult.No
                            ComboBox25.Focus()
                            Exit Sub
                    End Select
                End If
            End If
        End If
        ' Set to 1 only after all checks have passed.
        settei_henkou = 1


        ' app_koumoku_sel_rq(2) is set only when both lan_mode and lan_log are nonzero.
        If (lan_mode <> 0) Then
            If (lan_log <> 0) Then
                app_koumoku_sel_rq(2) = 1
            End If
        End If

        ' The three buttons stay disabled from the store through the group recount, and are
        ' re-enabled just before the cleanup.
        Button7.Enabled = False
        Button10.Enabled = False
        Button2.Enabled = False

        ' Called before Update, so whatever it writes into row 0 goes out in this same update.
        Call tsuchi1_store()
        通知１Adapter1.Update(Tsuchi1_DataSet, "通知設定(1)")

        ' Runs only after the notification table has been written. It works on other databases and
        ' branches on the globals teisi_set_menu and teisi_naiyou_menu.
        Call kojin_teisi_chk()

        Button7.Enabled = True
        Button10.Enabled = True
        Button2.Enabled = True
        ' The same cleanup as Button2_Click. It then closes the MDI parent form, not only this
        ' child window.
        Tsuchi1_DataSet.Clear()
        OleDbConnection1.Close()

        f6.Chakusin_DataSet.Clear()
        f6.OleDbConnection1.Close()

        f16.ポケベル内容_DataSet.Clear()
        f16.OleDbConnection1.Close()

        Me.MdiParent.Close()

    End Sub

    Sub kojin_teisi_chk()
        Dim kojinHIT As DataRow()
        Dim i, k, n As Integer
        Dim honin, ki, gr_suu, tei_suu, gen_suu As Integer
        Dim boko_moji, boko_mode As String


        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")


        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")

        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

        ' With teisi_set_menu at 0, stops are ignored. Each group with a nonzero stop count has it
        ' reset to 0, and its RQ limit is raised back to the full member count 個人情報数.
        If teisi_set_menu = 0 Then
            For Each dataRow As DataRow In f27.グループ内容DataSet.グループ設定.Select("個人停止数 <> 0", "グループ番号 ASC")
                k = CInt(dataRow("グループ番号"))
                ' Select picks which groups to touch, but the write goes through Rows(k - 1). So
                ' group number k must sit at position k - 1, or a different row is changed.
                f27.グループ内容DataSet.グループ設定.Rows(k - 1)("個人停止数") = 0
                gr_suu = f27.グループ内容DataSet.グループ設定.Rows(k - 1)("個人情報数")
                f27.グループ内容DataSet.グループ設定.Rows(k - 1)("人数制限　RQ") = gr_suu
            Next
        Else
            ' In this branch a member counts as stopped when its person record's 個人別停止 is nonzero.
            ' The branch below instead reads field 6 of the member's 個人設定 string.
            If teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then
                For Each dataRow As DataRow In f27.グループ内容DataSet.グループ設定.Select("個人情報数 <> 0", "グループ番号 ASC")
                    k = CInt(dataRow("グループ番号"))
                    ' kojinHIT holds this group's membership rows that have a nonzero 個人情報. The
                    ' group number is written as a quoted literal inside the filter expression.
                    kojinHIT = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 ='" & k & "' And 個人情報 <> 0")

                    ' i walks kojinHIT and n counts stopped members. An empty kojinHIT exits at
                    ' once and leaves n at 0.
                    i = 0 : n = 0
                    Do
                        If i >= kojinHIT.Length Then
                            Exit Do
                        Else
                            ki = kojinHIT(i).Item("個人情報")
                            ' ki is the member's 1-based person number, so person ki is read from
                            ' row ki - 1 of the 個人情報 table.
                            honin = f2.個人情報DataSet.Tables("個人情報").Rows(ki - 1).Item("個人別停止")
                            If honin <> 0 Then
                                n = n + 1
                            End If
                            i = i + 1
                        End If
                    Loop
                    f27.グループ内容DataSet.グループ設定.Rows(k - 1)("個人停止数") = n
                    gr_suu = f27.グループ内容DataSet.グループ設定.Rows(k - 1)("個人情報数")
                    tei_suu = f27.グループ内容DataSet.グループ設定.Rows(k - 1)("人数制限　RQ")
                    ' RQ is lowered to the number of active members when it exceeds that number or
                    ' is 0. For example, with 10 members and n = 3 there are 7 active: RQ 8
                    ' becomes 7, RQ 5 stays 5, and RQ 0 becomes 7.
                    If (tei_suu > gr_suu - n) Or tei_suu = 0 Then
                        f27.グループ内容DataSet.グループ設定.Rows(k - 1)("人数制限　RQ") = gr_suu - n
                    End If
                Next
            Else
                ' Reached when teisi_set_menu and teisi_naiyou_menu are both nonzero. Apart from
                ' the test for a stopped member, it matches the branch above.
                For Each dataRow As DataRow In f27.グループ内容DataSet.グループ設定.Select("個人情報数 <> 0", "グループ番号 ASC")
                    k = CInt(dataRow("グループ番号"))
                    kojinHIT = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 ='" & k & "' And 個人情報 <> 0")

                    i = 0 : n = 0
                    Do
                        If i >= kojinHIT.Length Then
                            Exit Do
                        Else
                            ' 個人設定 is a comma-separated string with at least seven fields. Field
                            ' index 6 is compared numerically with 0, so it must hold a number.
                            boko_moji = CStr(kojinHIT(i).Item("個人設定"))
                            boko_mode = boko_moji.Split(",")(6)
                            If boko_mode <> 0 Then
                                n = n + 1
                            End If
                            i = i + 1
                        End If
                    Loop
                    f27.グループ内容DataSet.グループ設定.Rows(k - 1)("個人停止数") = n
                    gr_suu = f27.グループ内容DataSet.グループ設定.Rows(k - 1)("個人情報数")
                    tei_suu = f27.グループ内容DataSet.グループ設定.Rows(k - 1)("人数制限　RQ")
                    ' The same clamp as above. For example, with 4 members and 1 stopped, RQ 0 or
                    ' RQ 4 becomes 3.
                    If (tei_suu > gr_suu - n) Or tei_suu = 0 Then
                        f27.グループ内容DataSet.グループ設定.Rows(k - 1)("人数制限　RQ") = gr_suu - n
                    End If
                Next
            End If
        End If

        ' An error while writing the group table is caught and shown, and Button7_Click still
        ' goes on to close the window.
        Try
            f27.グループ情報内容Adapter1.Update(f27.グループ内容DataSet, "グループ設定")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' Only the person and person-group data sets are emptied here. f27's group data set stays
        ' filled after the update.
        f45.個人_グループDataSet.Clear()
        f2.個人情報DataSet.Clear()

    End Sub


    ''' <summary>
    ''' Closes without saving. Control changes never reach the data set, because tsuchi1_store and
    ''' Update are not called.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Tsuchi1_DataSet.Clear()
        OleDbConnection1.Close()

        f6.Chakusin_DataSet.Clear()
        f6.OleDbConnection1.Close()

        f16.ポケベル内容_DataSet.Clear()
        f16.OleDbConnection1.Close()

        Me.MdiParent.Close()

    End Sub

    ''' <summary>
    ''' Copies row 0 into the controls. Counts and 1-based choices use SelectedIndex = value - 1;
    ''' for example, a stored send count of 3 selects index 2. Pause times and other 0-based values
    ''' are used directly, and 0 or nonzero flags set checkboxes and radio buttons.
    ''' </summary>
    Sub tsuchi1_load()
        Dim str, str9, honnin_flg As String
        Dim i, k, n_honnin, w_honnin As Integer
        Dim or_num As New Decimal
        Dim num As Integer

        ' A stored 0 here gives index -1, which leaves the combo box with no selection.
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　本人確認メッセージ送出回数")
        ComboBox18.SelectedIndex = num - 1

        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　本人確認メッセージポーズ時間")
        ComboBox19.SelectedIndex = num

        TextBox1.Text = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("不特定ＩＤ番号")

        ' CheckBox20 is set before the block below, because that block enables TextBox1 according
        ' to CheckBox20.Checked.
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ＩＤ種別")
        If num = 0 Then
            CheckBox20.Checked = False
        Else
            CheckBox20.Checked = True
        End If
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ＩＤ未確認後の情報メッセージ送出")
        If num = 0 Then
            CheckBox21.Checked = False
        Else
            CheckBox21.Checked = True
        End If
        ' With the identity message off, ComboBox5's state follows f6's incoming-call settings. If
        ' 着信設定 is nonzero, the label switches to the incoming-call wording and ComboBox5 is
        ' enabled only when incoming-call identity is on. CheckBox13_Click repeats this logic, so
        ' the two must be kept in step.
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　本人確認メッセージ使用")
        Label4.Text = "本人確認メッセージ"
        If num = 0 Then
            CheckBox13.Checked = False
            ComboBox18.Enabled = False
            ComboBox19.Enabled = False
            CheckBox20.Enabled = False
            TextBox1.Enabled = False
            CheckBox21.Enabled = False
            num = f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定　本人確認メッセージ使用")
            n_honnin = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定")
            If n_honnin <> 0 Then
                Label4.Text = "本人確認メッセージ（着信用）"
                If num <> 0 Then
                    ComboBox5.Enabled = True
                Else
                    ComboBox5.Enabled = False
                End If
            Else
                ComboBox5.Enabled = False
            End If
        Else
            CheckBox13.Checked = True
            ComboBox18.Enabled = True
            ComboBox19.Enabled = True
            CheckBox20.Enabled = True
            If CheckBox20.Checked = True Then
                TextBox1.Enabled = True
            Else
                TextBox1.Enabled = False
            End If
            CheckBox21.Enabled = True

            ComboBox5.Enabled = True
        End If
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　情報メッセージ送出回数")
        ComboBox20.SelectedIndex = num - 1

        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　情報メッセージポーズ時間")
        ComboBox21.SelectedIndex = num

        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　話中")
        If num = 0 Then
            CheckBox16.Checked = False
        Else
            CheckBox16.Checked = True
        End If
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　不応答")
        If num = 0 Then
            CheckBox17.Checked = False
        Else
            CheckBox17.Checked = True
        End If
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　不明")
        If num = 0 Then
            CheckBox18.Checked = False
        Else
            CheckBox18.Checked = True
        End If
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　トーキ")
        If num = 0 Then
            CheckBox19.Checked = False
        Else
            CheckBox19.Checked = True
        End If
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知回数")
        ComboBox176.SelectedIndex = num - 1

        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知間隔")
        ComboBox1.SelectedIndex = num - 1

        ' The retry flag decides whether the four retry-target boxes and the count and interval
        ' lists can be edited. CheckBox4_Click applies the same rule.
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知設定")
        If num = 0 Then
            CheckBox4.Checked = False
            CheckBox16.Enabled = False
            CheckBox17.Enabled = False
            CheckBox18.Enabled = False
            CheckBox19.Enabled = False
            ComboBox176.Enabled = False
            ComboBox1.Enabled = False
        Else
            CheckBox4.Checked = True
            CheckBox16.Enabled = True
            CheckBox17.Enabled = True
            CheckBox18.Enabled = True
            CheckBox19.Enabled = True
            ComboBox176.Enabled = True
            ComboBox1.Enabled = True
        End If
        ' A stored 0 selects RadioButton1, and nonzero selects RadioButton2.
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　選択")
        If num = 0 Then
            RadioButton1.Checked = True
            RadioButton2.Checked = False
        Else
            RadioButton1.Checked = False
            RadioButton2.Checked = True
        End If
        ' The chase setting is 0-based (index = value), while rank and one-touch are 1-based
        ' (index = value - 1).
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　追っかけ")
        ComboBox4.SelectedIndex = num

        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　順位")
        ComboBox23.SelectedIndex = num - 1

        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　ワンタッチ")
        ComboBox25.SelectedIndex = num - 1

        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知停止　設定方式")
        ComboBox27.SelectedIndex = num
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知後設定消去")
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知停止")
        If num = 0 Then
            CheckBox29.Checked = False
            ComboBox27.Enabled = False
        Else
            CheckBox29.Checked = True
            ComboBox27.Enabled = True
        End If


        ' This pair is mapped the other way round from the one above: a stored 0 selects
        ' RadioButton4 and nonzero selects RadioButton3.
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("人数制限　設定内容")
        If num = 0 Then
            RadioButton3.Checked = False
            RadioButton4.Checked = True
        Else
            RadioButton3.Checked = True
            RadioButton4.Checked = False
        End If

        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("人数制限")
        If num = 0 Then
            CheckBox22.Checked = False
            RadioButton3.Enabled = False
            RadioButton4.Enabled = False
        Else
            CheckBox22.Checked = True
            RadioButton3.Enabled = True
            RadioButton4.Enabled = True
        End If
        ' Both stored values are used as list indexes directly.
        ComboBox2.SelectedIndex = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ポケベルデータのポーズ時間")

        ComboBox6.SelectedIndex = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("タイムスタンプ")


        '------------------------------------------------
        message_folder = _Application_StartupPath & "\Ars800V1\message\honnin"
        message_file = "hon_name.txt"
        message_time = "hon_time.txt"
        ' Only the first line of the file is read and split on commas. Encoding.Default is the
        ' system's ANSI code page. An empty file makes ReadLine return Nothing, so Split throws,
        ' but Finally still closes the reader.
        Dim Reader As New System.IO.StreamReader((message_folder & "\" + message_file), System.Text.Encoding.Default)
        Dim ListYomu() As String
        Try
            Dim Contxt As String = Reader.ReadLine
            ListYomu = Contxt.Split(",")
        Finally
            Reader.Close()
        End Try


        '------------------------------------------------
        Dim Reader_time As New System.IO.StreamReader((message_folder & "\" + message_time), System.Text.Encoding.Default)
        ' Read the same way as the name file. Its fields are matched to the names by position.
        Dim ListYomu_time() As String
        Try
            Dim Contxt_time As String = Reader_time.ReadLine
            ListYomu_time = Contxt_time.Split(",")
        Finally
            Reader_time.Close()
        End Try

        ComboBox5.Items.Clear()

        ' Builds exactly five entries, so both lists need at least five fields. A slot shows its
        ' name only when its time field is numerically nonzero. For example, slot 1 with a nonzero
        ' time appears as " 1 : " plus the name, and with a 0 time it shows the unrecorded marker.
        For i = 0 To 4
            If (ListYomu_time(i) <> 0) Then
                ComboBox5.Items.Add(" " & i + 1 & " : " & ListYomu(i))
            Else
                ComboBox5.Items.Add(" " & i + 1 & " : " & "-- 未録音 --")
            End If
        Next
        ComboBox5.Height = 70

        '------------------------------------------------
        ComboBox3.Items.Clear()
        ' Needs 100 pager rows. Appending "" turns a null cell into an empty string. The padding
        ' right-aligns the numbers: i = 4 gives "  5 : ", i = 41 gives " 42 : ", and i = 99 gives
        ' "100 : ".
        For i = 0 To 99
            str = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(i).Item("ポケベル名") & ""
            str9 = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(i).Item("ポケベル内容") & ""
            If (i < 9) Then
                ' An entry counts as registered if either its name or its content is non-empty,
                ' but the label shows only the name.
                If (str <> "") Or (str9 <> "") Then
                    ComboBox3.Items.Add("  " & i + 1 & " : " & str)
                Else
                    ComboBox3.Items.Add("  " & i + 1 & " : " & "-- 未登録 --")
                End If
            Else
                If (i < 99) Then
                    If (str <> "") Or (str9 <> "") Then
                        ComboBox3.Items.Add(" " & i + 1 & " : " & str)
                    Else
                        ComboBox3.Items.Add(" " & i + 1 & " : " & "-- 未登録 --")
                    End If
                Else
                    If (str <> "") Or (str9 <> "") Then
                        ComboBox3.Items.Add(i + 1 & " : " & str)
                    Else
                        ComboBox3.Items.Add(i + 1 & " : " & "-- 未登録 --")
                    End If
                End If
            End If
        Next
        ComboBox3.Height = 280

        '-----------------------------------------------------

        ComboBox7.Items.Clear()
        ' Same construction and padding as the pager list, using f17's mail table, which likewise
        ' needs 100 rows.
        For i = 0 To 99
            str = f17.メール内容_DataSet.Tables("メール").Rows(i).Item("メール名") & ""
            str9 = f17.メール内容_DataSet.Tables("メール").Rows(i).Item("メール内容") & ""
            If (i < 9) Then
                If (str <> "") Or (str9 <> "") Then
                    ComboBox7.Items.Add("  " & i + 1 & " : " & str)
                Else
                    ComboBox7.Items.Add("  " & i + 1 & " : " & "-- 未登録 --")
                End If
            Else
                If (i < 99) Then
                    If (str <> "") Or (str9 <> "") Then
                        ComboBox7.Items.Add(" " & i + 1 & " : " & str)
                    Else
                        ComboBox7.Items.Add(" " & i + 1 & " : " & "-- 未登録 --")
                    End If
                Else
                    If (str <> "") Or (str9 <> "") Then
                        ComboBox7.Items.Add(i + 1 & " : " & str)
                    Else
                        ComboBox7.Items.Add(i + 1 & " : " & "-- 未登録 --")
                    End If
                End If
            End If
        Next
        ComboBox7.Height = 280

        ' Each checkbox enables its list here, just as CheckBox1_Click and CheckBox2_Click do.
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　ポケベル設定")
        If num = 0 Then
            CheckBox1.Checked = False
            ComboBox3.Enabled = False
        Else
            CheckBox1.Checked = True
            ComboBox3.Enabled = True
        End If
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　メール設定")
        If num = 0 Then
            CheckBox2.Checked = False
            ComboBox7.Enabled = False
        Else
            CheckBox2.Checked = True
            ComboBox7.Enabled = True
        End If
        ' These selections must come after the lists are filled. Stored numbers are 1-based and 0
        ' means nothing was stored, so 3 selects index 2 and 0 falls back to the first entry.
        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　本人確認メッセージ番号")
        If num <> 0 Then
            ComboBox5.SelectedIndex = num - 1
        Else
            ComboBox5.SelectedIndex = 0
        End If

        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　ポケベルデータ番号")
        If num <> 0 Then
            ComboBox3.SelectedIndex = num - 1
        Else
            ComboBox3.SelectedIndex = 0
        End If

        num = Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　メールデータ番号")
        If num <> 0 Then
            ComboBox7.SelectedIndex = num - 1
        Else
            ComboBox7.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Click fires only on user interaction, not when tsuchi1_load sets Checked in code. That is
    ''' why tsuchi1_load sets each dependent control's Enabled state itself.
    ''' </summary>
    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click
        If CheckBox1.Checked = True Then
            ComboBox3.Enabled = True
        Else
            ComboBox3.Enabled = False
        End If

    End Sub

    Private Sub CheckBox2_Click(sender As Object, e As EventArgs) Handles CheckBox2.Click
        If CheckBox2.Checked = True Then
            ComboBox7.Enabled = True
        Else
            ComboBox7.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' By the time Click fires, Checked already holds the new state. Turning the box off applies
    ''' the same f6-dependent rule for ComboBox5 as tsuchi1_load, and turning it on restores the
    ''' plain label and enables ComboBox5.
    ''' </summary>
    Private Sub CheckBox13_Click(sender As Object, e As EventArgs) Handles CheckBox13.Click
        Dim num, pos_count, tsuti_out, tsuti_num As Integer

        If CheckBox13.Checked = True Then
            ComboBox18.Enabled = True
            ComboBox19.Enabled = True
            CheckBox20.Enabled = True
            If CheckBox20.Checked = True Then
                TextBox1.Enabled = True
            Else
                TextBox1.Enabled = False
            End If
            CheckBox21.Enabled = True

            Label4.Text = "本人確認メッセージ"
            ComboBox5.Enabled = True
        Else
            ComboBox18.Enabled = False
            ComboBox19.Enabled = False
            CheckBox20.Enabled = False
            TextBox1.Enabled = False
            CheckBox21.Enabled = False

            num = f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定　本人確認メッセージ使用")
            tsuti_out = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定")
            If tsuti_out <> 0 Then
                Label4.Text = "本人確認メッセージ（着信用）"
                If num <> 0 Then
                    ComboBox5.Enabled = True
                Else
                    ComboBox5.Enabled = False
                End If
            Else
                ComboBox5.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enables the stop-method list only while the stop checkbox is checked, matching tsuchi1_load.
    ''' </summary>
    Private Sub CheckBox29_Click(sender As Object, e As EventArgs) Handles CheckBox29.Click
        If CheckBox29.Checked = True Then
            ComboBox27.Enabled = True
        Else
            ComboBox27.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The ID field can be edited only while CheckBox20 is checked. Button7_Click checks its
    ''' content only when CheckBox13 is also on.
    ''' </summary>
    Private Sub CheckBox20_Click(sender As Object, e As EventArgs) Handles CheckBox20.Click
        If CheckBox20.Checked = True Then
            TextBox1.Enabled = True
        Else
            TextBox1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Keeps the four retry-target boxes and the retry count and interval lists editable only while
    ''' CheckBox4 is checked.
    ''' </summary>
    Private Sub CheckBox4_Click(sender As Object, e As EventArgs) Handles CheckBox4.Click
        If CheckBox4.Checked = True Then

            CheckBox16.Enabled = True
            CheckBox17.Enabled = True
            CheckBox18.Enabled = True
            CheckBox19.Enabled = True
            ComboBox176.Enabled = True
            ComboBox1.Enabled = True
        Else
            CheckBox16.Enabled = False
            CheckBox17.Enabled = False
            CheckBox18.Enabled = False
            CheckBox19.Enabled = False
            ComboBox176.Enabled = False
            ComboBox1.Enabled = False
        End If


    End Sub

End Class
