' Builds a line-by-line text summary of the current notification job and hands each line to a form
' delegate through Invoke, so the method can run off the UI thread. Each line is placed in the
' shared field thread_str, and then thread_form_dlg is invoked with a code in thread_id: 27 first,
' 28 for the heading, then mostly 29. The text travels through thread_str because only thread_id
' is passed as the argument, so both fields must be set before every Invoke. The value of
' tsuuchi_mode picks both the heading and the branch that describes the targets. Those branches
' read one-touch, group, timer, manual, mail and pager data held on other forms, plus two
' name-list files under the startup path. Numbers stored in that data are 1-based and become
' 0-based row or array positions by subtracting one.
Option Explicit On
Imports System.Data.OleDb
Imports System.IO


Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; its inputs are class-level and shared settings such
    ''' as tsuuchi_mode, tsuchi_kidou, timer_no, kekka_chakusin and the one_rec_* selectors, and its
    ''' only output is the sequence of Invoke calls. Row 0 of the 情報別通知 and マニュアル通知内容 tables and the
    ''' グループ設定 table are read without being filled here, so they must already hold data; the
    ''' one-touch, timer, mail and pager tables are filled inside the branches that use them.
    ''' </summary>
    Public Sub tsuuch_jouhou_dsp()

        Dim txt As String
        Dim txt2 As String
        Dim str() As String
        Dim data As String
        Dim cnt1 As Integer
        Dim cnt2 As Integer

        ' Code 27 goes out before any text. Every later call reuses thread_id and thread_str, so
        ' both are reassigned before each Invoke.
        thread_id = 27
        Invoke(thread_form_dlg, thread_id) 'スレッドオープン通知
        ' Maps the mode to a bracketed heading. Several modes share a label, for example 1 and 13
        ' both give the one-touch heading. Mode 4, or any value outside 1 to 17, gives an empty
        ' label, which still produces a heading line made only of the indent.
        Select Case tsuuchi_mode
            Case 1
                txt = "【ワンタッチ通知】"
            Case 2
                txt = "【情報別通知】"
            Case 3
                txt = "【タイマー通知】"
            Case 4
                txt = ""
            Case 5
                txt = "【マニュアル通知】"
            Case 6
                txt = "【リモコン通知】"
            Case 7
                txt = "【ワンタッチ通知（ワンタッチ録音）】"
            Case 8
                txt = "【マニュアル通知（ワンタッチ録音）】"
            Case 9
                txt = "【テスト発信】"
            Case 10
                txt = "【ダイレクト通知】"
            Case 11
                txt = "【リモコン通知（ワンタッチ録音）】"
            Case 12
                txt = "【テレガイド通知】"
            Case 13
                txt = "【ワンタッチ通知】"
            Case 14
                txt = "【マニュアル通知】"
            Case 15
                txt = "【ワンタッチ通知（ワンタッチ録音）】"
            Case 16
                txt = "【マニュアル通知（ワンタッチ録音）】"
            Case 17
                txt = "【情報別通知（ワンタッチ録音）】"
            Case Else
                txt = ""
        End Select


        ' Full-width spaces indent the heading; mode 9, for example, yields three full-width
        ' spaces followed by the test-call label.
        txt = "　　　" + txt
        thread_str = txt
        thread_id = 28
        ' Control.Invoke runs the delegate on the thread that owns the form and waits for it to
        ' return, so anything the delegate reads from thread_str is read before the next
        ' assignment replaces it.
        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

        '########################################################################################################
        '　ワンタッチ通知・ワンタッチ録音
        '########################################################################################################
        Select Case tsuuchi_mode
            ' One-touch style modes: the list of one-touch numbers comes from one_tuika_data, and
            ' their names come from the ワンタッチ database.
            Case 1, 6, 7, 11, 13, 15 'Case1:　ワンタッチ通知・Case6:　リモコン通知
                'データベース接続　ワンタッチ接続
                f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
                'データセットにデータを入れる ワンタッチ接続
                f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報") 'ワンタッチデータ入り
                ' The connection string set just above points both adapters at ワンタッチ.mdb in the
                ' startup folder; DataAdapter.Fill opens a closed connection itself and closes it
                ' again afterwards. Only the ワンタッチ情報 table is read below, by row position.
                f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報") '追加
                '####################################################################################################
                'ワンタッチ通知の開始
                '####################################################################################################
                If one_tuika_data(0) <> "" Then '「一覧」データあるか　
                    'ワンタッチ番号“,”追加
                    data = one_tuika_data(0)
                    ' Element 1 is an optional continuation list. It is appended only inside the
                    ' test on element 0, so a value in element 1 alone is never shown.
                    txt2 = one_tuika_data(1)
                    If txt2 <> "" Then
                        data = data + "," + txt2
                    End If

                    ' Split yields the one-touch numbers as strings, e.g. "3,5" plus "8" gives the
                    ' three entries "3", "5" and "8".
                    str = data.Split(",")

                    ' Each entry is a 1-based one-touch number; Val converts it and subtracting
                    ' one gives the row, so "3" reads row 2 of ワンタッチ情報. An entry of 0, non-numeric
                    ' text or a number above the row count makes Rows throw, so every entry must
                    ' name an existing row. Concatenating an empty string turns a DBNull name into
                    ' an empty string.
                    For cnt1 = 0 To str.Length - 1

                        ' The second argument to moji_string_henkan varies by field across this
                        ' method: 2 for one-touch numbers and counts, 4 for group numbers and the
                        ' personal-record count, 18 for names, and 3 for message, mail and ポケベル
                        ' numbers.
                        txt = f21.moji_string_henkan(str(cnt1).ToString, 2, 2)
                        '****ワンタッチ＿文字化け対応****
                        txt2 = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(str(cnt1)) - 1)("ワンタッチ名") & ""
                        '****ワンタッチ名の文字数をあわせる****
                        txt2 = f21.moji_string_henkan(txt2.ToString, 18, 1)
                        '****文字データをセット****'
                        txt = "　　　" + txt + "： " + txt2 'mod'
                        ' Each line comes out as three full-width spaces, the formatted number, a
                        ' colon and the formatted name.
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                    Next

                End If

                ' An empty string is sent as a blank separator line before the totals.
                thread_str = ""
                thread_id = 29
                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                ' The set count comes from one_set_suu rather than from the number of entries
                ' listed above, so the two figures can differ.
                txt2 = f21.moji_string_henkan(one_set_suu.ToString, 2, 2) 'mod
                txt = "　　　　　ワンタッチの設定数： " + txt2 'mod
                thread_str = txt
                thread_id = 29
                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                ' tsuuchi_soukensuu supplies the personal-record total shown in the one-touch,
                ' 情報別, manual and single-timer summaries.
                cnt1 = tsuuchi_soukensuu
                txt2 = f21.moji_string_henkan(cnt1.ToString, 4, 2)
                txt = "　　　　　個人情報の登録数： " + txt2       'mod
                thread_str = txt
                thread_id = 29
                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し'追加

            '########################################################################################################
            '　情報別通知
            '########################################################################################################
            Case 2, 4, 17
                'ワンタッチ番号“,”追加
                data = f60.情報別通知DataSet.Tables("情報別通知").Rows(0)("グループ設定１") & ""
                ' 情報別 modes take their group numbers from row 0 of the 情報別通知 table, with & ""
                ' turning DBNull into an empty string. As in the one-touch branch, the second
                ' field is appended only when the first holds something.
                txt2 = f60.情報別通知DataSet.Tables("情報別通知").Rows(0)("グループ設定２") & ""
                If data <> "" Then
                    If txt2 <> "" Then
                        data = data + "," + txt2
                    End If
                    str = data.Split(",")

                    For cnt1 = 0 To str.Length - 1
                        ' Entries are 1-based group numbers: "2" reads row 1 of グループ設定, and an
                        ' entry outside 1 to the row count makes Rows throw.
                        txt = f21.moji_string_henkan(str(cnt1).ToString, 4, 2)
                        txt2 = f27.グループ内容DataSet.グループ設定.Rows(Val(str(cnt1)) - 1)("グループ名") & ""
                        txt2 = f21.moji_string_henkan(txt2.ToString, 18, 1)
                        '****文字データをセット****'
                        txt = "　　　　" + txt + "： " + txt2
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                    Next

                End If

                thread_str = ""
                thread_id = 29
                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                ' The group count shown is the stored グループ設定数 value, not the number of entries
                ' listed above.
                cnt1 = f60.情報別通知DataSet.情報別通知.Rows(0)("グループ設定数")
                txt2 = f21.moji_string_henkan(cnt1.ToString, 2, 2) 'mod
                txt = "　　　　　グループの設定数： " & txt2 'mod
                thread_str = txt
                thread_id = 29
                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                cnt1 = tsuuchi_soukensuu
                txt2 = f21.moji_string_henkan(cnt1.ToString, 4, 2)
                txt = "　　　　　個人情報の登録数： " + txt2       'mod
                thread_str = txt
                ' This count line is sent with code 28, the same code the heading used, while the
                ' neighbouring lines use 29.
                thread_id = 28
                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                txt = "　　　　　通知対象"
                thread_str = txt
                thread_id = 29
                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                ' 通知対象 holds comma-separated flags in the order message, mail, ポケベル, and a
                ' non-zero Val shows the matching line; for example, "1,0,1" shows the message and
                ' ポケベル lines. The value needs at least three fields, or str(1) or str(2) throws.
                ' Non-numeric text counts as 0.
                txt2 = f60.情報別通知DataSet.Tables("情報別通知").Rows(0)("通知対象")
                str = txt2.Split(",")
                If Val(str(0)) <> 0 Then
                    txt = "　　　　　　　メッセージ"
                    thread_str = txt
                    thread_id = 29
                    Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                End If

                If Val(str(1)) <> 0 Then
                    txt = "　　　　　　　メール"
                    thread_str = txt
                    thread_id = 29
                    Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                End If

                If Val(str(2)) <> 0 Then
                    ' Both comparisons test the same value, so only mode 2 takes this branch.
                    ' Modes 4 and 17 show the ポケベル line only when one_rec_honnin_sel is 1.
                    If tsuuchi_mode = 2 Or tsuuchi_mode = 2 Then
                        txt = "　　　　　　　ポケベル"
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                    Else
                        If one_rec_honnin_sel = 1 Then 'ワンタッチ録音設定か
                            txt = "　　　　　　　ポケベル"
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        End If
                    End If
                End If
                ' Blank separator between the target list and the outgoing-content list.
                thread_str = ""
                thread_id = 29
                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し


                txt = "　　　　　通知内容（発信情報の設定）"
                thread_str = txt
                thread_id = 29
                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                ' The first line of hon_name.txt is a comma-separated list of message names, read
                ' with the system's default ANSI code page; message number n maps to element n -
                ' 1. The file must exist and have a first line, because ReadLine returns Nothing
                ' at end of file and Split on that would throw. The list stays in str_hon for the
                ' incoming section further down.
                Dim sr_HON As New StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", System.Text.Encoding.Default)
                Dim str_hon() As String
                str_hon = sr_HON.ReadLine.Split(",")
                sr_HON.Close()


                cnt2 = f60.情報別通知DataSet.情報別通知.Rows(0)("発信　本人確認メッセージ")
                If cnt2 <> 0 Then
                    ' Example: a stored value of 4 shows the formatted number 4 followed by
                    ' str_hon(3).
                    txt = "　　　　　　　発信　本人確認メッセージ：" & f50.moji_string_henkan(cnt2, 3, 2) & "　　" + str_hon(cnt2 - 1)
                    thread_str = txt
                    thread_id = 29
                    Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                End If

                ' jou_name.txt is read the same way. Its names stay in str_jou for both the
                ' outgoing and incoming information-message lines.
                Dim sr_JOU As New StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", System.Text.Encoding.Default)
                Dim str_jou() As String
                str_jou = sr_JOU.ReadLine.Split(",")
                sr_JOU.Close()

                ' For mode 2, the stored message number and its name are shown. Modes 4 and 17
                ' instead show a fixed one-touch-recording label, and only when one_rec_honnin_sel
                ' is 1.
                If tsuuchi_mode = 2 Or tsuuchi_mode = 2 Then
                    cnt2 = f60.情報別通知DataSet.情報別通知.Rows(0)("発信　情報メッセージ")
                    If cnt2 <> 0 Then
                        txt = "　　　　　　　発信　情報メッセージ　　：" & f50.moji_string_henkan(cnt2, 3, 2) & "　　" + str_jou(cnt2 - 1)
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                    End If
                Else
                    If one_rec_honnin_sel = 1 Then 'ワンタッチ録音設定か
                        txt = "　　　　　　　発信　情報メッセージ　　：ワンタッチ録音"
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                    End If
                End If

                ' The mail database is filled, read by its 1-based メール番号, then cleared and closed.
                ' Fill adds to any rows already in the table, so the Clear below leaves it empty
                ' for the next Fill and keeps row cnt2 - 1 aligned with the stored number.
                f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
                'データセットにデータを入れる
                f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")
                If tsuuchi_mode = 2 Or tsuuchi_mode = 2 Then
                    cnt2 = f60.情報別通知DataSet.情報別通知.Rows(0)("発信　メール番号")
                    If cnt2 <> 0 Then
                        Dim メール As String
                        メール = f17.メール内容_DataSet.Tables("メール").Rows(cnt2 - 1)("メール名")
                        txt = "　　　　　　　発信　メール　　　　　　：" & f50.moji_string_henkan(cnt2, 3, 2) & "　　" + メール

                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                    End If
                Else
                    ' Modes other than 2 show the fixed one-touch mail label when one_rec_mail_sel
                    ' is 1, whatever mail number is stored.
                    If one_rec_mail_sel = 1 Then 'ワンタッチ録音設定か

                        txt = "　　　　　　　発信　メール　　　　　　：ワンタッチメール"
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                    End If
                End If

                f17.メール内容_DataSet.Clear()
                f17.OleDbConnection1.Close()

                'データベース接続　ポケベル
                f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
                'データセットにデータを入れる
                f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")
                ' The ポケベル number is read before the mode test, so a stored 0 hides the line for
                ' every mode in this branch. For modes 4 and 17, the same name lookup runs only
                ' when one_rec_honnin_sel is 1.
                cnt2 = f60.情報別通知DataSet.情報別通知.Rows(0)("発信　ポケベル番号")
                If cnt2 <> 0 Then
                    If tsuuchi_mode = 2 Or tsuuchi_mode = 2 Then
                        Dim ﾎﾟｹﾍﾞﾙ As String
                        ﾎﾟｹﾍﾞﾙ = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(cnt2 - 1)("ポケベル名")
                        txt = "　　　　　　　発信　ポケベル　　　　　：" & f50.moji_string_henkan(cnt2, 3, 2) & "　　" + ﾎﾟｹﾍﾞﾙ 'mod

                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                    Else
                        If one_rec_honnin_sel = 1 Then 'ワンタッチ録音設定か

                            Dim ﾎﾟｹﾍﾞﾙ As String
                            ﾎﾟｹﾍﾞﾙ = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(cnt2 - 1)("ポケベル名")
                            txt = "　　　　　　　発信　ポケベル　　　　　：" & f50.moji_string_henkan(cnt2, 3, 2) & "　　" + ﾎﾟｹﾍﾞﾙ 'mod

                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        End If
                    End If
                End If
                thread_str = ""
                thread_id = 29
                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                ' Mirrors the mail block: f16's table is emptied so a later Fill starts from no
                ' rows.
                f16.ポケベル内容_DataSet.Clear()
                f16.OleDbConnection1.Close()
                ' The incoming-content section appears only when kekka_chakusin is True.
                If kekka_chakusin = True Then
                    If tsuuchi_mode = 2 Or tsuuchi_mode = 2 Then
                        txt = "　　　　　通知内容（着信情報の設定）"
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                        cnt2 = f60.情報別通知DataSet.情報別通知.Rows(0)("着信　本人確認メッセージ")
                        If cnt2 <> 0 Then
                            ' Confirmation-message numbers 1 to 5 are looked up in str_hon, and 6
                            ' or more show the fixed 通知ＣＨ label instead; so 3 shows str_hon(2),
                            ' while 6 shows the label.
                            If cnt2 < 6 Then
                                txt = "　　　　　　　着信　本人確認メッセージ：" & f50.moji_string_henkan(cnt2, 3, 2) & "　　" + str_hon(cnt2 - 1) 'mod
                            Else
                                txt = "　　　　　　　着信　本人確認メッセージ：通知ＣＨ"
                            End If
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        End If
                        cnt2 = f60.情報別通知DataSet.情報別通知.Rows(0)("着信　情報メッセージ")
                        If cnt2 <> 0 Then
                            ' Information-message numbers 1 to 70 index str_jou, and 71 or more
                            ' show the fixed label; e.g. 70 reads str_jou(69).
                            If cnt2 < 71 Then
                                txt = "　　　　　　　着信　情報メッセージ　　：" & f50.moji_string_henkan(cnt2, 3, 2) & "　　" + str_jou(cnt2 - 1) 'mod
                            Else
                                txt = "　　　　　　　着信　情報メッセージ　　：通知ＣＨ"
                            End If
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        End If

                    Else
                        ' Outside mode 2, the incoming section needs one_rec_honnin_sel = 1. The
                        ' confirmation line follows the same 1-to-5 rule, and the information line
                        ' is always the fixed one-touch-recording label.
                        If one_rec_honnin_sel = 1 Then 'ワンタッチ録音設定か
                            txt = "　　　　　通知内容（着信情報の設定）"
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                            cnt2 = f60.情報別通知DataSet.情報別通知.Rows(0)("着信　本人確認メッセージ")
                            If cnt2 <> 0 Then
                                If cnt2 < 6 Then
                                    txt = "　　　　　　　着信　本人確認メッセージ：" & f50.moji_string_henkan(cnt2, 3, 2) & "　　" + str_hon(cnt2 - 1) 'mod
                                Else
                                    txt = "　　　　　　　着信　本人確認メッセージ：通知ＣＨ"
                                End If
                                thread_str = txt
                                thread_id = 29
                                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                            End If
                            txt = "　　　　　　　着信　情報メッセージ　　：ワンタッチ録音"
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        Else
                            If one_rec_mail_sel = 1 Then 'ワンタッチメール設定か
                            End If
                        End If
                    End If
                End If

            '########################################################################################################
            '　タイマー通知
            '########################################################################################################
            Case 3
                ' The timer summary is produced only when tsuchi_kidou is 3; otherwise this mode
                ' shows just the heading and opens no database.
                If tsuchi_kidou = 3 Then 'タイマー通知起動か
                    'データベース接続　タイマー
                    f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\タイマー.mdb"
                    'データセットにデータを入れる
                    f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")
                    'データベース接続　ワンタッチ接続
                    f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
                    'データセットにデータを入れる ワンタッチ接続
                    f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報") 'ワンタッチデータ入り
                    '起動するタイマーは全部か
                    If timer_no = 0 Then '全部の指定か
                        ' A timer_no of 0 means all timers, so only this one line is shown and no
                        ' one-touch list or totals follow.
                        txt = "　　　　タイマー番号：全部の指定"
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                    Else '1つだけの指定


                        ' timer_no is a 1-based row number in タイマー内容, so timer 2 reads row 1.
                        Dim タイマー名 As String
                        タイマー名 = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(timer_no - 1)("タイマー名")

                        txt = "　　　　タイマー番号：" & timer_no
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        txt = "　　　　タイマー名　：" + タイマー名
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                        ' Times are stored as two comma-separated parts: "09,30" is shown as
                        ' 09：30. A value with any other number of parts, or with an empty part, is
                        ' skipped.
                        str = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(timer_no - 1)("開始時刻").Split(","c)
                        If str.Length = 2 AndAlso Not (str(0) = "" Or str(1) = "") Then
                            txt = "　　　　開始時刻　　：" + str(0) + "：" + str(1)
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        End If

                        str = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(timer_no - 1)("終了時刻").Split(","c)
                        If str.Length = 2 AndAlso Not (str(0) = "" Or str(1) = "") Then
                            txt = "　　　　終了時刻　　：" + str(0) + "：" + str(1)
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        End If
                        ' Blank separator between the timer details and the timer's one-touch
                        ' list.
                        thread_str = ""
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        '#################################################################################################
                        ' ワンタッチタイマー通知
                        '#################################################################################################

                        'タイマーのワンタッチ番号を取得する
                        data = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(timer_no - 1)(8)
                        ' Columns 8 and 9 are read by position and hold the timer's one-touch
                        ' numbers. The second part is appended only when non-empty, so "1,4" and
                        ' "7" give three entries.
                        txt2 = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(timer_no - 1)(9) & ""
                        If txt2 <> "" Then
                            data = data + "," + txt2
                        End If

                        str = data.Split(",")

                        For cnt1 = 0 To str.Length - 1

                            ' Same row rule as the one-touch branch: each 1-based number must name
                            ' an existing row of ワンタッチ情報, which was filled just above.
                            txt = f21.moji_string_henkan(str(cnt1).ToString, 2, 2)
                            txt2 = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(str(cnt1)) - 1)("ワンタッチ名") & ""
                            '****ワンタッチ名の文字数をあわせる****
                            txt2 = f21.moji_string_henkan(txt2.ToString, 18, 1)
                            '****文字データをセット****'
                            txt = "　　　" + txt + "： " + txt2 'mod'
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                        Next

                        thread_str = ""
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                        ' Here the set count is the number of entries listed, str.Length, so the
                        ' example above shows 3.
                        txt2 = f21.moji_string_henkan(str.Length.ToString, 2, 2) 'mod
                        txt = "　　　　　ワンタッチの設定数： " + txt2 'mod
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                        cnt1 = tsuuchi_soukensuu
                        txt2 = f21.moji_string_henkan(cnt1.ToString, 4, 2)
                        txt = "　　　　　個人情報の登録数： " + txt2       'mod
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し'追加
                    End If
                    ' Runs whether timer_no was 0 or not, emptying both datasets so the next Fill
                    ' starts from no rows.
                    f42.OleDbConnection1.Close()
                    f42.ワンタッチ内容DataSet.Clear()
                    f41.タイマー内容DataSet.Clear()
                    f41.OleDbConnection1.Close()
                End If

            '########################################################################################################
            ' マニュアル通知
            '########################################################################################################
            Case 5, 8, 14, 16 'マニュアル通知
                ' Manual modes gather their group numbers from row 0 of マニュアル通知内容, one number per
                ' column, starting at column 9.
                data = ""
                cnt1 = 0
                ' The loop reads at most 20 columns, 9 through 28, and stops at the first empty
                ' one. With "2" in column 9, "5" in column 10 and column 11 empty, data becomes
                ' "2,5".
                Do
                    txt = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0)(9 + cnt1) & ""
                    If txt = "" Then
                        Exit Do
                    Else

                        If data <> "" Then
                            data = data + "," + txt
                        Else
                            data = txt
                        End If
                    End If
                    cnt1 = cnt1 + 1
                Loop While cnt1 <= 19

                '※ワンタッチ番号の設定を足していく *****
                'ワンタッチ番号“,”追加
                str = data.Split(",")

                ' Each entry is a 1-based group number resolved against グループ設定, as in the 情報別
                ' branch, so each must be a number from 1 to that table's row count.
                For cnt1 = 0 To str.Length - 1
                    txt = f21.moji_string_henkan(str(cnt1).ToString, 4, 2)
                    txt2 = f27.グループ内容DataSet.グループ設定.Rows(Val(str(cnt1)) - 1)("グループ名") & ""
                    txt2 = f21.moji_string_henkan(txt2.ToString, 18, 1)
                    '****文字データをセット****'
                    txt = "　　　　" + txt + "： " + txt2

                    thread_str = txt
                    thread_id = 29
                    Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                Next
                thread_str = ""
                thread_id = 29
                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                ' The group count is the number of columns collected, not a stored total.
                cnt1 = str.Length
                txt2 = f21.moji_string_henkan(cnt1.ToString, 2, 2) 'mod
                txt = "　　　　　グループの設定数： " + txt2 'mod
                thread_str = txt
                thread_id = 29
                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し


                cnt1 = tsuuchi_soukensuu
                txt2 = f21.moji_string_henkan(cnt1.ToString, 4, 2)
                txt = "　　　　　個人情報の登録数： " + txt2       'mod
                thread_str = txt
                thread_id = 28
                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                ' The targets and contents below are shown unless tsuchi_kidou is 3 and
                ' tsuchi_moni_dt_clr is False; OrElse skips the second test when the first is
                ' already True.
                If tsuchi_kidou <> 3 OrElse tsuchi_moni_dt_clr = True Then
                    txt = "　　　　　通知対象"
                    thread_str = txt
                    thread_id = 29
                    Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                    ' Same three-flag layout as the 情報別 branch: message, mail, ポケベル, each shown
                    ' when its Val is non-zero.
                    txt2 = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0)("通知対象")
                    str = txt2.Split(",")
                    If Val(str(0)) <> 0 Then
                        txt = "　　　　　　　メッセージ"
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                    End If

                    If Val(str(1)) <> 0 Then
                        txt = "　　　　　　　メール"
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                    End If

                    If Val(str(2)) <> 0 Then
                        ' Modes 5 and 14 show the stored settings directly. Modes 8 and 16 depend
                        ' on the one_rec_honnin_sel and one_rec_mail_sel selectors, as modes 4 and
                        ' 17 do in the 情報別 branch.
                        If tsuuchi_mode = 5 Or tsuuchi_mode = 14 Then
                            txt = "　　　　　　　ポケベル"
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        Else
                            If one_rec_honnin_sel = 1 Then 'ワンタッチ録音設定か
                                txt = "　　　　　　　ポケベル"
                                thread_str = txt
                                thread_id = 29
                                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                            End If
                        End If
                    End If
                    thread_str = ""
                    thread_id = 29
                    Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                    txt = "　　　　　通知内容（発信情報の設定）"
                    thread_str = txt
                    thread_id = 29
                    Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し

                    ' The name lists are read again here because the readers and arrays in the 情報別
                    ' branch are scoped to that Case block. str_hon and str_jou are used again by
                    ' the incoming section further down.
                    Dim sr_HON As New StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", System.Text.Encoding.Default)
                    Dim str_hon() As String
                    str_hon = sr_HON.ReadLine.Split(",")
                    sr_HON.Close()

                    cnt2 = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0)("発信　本人確認メッセージ")
                    If cnt2 <> 0 Then
                        txt = "　　　　　　　発信　本人確認メッセージ：" & f50.moji_string_henkan(cnt2, 3, 2) & "　　" + str_hon(cnt2 - 1)
                        thread_str = txt
                        thread_id = 29
                        Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                    End If

                    Dim sr_JOU As New StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", System.Text.Encoding.Default)
                    Dim str_jou() As String
                    str_jou = sr_JOU.ReadLine.Split(",")
                    sr_JOU.Close()
                    If tsuuchi_mode = 5 Or tsuuchi_mode = 14 Then
                        cnt2 = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0)("発信　情報メッセージ")
                        If cnt2 <> 0 Then
                            txt = "　　　　　　　発信　情報メッセージ　　：" & f50.moji_string_henkan(cnt2, 3, 2) & "　　" + str_jou(cnt2 - 1)
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        End If
                    Else
                        If one_rec_honnin_sel = 1 Then 'ワンタッチ録音設定か
                            txt = "　　　　　　　発信　情報メッセージ　　：ワンタッチ録音"
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        End If
                    End If


                    ' The mail lookup follows the same fill, 1-based read, clear and close
                    ' sequence as in the 情報別 branch.
                    f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
                    'データセットにデータを入れる
                    f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")

                    If tsuuchi_mode = 5 Or tsuuchi_mode = 14 Then
                        cnt2 = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0)("発信　メール番号")
                        If cnt2 <> 0 Then
                            Dim メール As String
                            メール = f17.メール内容_DataSet.Tables("メール").Rows(cnt2 - 1)("メール名")
                            txt = "　　　　　　　発信　メール　　　　　　：" & f50.moji_string_henkan(cnt2, 3, 2) & "　　" + メール
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        End If
                    Else
                        If one_rec_mail_sel = 1 Then 'ワンタッチ録音設定か
                            txt = "　　　　　　　発信　メール　　　　　　：ワンタッチメール"
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        End If
                    End If
                    f17.メール内容_DataSet.Clear()
                    f17.OleDbConnection1.Close()

                    'データベース接続　ポケベル
                    f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
                    'データセットにデータを入れる
                    f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")

                    ' A stored 0 hides the ポケベル line for every manual mode. The line is sent with
                    ' code 28 rather than 29.
                    cnt2 = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0)("発信　ポケベル番号")

                    If cnt2 <> 0 Then
                        If tsuuchi_mode = 5 Or tsuuchi_mode = 14 Then
                            Dim ﾎﾟｹﾍﾞﾙ As String
                            ﾎﾟｹﾍﾞﾙ = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(cnt2 - 1)("ポケベル名")
                            txt = "　　　　　　　発信　ポケベル　　　　　：" & f50.moji_string_henkan(cnt2, 3, 2) & "　　" + ﾎﾟｹﾍﾞﾙ 'mod
                            thread_str = txt
                            thread_id = 28
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                        Else
                            If one_rec_honnin_sel = 1 Then 'ワンタッチ録音設定か
                                Dim ﾎﾟｹﾍﾞﾙ As String
                                ﾎﾟｹﾍﾞﾙ = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(cnt2 - 1)("ポケベル名")
                                txt = "　　　　　　　発信　ポケベル　　　　　：" & f50.moji_string_henkan(cnt2, 3, 2) & "　　" + ﾎﾟｹﾍﾞﾙ 'mod
                                thread_str = txt
                                thread_id = 28
                                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                            End If
                        End If
                    End If

                    ' Empties the ポケベル table so a later Fill starts from no rows, matching the
                    ' mail block above.
                    f16.ポケベル内容_DataSet.Clear()
                    f16.OleDbConnection1.Close()
                    ' Incoming settings use the same thresholds as the 情報別 branch: confirmation
                    ' numbers 1 to 5 come from str_hon, information numbers 1 to 70 come from
                    ' str_jou, and larger values show 通知ＣＨ.
                    If kekka_chakusin = True Then
                        If tsuuchi_mode = 5 Or tsuuchi_mode = 14 Then
                            txt = "　　　　　通知内容（着信情報の設定）"
                            thread_str = txt
                            thread_id = 29
                            Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                            cnt2 = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0)("着信　本人確認メッセージ")
                            If cnt2 <> 0 Then
                                If cnt2 < 6 Then
                                    txt = "　　　　　　　着信　本人確認メッセージ：" & f50.moji_string_henkan(cnt2, 3, 2) + "　　" + str_hon(cnt2 - 1)
                                Else
                                    txt = "　　　　　　　着信　本人確認メッセージ：通知ＣＨ"
                                End If
                                thread_str = txt
                                thread_id = 29
                                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                            End If
                            cnt2 = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0)("着信　情報メッセージ")
                            If cnt2 <> 0 Then
                                If cnt2 < 71 Then
                                    txt = "　　　　　　　着信　情報メッセージ　　：" & f50.moji_string_henkan(cnt2, 3, 2) + "　　" + str_jou(cnt2 - 1)
                                Else
                                    txt = "　　　　　　　着信　情報メッセージ　　：通知ＣＨ"
                                End If
                                thread_str = txt
                                thread_id = 29
                                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                            End If
                        Else
                            ' For modes 8 and 16, the incoming section depends on
                            ' one_rec_honnin_sel, and its information line is always the
                            ' one-touch-recording label.
                            If one_rec_honnin_sel = 1 Then 'ワンタッチ録音設定か
                                txt = "　　　　　通知内容（着信情報の設定）"
                                thread_str = txt
                                thread_id = 29
                                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                                cnt2 = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0)("着信　本人確認メッセージ")
                                If cnt2 <> 0 Then
                                    If cnt2 < 6 Then
                                        txt = "　　　　　　　着信　本人確認メッセージ：" & f50.moji_string_henkan(cnt2, 3, 2) + "　　" + str_hon(cnt2 - 1)
                                    Else
                                        txt = "　　　　　　　着信　本人確認メッセージ：通知ＣＨ"
                                    End If
                                    thread_str = txt
                                    thread_id = 29
                                    Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                                End If
                                txt = "　　　　　　　着信　情報メッセージ　　：ワンタッチ録音"
                                thread_str = txt
                                thread_id = 29
                                Invoke(thread_form_dlg, thread_id) 'スレッド文字列渡し
                            Else
                                If one_rec_mail_sel = 1 Then 'ワンタッチメール設定か

                                End If
                            End If
                        End If
                    End If
                End If

            ' Modes 9, 10 and 12 have no details section, so only the heading sent earlier
            ' appears. Values outside 1 to 17 match no Case and likewise stop after their empty
            ' heading.
            Case 9, 10, 12

        End Select

    End Sub

End Class
