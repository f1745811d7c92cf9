' Imports contact-registration records from a comma-separated text file into the 個人情報 table of an
' Access database, then saves the list of group names. Work that touches the form runs through
' Invoke on the thread_form_dlg delegate, keyed by thread_id, and values pass both ways through
' shared fields. thread_str and thread_int1 are set before a call, and after ids 28 and 29 they
' are read back as a count and an item. The file is read twice: the first pass counts lines for
' progress reporting, and the second parses and inserts rows. After the adapter update, the group
' names read back through the delegate are written to shozoku_.txt.
Partial Public Class Form82
    Inherits System.Windows.Forms.Form

    Private thread_form_dlg As thread_form_delegate = AddressOf dataset_form
    Dim thread_combobox2_cnt As Integer
    Dim thread_combobox2_items As String

    Public Sub file_csv_tsuuch()

        ' folder_name is a shared field, so this assignment also changes its value for any other
        ' code that reads it.
        folder_name = _Application_StartupPath & "\Ars800V1\file\csv"

        ' With no source file, the status is set to an error, file_error(1) is flagged and the
        ' method returns before any database work.
        If System.IO.File.Exists(folder_name & "\kojin_.txt") = False Then
            Dim result As DialogResult
            result = MessageBox.Show("通知先登録のファイルが見つかりませんでした。", _
                        "警告", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)

            If result = DialogResult.OK Then
                file_select(1) = 0
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, New Object() {thread_id})
                file_error(1) = 1
            End If
            Exit Sub
        End If

        thread_str = "イニシャル中"
        thread_id = 1
        Invoke(thread_form_dlg, New Object() {thread_id})
        f18.tsuuchisaki_data_initial()
        f18.access_haitekika_set()

        thread_str = "読込中"
        thread_id = 1
        Invoke(thread_form_dlg, New Object() {thread_id})

        flags = 1

        Dim sr As New System.IO.StreamReader(folder_name & "\kojin_.txt", System.Text.Encoding.Default)

        Dim line_data As String
        Dim csv_datas() As String
        Dim csv_datas_hyouzi As String
        line_data = sr.ReadLine()

        Dim line_lavel As Integer
        Dim chk_flags As Integer
        Dim i As Integer

        line_lavel = 0
        Dim row As DataRow

        ' The first pass only counts lines. A three-line file gives line_lavel 3.
        While Not line_data Is Nothing
            line_lavel = line_lavel + 1
            line_data = sr.ReadLine()
        End While
        sr.Close()

        ' An empty file counts as 1, so thread_int1 is never zero when it is passed with id 13.
        If line_lavel = 0 Then line_lavel = 1

        thread_int1 = line_lavel


        thread_id = 13
        Invoke(thread_form_dlg, New Object() {thread_id})

        ' The file is reopened because the first reader was consumed and closed by the counting
        ' pass.
        Dim sr2 As New System.IO.StreamReader(folder_name & "\kojin_.txt", System.Text.Encoding.Default)
        Try
        line_data = sr2.ReadLine()

        ' The connection string points at the Jet 4.0 provider and the .mdb file next to the
        ' executable, before Fill loads the existing rows.
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

        ' kojin counts the rows added in this run. It drives the duplicate check range and the
        ' オフセット値 of each new row.
        kojin = 0

        thread_id = 27
        Invoke(thread_form_dlg, New Object() {thread_id})
        While Not line_data Is Nothing

            ' The line is split on every comma with no quote handling. Indexes 1 to 24 are read,
            ' so a line needs at least 25 fields or the indexing throws.
            csv_datas = line_data.Split(CType(",", Char))

            ' Lines with an empty 管理番号 (field 1) or an empty ID (field 3) are skipped.
            If csv_datas(1) <> "" And csv_datas(3) <> "" Then

                chk_flags = 0
                ' The 管理番号 is compared against the first kojin rows of the table. A match sets
                ' chk_flags and the line is not inserted.
                If kojin <> 0 Then
                    For i = 0 To kojin - 1
                        If csv_datas(1) = f2.個人情報DataSet.個人情報.Rows(i)("管理番号") Then
                            chk_flags = 1
                            Exit For
                        End If
                    Next
                End If

                If chk_flags = 0 Then


                    row = f2.個人情報DataSet.Tables("個人情報").NewRow()

                    row("オフセット値") = kojin + 1

                    row("管理番号") = csv_datas(1) & ""
                    row("名前") = csv_datas(2) & ""
                    row("ＩＤ(認証番号)") = csv_datas(3) & ""

                    ' A rank of 0 or 6 becomes 6, and Val returns 0 for non-numeric text. So "abc"
                    ' gives 6 and "3" gives 3.
                    If Val(csv_datas(4)) = 0 Or Val(csv_datas(4)) = 6 Then

                        row("呼出ランク") = 6

                    Else

                        row("呼出ランク") = Val(csv_datas(4))

                    End If

                    row("所属名") = csv_datas(5) & ""

                    ' The trimmed group name is only used for the list lookup. The row stores the
                    ' untrimmed field.
                    csv_datas_hyouzi = Trim(csv_datas(5) & "")

                    If csv_datas_hyouzi <> "" Then


                        chk_flags = 0

                        ' Id 28 returns the list's item count in thread_int1. That value is copied
                        ' out before the loop reuses thread_int1 as an index.
                        thread_id = 28
                        Invoke(thread_form_dlg, New Object() {thread_id})
                        thread_combobox2_cnt = thread_int1

                        ' Each index is sent with id 29 and the item comes back in thread_str. An
                        ' unmatched name is sent with id 30, or with id 31 when the list is empty.
                        If thread_combobox2_cnt <> 0 Then
                            For i = 0 To thread_combobox2_cnt - 1

                                thread_int1 = i
                                thread_id = 29
                                Invoke(thread_form_dlg, New Object() {thread_id})
                                thread_combobox2_items = thread_str


                                If thread_combobox2_items = csv_datas_hyouzi Then
                                    chk_flags = 1
                                    Exit For
                                End If

                            Next
                            If chk_flags = 0 Then
                                thread_str = csv_datas_hyouzi
                                thread_id = 30
                                Invoke(thread_form_dlg, New Object() {thread_id})
                            End If
                        Else

                            thread_str = csv_datas_hyouzi
                            thread_id = 31
                            Invoke(thread_form_dlg, New Object() {thread_id})


                        End If
                    End If

                    row("電話番号１") = csv_datas(6) & ""
                    row("電話番号２") = csv_datas(7) & ""
                    row("電話番号３") = csv_datas(8) & ""

                    ' Val turns each flag field into a number, and blank or non-numeric text gives
                    ' 0.
                    row("電話番号１　使用") = Val(csv_datas(9))
                    row("電話番号２　使用") = Val(csv_datas(10))
                    row("電話番号３　使用") = Val(csv_datas(11))

                    row("電話番号１　内外指定") = Val(csv_datas(12))
                    row("電話番号２　内外指定") = Val(csv_datas(13))
                    row("電話番号３　内外指定") = Val(csv_datas(14))

                    row("メールアドレス１") = csv_datas(15) & ""
                    row("メールアドレス２") = csv_datas(16) & ""
                    row("メールアドレス　選択") = Val(csv_datas(17))

                    row("ポケベル番号１") = csv_datas(18) & ""

                    row("ポケベル使用") = Val(csv_datas(19))
                    row("ポケベル番号１　内外指定") = Val(csv_datas(20))
                    row("ポケベル番号１　最大送信桁数") = Val(csv_datas(21))

                    row("個人別停止") = Val(csv_datas(22))
                    row("住所") = csv_datas(23) & ""

                    row("メモ") = csv_datas(24) & ""

                    f2.個人情報DataSet.個人情報.Rows.Add(row)

                    kojin = kojin + 1

                End If
            End If

            ' Id 9 is invoked for every line, skipped or not, so the progress calls match the line
            ' count from the first pass.
            thread_id = 9
            Invoke(thread_form_dlg, New Object() {thread_id})

            line_data = sr2.ReadLine()
        End While

        thread_id = 10
        Invoke(thread_form_dlg, New Object() {thread_id})

        Finally
            ' Finally closes the reader even if parsing throws, but the exception still leaves the
            ' method and skips the update.
            sr2.Close()
        End Try

        Try
            ' On failure, the update is retried once after the message closes. A second failure
            ' marks the import as failed.
            f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
        Catch ex As Exception
            Dim result As DialogResult
            result = MessageBox.Show(ex.Message, _
                           "エラー", _
                           MessageBoxButtons.OK, _
                           MessageBoxIcon.Error)

            If result = DialogResult.OK Then
                Try
                    f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
                Catch ex2 As Exception
                    file_error(1) = 1
                End Try
            End If

        End Try

        ' The dataset is cleared and the connection closed whether or not the update succeeded.
        f2.個人情報DataSet.Clear()
        f2.OleDbConnection1.Close()


        f18.kojin_database_initial_set()

        ' file_error(1) is set to 1 here only when the retried update also fails.
        If file_error(1) = 0 Then
            thread_str = "終了"
            thread_id = 1
            Invoke(thread_form_dlg, New Object() {thread_id})

            Dim combobox_save As System.IO.StreamWriter
            ' False overwrites shozoku_.txt instead of appending. It is written with the system
            ' default encoding, like the input file.
            combobox_save = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\" & "shozoku_.txt", False, System.Text.Encoding.Default)

            thread_id = 28
            Invoke(thread_form_dlg, New Object() {thread_id})
            thread_combobox2_cnt = thread_int1

            ' Each list item is fetched through id 29, one call per index, and written on its own
            ' line.
            For i = 0 To thread_combobox2_cnt - 1
                thread_int1 = i
                thread_id = 29
                Invoke(thread_form_dlg, New Object() {thread_id})
                thread_combobox2_items = thread_str

                combobox_save.WriteLine(thread_combobox2_items)
            Next

            combobox_save.Close()


        Else
            ' The failure path marks an error status, keeps file_error(1) set and clears
            ' file_select(1) before showing the message.
            thread_str = "エラー"
            thread_id = 1
            Invoke(thread_form_dlg, New Object() {thread_id})
            file_error(1) = 1
            file_select(1) = 0

            Dim result As DialogResult
            result = MessageBox.Show("個人情報ファイルの読込エラーです。", _
                           "エラー", _
                           MessageBoxButtons.OK, _
                           MessageBoxIcon.Error)

            If result = DialogResult.OK Then
                Exit Sub
            End If

        End If

        ' Reached on success, and also on the failure path if the message returns something other
        ' than OK.
        file_select(1) = 0


    End Sub


End Class
