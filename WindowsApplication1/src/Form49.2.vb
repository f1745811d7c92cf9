' Saves one notification setting into the 情報別通知 table and then starts the notification through
' follow-up dialogs. The click handler fills row 0 of that table and checks each voice message,
' mail entry and pager entry it refers to against the recorded-time text files and the mail and
' pager databases. It then packs the group names listed in ListView4 into comma-separated fields
' and writes the row back through the adapter. Input arrives through shared globals and the forms
' f5, f7, f16, f17 and f27, whose DataSets and connections this code fills, clears and closes.
' Most failed checks jump to the test1 cleanup without writing the row, while the person-limit
' checks return at once.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text

Partial Public Class Form49
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selections for this setting, each read as a number with Val. Index 0 and 1 pick the outgoing
    ''' identity and information messages, 2 the mail entry and 3 the pager entry. Indexes 4 to 6
    ''' are the flags joined into 通知対象, 7 is the person limit, and 9 and 10 are the incoming
    ''' messages. Message and entry numbers are 1-based, so the code subtracts 1 before indexing
    ''' arrays and rows.
    ''' </summary>
    Dim jouhou_data() As String
    ''' <summary>
    ''' Holds the group names to save; the handler reads the first column of its first
    ''' jouhou_set_group_suu rows, in order.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Fills and updates the 情報別通知 table of 情報別通知DataSet; the handler edits and writes back only
    ''' Rows(0).
    ''' </summary>
    Friend WithEvents 情報別通知Adapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents 情報別通知DataSet As WindowsApplication1.DataSet28

    ''' <summary>
    ''' Builds the whole row in memory first and calls Update only after every check has passed, so
    ''' any check that jumps to test1 leaves the database file as it was.
    ''' </summary>
    Private Sub Button51_Click(sender As System.Object, e As System.EventArgs) Handles Button51.Click
        Dim sei As Integer
        Dim idou As Integer
        Dim i As Integer
        Dim gyou As Integer
        Dim meihu As String
        Dim result As DialogResult

        ' With no groups entered, nothing is filled; only the warning at the end is shown,
        ' followed by the test1 cleanup.
        If jouhou_set_group_suu <> 0 Then
            ' The connection string is reset on every click so that Fill reads 情報別通知.mdb from the
            ' startup folder. Only Rows(0) is used afterwards, so the table must yield at least
            ' one row.
            OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別通知.mdb"
            情報別通知Adapter1.Fill(情報別通知DataSet, "情報別通知")

            情報別通知DataSet.情報別通知.Rows(0).Item("情報番号") = jouhou_step
            情報別通知DataSet.情報別通知.Rows(0).Item("情報名") = jouhou_1_name_field
            情報別通知DataSet.情報別通知.Rows(0).Item("通知先番号") = jouhou2_step(0)
            情報別通知DataSet.情報別通知.Rows(0).Item("通知先名") = jouhou_2_name_field(0)

            '通知設定のロード
            f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' Row 0 of 通知設定(1) supplies the identity-message switch and the one-touch values used
            ' below; it stays loaded until the cleanup clears it.
            f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")

            ' Any mode other than 17 takes its message, mail and pager numbers from jouhou_data,
            ' while mode 17 takes them from the one-touch recording settings in 通知設定(1).
            If tsuuchi_mode <> 17 Then

                情報別通知DataSet.Tables("情報別通知").Rows(0).Item("通知対象") = jouhou_data(4) & "," & jouhou_data(5) & "," & jouhou_data(6)


                'wav時間データのロード
                Dim sr_1 As StreamReader = New StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", Encoding.Default)
                Dim week(0) As String
                Dim mes_time() As String
                Try
                    ' The first line of hon_time.txt is split on commas: entry n-1 belongs to
                    ' identity message n, and an entry that compares equal to 0 counts as not
                    ' recorded. For example, with the line "12,0,5" and jouhou_data(0) = "2",
                    ' mes_time(1) is "0" and the warning is shown.
                    week = sr_1.ReadLine().Split(",")
                Finally
                    sr_1.Close()
                End Try
                mes_time = week
                Dim sr_2 As StreamReader = New StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", Encoding.Default)
                Dim week_2(0) As String
                Dim jou_time() As String
                Try
                    ' jou_time is read the same way from jou_time.txt and is indexed by
                    ' information-message number minus 1.
                    week_2 = sr_2.ReadLine().Split(",")
                Finally
                    sr_2.Close()
                End Try
                jou_time = week_2

                ' Comparing Val(...) with Nothing is a nonzero test, because Nothing converts to 0
                ' for a number. When flag 4 is zero, both outgoing message columns are stored as 0
                ' without any check.
                If Val(jouhou_data(4)) <> Nothing Then

                    t_primsg_set_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用")

                    If t_primsg_set_menu <> 0 Then
                        If mes_time(Val(jouhou_data(0)) - 1) <> 0 Then
                            情報別通知DataSet.情報別通知.Rows(0).Item("発信　本人確認メッセージ") = Val(jouhou_data(0))
                        Else
                            情報別通知DataSet.情報別通知.Rows(0).Item("発信　本人確認メッセージ") = 0
                            ' A box with only an OK button returns OK, so each of these warnings
                            ' always takes the jump to test1, and Update is never reached.
                            result = MessageBox.Show("本人確認メッセージの録音がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If result = DialogResult.OK Then
                                GoTo test1
                            End If
                        End If
                    Else
                        情報別通知DataSet.情報別通知.Rows(0).Item("発信　本人確認メッセージ") = 0
                    End If

                    If jou_time(Val(jouhou_data(1)) - 1) <> 0 Then
                        情報別通知DataSet.情報別通知.Rows(0).Item("発信　情報メッセージ") = Val(jouhou_data(1))
                    Else
                        情報別通知DataSet.情報別通知.Rows(0).Item("発信　情報メッセージ") = 0
                        result = MessageBox.Show("情報メッセージの録音がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = DialogResult.OK Then
                            GoTo test1
                        End If
                    End If

                Else
                    情報別通知DataSet.情報別通知.Rows(0).Item("発信　本人確認メッセージ") = 0
                    情報別通知DataSet.情報別通知.Rows(0).Item("発信　情報メッセージ") = 0
                End If

                ' When incoming settings are off, both incoming message columns are forced to 0
                ' whatever jouhou_data(9) and (10) hold.
                If chakusin_set_menu = 0 Then
                    情報別通知DataSet.情報別通知.Rows(0).Item("着信　本人確認メッセージ") = 0
                    情報別通知DataSet.情報別通知.Rows(0).Item("着信　情報メッセージ") = 0
                Else

                    If c_primsg_set_menu <> 0 Then
                        ' Incoming identity values below 6 must point at a recorded message, and 6
                        ' is accepted only when flag 4 is nonzero. Any higher value is rejected.
                        ' For example, jouhou_data(9) = "6" with jouhou_data(4) = "0" leads to the
                        ' warning further down.
                        If Val(jouhou_data(9)) < 6 Then
                            If mes_time(Val(jouhou_data(9)) - 1) <> 0 Then
                                情報別通知DataSet.情報別通知.Rows(0).Item("着信　本人確認メッセージ") = Val(jouhou_data(9))
                            Else
                                result = MessageBox.Show("着信　本人確認メッセージの録音がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                If result = DialogResult.OK Then
                                    GoTo test1
                                End If
                            End If

                        ElseIf Val(jouhou_data(9)) = 6 Then
                            If Val(jouhou_data(4)) <> Nothing Then
                                情報別通知DataSet.情報別通知.Rows(0).Item("着信　本人確認メッセージ") = Val(jouhou_data(9))
                            Else
                                result = MessageBox.Show("着信　本人確認メッセージの設定　｢通知ＣＨ」はできません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                If result = DialogResult.OK Then
                                    GoTo test1
                                End If
                            End If
                        Else
                            情報別通知DataSet.情報別通知.Rows(0).Item("着信　本人確認メッセージ") = 0
                            result = MessageBox.Show("着信　本人確認メッセージの録音がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If result = DialogResult.OK Then
                                GoTo test1
                            End If
                        End If

                    Else
                        情報別通知DataSet.情報別通知.Rows(0).Item("着信　本人確認メッセージ") = 0
                    End If

                    ' The incoming information message uses the same three-way split, with 71 as
                    ' the boundary: values below 71 must be recorded, 71 needs flag 4 set, and
                    ' higher values are rejected.
                    If Val(jouhou_data(10)) < 71 Then
                        If jou_time(Val(jouhou_data(10)) - 1) <> 0 Then
                            情報別通知DataSet.情報別通知.Rows(0).Item("着信　情報メッセージ") = Val(jouhou_data(10))
                        Else
                            result = MessageBox.Show("着信　情報メッセージの録音がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If result = DialogResult.OK Then
                                GoTo test1
                            End If
                        End If

                    ElseIf Val(jouhou_data(10)) = 71 Then
                        If Val(jouhou_data(4)) <> Nothing Then
                            情報別通知DataSet.情報別通知.Rows(0).Item("着信　情報メッセージ") = Val(jouhou_data(10))
                        Else
                            result = MessageBox.Show("着信　情報メッセージの設定　｢通知ＣＨ」はできません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If result = DialogResult.OK Then
                                GoTo test1
                            End If
                        End If

                    Else
                        情報別通知DataSet.情報別通知.Rows(0).Item("着信　情報メッセージ") = 0
                        result = MessageBox.Show("着信　情報メッセージの録音がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = DialogResult.OK Then
                            GoTo test1
                        End If
                    End If
                End If

                ' The mail entry is checked only when flag 5 is nonzero; otherwise the outgoing
                ' mail number is stored as 0.
                If Val(jouhou_data(5)) <> Nothing Then
                    'メールのロード
                    f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
                    f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")

                    Dim mail_name_buf As String
                    Dim mesil_buf As String
                    ' The row index is jouhou_data(2) minus 1, so "3" reads row 2. The entry
                    ' counts as set when either its name or its content is not blank after Trim.
                    mail_name_buf = f17.メール内容_DataSet.Tables("メール").Rows(Val(jouhou_data(2)) - 1).Item("メール名")
                    mesil_buf = f17.メール内容_DataSet.Tables("メール").Rows(Val(jouhou_data(2)) - 1).Item("メール内容")

                    ' The mail table is cleared and its connection closed before the check, so it
                    ' is not left loaded on either outcome.
                    f17.メール内容_DataSet.Clear()
                    f17.OleDbConnection1.Close()

                    If Trim(mail_name_buf) <> "" Or Trim(mesil_buf) <> "" Then
                        情報別通知DataSet.情報別通知.Rows(0).Item("発信　メール番号") = Val(jouhou_data(2))
                    Else
                        情報別通知DataSet.情報別通知.Rows(0).Item("発信　メール番号") = 0
                        result = MessageBox.Show("メールデータ番号の設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = DialogResult.OK Then
                            GoTo test1
                        End If
                    End If
                Else
                    情報別通知DataSet.情報別通知.Rows(0).Item("発信　メール番号") = 0
                End If

                If Val(jouhou_data(6)) <> Nothing Then
                    'ポケベルのロード
                    f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
                    ' The pager table stays loaded through the check, so it is cleared and closed
                    ' on both outcomes: just before the jump, and after the If otherwise.
                    f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")

                    Dim pokerbu_buf As String
                    Dim pokesil_buf As String
                    pokerbu_buf = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(jouhou_data(3)) - 1).Item("ポケベル名")
                    pokesil_buf = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(jouhou_data(3)) - 1).Item("ポケベル内容")
                    If Trim(pokerbu_buf) <> "" Or Trim(pokesil_buf) <> "" Then
                        情報別通知DataSet.情報別通知.Rows(0).Item("発信　ポケベル番号") = Val(jouhou_data(3))
                    Else
                        情報別通知DataSet.情報別通知.Rows(0).Item("発信　ポケベル番号") = 0
                        result = MessageBox.Show("ポケベルデータ番号の設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = DialogResult.OK Then
                            f16.ポケベル内容_DataSet.Clear()
                            f16.OleDbConnection1.Close()
                            GoTo test1
                        End If
                    End If

                    f16.ポケベル内容_DataSet.Clear()
                    f16.OleDbConnection1.Close()
                Else
                    情報別通知DataSet.情報別通知.Rows(0).Item("発信　ポケベル番号") = 0
                End If

            Else

                ' In mode 17 the identity message number comes from the one-touch settings rather
                ' than jouhou_data, and it is read again below before use.
                sei = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号")

                t_primsg_set_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用")

                ' Only when one_rec_honnin_sel is 1 are identity messages considered; any other
                ' value stores 0 in all four message columns.
                If one_rec_honnin_sel = 1 Then


                    If t_primsg_set_menu <> 0 Then    '本人確認メッセージ設定あり
                        'wav時間データのロード
                        Dim sr_1 As StreamReader = New StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", Encoding.Default)
                        Dim week(0) As String
                        Dim mes_time() As String
                        Try
                            week = sr_1.ReadLine().Split(",")
                        Finally
                            sr_1.Close()
                        End Try
                        mes_time = week

                        sei = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号")

                        If Val(sei) <> Nothing Then

                            ' sei indexes mes_time directly. For example, sei = 2 with
                            ' hon_time.txt starting "7,0" reads "0", so the warning is shown. When
                            ' it is recorded, the incoming column follows c_primsg_set_menu.
                            If mes_time(Val(sei) - 1) <> 0 Then
                                情報別通知DataSet.情報別通知.Rows(0).Item("発信　本人確認メッセージ") = Val(sei)

                                If c_primsg_set_menu <> 0 Then
                                    情報別通知DataSet.情報別通知.Rows(0).Item("着信　本人確認メッセージ") = Val(sei)
                                Else
                                    情報別通知DataSet.情報別通知.Rows(0).Item("着信　本人確認メッセージ") = 0
                                End If

                            Else
                                情報別通知DataSet.情報別通知.Rows(0).Item("発信　本人確認メッセージ") = 0
                                result = MessageBox.Show("本人確認メッセージの録音がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                If result = DialogResult.OK Then
                                    GoTo test1
                                End If
                            End If
                        Else
                            情報別通知DataSet.情報別通知.Rows(0).Item("発信　本人確認メッセージ") = 0
                            情報別通知DataSet.情報別通知.Rows(0).Item("着信　本人確認メッセージ") = 0
                        End If

                    Else
                        情報別通知DataSet.情報別通知.Rows(0).Item("発信　本人確認メッセージ") = 0
                        情報別通知DataSet.情報別通知.Rows(0).Item("着信　本人確認メッセージ") = 0
                    End If

                    情報別通知DataSet.情報別通知.Rows(0).Item("発信　情報メッセージ") = CByte(76)
                    情報別通知DataSet.情報別通知.Rows(0).Item("着信　情報メッセージ") = CByte(76)

                Else
                    情報別通知DataSet.情報別通知.Rows(0).Item("発信　本人確認メッセージ") = 0
                    情報別通知DataSet.情報別通知.Rows(0).Item("発信　情報メッセージ") = 0
                    情報別通知DataSet.情報別通知.Rows(0).Item("着信　本人確認メッセージ") = 0
                    情報別通知DataSet.情報別通知.Rows(0).Item("着信　情報メッセージ") = 0
                End If

                '＜ワンタッチ録音中文字データ選択ＭＥＮＵ＞

                情報別通知DataSet.情報別通知.Rows(0).Item("発信　メール番号") = 0

                ' Flag 6 is rebuilt here: it becomes 1 only when the one-touch pager setting is
                ' nonzero, and the pager number then comes from the settings row instead of
                ' jouhou_data(3).
                jouhou_data(6) = 0

                If f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定") <> 0 Then
                    jouhou_data(6) = 1

                    'ポケベルのロード
                    f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
                    f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")

                    sei = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号")

                    Dim pokerbu_buf As String
                    Dim pokesil_buf As String

                    ' sei is 1-based, like the other entry numbers, so sei = 4 reads row 3 of the
                    ' pager table.
                    pokerbu_buf = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(sei - 1).Item("ポケベル名")
                    pokesil_buf = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(sei - 1).Item("ポケベル内容")

                    f16.ポケベル内容_DataSet.Clear()
                    f16.OleDbConnection1.Close()

                    If Trim(pokerbu_buf) <> "" Or Trim(pokesil_buf) <> "" Then
                        情報別通知DataSet.情報別通知.Rows(0).Item("発信　ポケベル番号") = sei
                    Else
                        情報別通知DataSet.情報別通知.Rows(0).Item("発信　ポケベル番号") = 0
                        result = MessageBox.Show("ポケベルデータ番号の設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = DialogResult.OK Then
                            GoTo test1
                        End If
                    End If

                End If

                ' Flags 4 and 5 are replaced by the one-touch choices, so 通知対象 reflects them. For
                ' example, honnin 1, mail 0 and the pager on give "1,0,1".
                jouhou_data(4) = one_rec_honnin_sel
                jouhou_data(5) = one_rec_mail_sel

                情報別通知DataSet.Tables("情報別通知").Rows(0).Item("通知対象") = jouhou_data(4) & "," & jouhou_data(5) & "," & jouhou_data(6)

            End If


            ' The total and the limit are copied into the row after the check below; the check can
            ' abort before anything is written.
            tsuuchi_soukensuu = jouhou_ninzuu_suu

            ninzu_kensuu = Val(jouhou_data(7))

            ' The person-limit check runs only when ninzuu_set_menu is nonzero and
            ' ninzuu_naiyou_menu is zero. A nonzero cancel_rq after Form70 closes, or a zero
            ' total, ends the handler directly instead of going through test1.
            If ninzuu_set_menu <> 0 Then
                If ninzuu_naiyou_menu = 0 Then
                    If tsuuchi_soukensuu <> Nothing Then
                        '人数制限処理
                        Dim Form As New Form70
                        Form.ShowDialog()
                        Form.Dispose()
                        If cancel_rq <> 0 Then
                            情報別通知DataSet.Clear()
                            OleDbConnection1.Close()
                            Exit Sub
                        End If
                    Else
                        result = MessageBox.Show("設定人数がありません。", "警告", MessageBoxButtons.OK, _
                                  MessageBoxIcon.Error)
                        If result = DialogResult.OK Then
                            情報別通知DataSet.Clear()
                            OleDbConnection1.Close()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            情報別通知DataSet.情報別通知.Rows(0).Item("人数制限　ＲＱ") = ninzu_kensuu
            情報別通知DataSet.情報別通知.Rows(0).Item("全人数") = tsuuchi_soukensuu


            ' The group names are packed 50 to a slot: i counts names in the current slot and idou
            ' selects the slot. With 60 groups, slot 0 gets names 1 to 50 joined by commas, and
            ' slot 1 gets names 51 to 60.
            idou = 0
            i = 0
            '入力グループ数　＜jouhou_set_group_suu　に達するまでループ
            For gyou = 0 To jouhou_set_group_suu - 1

                If i = 50 Then
                    i = 0
                    idou = idou + 1
                End If

                meihu = ListView4.Items(gyou).SubItems(0).Text

                ' The first name in a slot replaces whatever the slot held before, and each later
                ' name is appended after a comma, so text from an earlier save does not carry
                ' over.
                If i <> Nothing Then
                    jouhou_2_group_field(jouhou2_step(0) - 1, idou) = jouhou_2_group_field(jouhou2_step(0) - 1, idou) & "," & Trim(meihu)
                Else
                    'データファイル　情報別通知.mdb　書き込み用
                    jouhou_2_group_field(jouhou2_step(0) - 1, idou) = Trim(meihu)
                End If

                i = i + 1

            Next

            ' When every name fit in slot 0, idou is 0 and this loop runs once to blank slot 1.
            ' When idou is already 1 or more, the start value exceeds 1 and the loop does not run.
            For idou = idou + 1 To 1
                jouhou_2_group_field(jouhou2_step(0) - 1, idou) = ""
            Next


            '情報別通知.mdb　書き込み

            情報別通知DataSet.情報別通知.Rows(0).Item("グループ設定１") = jouhou_2_group_field(jouhou2_step(0) - 1, 0)
            情報別通知DataSet.情報別通知.Rows(0).Item("グループ設定２") = jouhou_2_group_field(jouhou2_step(0) - 1, 1)
            ' These globals record which setting was saved, with a one-person count of 0 and the
            ' group count, before Update writes the row and the settings file is generated.
            jouhou1_ = jouhou_step
            jouhou2_(0) = jouhou2_step(0)
            tsuuchi_one_shuukei_suu = 0
            tsuuchi_group_shuukei_suu = jouhou_set_group_suu
            情報別通知DataSet.情報別通知.Rows(0).Item("グループ設定数") = jouhou_set_group_suu  '入力人数保存

            情報別通知Adapter1.Update(情報別通知DataSet, "情報別通知")
            '通知データファイルを生成




            f7.tsuuch_settei_file_sakusei()

            f7.tsuuch_settei_file_sakusei()

            Dim kakunin As Form125
            kakunin = New Form125
            ' Declared before the branch so that both the zero-result path and the jump from the
            ' 7000 case can create and show Form127.
            Dim kakunin_7 As Form127

            kakunin.ShowDialog()
            kakunin.Dispose()

            ' lan_result is checked after the Form125 dialog closes. Zero leads to the send path
            ' at loop_7, and each listed nonzero code shows its own message. Only 7000 offers a
            ' choice, and any other code shows a generic message. All nonzero paths then fall
            ' through to test1.
            If lan_result <> Nothing Then


                If lan_result = &HE17 Then
                    result = MessageBox.Show("通知できません。グループの登録を確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                    End If
                ElseIf lan_result = 9101 Then
                    result = MessageBox.Show("通知できません。未録音の本人確認メッセージを参照しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                    End If
                ElseIf lan_result = 9102 Then
                    result = MessageBox.Show("通知できません。本人確認メッセージの設定を確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                    End If
                ElseIf lan_result = 9103 Then
                    result = MessageBox.Show("通知できません。未録音の情報メッセージを参照しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                    End If
                ElseIf lan_result = 9104 Then
                    result = MessageBox.Show("通知できません。情報メッセージの設定を確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                    End If
                ElseIf lan_result = 9105 Then
                    result = MessageBox.Show("通知できません。着信設定で未録音の本人確認メッセージを参照しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                    End If
                ElseIf lan_result = 9106 Then
                    result = MessageBox.Show("通知できません。着信設定で参照できない通知ＣＨを本人確認メッセージで使用しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                    End If
                ElseIf lan_result = 9107 Then
                    result = MessageBox.Show("通知できません。着信設定で未録音の情報メッセージを参照しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                    End If
                ElseIf lan_result = 9108 Then
                    result = MessageBox.Show("通知できません。着信設定で参照できない通知ＣＨを情報メッセージで使用しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                    End If
                ElseIf lan_result = 9109 Then
                    result = MessageBox.Show("通知できません。未登録のメールデータを参照しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                    End If
                ElseIf lan_result = 9111 Then
                    result = MessageBox.Show("通知できません。未登録のポケベルデータを参照しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                    End If
                ElseIf lan_result = 9112 Then
                    result = MessageBox.Show("通知できません。制限する人数の設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                    End If
                ElseIf lan_result = 9113 Then
                    result = MessageBox.Show("通知できません。Error Code : " & lan_result, "警告", MessageBoxButtons.OK, _
                               MessageBoxIcon.Error)
                    If result = DialogResult.OK Then
                    End If
                ElseIf lan_result = 7000 Then
                    result = MessageBox.Show("連結時の転送にエラーが発生しました。通知しますか？", "注意", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                    Select Case result
                        Case Windows.Forms.DialogResult.Yes
                            ' Yes continues as if the result were zero; No leaves the branch and
                            ' falls through to the cleanup.
                            GoTo loop_7
                        Case Windows.Forms.DialogResult.No
                    End Select
                Else
                    result = MessageBox.Show("通知できません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If result = DialogResult.OK Then
                    End If
                End If

            Else
' The send path: Form127 is shown, then the group, notification and settings DataSets are cleared
' and their connections closed before the parent window is closed.
loop_7:
                kakunin_7 = New Form127
                kakunin_7.ShowDialog()
                kakunin_7.Dispose()

                f27.グループ内容DataSet.Clear()
                f27.OleDbConnection1.Close()

                情報別通知DataSet.Clear()
                OleDbConnection1.Close()
                f5.Tsuchi1_DataSet.Clear()
                f5.OleDbConnection1.Close()

                cancel_rq = Nothing
                ' Closing the MDI parent does not end this method; execution continues into test1
                ' below, which clears the same DataSets again.
                Me.MdiParent.Close()

            End If

        Else
            ' Only the warning is shown here; execution then continues into the cleanup at test1.
            result = MessageBox.Show("グループの設定がありません。", "警告", MessageBoxButtons.OK, _
                              MessageBoxIcon.Error)

        End If


' Common cleanup. Clearing these DataSets makes the next Fill load fresh rows, so Rows(0) again
' means the row stored in the file. The group table stays loaded for the group buttons while the
' screen stays open; the send path clears it before the screen closes.
test1:
        情報別通知DataSet.Clear()
        OleDbConnection1.Close()

        ' The settings DataSet is cleared as well, so the next click's Fill starts again from the
        ' stored row.
        f5.Tsuchi1_DataSet.Clear()
        f5.OleDbConnection1.Close()

    End Sub
End Class
