''' <summary>
''' Runs the manual notification setup screen: the user picks which groups to notify and in what
''' order, and which message, mail and pager data go with the notification, then starts it. On load,
''' it fills the selection lists from text files and databases under the startup folder and builds
''' the group list. In modes 8 and 16 it swaps those lists for fixed one-touch entries taken from
''' the settings table. Clicking a group in ListView2 toggles its order number in the f10 table and
''' rebuilds ListView1 from that table. Button2 checks the choices, writes them into row 0 of a
''' fresh copy of マニュアル.mdb and runs the send dialog.
''' </summary>
Public Class Form27
    ''' <summary>
    ''' group holds how many groups manual_group_select listed in ListView2, and Button63 uses it as
    ''' the loop bound. manual_group holds how many groups are currently selected, which is also the
    ''' highest order number handed out.
    ''' </summary>
    Dim group_ofset, group, manual_group As Integer
    ''' <summary>
    ''' The two viewer forms are created once with this form and reused. Button4 and Button3 show
    ''' them, and Button1 closes them.
    ''' </summary>
    Dim frm1 As New Form132
    Dim frm2 As New Form133

    Dim message_folder As String = ""
    Dim message_time As String = ""
    Dim message_file As String = ""


    ''' <summary>
    ''' Closing path: it marks the run as cancelled, closes any open viewers, releases the datasets
    ''' filled by manual_group_select and closes the MDI parent.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        cancel_rq = 1

        ' Close is wrapped so that a viewer that cannot be closed does not stop the exit. Its open
        ' flag is only cleared when Close returns normally.
        Try
            frm1.Close()
            onoff_poke = 0
        Catch ex As Exception
        End Try
        Try
            frm2.Close()
            onoff_mail = 0
        Catch ex As Exception
        End Try

        ' These are the two datasets manual_group_select filled. Clearing them here means the next
        ' load starts from empty tables instead of adding rows to old ones.
        f45.個人_グループDataSet.Clear() : f45.OleDbConnection1.Close()
        f2.個人情報DataSet.Clear() : f2.OleDbConnection1.Close()


        Me.MdiParent.Close()

    End Sub

    Private Sub Form27_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, j, n As Integer
        Dim a As String
        Dim b As String


        Me.Cursor = Cursors.WaitCursor

        ' The window title depends only on the notify mode. Modes 8 and 16 get the one-touch
        ' title, and every other mode gets the plain manual title.
        Select Case tsuuchi_mode
            Case 5, 14
                Me.Text = "マニュアル通知"
            Case 8, 16
                Me.Text = "マニュアル通知　＜ワンタッチ録音・メール＞"
            Case Else
                Me.Text = "マニュアル通知"
        End Select


        Me.ListView1.Items.Clear()

        ' The group list has to exist before the counters below are reset. The click handler later
        ' relies on ListView2 row order and on group.
        manual_group_select()

        TextBox15.Text = ""

        ' Starting state: no groups chosen, no totals yet, and all three target checkboxes on. The
        ' loading steps below turn a checkbox off when its list comes out empty.
        manual_group = 0
        ninzu_kensuu = 0
        tsuuchi_soukensuu = 0

        CheckBox3.Checked = True
        CheckBox1.Checked = True
        CheckBox2.Checked = True

        ' The header reads 設定人数 unless the person-count menu is on and its content mode is
        ' nonzero. In that case the header from the designer stays.
        If ninzuu_set_menu Then
            If ninzuu_naiyou_menu = 0 Then

                ListView1.Columns(3).Text = "設定人数"
                ListView2.Columns(4).Text = "設定人数"
            End If
        Else
            ListView1.Columns(3).Text = "設定人数"
            ListView2.Columns(4).Text = "設定人数"
        End If

        ' In modes 8 and 16 these two combos are not cleared here. The one-touch block further
        ' down clears and refills them itself.
        If (tsuuchi_mode <> 8) And (tsuuchi_mode <> 16) Then
            ComboBox11.Items.Clear()
            ComboBox14.Items.Clear()
        End If
        ComboBox12.Items.Clear()
        ComboBox13.Items.Clear()
        ComboBox2.Items.Clear()
        ComboBox1.Items.Clear()

        '発信　本人確認メッセージ
        Dim reader As System.IO.StreamReader
        Dim message_name_r() As String
        Dim message_time_r() As String

        ' Each file is read for its first line only, split on commas. The name file gives one
        ' label per message, and the time file gives a matching value that is zero when nothing is
        ' recorded.
        reader = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", System.Text.Encoding.Default)
        Try
            message_name_r = reader.ReadLine.Split(","c)
        Finally
            reader.Close()
        End Try

        reader = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", System.Text.Encoding.Default)
        Try
            message_time_r = reader.ReadLine.Split(","c)
        Finally
            reader.Close()
        End Try

        ' Only the first five fields are used, so each line needs at least five fields. A message
        ' is listed only when its time value is nonzero, so for example time "0,12,0,0,5" lists
        ' messages 2 and 5.
        For n = 0 To 4
            If message_time_r(n) <> 0 Then
                ' The " n : name" layout matters: Button2 reads back the first three characters
                ' and trims them to get the number. For example " 2 : x" gives " 2 ", which trims
                ' to "2".
                ComboBox11.Items.Add(" " & CStr(n + 1) & " : " & message_name_r(n))
                ComboBox2.Items.Add(" " & CStr(n + 1) & " : " & message_name_r(n))
            End If
        Next
        ' When the outgoing identity menu is off, the combo and its label are hidden, and Button2
        ' writes 0 for that field. When the menu is on but no message is recorded, the combo is
        ' disabled, and Button2 then stops with a warning.
        If t_primsg_set_menu = 0 Then
            Label31.Visible = False
            ComboBox11.Visible = False
        Else
            If ComboBox11.Items.Count <> 0 Then
                ComboBox11.Text = ComboBox11.Items(0)
                ' The height is set to 14 per listed entry. With three messages recorded it
                ' becomes 42.
                ComboBox11.Height = 14 * ComboBox11.Items.Count
            Else
                ComboBox11.Enabled = False
            End If
        End If

        '本人確認メッセージ　＜着信＞

        If chakusin_set_menu = 0 Then
            GroupBox16.Visible = False
        Else
            ' The incoming identity combo is filled from the same loop as ComboBox11, so both hold
            ' the same entries. The " 通知ＣＨ" entry is added only when the outgoing identity menu is
            ' on, and it becomes the default choice.
            If c_primsg_set_menu = 0 Then
                Label70.Visible = False
                ComboBox2.Visible = False
            Else
                If ComboBox2.Items.Count <> 0 Then
                    ComboBox2.Text = ComboBox11.Items(0)
                    ComboBox2.Height = 14 * ComboBox2.Items.Count

                    If t_primsg_set_menu <> 0 Then
                        ComboBox2.Items.Add(" 通知ＣＨ")
                        ComboBox2.Text = " 通知ＣＨ"
                        ComboBox2.Height = 14 * (ComboBox2.Items.Count + 1)
                    End If
                Else
                    ComboBox2.Enabled = False
                End If
            End If
        End If


        '発信　情報メッセージ
        reader = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", System.Text.Encoding.Default)
        Try
            message_name_r = reader.ReadLine.Split(","c)
        Finally
            reader.Close()
        End Try

        reader = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", System.Text.Encoding.Default)
        Try
            message_time_r = reader.ReadLine.Split(","c)
        Finally
            reader.Close()
        End Try

        ' This loop reads fields 0 to 69. VB's And evaluates both operands, so message_time_r(n)
        ' is read for every n, and the time line therefore needs at least 70 fields.
        For n = 0 To 69
            ' Numbers 1 to 9 get two leading spaces and larger numbers get one, so the first three
            ' characters always hold the whole number. For example "  7 : x" gives "  7", and " 45
            ' : x" gives " 45".
            If n < 9 Then
                If message_time_r(n) <> 0 Then
                    ComboBox12.Items.Add("  " & CStr(n + 1) & " : " & message_name_r(n))
                    ComboBox1.Items.Add("  " & CStr(n + 1) & " : " & message_name_r(n))
                End If
            ElseIf message_time_r(n) <> 0 And n < 68 Then
                ComboBox12.Items.Add(" " & CStr(n + 1) & " : " & message_name_r(n))
                ComboBox1.Items.Add(" " & CStr(n + 1) & " : " & message_name_r(n))
            End If
        Next
        ' The visible height grows with the list but stops at 20 entries. Thirty recorded messages
        ' give 14 × 20 = 280.
        If ComboBox12.Items.Count <> 0 Then
            ComboBox12.Text = ComboBox12.Items(0)
            If ComboBox12.Items.Count < 20 Then
                ComboBox12.Height = 14 * ComboBox12.Items.Count
            Else
                ComboBox12.Height = 14 * 20
            End If

            ' The incoming info combo gets a trailing " 通知ＣＨ" entry, which is selected by default.
            ' Button2 turns that choice into the fixed value 71, and only while CheckBox3 is
            ' checked.
            If chakusin_set_menu = 0 Then
                GroupBox16.Visible = False
            Else
                If ComboBox1.Items.Count <> 0 Then
                    ComboBox1.Items.Add(" 通知ＣＨ")
                    ComboBox1.Text = " 通知ＣＨ"
                    If ComboBox1.Items.Count < 20 Then
                        ComboBox1.Height = 14 * ComboBox1.Items.Count
                    Else
                        ComboBox1.Height = 14 * 20
                    End If
                Else
                    ComboBox1.Enabled = False
                End If
            End If
        Else
            ' With no recorded info message, both info combos are disabled. CheckBox3 is also
            ' cleared and locked, so Button2 writes 0 for both outgoing message fields.
            ComboBox12.Enabled = False
            ComboBox1.Enabled = False
            CheckBox3.Checked = False
            CheckBox3.Enabled = False
        End If

        'メールデータ番号
        f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
        ' The mail table is read by position for rows 0 to 99, so it needs at least 100 rows. Rows
        ' whose name and content are both blank after trimming are left out of the list.
        f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")
        For n = 0 To 99
            a = f17.メール内容_DataSet.Tables("メール").Rows(n).Item("メール名")
            b = f17.メール内容_DataSet.Tables("メール").Rows(n).Item("メール内容")
            If (Trim(a) <> "") Or (Trim(b) <> "") Then
                ' The padding follows the same three-character rule as the message lists, with 100
                ' getting no space. For example, row 99 becomes "100 : name" and Button2 reads
                ' "100".
                If n < 9 Then
                    If a <> "" Or b <> "" Then
                        ComboBox13.Items.Add("  " & CStr(n + 1) & " : " & a)
                    Else
                        ComboBox13.Items.Add("  " & CStr(n + 1) & " : " & "-- 未登録 --")
                    End If
                ElseIf n < 99 Then
                    If a <> "" Or b <> "" Then
                        ComboBox13.Items.Add(" " & CStr(n + 1) & " : " & a)
                    Else
                        ComboBox13.Items.Add(" " & CStr(n + 1) & " : " & "-- 未登録 --")
                    End If
                Else
                    If a <> "" Or b <> "" Then
                        ComboBox13.Items.Add(CStr(n + 1) & " : " & a)
                    Else
                        ComboBox13.Items.Add(CStr(n + 1) & " : " & "-- 未登録 --")
                    End If
                End If
            End If
        Next
        ' If no mail row has content, the mail target is cleared and locked, so Button2 writes 0
        ' for the mail number.
        If ComboBox13.Items.Count <> 0 Then
            ComboBox13.Text = ComboBox13.Items(0)
        Else
            ComboBox13.Enabled = False
            CheckBox1.Checked = False
            CheckBox1.Enabled = False
        End If
        ComboBox13.Height = 14 * 20
        ' The dataset is cleared and its connection closed right after the list is built. Nothing
        ' else in this form reads the mail rows.
        f17.メール内容_DataSet.Clear() : f17.OleDbConnection1.Close()

        'ポケベルデータ番号

        f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
        ' Same walk as the mail table, over 100 pager rows. It drives ComboBox14 and CheckBox2 in
        ' the same way.
        f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")
        For n = 0 To 99
            a = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(n).Item("ポケベル名")
            b = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(n).Item("ポケベル内容")
            If (Trim(a) <> "") Or (Trim(b) <> "") Then
                If n < 9 Then
                    If a <> "" Or b <> "" Then
                        ComboBox14.Items.Add("  " & CStr(n + 1) & " : " & a)
                    Else
                        ComboBox14.Items.Add("  " & CStr(n + 1) & " : " & "-- 未登録 --")
                    End If
                ElseIf n < 99 Then
                    If a <> "" Or b <> "" Then
                        ComboBox14.Items.Add(" " & CStr(n + 1) & " : " & a)
                    Else
                        ComboBox14.Items.Add(" " & CStr(n + 1) & " : " & "-- 未登録 --")
                    End If
                Else
                    If a <> "" Or b <> "" Then
                        ComboBox14.Items.Add(CStr(n + 1) & " : " & a)
                    Else
                        ComboBox14.Items.Add(CStr(n + 1) & " : " & "-- 未登録 --")
                    End If
                End If
            End If
        Next
        If ComboBox14.Items.Count <> 0 Then
            ComboBox14.Text = ComboBox14.Items(0)
        Else
            ComboBox14.Enabled = False
            CheckBox2.Checked = False
            CheckBox2.Enabled = False
        End If
        ComboBox14.Height = 14 * 20
        f16.ポケベル内容_DataSet.Clear() : f16.OleDbConnection1.Close()


        ' One-touch modes replace the lists built above with fixed entries read from row 0 of the
        ' 通知設定(1) table. Every control in this block ends up disabled, so the user cannot change
        ' what is sent.
        If (tsuuchi_mode = 8) Or (tsuuchi_mode = 16) Then
            Button3.Visible = False
            Button4.Visible = False

            f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")

            ' The identity files are read again here because message_name_r and message_time_r now
            ' hold the info message data from the loading steps above.
            If one_rec_honnin_sel Then

                reader = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", System.Text.Encoding.Default)
                Try
                    message_name_r = reader.ReadLine.Split(","c)
                Finally
                    reader.Close()
                End Try

                reader = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", System.Text.Encoding.Default)
                Try
                    message_time_r = reader.ReadLine.Split(","c)
                Finally
                    reader.Close()
                End Try

                ' The usage flag decides which combos get the configured identity message. When it
                ' is set, both combos get it; when it is clear, only the incoming combo gets it,
                ' and only when both incoming menus are on.
                n = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用")
                ComboBox11.Items.Clear()
                ComboBox2.Items.Clear()

                If n Then
                    CheckBox3.Checked = True
                    n = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号")
                    ' The stored message number is 1-based, so its entry is at n − 1. A number of
                    ' 0 leaves the combos empty.
                    If n Then
                        ' If the configured message has a zero time value, nothing can be sent.
                        ' The form then sets cancel_rq, closes the parent window and stops
                        ' loading.
                        If Val(message_time_r(n - 1)) Then
                            ComboBox11.Items.Add("  " & CStr(n & " : " & message_name_r(n - 1)))
                            ComboBox11.SelectedIndex = 0

                            ComboBox2.Items.Add("  " & CStr(n & " : " & message_name_r(n - 1)))
                            ComboBox2.SelectedIndex = 0

                        Else
                            j = MessageBox.Show("ワンタッチ録音用の本人確認用メッセージの録音がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If j = DialogResult.OK Then
                                cancel_rq = 1
                                Me.MdiParent.Close()
                                Exit Sub
                            End If
                        End If
                    End If

                Else
                    CheckBox3.Checked = False
                    If chakusin_set_menu Then
                        If c_primsg_set_menu Then
                            n = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号")
                            If n Then
                                If Val(message_time_r(n - 1)) Then
                                    ComboBox2.Items.Add("  " & CStr(n & " : " & message_name_r(n - 1)))
                                    ComboBox2.SelectedIndex = 0

                                Else
                                    j = MessageBox.Show("ワンタッチ録音用の本人確認用メッセージの録音がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    If j = DialogResult.OK Then
                                        cancel_rq = 1
                                        Me.MdiParent.Close()
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Else
                CheckBox3.Checked = False
            End If
            ' The identity checkbox and combo are locked whatever the usage flag said.
            CheckBox3.Enabled = False
            ComboBox11.Enabled = False

            ' In one-touch mode the mail target simply follows the one_rec_mail_sel global. The
            ' combo shows one fixed label that Button2 never parses, because the mail-number write
            ' only happens outside modes 8 and 16.
            If one_rec_mail_sel Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If
            CheckBox1.Enabled = False

            ComboBox13.Items.Clear()
            ComboBox13.Items.Add("　ﾜﾝﾀｯﾁﾒｰﾙ")
            ComboBox13.SelectedIndex = 0
            ComboBox13.Enabled = False

            ' When pager use is off in the settings, the pager list is left empty and CheckBox2 is
            ' cleared. When it is on but the stored number is 0, the list is also empty, so
            ' Button2 warns if CheckBox2 is checked.
            n = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定")
            ComboBox14.Items.Clear()
            If n Then
                If one_rec_honnin_sel Then
                    CheckBox2.Checked = True
                Else
                    CheckBox2.Checked = False
                End If
                ' The pager table is opened again just to read the one stored row. The stored
                ' number is 1-based, so row n − 1 is used.
                n = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号")
                If n Then
                    f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
                    f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")
                    a = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(n - 1).Item("ポケベル名")
                    b = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(n - 1).Item("ポケベル内容")
                    f16.ポケベル内容_DataSet.Clear() : f16.OleDbConnection1.Close()

                    If (Trim(a) <> "") Or (Trim(b) <> "") Then
                        ' Because n is already the 1-based number here, the padding cut-offs are
                        ' 10 and 100 rather than 9 and 99. For example, 7 becomes "  7 : name".
                        If n < 10 Then
                            If a <> "" Or b <> "" Then
                                ComboBox14.Items.Add("  " & CStr(n & " : " & a))
                            Else
                                ComboBox14.Items.Add("  " & CStr(n & " : " & "-- 未登録 --"))
                            End If
                        ElseIf n < 100 Then
                            If a <> "" Or b <> "" Then
                                ComboBox14.Items.Add(" " & CStr(n & " : " & a))
                            Else
                                ComboBox14.Items.Add(" " & CStr(n & " : " & "-- 未登録 --"))
                            End If
                        Else
                            If a <> "" Or b <> "" Then
                                ComboBox14.Items.Add(CStr(n & " : " & a))
                            Else
                                ComboBox14.Items.Add(CStr(n & " : " & "-- 未登録 --"))
                            End If
                        End If
                        ComboBox14.Text = ComboBox14.Items(0)
                    Else
                        ' A stored pager number that points to an empty row stops the form, in the
                        ' same way as a missing identity recording.
                        j = MessageBox.Show("ワンタッチ録音用のポケベルデータの設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If j = DialogResult.OK Then
                            cancel_rq = 1
                            Me.MdiParent.Close()
                            Exit Sub
                        End If
                    End If
                End If
            Else
                CheckBox2.Checked = False
                ComboBox14.Items.Clear()
            End If
            CheckBox2.Enabled = False
            ComboBox14.Enabled = False

            ' This overwrites the CheckBox3 value set earlier from the usage flag. From here on,
            ' CheckBox3 follows one_rec_honnin_sel alone.
            If one_rec_honnin_sel Then
                CheckBox3.Checked = True
            Else
                CheckBox3.Checked = False
            End If
            CheckBox3.Enabled = False

            ' The info combos get a single fixed label. In one-touch mode Button2 never reads
            ' either combo.
            ComboBox12.Items.Clear()
            ComboBox12.Items.Add("　ﾜﾝﾀｯﾁ録音")
            ComboBox12.SelectedIndex = 0
            ComboBox12.Enabled = False

            f5.Tsuchi1_DataSet.Clear() : f5.OleDbConnection1.Close()

            ComboBox1.Items.Clear()
            ComboBox1.Items.Add("　ﾜﾝﾀｯﾁ録音")
            ComboBox1.SelectedIndex = 0
            ComboBox1.Enabled = False

            ComboBox2.Enabled = False
            ' Without the one-touch identity selection, the incoming group box and its label are
            ' hidden.
            If one_rec_honnin_sel = 0 Then
                GroupBox16.Visible = False
                Label78.Visible = False
            End If
        End If

        'グループ
        onoff_poke = 0 : onoff_mail = 0

        ' The f10 ワンタッチ_グループ table stays filled while the form is open. ListView2_Click stores
        ' each group's selection order in its 設定内容 column, and Button63 resets it.
        f10.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチワーク.mdb"
        f10.ワンタッチ配列Adapter1.Fill(f10.ワンタッチ配列DataSet, "ワンタッチ_グループ")
        ' The working マニュアル.mdb is overwritten with the copy in app_file on every load. So Button2
        ' always starts from those template values, and any field it does not write keeps the
        ' template content.
        System.IO.File.Copy(_Application_StartupPath & "\app_file\マニュアル.mdb", _Application_StartupPath & "\マニュアル.mdb", True)

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds the group list in ListView2. It fills three datasets and lists every group that has
    ''' members, showing each group's count without stopped members. It leaves group equal to the
    ''' number of rows listed.
    ''' </summary>
    Sub manual_group_select() '### 2012 ###

        ' The f2 and f45 datasets stay filled after this method. grp_teisi_keisan2 reads them on
        ' each call, and Button1 clears them.
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")

        'グループ　入力表示
        group_ofset = 0


        Me.ListView2.Items.Clear()

        group = 0
        ' Rows 0 to 999 are read by position, so the グループ設定 table needs at least 1000 rows. A row
        ' with a member count of 0 is skipped.
        For i = 0 To 999
            If f27.グループ内容DataSet.グループ設定.Rows(group_ofset + i).Item("個人情報数") Then
                Dim lvitem As New ListViewItem("  ")
                Dim number1, number2 As Integer

                ' Row layout: column 0 is the blank selection mark "  ", column 1 is the row
                ' position + 1, column 2 is the stored group number, column 3 is the name and
                ' column 4 is the count. ListView2_Click relies on columns 0 and 2.
                lvitem.SubItems.Add(CStr(group_ofset + i + 1))
                lvitem.SubItems.Add(f27.グループ内容DataSet.グループ設定.Rows(group_ofset + i).Item("グループ番号"))
                lvitem.SubItems.Add(f27.グループ内容DataSet.グループ設定.Rows(group_ofset + i).Item("グループ名"))

                number1 = f27.グループ内容DataSet.グループ設定.Rows(group_ofset + i).Item("人数制限　RQ")
                number2 = f27.グループ内容DataSet.グループ設定.Rows(group_ofset + i).Item("個人情報数")

                ' teisi_suu is shared, so the call has to come right before the two lines that
                ' read it.
                Call grp_teisi_keisan2(group_ofset + i)   'グループ停止数　計算

                ' A limit of 0 means no limit, so the whole active count is used. Otherwise the
                ' limit is capped at the active count. For example, 8 members with 2 stopped and a
                ' limit of 5 give "5／6", while a limit of 10 gives "6／6".
                If number1 = 0 Then
                    number1 = number2 - teisi_suu
                Else
                    If number1 > (number2 - teisi_suu) Then number1 = number2 - teisi_suu
                End If

                If (ninzuu_set_menu <> 0) And (ninzuu_naiyou_menu = 1) Then
                    lvitem.SubItems.Add(CStr(number1) & "／" & CStr(number2 - teisi_suu))
                Else
                    lvitem.SubItems.Add(CStr(number2 - teisi_suu))
                End If

                Me.ListView2.Items.AddRange(New ListViewItem() {lvitem})
                group = group + 1
            End If
        Next
        Me.TextBox1.Text = group

    End Sub

    ''' <summary>
    ''' Swallowing every key stops typing into the combos. Choices can only come from the list, so
    ''' the three-character number prefix that Button2 parses stays intact.
    ''' </summary>
    Private Sub ComboBox11_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox2.KeyPress, ComboBox1.KeyPress, ComboBox11.KeyPress, ComboBox12.KeyPress, ComboBox13.KeyPress, ComboBox14.KeyPress
        e.Handled = True
    End Sub
    Private Sub textBox15_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox15.KeyPress, TextBox1.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Toggles the clicked group in or out of the ordered selection, then rebuilds ListView1 and
    ''' the running total from the f10 table.
    ''' </summary>
    Private Sub ListView2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.Click
        Dim i, j, k, list_gnum, group_start, group_end, list_count As Integer
        Dim number1, number2 As Integer
        Dim dr() As System.Data.DataRow
        Dim stemp As String

        ' onoff is a shared flag that stops a second click from running this handler while it is
        ' still working. It is reset after the Try, so an exception does not leave it set.
        If onoff = 0 Then
            onoff = 1

            Try

                ' With nothing selected, SelectedIndices(0) throws. The empty Catch below then
                ' swallows it, so the click does nothing.
                list_count = Me.ListView2.SelectedIndices(0)    'カウント

                k = Val(Me.ListView2.Items(list_count).SubItems(0).Text)
                ' Column 2 holds the stored group number, and the f10 row used is that number − 1.
                stemp = Me.ListView2.Items(list_count).SubItems(2).Text     '選択グループ

                list_count = Me.ListView2.SelectedIndices(0)    'カウント

                ' A blank mark means the group is not selected. It gets the next order number:
                ' with two groups already chosen, it becomes 3 in both the table and the mark.
                If Me.ListView2.Items(list_count).SubItems(0).Text = "  " Then
                    manual_group = manual_group + 1
                    f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(Val(stemp) - 1).Item("設定内容") = manual_group
                    Me.ListView2.Items(list_count).SubItems(0).Text = "  " & manual_group
                Else
                    Me.ListView2.Items(list_count).SubItems(0).Text = "  "

                    ' On deselect, every larger order number moves down by one, so the order stays
                    ' 1…manual_group with no gaps. For example, with A=1, B=2 and C=3, removing B
                    ' makes C 2 and manual_group 2.
                    k = f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(Val(stemp) - 1).Item("設定内容")
                    f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(Val(stemp) - 1).Item("設定内容") = 0
                    ' All 1000 f10 rows are walked, so the table needs at least that many rows.
                    For j = 0 To 999
                        If f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(j).Item("設定内容") > k Then
                            f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(j).Item("設定内容") = f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(j).Item("設定内容") - 1
                        End If
                    Next

                    group_start = 0
                    group_end = group - 1

                    ' The marks in the list are updated to match. Val("  ") is 0, so unselected
                    ' rows are never changed.
                    For j = group_start To group_end
                        list_gnum = Val(Me.ListView2.Items(j).SubItems(0).Text)
                        If list_gnum > k Then
                            list_gnum = list_gnum - 1
                            Me.ListView2.Items(j).SubItems(0).Text = "  " & list_gnum
                        End If
                    Next
                    manual_group = manual_group - 1
                End If
                tsuuchi_soukensuu = 0
                ' ListView1 is rebuilt from the table and not from the list. Sorting on 設定内容 puts
                ' the groups in the order they were clicked.
                dr = f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Select("設定内容<>0", "設定内容 ASC")

                Me.ListView1.Items.Clear()

                For i = 0 To dr.Length - 1
                    ' The f10 row's グループ番号 is used as a 1-based index into the f27 group table.
                    k = dr(i).Item("グループ番号")

                    Dim lvitem As New ListViewItem(i + 1)

                    stemp = Me.ListView2.Items(i).SubItems(2).Text

                    lvitem.SubItems.Add(f27.グループ内容DataSet.グループ設定.Rows(k - 1).Item("グループ番号"))
                    lvitem.SubItems.Add(f27.グループ内容DataSet.グループ設定.Rows(k - 1).Item("グループ名"))

                    Call grp_teisi_keisan2(k - 1)

                    number2 = f27.グループ内容DataSet.グループ設定.Rows(k - 1).Item("個人情報数")
                    ' The total adds each chosen group's active count, which is its members minus
                    ' those stopped. Button2 needs this total to be nonzero before the limit
                    ' dialog opens.
                    tsuuchi_soukensuu = tsuuchi_soukensuu + number2 - teisi_suu

                    If ninzuu_set_menu Then
                        If ninzuu_naiyou_menu Then
                            '### 制限人数
                            number1 = f27.グループ内容DataSet.グループ設定.Rows(k - 1).Item("人数制限　RQ")
                            If number1 = 0 Then
                                number1 = number2 - teisi_suu
                            Else
                                If number1 > (number2 - teisi_suu) Then number1 = number2 - teisi_suu
                            End If
                            lvitem.SubItems.Add(CStr(number1) & "／" & CStr(number2 - teisi_suu))
                        Else
                            lvitem.SubItems.Add(CStr(number2 - teisi_suu))
                        End If
                    Else
                        lvitem.SubItems.Add(CStr(number2 - teisi_suu))
                    End If

                    Me.ListView1.Items.AddRange(New ListViewItem() {lvitem})
                Next

                ' TextBox15 shows how many groups are chosen, or stays blank when none are.
                If manual_group Then
                    Me.TextBox15.Text = manual_group
                Else
                    Me.TextBox15.Text = ""
                End If

            Catch ex As Exception
            End Try

            onoff = 0
        End If
    End Sub
    ''' <summary>
    ''' Counts the stopped members of the group at 0-based index group_numb and leaves the result in
    ''' the shared teisi_suu. Callers read teisi_suu immediately after calling.
    ''' </summary>
    Sub grp_teisi_keisan2(ByVal group_numb As Integer) '### 2012 ###

        Dim tei_ki, i, tei_su As Integer

        ' When the stop menu is off, the count is 0 and the group row's 個人停止数 is also set to 0.
        ' The other two branches leave that column unchanged.
        If (teisi_set_menu = 0) Then
            f27.グループ内容DataSet.グループ設定.Rows(group_numb).Item("個人停止数") = 0
            tei_su = 0
        Else
            If (teisi_set_menu <> 0) And (teisi_naiyou_menu = 0) Then
                Dim dr() As System.Data.DataRow
                ' The filter compares グループ番号 with the 1-based number written as a quoted literal,
                ' and it drops member rows whose 個人情報 is 0.
                dr = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 ='" & (group_numb + 1) & "' And 個人情報 <> 0")
                tei_su = 0
                For i = 0 To dr.Length - 1
                    tei_ki = dr(i).Item("個人情報")
                    ' In this mode each member's 個人情報 value is a 1-based row number in the f2
                    ' table, and that row's 個人別停止 flag decides whether the member counts as
                    ' stopped.
                    If CInt(f2.個人情報DataSet.Tables("個人情報").Rows(tei_ki - 1).Item("個人別停止")) Then '個人停止
                        tei_su = tei_su + 1
                    End If
                Next
            Else
                Dim dr() As System.Data.DataRow
                dr = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 ='" & (group_numb + 1) & "' And 個人情報 <> 0")
                tei_su = 0
                For i = 0 To dr.Length - 1
                    ' In the other mode the stop flag is the seventh comma-separated field (index
                    ' 6) of the member's 個人設定 string, so that string needs at least seven fields.
                    ' For example, "0,0,0,0,0,0,1" counts as stopped.
                    If CDbl(CStr(dr(i).Item("個人設定")).Split(","c)(6)) <> 0 Then '個人停止
                        tei_su = tei_su + 1
                    End If
                Next
            End If
        End If

        ' The count is written only at the end, so teisi_suu keeps its old value until the method
        ' finishes.
        teisi_suu = tei_su

    End Sub

    ''' <summary>
    ''' Checks the current choices, writes them into row 0 of the working notification table, saves
    ''' it and runs the send dialog. Every early exit goes through end_sub, which closes the
    ''' connection and empties the dataset.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i, j, k, l As Integer
        Dim a As String
        Dim b As String
        Dim c As String

        ' This reads the copy made by Form27_Load, so fields left unwritten below keep the
        ' template values.
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\マニュアル.mdb"
        マニュアルAdapter1.Fill(マニュアルDataSet, "マニュアル通知内容")


        ' Outside one-touch mode, all outgoing and incoming message and mail fields are written.
        ' Each combo's first three characters, trimmed, give the stored number.
        If (tsuuchi_mode <> 8) And (tsuuchi_mode <> 16) Then

            '＜　発信　本人確認メッセージ　＞

            If t_primsg_set_menu Then
                ' A missing list only stops the save when it is acknowledged with OK. An OK-only
                ' box returns that result.
                If ComboBox11.Items.Count = 0 Then          '発信　本人確認メッセージ
                    j = MessageBox.Show("本人確認メッセージの設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then
                        ComboBox11.Focus()
                        GoTo end_sub
                    End If
                End If
                ' CheckBox3 controls both outgoing message fields. If it is cleared, both are
                ' written as 0 even when the combos show a message.
                If CheckBox3.Checked Then
                    a = Microsoft.VisualBasic.Left(ComboBox11.Text, 3)
                    a = Microsoft.VisualBasic.Trim(a)
                    マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　本人確認メッセージ") = a
                Else
                    マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　本人確認メッセージ") = 0
                End If
            Else
                マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　本人確認メッセージ") = 0
            End If

            '### 2012 ###

            '　発信　情報メッセージ
            If CheckBox3.Checked Then
                ' This is checked only while CheckBox3 is on. When the info list is empty,
                ' Form27_Load has already cleared and locked CheckBox3, so this warning cannot
                ' fire through the normal load path.
                If ComboBox12.Items.Count = 0 Then
                    j = MessageBox.Show("情報メッセージの設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then
                        ComboBox12.Focus()
                        GoTo end_sub
                    End If
                End If
                a = Microsoft.VisualBasic.Left(ComboBox12.Text, 3)
                a = Microsoft.VisualBasic.Trim(a)
                マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　情報メッセージ") = a
            Else
                マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　情報メッセージ") = 0
            End If

            '＜　発信　メールデータ番号　＞
            If CheckBox1.Checked Then
                ' A mail entry like "  5 : name" is stored as "5". If CheckBox1 is cleared, 0 is
                ' stored.
                If ComboBox13.Items.Count = 0 Then          '発信メールデータ
                    j = MessageBox.Show("メールデータ番号の設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then
                        ComboBox13.Focus()
                        GoTo end_sub
                    End If
                End If
                c = Microsoft.VisualBasic.Left(ComboBox13.Text, 3)
                c = Microsoft.VisualBasic.Trim(c)
                マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　メール番号") = c
            Else
                マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　メール番号") = 0
            End If

            ' With incoming turned off, both incoming message fields are 0.
            If chakusin_set_menu = 0 Then
                マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("着信　本人確認メッセージ") = 0
                マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("着信　情報メッセージ") = 0
            Else
                If c_primsg_set_menu = 0 Then
                    マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("着信　本人確認メッセージ") = 0
                Else
                    '＜　着信　本人確認メッセージ　＞

                    If ComboBox2.Items.Count = 0 Then           '着信　本人確認メッセージ
                        j = MessageBox.Show("着信　本人確認メッセージの設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If j = DialogResult.OK Then
                            ComboBox2.Focus()
                            GoTo end_sub
                        End If
                    End If
                    ' The " 通知ＣＨ" choice is stored as the fixed value 6, and only while CheckBox3
                    ' is on. Otherwise the save stops with a warning.
                    If ComboBox2.Text = " 通知ＣＨ" Then
                        If CheckBox3.Checked Then
                            マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("着信　本人確認メッセージ") = 6
                        Else
                            j = MessageBox.Show("着信　本人確認メッセージの設定　｢通知ＣＨ」はできません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If j = DialogResult.OK Then
                                ComboBox2.Focus()
                                GoTo end_sub
                            End If
                        End If
                    Else
                        a = Microsoft.VisualBasic.Left(ComboBox2.Text, 3)
                        a = Microsoft.VisualBasic.Trim(a)
                        マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("着信　本人確認メッセージ") = a
                    End If
                End If

                '### 2012 ###

                If ComboBox1.Items.Count = 0 Then           '着信　情報メッセージ
                    ' The incoming info message is checked whenever incoming is on, whatever the
                    ' incoming identity menu says.
                    j = MessageBox.Show("着信　情報メッセージの設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then
                        ComboBox1.Focus()
                        GoTo end_sub
                    End If
                End If
                ' For the info message, the " 通知ＣＨ" choice is stored as 71 under the same
                ' CheckBox3 rule.
                If ComboBox1.Text = " 通知ＣＨ" Then
                    If CheckBox3.Checked Then
                        マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("着信　情報メッセージ") = 71
                    Else
                        j = MessageBox.Show("着信　情報メッセージの設定　｢通知ＣＨ」はできません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If j = DialogResult.OK Then
                            ComboBox1.Focus()
                            GoTo end_sub
                        End If
                    End If
                Else
                    a = Microsoft.VisualBasic.Left(ComboBox1.Text, 3)
                    a = Microsoft.VisualBasic.Trim(a)
                    マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("着信　情報メッセージ") = a
                End If
            End If
        ElseIf one_rec_honnin_sel = 1 Then
            ' The one-touch path with an identity selection writes only the two identity fields.
            ' The info message and mail fields keep the template values.
            If t_primsg_set_menu Then
                If ComboBox11.Items.Count = 0 Then          '発信　本人確認メッセージ
                    j = MessageBox.Show("本人確認メッセージの設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then
                        ComboBox11.Focus()
                        GoTo end_sub
                    End If
                End If
                a = Microsoft.VisualBasic.Left(ComboBox11.Text, 3)
                a = Microsoft.VisualBasic.Trim(a)
                マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　本人確認メッセージ") = a
            Else
                マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　本人確認メッセージ") = 0
            End If
            If chakusin_set_menu = 0 Then
                マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("着信　本人確認メッセージ") = 0
            Else
                If c_primsg_set_menu = 0 Then
                    マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("着信　本人確認メッセージ") = 0
                Else
                    If ComboBox2.Items.Count = 0 Then           '着信　本人確認メッセージ
                        j = MessageBox.Show("着信　本人確認メッセージの設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If j = DialogResult.OK Then
                            ComboBox2.Focus()
                            GoTo end_sub
                        End If
                    End If
                    If ComboBox2.Text = " 通知ＣＨ" Then
                        If CheckBox3.Checked Then
                            マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("着信　本人確認メッセージ") = 6
                        Else
                            j = MessageBox.Show("着信　本人確認メッセージの設定　｢通知ＣＨ」はできません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If j = DialogResult.OK Then
                                ComboBox2.Focus()
                                GoTo end_sub
                            End If
                        End If
                    Else
                        a = Microsoft.VisualBasic.Left(ComboBox2.Text, 3)
                        a = Microsoft.VisualBasic.Trim(a)
                        マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("着信　本人確認メッセージ") = a
                    End If
                End If
            End If
        End If

        'ポケベルデータ　番号
        If CheckBox2.Checked Then
            ' The pager field is handled the same way in every mode, using the same
            ' three-character parse.
            If ComboBox14.Items.Count = 0 Then          '発信ポケベルデータ
                j = MessageBox.Show("ポケベルデータ番号の設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If j = DialogResult.OK Then
                    ComboBox14.Focus()
                    GoTo end_sub
                End If
            End If
            a = Microsoft.VisualBasic.Left(ComboBox14.Text, 3)
            a = Microsoft.VisualBasic.Trim(a)
            マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　ポケベル番号") = a

        Else
            マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　ポケベル番号") = 0
        End If

        ' At least one of the three targets has to be checked before anything is saved.
        If (CheckBox3.Checked = False) And (CheckBox1.Checked = False) And (CheckBox2.Checked = False) Then
            j = MessageBox.Show("発信情報の選択がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If j = DialogResult.OK Then
                GoTo end_sub
            End If
        End If

        ' With no group chosen, the code skips straight to the final error message.
        If manual_group Then
            If ninzuu_set_menu Then
                If ninzuu_naiyou_menu = 0 Then
                    ' When the person-count menu is on with content mode 0, Form70 opens modally.
                    ' If cancel_rq is set when it closes, the save stops. A zero total stops with
                    ' an error instead.
                    If tsuuchi_soukensuu Then
                        Dim form_70 As New Form70

                        form_70.ShowDialog() : form_70.Dispose()
                        If cancel_rq Then GoTo end_sub
                    Else
                        j = MessageBox.Show("設定人数がありません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        If j = DialogResult.OK Then
                            GoTo end_sub
                        End If
                    End If
                End If
            End If

            マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("人数制限ＲＱ") = ninzu_kensuu
            マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("人数制限全数") = tsuuchi_soukensuu

            ' 通知対象 is three 0/1 flags joined with commas in this order: identity, mail, pager. For
            ' example, only mail checked gives "0,1,0".
            If CheckBox3.Checked Then      '個人情報 本人確認
                a = "1"
            Else
                a = "0"
            End If
            If CheckBox1.Checked Then      'メールトリガー
                a = a & ",1"
            Else
                a = a & ",0"
            End If

            If CheckBox2.Checked Then      'ポケベル
                a = a & ",1"
            Else
                a = a & ",0"
            End If

            マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("通知対象") = a

            ' The chosen group numbers, in click order, are packed 50 per column starting at
            ' column index 9. For example, 120 groups fill columns 9 (1–50), 10 (51–100) and 11
            ' (101–120).
            j = 0
            l = 0
            For i = 0 To manual_group - 1
                If l = 50 Then
                    l = 0
                    j = j + 1
                End If
                a = ListView1.Items(i).SubItems(1).Text
                ' The first value in each column replaces the template value. Each later value is
                ' appended after a comma.
                If l Then
                    マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item(9 + j) = マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item(9 + j) + "," + a
                Else
                    マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item(9 + j) = a
                End If
                l = l + 1
            Next
            ' j becomes the first unused column offset. Offsets from there up to 19 are emptied,
            ' so 20 columns hold at most 1000 groups. With 120 groups, columns 12 to 28 are
            ' blanked.
            j = j + 1
            For i = (j) To 19
                マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item(9 + i) = ""
            Next
            '### 2012 ###
            tsuuchi_one_shuukei_suu = 0 '### 2012 ###
            ' The shared totals are set from this selection before the table is saved with Update.
            tsuuchi_group_shuukei_suu = manual_group    '### 2012 ###
            マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("グループ設定数") = manual_group
            マニュアルAdapter1.Update(マニュアルDataSet, "マニュアル通知内容")

            ' The tsuuch_settei_file_sakusei method on f7 is called twice in a row after the save.
            f7.tsuuch_settei_file_sakusei()      '### 2012 ###
            f7.tsuuch_settei_file_sakusei()  '旧通信フォルダーへコピー

            '制御プログラムへコピー ＋ 演算プログラム起動

            Button2.Enabled = False : Button63.Enabled = False : Button64.Enabled = False
            ' The buttons stay disabled while the Form125 dialog runs. They are only turned back
            ' on when it reports an error.
            Button1.Enabled = False
            Dim form_125 As New Form125

            form_125.ShowDialog()
            form_125.Dispose()

            ' A nonzero lan_result means the send failed. Each known code shows its own warning
            ' and then jumps to end_sub.
            If lan_result Then
                Button2.Enabled = True : Button63.Enabled = True : Button64.Enabled = True
                Button1.Enabled = True

                If lan_result = 3203 Then
                    j = MessageBox.Show("通知できません。グループの登録を確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then GoTo end_sub
                ElseIf lan_result = 9101 Then
                    j = MessageBox.Show("通知できません。未録音の本人確認メッセージを参照しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then GoTo end_sub
                ElseIf lan_result = 9102 Then
                    j = MessageBox.Show("通知できません。本人確認メッセージの設定を確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then GoTo end_sub
                ElseIf lan_result = 9103 Then
                    j = MessageBox.Show("通知できません。未録音の情報メッセージを参照しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then GoTo end_sub
                ElseIf lan_result = 9104 Then
                    j = MessageBox.Show("通知できません。情報メッセージの設定を確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then GoTo end_sub
                ElseIf lan_result = 9105 Then
                    j = MessageBox.Show("通知できません。着信設定で未録音の本人確認メッセージを参照しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then GoTo end_sub


                    '### 2012 ###
                ElseIf lan_result = 9106 Then
                    j = MessageBox.Show("通知できません。着信設定で参照できない通知ＣＨを本人確認メッセージで使用しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then GoTo end_sub
                ElseIf lan_result = 9107 Then
                    j = MessageBox.Show("通知できません。着信設定で未録音の情報メッセージを参照しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then GoTo end_sub
                    '### 2012 ###
                ElseIf lan_result = 9108 Then
                    j = MessageBox.Show("通知できません。着信設定で参照できない通知ＣＨを情報メッセージで使用しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then GoTo end_sub

                ElseIf lan_result = 9109 Then
                    j = MessageBox.Show("通知できません。未登録のメールデータを参照しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then GoTo end_sub
                ElseIf lan_result = 9111 Then
                    j = MessageBox.Show("通知できません。未登録のポケベルデータを参照しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then GoTo end_sub
                ElseIf lan_result = 9112 Then
                    j = MessageBox.Show("通知できません。制限する人数の設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If j = DialogResult.OK Then GoTo end_sub
                ElseIf lan_result = 7000 Then   'タイムアウト
                    ' Code 7000 asks the user a question. Yes continues to W_1 as if the send had
                    ' succeeded, while No falls through to end_sub.
                    Select Case MessageBox.Show("連結時の転送にエラーが発生しました。通知しますか？", _
                                                "注意", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                        Case DialogResult.Yes   '「はい」が選択された時
                            GoTo W_1
                        Case DialogResult.No    '「いいえ」が選択された時
                    End Select
                Else
                    ' Any other nonzero code gets a general error and the save stops.
                    j = MessageBox.Show("通知できません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If j = DialogResult.OK Then GoTo end_sub
                End If


            Else
' This is the success path, reached when lan_result is 0 or when the user answers Yes. It shows
' Form127, clears cancel_rq and closes the parent window. end_sub still runs afterwards.
W_1:
                Dim g_form128 As New Form127
                g_form128.ShowDialog() : g_form128.Dispose()
                cancel_rq = 0
                Me.MdiParent.Close()
            End If


        Else
            ' Reached when no group is selected. Execution then falls through to end_sub.
            j = MessageBox.Show("グループの設定がありません！", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
' Every path ends here. Emptying the dataset means the next click fills fresh rows from the file
' and does not add to old ones.
end_sub:
        OleDbConnection1.Close()
        マニュアルDataSet.Clear()

    End Sub

    ''' <summary>
    ''' Clears the whole selection: every mark in the list, ListView1, all 1000 order values in the
    ''' f10 table and the totals. After that, the next click hands out order number 1 again.
    ''' </summary>
    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        Dim j, k, l As Integer

        k = group - 1
        For j = 0 To k
            Me.ListView2.Items(j).SubItems(0).Text = "  "
        Next

        Me.ListView1.Items.Clear()

        For l = 0 To 999
            f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(l).Item("設定内容") = 0
        Next
        Me.TextBox15.Text = ""
        ninzu_kensuu = 0
        tsuuchi_soukensuu = 0
        manual_group = 0

    End Sub

    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        ' Passes the path of the help PDF in the startup folder to f4.pdf_file_open.
        Call f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")
    End Sub


    ''' <summary>
    ''' Shows the pager data viewer only if it is not already open according to onoff_poke. Button1
    ''' and Form27_Load reset that flag.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim j As Integer

        If onoff_poke = 0 Then
            onoff_poke = 1
            frm1.Show()
        Else
            j = MessageBox.Show("ポケベルデータの内容表示中です。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Does the same for the mail data viewer, using the onoff_mail flag.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim j As Integer

        If onoff_mail = 0 Then
            onoff_mail = 1
            frm2.Show()
        Else
            j = MessageBox.Show("メールデータの内容表示中です。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub


End Class
