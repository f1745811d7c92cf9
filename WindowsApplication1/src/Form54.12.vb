Imports System.IO
Imports System.Text

Partial Friend Class Form54
    Inherits System.Windows.Forms.Form
#Disable Warning BC42105 ' 関数は、すべてのコード パスでは値を返しません
#Disable Warning BC42105 ' 関数は、すべてのコード パスでは値を返しません
#Disable Warning BC42105 ' 関数は、すべてのコード パスでは値を返しません
#Disable Warning BC42105 ' 関数は、すべてのコード パスでは値を返しません
    ''' <summary>
    ''' Writes six fixed-format files in this order: contacts, groups, contact-to-group links,
    ''' one-touch entries, timers and per-information destinations. Each file is framed by the
    ''' header and end lines from header_table_set and header_end_table_set. The counts are fixed
    ''' except for contacts and links: 1000 groups, 60 one-touch entries, 10 timers and 6
    ''' information entries. A missing row or a null field stops the export with an exception at
    ''' that point. Files closed before that point keep what was written, and the file being written
    ''' may be incomplete. Progress goes to the dialog through thread_form_dlg: id 0 at the start, 6
    ''' with the contact count, 4 per row, 5 per ten group rows, and 25 at the end.
    ''' </summary>
    Friend Sub file_org_tsuchsaki()
        ' Reused text buffer. In the link file it collects the line number, group number, contact
        ' number and settings, and one WriteLine then writes the whole line.
        Dim dataline As String
        ' Receives the result of each Split. Split returns a new array, so the declared
        ' two-element size has no effect on how many values a row gives.
        Dim sd(1) As String
        ' Holds a different number in each stage: the adjusted column 4 for contacts, the value
        ' count from column 2 for one-touch and timer rows, and the destination count in the
        ' information file.
        Dim aa As Integer
        ' Row index for every loop. In the group file it steps by 100 and the pass body adds 0 to
        ' 99 to it; the other loops step by 1.
        Dim jk As Integer
        ' v1 to v3 take the three phone-use flags of the linked contact. The masking below only
        ' checks whether each one is zero.
        Dim v1 As Integer
        Dim v2 As Integer
        Dim v3 As Integer
        ' Mail selection code of the linked contact. It is turned into the two flags mail1 and
        ' mail2 before masking.
        Dim v4 As Integer
        ' Pager-use flag of the linked contact. Zero forces field 5 of the link setting to 0.
        Dim v5 As Integer
        ' mail1 and mail2 are set again for every link line from the current contact, so a value
        ' from an earlier link never carries over.
        Dim mail1 As Integer
        Dim mail2 As Integer
        ' Index over the selected links of one group. The one-touch and timer stages reuse it for
        ' the Val of the column written when the count is zero.
        Dim kk As Integer
        ' Shared text holder for link settings, one-touch and timer value lists, information names
        ' and settings, and destination fields. Each stage assigns it before reading it.
        Dim grp_str As String
        ' Split result of a link setting. The masking writes into this array by index, so the
        ' setting must split into at least six parts.
        Dim sp_grp(1) As String
        ' Contact number taken from the link row and used as a 1-based position. The flags come
        ' from contact row grp_no - 1, so number 5 reads row 4 of the filled contact table.
        Dim grp_no As Integer
        ' Holds the links of one group in the link stage, then the selected information group
        ' rows. Select returns a new array each time it is called.
        Dim sel_ar() As DataRow
        ' In the information stage st is a copy of the destination count that the value loop
        ' compares against. The one-touch stage uses it only as the index within a split row.
        Dim st As Integer
        ' Running value count for timer and information lines. It spans both fields of one line
        ' and is reset to 0 before each line.
        Dim jj As Integer
        Dim tt As Integer
        ' Running value count for one one-touch line across its twenty group rows.
        Dim goi As Integer
        ' One writer is reused for all six files. Each file is closed before sw is pointed at the
        ' next one, so only one file is open at a time.
        Dim sw As StreamWriter

        ' file_form() = 選択隣接：チェック要（0…管理番号順，1…所局タイマー順，2…タイマー順）
        '               同一通知名寄せ：チェック要（3…同一通知名寄せ）
        '         file_format() = フォーマット（0…空白，1…削除せず，2…最後にカンマ，3…削除せず＆ダブルクオーテーション）　

        thread_str = "作成中" '通知先？
        ' thread_id is assigned before each Invoke, and the same value is passed in the argument
        ' array, so the dialog receives the id both through the field and through the call.
        thread_id = 0
        ' Control.Invoke runs the delegate on the form's UI thread and waits for it to return, so
        ' each progress update finishes before the next row is written.
        Invoke(thread_form_dlg, New Object() {thread_id})

        '個人
        '
        '-- ファイル作成
        If version_sel = 0 Then
            ' False overwrites any existing file. Encoding.Default is the system ANSI code page
            ' under .NET Framework, so every file is written in that code page.
            sw = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\kojin_a.txt", False, System.Text.Encoding.Default)
        Else
            ' Only this branch creates the nested folder. The other five files in the non-zero
            ' version branch rely on it, so the contact file must stay first. The version-0 folder
            ' is never created here and must already exist.
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file\ars\tuuch_a\tuuch_a")
            ' Same file name as in the version-0 branch; only the folder differs. The other five
            ' files make the same two-way choice on version_sel.
            sw = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\tuuch_a\tuuch_a\kojin_a.txt", False, System.Text.Encoding.Default)
        End If
        ' header is a shared field that both header_table_set and header_end_table_set overwrite,
        ' so it must be written right after each set call, before the next one.
        header_table_set(2) '個人情報
        ' WriteLine writes the header text held at this moment. The next header_end_table_set call
        ' replaces it, which is why the end line is written straight after that call.
        sw.WriteLine(header)

        'データベースから全データ抽出
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
        ' Cleared before Fill so rows from an earlier run are not kept next to the new ones.
        f2.個人情報DataSet.Clear() '変更
        ' Fill adds the rows of the contact database to the 個人情報 table. kojin_suu below is read
        ' from that table, so the row count after this call sets how many contact lines are
        ' written.
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報") '変更
        '
        kojin_suu = f2.個人情報DataSet.個人情報.Count

        ' thread_int1 carries the contact count before the id-6 call; each contact row then sends
        ' id 4.
        thread_int1 = kojin_suu
        thread_id = 6
        Invoke(thread_form_dlg, New Object() {thread_id})

        ' Rows are written in fill order, with no sort. An empty table writes only the header and
        ' end lines.
        For jk = 0 To kojin_suu - 1 '登録数だけ処理
            '管理番号
            Dim sa() As Object = f2.個人情報DataSet.個人情報.Rows(jk).ItemArray
            dataline = f2.個人情報DataSet.個人情報.Rows(jk).Item("管理番号") & ""

            ' A new builder is made for each row, so no text from the previous contact remains.
            ' The finished line goes to the file in one WriteLine.
            Dim ss As StringBuilder = New StringBuilder("")

            ' Columns go out in file order, not table order: 0, 1, 2, 5, adjusted 4, 3, 6, 8, 10,
            ' 12, 13, 14, 7, 9, 11, 15 to 18, 20, 19, 21 to 24. Each of the 25 columns 0 to 24
            ' appears exactly once. CStr of a DBNull throws InvalidCastException, so every one of
            ' these columns must be non-null.
            ss.Append(CStr(sa(0)) & "," & CStr(sa(1)) & ",")
            ' Column 2 is followed by column 5. Columns 4 and 3 come after it, in that order.
            ss.Append(CStr(sa(2)) & ",")
            ss.Append(CStr(sa(5)) & ",")
            ' Column 4 depends on file_form(1): with 1, a 6 becomes 0; with 3, a 0 becomes 6. Any
            ' other setting writes the value unchanged.
            aa = Val(sa(4))
            '種別　予備
            If file_form(1) = 1 Then
                ' Val reads the leading number of the column, so a stored "06" becomes 6 and, with
                ' setting 1, is written as 0. Text with no leading number reads as 0 and, with
                ' setting 3, is written as 6.
                If aa = 6 Then
                    aa = 0
                End If
            ElseIf file_form(1) = 3 Then
                ' Only an exact 0 after Val is changed here. Values 1 to 5 and 7 upward pass
                ' through under both settings.
                If aa = 0 Then
                    aa = 6
                End If
            End If
            ' The number is written, not the stored text, so "06" goes out as 6 even when no
            ' adjustment applies.
            ss.Append(aa & ",")
            ' Column 3 comes after the adjusted column 4, so those two stored positions appear
            ' swapped in the file.
            ss.Append(CStr(sa(3)) & ",")
            ss.Append(CStr(sa(6)) & ",")

            ss.Append(CStr(sa(8)) & ",")

            ss.Append(CStr(sa(10)) & ",")

            ss.Append(CStr(sa(12)) & ",")
            ss.Append(CStr(sa(13)) & ",")
            ss.Append(CStr(sa(14)) & ",")

            ss.Append(CStr(sa(7)) & ",")

            ss.Append(CStr(sa(9)) & ",")

            ss.Append(CStr(sa(11)) & ",")
            ss.Append(CStr(sa(15)) & ",")
            ss.Append(CStr(sa(16)) & ",")
            ss.Append(CStr(sa(17)) & ",")
            ss.Append(CStr(sa(18)) & ",")
            ' Column 20 comes before column 19 in the file.
            ss.Append(CStr(sa(20)) & ",")
            ss.Append(CStr(sa(19)) & ",")
            ss.Append(CStr(sa(21)) & ",")
            ss.Append(CStr(sa(22)) & ",")
            ss.Append(CStr(sa(23)) & ",")
            ' The last column has no trailing comma, so each contact line holds 25 fields
            ' separated by 24 commas.
            ss.Append(CStr(sa(24)))
            ' Passing the builder writes its current text, followed by a line break.
            sw.WriteLine(ss)


            thread_id = 4
            ' One id-4 call per contact row, kojin_suu in all. That is the same number that was
            ' sent in thread_int1 before the loop.
            Invoke(thread_form_dlg, New Object() {thread_id})
        Next
        ' Replaces header with the contact end line. It is written on the next line, before
        ' anything else can change header.
        header_end_table_set(2) '改行後*END*
        sw.WriteLine(header)

        ' Close flushes the buffered text; the file is complete only after this call.
        sw.Close()

        '
        'グループ
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"
        ' No Clear before this Fill. The Clear after the link file empties the table again, so the
        ' next run starts from an empty table.
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")


        '-- ファイル作成
        If version_sel = 0 Then
            ' The contact file is already closed here, so sw can take the group file.
            sw = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\group_a.txt", False, System.Text.Encoding.Default)
        Else
            sw = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\tuuch_a\tuuch_a\group_a.txt", False, System.Text.Encoding.Default)
        End If
        header_table_set(3) 'グループ設定
        sw.WriteLine(header)

        ' Exactly rows 0 to 999 are written. With fewer than 1000 group rows,
        ' IndexOutOfRangeException is thrown part way through; rows past 999 are ignored. Each
        ' pass writes rows jk to jk+99 in order, with a progress call after every ten rows. The
        ' file content is the same as a plain loop over 1000 rows, and the dialog receives 100
        ' steps of id 5. Every line has five columns.
        For jk = 0 To 999 Step 100 '登録数だけ処理
            '台数のループが多すぎたのでループの中にループを設けて出力を一つずつに分割
            '（行数が1000行になると出力程度が遙かに遅くなる
            '（Visualbasic6.0もそうでしたが理由は不明　おそらくインプレースで追加するのでメモリーの再割り当てが内部で発生してる）

            Dim sa() As Object = f27.グループ内容DataSet.グループ設定.Rows(jk).ItemArray
            ' With jk = 300 the pass reads rows 300 to 399; jk takes 0, 100 and so on up to 900,
            ' giving ten passes. Each line is columns 0 to 4 joined by four commas.
            Dim stt As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            stt.Append(CStr(sa(1)) & ",")
            stt.Append(CStr(sa(2)) & ",")
            stt.Append(CStr(sa(3)) & ",")
            stt.Append(CStr(sa(4)))
            sw.WriteLine(stt)

            ' sa now holds the next row's values. The previous row's line has already been
            ' written, so nothing from that row is needed any more.
            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 1).ItemArray
            Dim sttt As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sttt.Append(CStr(sa(1)) & ",")
            sttt.Append(CStr(sa(2)) & ",")
            sttt.Append(CStr(sa(3)) & ",")
            sttt.Append(CStr(sa(4)))
            sw.WriteLine(sttt)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 2).ItemArray
            Dim stttt As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            stttt.Append(CStr(sa(1)) & ",")
            stttt.Append(CStr(sa(2)) & ",")
            stttt.Append(CStr(sa(3)) & ",")
            stttt.Append(CStr(sa(4)))
            sw.WriteLine(stttt)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 3).ItemArray
            Dim sttttt As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sttttt.Append(CStr(sa(1)) & ",")
            sttttt.Append(CStr(sa(2)) & ",")
            sttttt.Append(CStr(sa(3)) & ",")
            sttttt.Append(CStr(sa(4)))
            sw.WriteLine(sttttt)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 4).ItemArray
            Dim ssttttt As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            ssttttt.Append(CStr(sa(1)) & ",")
            ssttttt.Append(CStr(sa(2)) & ",")
            ssttttt.Append(CStr(sa(3)) & ",")
            ssttttt.Append(CStr(sa(4)))
            sw.WriteLine(ssttttt)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 5).ItemArray
            Dim sssttttt As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sssttttt.Append(CStr(sa(1)) & ",")
            sssttttt.Append(CStr(sa(2)) & ",")
            sssttttt.Append(CStr(sa(3)) & ",")
            sssttttt.Append(CStr(sa(4)))
            sw.WriteLine(sssttttt)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 6).ItemArray
            Dim ssssttttt As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            ssssttttt.Append(CStr(sa(1)) & ",")
            ssssttttt.Append(CStr(sa(2)) & ",")
            ssssttttt.Append(CStr(sa(3)) & ",")
            ssssttttt.Append(CStr(sa(4)))
            sw.WriteLine(ssssttttt)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 7).ItemArray
            Dim sssssttttt As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sssssttttt.Append(CStr(sa(1)) & ",")
            sssssttttt.Append(CStr(sa(2)) & ",")
            sssssttttt.Append(CStr(sa(3)) & ",")
            sssssttttt.Append(CStr(sa(4)))
            sw.WriteLine(sssssttttt)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 8).ItemArray
            Dim ssssssttttt As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            ssssssttttt.Append(CStr(sa(1)) & ",")
            ssssssttttt.Append(CStr(sa(2)) & ",")
            ssssssttttt.Append(CStr(sa(3)) & ",")
            ssssssttttt.Append(CStr(sa(4)))
            sw.WriteLine(ssssssttttt)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 9).ItemArray
            Dim sssssssttttt As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sssssssttttt.Append(CStr(sa(1)) & ",")
            sssssssttttt.Append(CStr(sa(2)) & ",")
            sssssssttttt.Append(CStr(sa(3)) & ",")
            sssssssttttt.Append(CStr(sa(4)))
            sw.WriteLine(sssssssttttt)


            ' One id-5 step per ten group rows; ten per pass and 100 for the whole file.
            thread_id = 5
            ' In the pass with jk = 0, this call comes after row 9. The next call comes after row
            ' 19, and the last one after row 99.
            Invoke(thread_form_dlg, New Object() {thread_id})


            ' Same five-column line as above, for the eleventh row of the pass.
            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 10).ItemArray
            Dim sa10 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa10.Append(CStr(sa(1)) & ",")
            sa10.Append(CStr(sa(2)) & ",")
            sa10.Append(CStr(sa(3)) & ",")
            sa10.Append(CStr(sa(4)))
            sw.WriteLine(sa10)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 11).ItemArray
            Dim sa11 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa11.Append(CStr(sa(1)) & ",")
            sa11.Append(CStr(sa(2)) & ",")
            sa11.Append(CStr(sa(3)) & ",")
            sa11.Append(CStr(sa(4)))
            sw.WriteLine(sa11)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 12).ItemArray
            Dim sa12 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa12.Append(CStr(sa(1)) & ",")
            sa12.Append(CStr(sa(2)) & ",")
            sa12.Append(CStr(sa(3)) & ",")
            sa12.Append(CStr(sa(4)))
            sw.WriteLine(sa12)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 13).ItemArray
            Dim sa13 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa13.Append(CStr(sa(1)) & ",")
            sa13.Append(CStr(sa(2)) & ",")
            sa13.Append(CStr(sa(3)) & ",")
            sa13.Append(CStr(sa(4)))
            sw.WriteLine(sa13)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 14).ItemArray
            Dim sa14 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa14.Append(CStr(sa(1)) & ",")
            sa14.Append(CStr(sa(2)) & ",")
            sa14.Append(CStr(sa(3)) & ",")
            sa14.Append(CStr(sa(4)))
            sw.WriteLine(sa14)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 15).ItemArray
            Dim sa15 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa15.Append(CStr(sa(1)) & ",")
            sa15.Append(CStr(sa(2)) & ",")
            sa15.Append(CStr(sa(3)) & ",")
            sa15.Append(CStr(sa(4)))
            sw.WriteLine(sa15)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 16).ItemArray
            Dim sa16 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa16.Append(CStr(sa(1)) & ",")
            sa16.Append(CStr(sa(2)) & ",")
            sa16.Append(CStr(sa(3)) & ",")
            sa16.Append(CStr(sa(4)))
            sw.WriteLine(sa16)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 17).ItemArray
            Dim sa17 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa17.Append(CStr(sa(1)) & ",")
            sa17.Append(CStr(sa(2)) & ",")
            sa17.Append(CStr(sa(3)) & ",")
            sa17.Append(CStr(sa(4)))
            sw.WriteLine(sa17)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 18).ItemArray
            Dim sa18 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa18.Append(CStr(sa(1)) & ",")
            sa18.Append(CStr(sa(2)) & ",")
            sa18.Append(CStr(sa(3)) & ",")
            sa18.Append(CStr(sa(4)))
            sw.WriteLine(sa18)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 19).ItemArray
            Dim sa19 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa19.Append(CStr(sa(1)) & ",")
            sa19.Append(CStr(sa(2)) & ",")
            sa19.Append(CStr(sa(3)) & ",")
            sa19.Append(CStr(sa(4)))
            sw.WriteLine(sa19)

            thread_id = 5
            Invoke(thread_form_dlg, New Object() {thread_id})


            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 20).ItemArray
            Dim sa20 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa20.Append(CStr(sa(1)) & ",")
            sa20.Append(CStr(sa(2)) & ",")
            sa20.Append(CStr(sa(3)) & ",")
            sa20.Append(CStr(sa(4)))
            sw.WriteLine(sa20)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 21).ItemArray
            Dim sa21 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa21.Append(CStr(sa(1)) & ",")
            sa21.Append(CStr(sa(2)) & ",")
            sa21.Append(CStr(sa(3)) & ",")
            sa21.Append(CStr(sa(4)))
            sw.WriteLine(sa21)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 22).ItemArray
            Dim sa22 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa22.Append(CStr(sa(1)) & ",")
            sa22.Append(CStr(sa(2)) & ",")
            sa22.Append(CStr(sa(3)) & ",")
            sa22.Append(CStr(sa(4)))
            sw.WriteLine(sa22)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 23).ItemArray
            Dim sa23 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa23.Append(CStr(sa(1)) & ",")
            sa23.Append(CStr(sa(2)) & ",")
            sa23.Append(CStr(sa(3)) & ",")
            sa23.Append(CStr(sa(4)))
            sw.WriteLine(sa23)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 24).ItemArray
            Dim sa24 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa24.Append(CStr(sa(1)) & ",")
            sa24.Append(CStr(sa(2)) & ",")
            sa24.Append(CStr(sa(3)) & ",")
            sa24.Append(CStr(sa(4)))
            sw.WriteLine(sa24)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 25).ItemArray
            Dim sa25 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa25.Append(CStr(sa(1)) & ",")
            sa25.Append(CStr(sa(2)) & ",")
            sa25.Append(CStr(sa(3)) & ",")
            sa25.Append(CStr(sa(4)))
            sw.WriteLine(sa25)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 26).ItemArray
            Dim sa26 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa26.Append(CStr(sa(1)) & ",")
            sa26.Append(CStr(sa(2)) & ",")
            sa26.Append(CStr(sa(3)) & ",")
            sa26.Append(CStr(sa(4)))
            sw.WriteLine(sa26)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 27).ItemArray
            Dim sa27 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa27.Append(CStr(sa(1)) & ",")
            sa27.Append(CStr(sa(2)) & ",")
            sa27.Append(CStr(sa(3)) & ",")
            sa27.Append(CStr(sa(4)))
            sw.WriteLine(sa27)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 28).ItemArray
            Dim sa28 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa28.Append(CStr(sa(1)) & ",")
            sa28.Append(CStr(sa(2)) & ",")
            sa28.Append(CStr(sa(3)) & ",")
            sa28.Append(CStr(sa(4)))
            sw.WriteLine(sa28)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 29).ItemArray
            Dim sa29 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa29.Append(CStr(sa(1)) & ",")
            sa29.Append(CStr(sa(2)) & ",")
            sa29.Append(CStr(sa(3)) & ",")
            sa29.Append(CStr(sa(4)))
            sw.WriteLine(sa29)

            thread_id = 5
            Invoke(thread_form_dlg, New Object() {thread_id})


            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 30).ItemArray
            Dim sa30 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa30.Append(CStr(sa(1)) & ",")
            sa30.Append(CStr(sa(2)) & ",")
            sa30.Append(CStr(sa(3)) & ",")
            sa30.Append(CStr(sa(4)))
            sw.WriteLine(sa30)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 31).ItemArray
            Dim sa31 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa31.Append(CStr(sa(1)) & ",")
            sa31.Append(CStr(sa(2)) & ",")
            sa31.Append(CStr(sa(3)) & ",")
            sa31.Append(CStr(sa(4)))
            sw.WriteLine(sa31)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 32).ItemArray
            Dim sa32 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa32.Append(CStr(sa(1)) & ",")
            sa32.Append(CStr(sa(2)) & ",")
            sa32.Append(CStr(sa(3)) & ",")
            sa32.Append(CStr(sa(4)))
            sw.WriteLine(sa32)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 33).ItemArray
            Dim sa33 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa33.Append(CStr(sa(1)) & ",")
            sa33.Append(CStr(sa(2)) & ",")
            sa33.Append(CStr(sa(3)) & ",")
            sa33.Append(CStr(sa(4)))
            sw.WriteLine(sa33)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 34).ItemArray
            Dim sa34 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa34.Append(CStr(sa(1)) & ",")
            sa34.Append(CStr(sa(2)) & ",")
            sa34.Append(CStr(sa(3)) & ",")
            sa34.Append(CStr(sa(4)))
            sw.WriteLine(sa34)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 35).ItemArray
            Dim sa35 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa35.Append(CStr(sa(1)) & ",")
            sa35.Append(CStr(sa(2)) & ",")
            sa35.Append(CStr(sa(3)) & ",")
            sa35.Append(CStr(sa(4)))
            sw.WriteLine(sa35)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 36).ItemArray
            Dim sa36 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa36.Append(CStr(sa(1)) & ",")
            sa36.Append(CStr(sa(2)) & ",")
            sa36.Append(CStr(sa(3)) & ",")
            sa36.Append(CStr(sa(4)))
            sw.WriteLine(sa36)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 37).ItemArray
            Dim sa37 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa37.Append(CStr(sa(1)) & ",")
            sa37.Append(CStr(sa(2)) & ",")
            sa37.Append(CStr(sa(3)) & ",")
            sa37.Append(CStr(sa(4)))
            sw.WriteLine(sa37)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 38).ItemArray
            Dim sa38 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa38.Append(CStr(sa(1)) & ",")
            sa38.Append(CStr(sa(2)) & ",")
            sa38.Append(CStr(sa(3)) & ",")
            sa38.Append(CStr(sa(4)))
            sw.WriteLine(sa38)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 39).ItemArray
            Dim sa39 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa39.Append(CStr(sa(1)) & ",")
            sa39.Append(CStr(sa(2)) & ",")
            sa39.Append(CStr(sa(3)) & ",")
            sa39.Append(CStr(sa(4)))
            sw.WriteLine(sa39)

            thread_id = 5
            Invoke(thread_form_dlg, New Object() {thread_id})


            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 40).ItemArray
            Dim sa40 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa40.Append(CStr(sa(1)) & ",")
            sa40.Append(CStr(sa(2)) & ",")
            sa40.Append(CStr(sa(3)) & ",")
            sa40.Append(CStr(sa(4)))
            sw.WriteLine(sa40)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 41).ItemArray
            Dim sa41 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa41.Append(CStr(sa(1)) & ",")
            sa41.Append(CStr(sa(2)) & ",")
            sa41.Append(CStr(sa(3)) & ",")
            sa41.Append(CStr(sa(4)))
            sw.WriteLine(sa41)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 42).ItemArray
            Dim sa42 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa42.Append(CStr(sa(1)) & ",")
            sa42.Append(CStr(sa(2)) & ",")
            sa42.Append(CStr(sa(3)) & ",")
            sa42.Append(CStr(sa(4)))
            sw.WriteLine(sa42)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 43).ItemArray
            Dim sa43 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa43.Append(CStr(sa(1)) & ",")
            sa43.Append(CStr(sa(2)) & ",")
            sa43.Append(CStr(sa(3)) & ",")
            sa43.Append(CStr(sa(4)))
            sw.WriteLine(sa43)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 44).ItemArray
            Dim sa44 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa44.Append(CStr(sa(1)) & ",")
            sa44.Append(CStr(sa(2)) & ",")
            sa44.Append(CStr(sa(3)) & ",")
            sa44.Append(CStr(sa(4)))
            sw.WriteLine(sa44)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 45).ItemArray
            Dim sa45 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa45.Append(CStr(sa(1)) & ",")
            sa45.Append(CStr(sa(2)) & ",")
            sa45.Append(CStr(sa(3)) & ",")
            sa45.Append(CStr(sa(4)))
            sw.WriteLine(sa45)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 46).ItemArray
            Dim sa46 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa46.Append(CStr(sa(1)) & ",")
            sa46.Append(CStr(sa(2)) & ",")
            sa46.Append(CStr(sa(3)) & ",")
            sa46.Append(CStr(sa(4)))
            sw.WriteLine(sa46)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 47).ItemArray
            Dim sa47 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa47.Append(CStr(sa(1)) & ",")
            sa47.Append(CStr(sa(2)) & ",")
            sa47.Append(CStr(sa(3)) & ",")
            sa47.Append(CStr(sa(4)))
            sw.WriteLine(sa47)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 48).ItemArray
            Dim sa48 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa48.Append(CStr(sa(1)) & ",")
            sa48.Append(CStr(sa(2)) & ",")
            sa48.Append(CStr(sa(3)) & ",")
            sa48.Append(CStr(sa(4)))
            sw.WriteLine(sa48)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 49).ItemArray
            Dim sa49 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa49.Append(CStr(sa(1)) & ",")
            sa49.Append(CStr(sa(2)) & ",")
            sa49.Append(CStr(sa(3)) & ",")
            sa49.Append(CStr(sa(4)))
            sw.WriteLine(sa49)

            thread_id = 5
            Invoke(thread_form_dlg, New Object() {thread_id})


            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 50).ItemArray
            Dim sa50 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa50.Append(CStr(sa(1)) & ",")
            sa50.Append(CStr(sa(2)) & ",")
            sa50.Append(CStr(sa(3)) & ",")
            sa50.Append(CStr(sa(4)))
            sw.WriteLine(sa50)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 51).ItemArray
            Dim sa51 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa51.Append(CStr(sa(1)) & ",")
            sa51.Append(CStr(sa(2)) & ",")
            sa51.Append(CStr(sa(3)) & ",")
            sa51.Append(CStr(sa(4)))
            sw.WriteLine(sa51)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 52).ItemArray
            Dim sa52 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa52.Append(CStr(sa(1)) & ",")
            sa52.Append(CStr(sa(2)) & ",")
            sa52.Append(CStr(sa(3)) & ",")
            sa52.Append(CStr(sa(4)))
            sw.WriteLine(sa52)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 53).ItemArray
            Dim sa53 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa53.Append(CStr(sa(1)) & ",")
            sa53.Append(CStr(sa(2)) & ",")
            sa53.Append(CStr(sa(3)) & ",")
            sa53.Append(CStr(sa(4)))
            sw.WriteLine(sa53)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 54).ItemArray
            Dim sa54 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa54.Append(CStr(sa(1)) & ",")
            sa54.Append(CStr(sa(2)) & ",")
            sa54.Append(CStr(sa(3)) & ",")
            sa54.Append(CStr(sa(4)))
            sw.WriteLine(sa54)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 55).ItemArray
            Dim sa55 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa55.Append(CStr(sa(1)) & ",")
            sa55.Append(CStr(sa(2)) & ",")
            sa55.Append(CStr(sa(3)) & ",")
            sa55.Append(CStr(sa(4)))
            sw.WriteLine(sa55)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 56).ItemArray
            Dim sa56 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa56.Append(CStr(sa(1)) & ",")
            sa56.Append(CStr(sa(2)) & ",")
            sa56.Append(CStr(sa(3)) & ",")
            sa56.Append(CStr(sa(4)))
            sw.WriteLine(sa56)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 57).ItemArray
            Dim sa57 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa57.Append(CStr(sa(1)) & ",")
            sa57.Append(CStr(sa(2)) & ",")
            sa57.Append(CStr(sa(3)) & ",")
            sa57.Append(CStr(sa(4)))
            sw.WriteLine(sa57)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 58).ItemArray
            Dim sa58 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa58.Append(CStr(sa(1)) & ",")
            sa58.Append(CStr(sa(2)) & ",")
            sa58.Append(CStr(sa(3)) & ",")
            sa58.Append(CStr(sa(4)))
            sw.WriteLine(sa58)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 59).ItemArray
            Dim sa59 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa59.Append(CStr(sa(1)) & ",")
            sa59.Append(CStr(sa(2)) & ",")
            sa59.Append(CStr(sa(3)) & ",")
            sa59.Append(CStr(sa(4)))
            sw.WriteLine(sa59)

            thread_id = 5
            Invoke(thread_form_dlg, New Object() {thread_id})


            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 60).ItemArray
            Dim sa60 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa60.Append(CStr(sa(1)) & ",")
            sa60.Append(CStr(sa(2)) & ",")
            sa60.Append(CStr(sa(3)) & ",")
            sa60.Append(CStr(sa(4)))
            sw.WriteLine(sa60)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 61).ItemArray
            Dim sa61 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa61.Append(CStr(sa(1)) & ",")
            sa61.Append(CStr(sa(2)) & ",")
            sa61.Append(CStr(sa(3)) & ",")
            sa61.Append(CStr(sa(4)))
            sw.WriteLine(sa61)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 62).ItemArray
            Dim sa62 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa62.Append(CStr(sa(1)) & ",")
            sa62.Append(CStr(sa(2)) & ",")
            sa62.Append(CStr(sa(3)) & ",")
            sa62.Append(CStr(sa(4)))
            sw.WriteLine(sa62)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 63).ItemArray
            Dim sa63 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa63.Append(CStr(sa(1)) & ",")
            sa63.Append(CStr(sa(2)) & ",")
            sa63.Append(CStr(sa(3)) & ",")
            sa63.Append(CStr(sa(4)))
            sw.WriteLine(sa63)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 64).ItemArray
            Dim sa64 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa64.Append(CStr(sa(1)) & ",")
            sa64.Append(CStr(sa(2)) & ",")
            sa64.Append(CStr(sa(3)) & ",")
            sa64.Append(CStr(sa(4)))
            sw.WriteLine(sa64)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 65).ItemArray
            Dim sa65 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa65.Append(CStr(sa(1)) & ",")
            sa65.Append(CStr(sa(2)) & ",")
            sa65.Append(CStr(sa(3)) & ",")
            sa65.Append(CStr(sa(4)))
            sw.WriteLine(sa65)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 66).ItemArray
            Dim sa66 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa66.Append(CStr(sa(1)) & ",")
            sa66.Append(CStr(sa(2)) & ",")
            sa66.Append(CStr(sa(3)) & ",")
            sa66.Append(CStr(sa(4)))
            sw.WriteLine(sa66)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 67).ItemArray
            Dim sa67 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa67.Append(CStr(sa(1)) & ",")
            sa67.Append(CStr(sa(2)) & ",")
            sa67.Append(CStr(sa(3)) & ",")
            sa67.Append(CStr(sa(4)))
            sw.WriteLine(sa67)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 68).ItemArray
            Dim sa68 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa68.Append(CStr(sa(1)) & ",")
            sa68.Append(CStr(sa(2)) & ",")
            sa68.Append(CStr(sa(3)) & ",")
            sa68.Append(CStr(sa(4)))
            sw.WriteLine(sa68)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 69).ItemArray
            Dim sa69 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa69.Append(CStr(sa(1)) & ",")
            sa69.Append(CStr(sa(2)) & ",")
            sa69.Append(CStr(sa(3)) & ",")
            sa69.Append(CStr(sa(4)))
            sw.WriteLine(sa69)

            thread_id = 5
            Invoke(thread_form_dlg, New Object() {thread_id})


            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 70).ItemArray
            Dim sa70 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa70.Append(CStr(sa(1)) & ",")
            sa70.Append(CStr(sa(2)) & ",")
            sa70.Append(CStr(sa(3)) & ",")
            sa70.Append(CStr(sa(4)))
            sw.WriteLine(sa70)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 71).ItemArray
            Dim sa71 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa71.Append(CStr(sa(1)) & ",")
            sa71.Append(CStr(sa(2)) & ",")
            sa71.Append(CStr(sa(3)) & ",")
            sa71.Append(CStr(sa(4)))
            sw.WriteLine(sa71)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 72).ItemArray
            Dim sa72 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa72.Append(CStr(sa(1)) & ",")
            sa72.Append(CStr(sa(2)) & ",")
            sa72.Append(CStr(sa(3)) & ",")
            sa72.Append(CStr(sa(4)))
            sw.WriteLine(sa72)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 73).ItemArray
            Dim sa73 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa73.Append(CStr(sa(1)) & ",")
            sa73.Append(CStr(sa(2)) & ",")
            sa73.Append(CStr(sa(3)) & ",")
            sa73.Append(CStr(sa(4)))
            sw.WriteLine(sa73)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 74).ItemArray
            Dim sa74 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa74.Append(CStr(sa(1)) & ",")
            sa74.Append(CStr(sa(2)) & ",")
            sa74.Append(CStr(sa(3)) & ",")
            sa74.Append(CStr(sa(4)))
            sw.WriteLine(sa74)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 75).ItemArray
            Dim sa75 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa75.Append(CStr(sa(1)) & ",")
            sa75.Append(CStr(sa(2)) & ",")
            sa75.Append(CStr(sa(3)) & ",")
            sa75.Append(CStr(sa(4)))
            sw.WriteLine(sa75)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 76).ItemArray
            Dim sa76 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa76.Append(CStr(sa(1)) & ",")
            sa76.Append(CStr(sa(2)) & ",")
            sa76.Append(CStr(sa(3)) & ",")
            sa76.Append(CStr(sa(4)))
            sw.WriteLine(sa76)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 77).ItemArray
            Dim sa77 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa77.Append(CStr(sa(1)) & ",")
            sa77.Append(CStr(sa(2)) & ",")
            sa77.Append(CStr(sa(3)) & ",")
            sa77.Append(CStr(sa(4)))
            sw.WriteLine(sa77)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 78).ItemArray
            Dim sa78 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa78.Append(CStr(sa(1)) & ",")
            sa78.Append(CStr(sa(2)) & ",")
            sa78.Append(CStr(sa(3)) & ",")
            sa78.Append(CStr(sa(4)))
            sw.WriteLine(sa78)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 79).ItemArray
            Dim sa79 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa79.Append(CStr(sa(1)) & ",")
            sa79.Append(CStr(sa(2)) & ",")
            sa79.Append(CStr(sa(3)) & ",")
            sa79.Append(CStr(sa(4)))
            sw.WriteLine(sa79)

            thread_id = 5
            Invoke(thread_form_dlg, New Object() {thread_id})


            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 80).ItemArray
            Dim sa80 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa80.Append(CStr(sa(1)) & ",")
            sa80.Append(CStr(sa(2)) & ",")
            sa80.Append(CStr(sa(3)) & ",")
            sa80.Append(CStr(sa(4)))
            sw.WriteLine(sa80)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 81).ItemArray
            Dim sa81 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa81.Append(CStr(sa(1)) & ",")
            sa81.Append(CStr(sa(2)) & ",")
            sa81.Append(CStr(sa(3)) & ",")
            sa81.Append(CStr(sa(4)))
            sw.WriteLine(sa81)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 82).ItemArray
            Dim sa82 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa82.Append(CStr(sa(1)) & ",")
            sa82.Append(CStr(sa(2)) & ",")
            sa82.Append(CStr(sa(3)) & ",")
            sa82.Append(CStr(sa(4)))
            sw.WriteLine(sa82)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 83).ItemArray
            Dim sa83 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa83.Append(CStr(sa(1)) & ",")
            sa83.Append(CStr(sa(2)) & ",")
            sa83.Append(CStr(sa(3)) & ",")
            sa83.Append(CStr(sa(4)))
            sw.WriteLine(sa83)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 84).ItemArray
            Dim sa84 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa84.Append(CStr(sa(1)) & ",")
            sa84.Append(CStr(sa(2)) & ",")
            sa84.Append(CStr(sa(3)) & ",")
            sa84.Append(CStr(sa(4)))
            sw.WriteLine(sa84)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 85).ItemArray
            Dim sa85 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa85.Append(CStr(sa(1)) & ",")
            sa85.Append(CStr(sa(2)) & ",")
            sa85.Append(CStr(sa(3)) & ",")
            sa85.Append(CStr(sa(4)))
            sw.WriteLine(sa85)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 86).ItemArray
            Dim sa86 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa86.Append(CStr(sa(1)) & ",")
            sa86.Append(CStr(sa(2)) & ",")
            sa86.Append(CStr(sa(3)) & ",")
            sa86.Append(CStr(sa(4)))
            sw.WriteLine(sa86)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 87).ItemArray
            Dim sa87 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa87.Append(CStr(sa(1)) & ",")
            sa87.Append(CStr(sa(2)) & ",")
            sa87.Append(CStr(sa(3)) & ",")
            sa87.Append(CStr(sa(4)))
            sw.WriteLine(sa87)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 88).ItemArray
            Dim sa88 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa88.Append(CStr(sa(1)) & ",")
            sa88.Append(CStr(sa(2)) & ",")
            sa88.Append(CStr(sa(3)) & ",")
            sa88.Append(CStr(sa(4)))
            sw.WriteLine(sa88)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 89).ItemArray
            Dim sa89 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa89.Append(CStr(sa(1)) & ",")
            sa89.Append(CStr(sa(2)) & ",")
            sa89.Append(CStr(sa(3)) & ",")
            sa89.Append(CStr(sa(4)))
            sw.WriteLine(sa89)

            thread_id = 5
            Invoke(thread_form_dlg, New Object() {thread_id})


            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 90).ItemArray
            Dim sa90 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa90.Append(CStr(sa(1)) & ",")
            sa90.Append(CStr(sa(2)) & ",")
            sa90.Append(CStr(sa(3)) & ",")
            sa90.Append(CStr(sa(4)))
            sw.WriteLine(sa90)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 91).ItemArray
            Dim sa91 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa91.Append(CStr(sa(1)) & ",")
            sa91.Append(CStr(sa(2)) & ",")
            sa91.Append(CStr(sa(3)) & ",")
            sa91.Append(CStr(sa(4)))
            sw.WriteLine(sa91)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 92).ItemArray
            Dim sa92 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa92.Append(CStr(sa(1)) & ",")
            sa92.Append(CStr(sa(2)) & ",")
            sa92.Append(CStr(sa(3)) & ",")
            sa92.Append(CStr(sa(4)))
            sw.WriteLine(sa92)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 93).ItemArray
            Dim sa93 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa93.Append(CStr(sa(1)) & ",")
            sa93.Append(CStr(sa(2)) & ",")
            sa93.Append(CStr(sa(3)) & ",")
            sa93.Append(CStr(sa(4)))
            sw.WriteLine(sa93)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 94).ItemArray
            Dim sa94 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa94.Append(CStr(sa(1)) & ",")
            sa94.Append(CStr(sa(2)) & ",")
            sa94.Append(CStr(sa(3)) & ",")
            sa94.Append(CStr(sa(4)))
            sw.WriteLine(sa94)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 95).ItemArray
            Dim sa95 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa95.Append(CStr(sa(1)) & ",")
            sa95.Append(CStr(sa(2)) & ",")
            sa95.Append(CStr(sa(3)) & ",")
            sa95.Append(CStr(sa(4)))
            sw.WriteLine(sa95)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 96).ItemArray
            Dim sa96 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa96.Append(CStr(sa(1)) & ",")
            sa96.Append(CStr(sa(2)) & ",")
            sa96.Append(CStr(sa(3)) & ",")
            sa96.Append(CStr(sa(4)))
            sw.WriteLine(sa96)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 97).ItemArray
            Dim sa97 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa97.Append(CStr(sa(1)) & ",")
            sa97.Append(CStr(sa(2)) & ",")
            sa97.Append(CStr(sa(3)) & ",")
            sa97.Append(CStr(sa(4)))
            sw.WriteLine(sa97)

            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 98).ItemArray
            Dim sa98 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa98.Append(CStr(sa(1)) & ",")
            sa98.Append(CStr(sa(2)) & ",")
            sa98.Append(CStr(sa(3)) & ",")
            sa98.Append(CStr(sa(4)))
            sw.WriteLine(sa98)

            ' With jk = 900 this is row 999, the last row the file takes.
            sa = f27.グループ内容DataSet.グループ設定.Rows(jk + 99).ItemArray
            Dim sa99 As StringBuilder = New StringBuilder(CStr(sa(0)) & ",")
            sa99.Append(CStr(sa(1)) & ",")
            sa99.Append(CStr(sa(2)) & ",")
            sa99.Append(CStr(sa(3)) & ",")
            sa99.Append(CStr(sa(4)))
            sw.WriteLine(sa99)

            ' Tenth id-5 call of the pass. After all ten passes the dialog has received 100 of
            ' them.
            thread_id = 5
            Invoke(thread_form_dlg, New Object() {thread_id})

        Next
        ' End line for the group file, written straight after it is set.
        header_end_table_set(3) 'グループ登録*END*
        sw.WriteLine(header)

        sw.Close()
        '
        '個人グループ
        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
        ' Unlike the group table, the link table is cleared before it is filled.
        f45.個人_グループDataSet.Clear()
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

        '-- ファイル作成
        If version_sel = 0 Then
            ' The group and contact tables are still filled at this point, because the link lines
            ' below read from both.
            sw = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\kogrp_a.txt", False, System.Text.Encoding.Default)
        Else
            sw = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\tuuch_a\tuuch_a\kogrp_a.txt", False, System.Text.Encoding.Default)
        End If
        header_table_set(4) '個人_グループ設定
        sw.WriteLine(header)

        ' yy numbers link lines continuously from 1 across the whole file, not per group. Example:
        ' two links in group 1 and three in group 4 give lines numbered 1 to 5.
        Dim yy As Integer = 1
        ' Reads the group table still held from the group file. Rows 0 to 999 must exist here too,
        ' just as they did there.
        For jk = 0 To 999 '登録数だけ処理
            ' The group count goes through CInt, so a null count throws instead of skipping the
            ' group.
            If CInt(f27.グループ内容DataSet.グループ設定.Rows(jk).Item("個人情報数")) <> 0 Then '個人情報数が０のものは見送り
                ' Selects the links of group jk+1, in ascending serial order. Group numbers are
                ' 1-based while jk is the row index. Whether a group is skipped depends on 個人情報数
                ' in the group table, not on whether links exist, so links of a group whose count
                ' is 0 are never written.
                sel_ar = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 = '" & jk + 1 & "'", "シリアル番号 ASC")
                ' With jk = 3 the filter text is グループ番号 = '4', because + binds tighter than &. An
                ' empty selection writes nothing for that group, even when its count is non-zero.
                For kk = 0 To sel_ar.Length - 1
                    '個人情報数　遍歴
                    dataline = yy & ","
                    ' yy is written before it is raised, so the first link line starts with 1.
                    yy += 1
                    ' jk + 1 is computed before the concatenation here too, so row index 3 writes
                    ' group 4.
                    dataline = dataline & jk + 1 & ","
                    'データ出力
                    grp_no = sel_ar(kk).Item("個人情報") '通知先　遍歴
                    ' The linked contact number follows the group number. The three leading fields
                    ' are line number, group and contact.
                    dataline = dataline & grp_no & ","

                    'マスク
                    v1 = f2.個人情報DataSet.個人情報.Rows(grp_no - 1).Item("電話番号１　使用")
                    ' The phone, mail and pager flags all come from the same contact row, grp_no -
                    ' 1. A contact number of 0, or one above the row count, throws here.
                    v2 = f2.個人情報DataSet.個人情報.Rows(grp_no - 1).Item("電話番号２　使用")
                    v3 = f2.個人情報DataSet.個人情報.Rows(grp_no - 1).Item("電話番号３　使用")
                    v4 = f2.個人情報DataSet.個人情報.Rows(grp_no - 1).Item("メールアドレス　選択")
                    ' Mail selection 1 keeps only the first address and 2 only the second; 3 keeps
                    ' both, and any other value drops both. Fields 3 and 4 of the setting follow
                    ' these two flags.
                    If v4 = 1 Then '片方
                        mail1 = 1
                        mail2 = 0
                    ElseIf v4 = 2 Then
                        mail1 = 0
                        mail2 = 1
                    ElseIf v4 = 3 Then
                        mail1 = 1
                        mail2 = 1
                    Else
                        mail1 = 0
                        mail2 = 0
                    End If
                    ' Zero means field 5 is masked; any other value keeps the field as stored.
                    v5 = f2.個人情報DataSet.個人情報.Rows(grp_no - 1).Item("ポケベル使用")

                    ' A null setting throws when it is assigned to a String. Only an empty string
                    ' gets the seven-zero default below.
                    grp_str = sel_ar(kk).Item("個人設定") '通知先設定
                    ' Any non-empty setting is split and masked. Only the exact empty string takes
                    ' the default.
                    If grp_str <> "" Then

                        ' The setting string needs at least six fields (indices 0 to 5), or the
                        ' masking below throws. Masking only forces a field to 0 and never sets
                        ' one. Index 6 and anything after it pass through untouched. Example:
                        ' "1,1,1,1,1,1,1" with phone 2 unused (v2 = 0) and mail selection 1
                        ' becomes "1,0,1,1,0,1,1".
                        sp_grp = grp_str.Split(",")
                        ' Any non-zero flag leaves the field as stored; only 0 forces it to "0".
                        If v1 = 0 Then
                            ' v1 to v3 mask fields 0 to 2 one to one: phone 1 masks field 0, phone
                            ' 2 masks field 1 and phone 3 masks field 2.
                            sp_grp(0) = "0"
                        End If
                        If v2 = 0 Then
                            sp_grp(1) = "0"
                        End If
                        If v3 = 0 Then
                            sp_grp(2) = "0"
                        End If
                        ' The mail flags come from the selection code above, so selection 2 masks
                        ' field 3 and keeps field 4.
                        If mail1 = 0 Then
                            sp_grp(3) = "0"
                        End If
                        If mail2 = 0 Then
                            sp_grp(4) = "0"
                        End If
                        If v5 = 0 Then
                            sp_grp(5) = "0"
                        End If
                        ' Rebuilds the line with commas in the original field order; only fields 0
                        ' to 5 can have changed.
                        grp_str = Join(sp_grp, ",")

                        dataline = dataline & grp_str
                    Else
                        ' Seven zeros, the same field count as a stored setting, so every link
                        ' line has ten fields.
                        dataline = dataline & "0,0,0,0,0,0,0"
                    End If
                    ' One line per selected link. Lines follow serial order within each group and
                    ' group order 1 to 1000 overall.
                    sw.WriteLine(dataline)

                Next kk
            End If
            ' Sent for each of the 1000 groups, including skipped ones, so the step count does not
            ' depend on how many links exist.
            thread_id = 4
            ' This stage makes exactly 1000 id-4 calls, one per group row.
            Invoke(thread_form_dlg, New Object() {thread_id})
        Next jk
        ' End line for the link file.
        header_end_table_set(4) '個人_グループ設定登録*END*　）*）
        sw.WriteLine(header)

        sw.Close()

        ' These clears must stay after the link file, which reads both the contact rows and the
        ' group counts. Clearing also leaves the tables empty for the next run. That matters for
        ' the group, one-touch, timer and information tables, because they are filled without a
        ' Clear first.
        f2.個人情報DataSet.Clear()
        ' After this Clear the contact table is empty, so no later stage can read contact rows.
        f2.OleDbConnection1.Close()

        f27.グループ内容DataSet.Clear()
        f27.OleDbConnection1.Close()

        f45.個人_グループDataSet.Clear()
        f45.OleDbConnection1.Close()

        'ワンタッチ
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
        ' Both tables are filled without a Clear first; they are cleared after the one-touch file
        ' is written.
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        ' Entry jk reads rows jk * 20 to jk * 20 + 19 of this table, so entry 59 reaches rows 1180
        ' to 1199. A row is read only when the earlier rows of that entry have not yet reached its
        ' count.
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

        '-- ファイル作成

        If version_sel = 0 Then
            ' The link file is closed here, so sw can take the one-touch file.
            sw = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\touch_a.txt", False, System.Text.Encoding.Default)
        Else
            sw = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\tuuch_a\tuuch_a\touch_a.txt", False, System.Text.Encoding.Default)
        End If
        header_table_set(5) 'ワンタッチ
        sw.WriteLine(header)

        ' Exactly 60 entries, rows 0 to 59. A shorter entry table throws.
        For jk = 0 To 59 '登録数だけ処理
            ' Each entry is one row of the entry table. ItemArray gives its column values by
            ' position.
            Dim sb() As Object = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(jk).ItemArray
            '管理番号
            '遍歴あり
            sw.Write(CStr(sb(0)) & "," & CStr(sb(1)) & ",")
            '
            aa = Val(CStr(sb(2)))
            ' Column 2 is written as stored, while aa holds its numeric value; the value count
            ' below relies on it.
            sw.Write(CStr(sb(2)) & ",")
            ' Columns 3 to 6 go out as stored, each followed by a comma. CStr of a null throws
            ' here as well.
            sw.Write(CStr(sb(3)) & "," & CStr(sb(4)) & "," & CStr(sb(5)) & "," & CStr(sb(6)) & ",")
            '音声ガイダンス　遍歴
            sw.Write(CStr(sb(7)) & ",")
            ' Columns 8 to 10 finish the fixed part of the line. Column 11, or its Val, comes
            ' next.
            sw.Write(CStr(sb(8)) & "," & CStr(sb(9)) & ",")
            sw.Write(CStr(sb(10)) & ",")

            ' kk is used only when the count is zero.
            kk = Val(CStr(sb(11)))
            ' aa is the value count from column 2 of the entry. Zero writes only the number from
            ' column 11 and ends the line. goi restarts at zero for every entry, so counts never
            ' carry over between entries.
            If aa <> 0 Then
                sw.Write(CStr(sb(11)) & ",")
                goi = 0
                ' This Do ... Loop While False runs only once. It exists so that Exit Do can leave
                ' all twenty row reads as soon as the aa-th value has been written. The last row
                ' uses Exit For because nothing follows it.
                Do
                    '遍歴あり　153 / 30 = 5 あまり　3
                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 0).Item("グループ情報") & ""
                    ' & "" turns a null into an empty string, and splitting an empty string gives
                    ' one empty value. So an empty row still adds one empty field and counts
                    ' toward aa.
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        ' Values are written with a trailing comma until goi reaches aa - 1. The
                        ' aa-th value is written with WriteLine and ends the line. Example: if the
                        ' first row holds 30 values and aa is 35, all 30 are written, then 5 from
                        ' the next row, and the fifth closes the line. Values after the aa-th are
                        ' dropped. The line break is written only when the aa-th value is reached,
                        ' so the twenty rows together must hold at least aa values.
                        If goi < aa - 1 Then
                            ' Example with aa = 3 and a first row of "7,8": 7 and 8 are written
                            ' with commas (goi becomes 1, then 2). Then the first value of the
                            ' next row is written with WriteLine and ends the line.
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            ' A count of 1 lands here at once. So does a negative count, because
                            ' goi < aa - 1 is then already false. In both cases only the first
                            ' value is written.
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    ' For jk = 2, the twenty rows read are 40 to 59.
                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 1).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 2).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 3).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 4).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 5).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 6).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 7).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 8).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 9).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    '10行目
                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 10).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 11).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 12).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 13).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 14).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 15).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 16).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 17).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 18).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            Exit Do
                        End If
                    Next

                    '20行目
                    grp_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(jk * 20 + 19).Item("グループ情報") & ""
                    sd = grp_str.Split(",")
                    For st = 0 To sd.Length - 1
                        If goi < aa - 1 Then
                            sw.Write(sd(st) & ",")
                            goi += 1
                        Else
                            sw.WriteLine(sd(st))
                            ' Exit For leaves only the inner loop. Loop While False then ends the
                            ' block, which has the same result as Exit Do.
                            Exit For
                        End If
                    Next
                Loop While False
            Else
                ' Val turns the column text into its leading number, so an empty field is written
                ' as 0. The non-zero branch above writes column 11 exactly as stored.
                sw.WriteLine(CStr(kk))
            End If
            ' One id-4 call per entry, 60 in this stage.
            thread_id = 4
            Invoke(thread_form_dlg, New Object() {thread_id})
        Next jk
        ' End line for the one-touch file.
        header_end_table_set(5) 'ワンタッチ情報*END*
        sw.WriteLine(header)

        sw.Close()

        f42.ワンタッチ内容DataSet.Clear()
        f42.ワンタッチ_グループDataSet.Clear()

        f42.OleDbConnection1.Close()

        'タイマー
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\タイマー.mdb"
        ' Filled without a Clear first; the table is cleared after the timer file is written.
        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        '-- ファイル作成

        If version_sel = 0 Then
            ' The one-touch file is closed here, so sw can take the timer file.
            sw = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\timer_a.txt", False, System.Text.Encoding.Default)
        Else
            sw = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\tuuch_a\tuuch_a\timer_a.txt", False, System.Text.Encoding.Default)
        End If
        header_table_set(6) 'タイマー
        sw.WriteLine(header)

        ' Exactly ten timer rows, 0 to 9. A shorter table throws.
        For jk = 0 To 9 '登録数だけ処理
            ' Timer row jk supplies the fixed columns and the two value-list fields read below.
            Dim sc() As Object = f41.タイマー内容DataSet.タイマー内容.Rows(jk).ItemArray
            '管理番号
            '遍歴あり

            sw.Write(CStr(sc(0)) & "," & CStr(sc(1)) & ",")
            '

            aa = Val(CStr(sc(2)))
            ' Column 2 is the value count for the two one-touch fields below, written as stored
            ' and held in aa as a number.
            sw.Write(CStr(sc(2)) & "," & CStr(sc(3)) & ",")

            ' An empty value writes two separators, so it takes two empty fields; a non-empty
            ' value takes one. Column 5 follows the same rule. A null throws in CStr.
            If CStr(sc(4)) <> "" Then
                sw.Write(CStr(sc(4)) & ",")
            Else
                sw.Write(",,")
            End If
            If CStr(sc(5)) <> "" Then
                sw.Write(CStr(sc(5)) & ",")
            Else
                sw.Write(",,")
            End If
            ' Column 6 comes just before the column-7 number.
            sw.Write(CStr(sc(6)) & ",")

            '音声ガイダンス　遍歴
            kk = Val(CStr(sc(7)))

            ' Column 7 goes out through Val in both branches, so an empty field is written as 0.
            ' Zero for aa writes only that number and ends the line. Otherwise aa values are taken
            ' from ワンタッチ情報１ and then ワンタッチ情報２.
            If aa <> 0 Then
                ' When the count is non-zero, the Val of column 7 is followed by the value list on
                ' the same line.
                sw.Write(kk & ",")
                ' A null reads as an empty string and splits into one empty value, which still
                ' counts toward aa.
                grp_str = f41.タイマー内容DataSet.タイマー内容.Rows(jk).Item("ワンタッチ情報１") & ""
                sd = grp_str.Split(",")
                ' jj counts values across both fields, with the same rule as the one-touch file:
                ' the aa-th value ends the line. The two fields together must therefore supply at
                ' least aa values for the line to end.
                jj = 0
                ' This block runs once. Exit Do skips the second field when the first field
                ' already supplied aa values.
                Do
                    For tt = 0 To sd.Length - 1
                        If jj < aa - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit Do
                        End If
                    Next

                    ' Example with aa = 5, field one "1,2,3" and field two "4,5,6": the line gets
                    ' 1,2,3,4, and then 5 ends it. The value 6 is dropped.
                    grp_str = f41.タイマー内容DataSet.タイマー内容.Rows(jk).Item("ワンタッチ情報２") & ""
                    sd = grp_str.Split(",")
                    For tt = 0 To sd.Length - 1
                        If jj < aa - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit For
                        End If
                    Next
                Loop While False
            Else
                ' A count of 0 writes only column 7's number, so the line has no value list.
                sw.WriteLine(CStr(kk))
            End If

            ' One id-4 call per timer row, ten in all.
            thread_id = 4
            Invoke(thread_form_dlg, New Object() {thread_id})
        Next jk
        header_end_table_set(6) 'タイマー情報*END*
        sw.WriteLine(header)
        ' The end line is written first, then Close finishes the timer file.
        sw.Close()

        f41.タイマー内容DataSet.Clear()

        f41.OleDbConnection1.Close()

        '情報別
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
        ' All three tables are filled without a Clear first; they are cleared after the
        ' information file is written.
        f9.情報別名Adapter1.Fill(f9.情報別名DataSet, "情報別名")
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        ' The name, setting and group tables all come from the information database. Row jk of the
        ' first two tables pairs with sel_ar(jk).
        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")
        ' Takes only group rows with a non-zero serial, in ascending serial order. The i-th such
        ' row holds the destinations of information entry i. At least six such rows are needed,
        ' and their order must match the order of the name and setting rows.
        sel_ar = f9.情報別グループDataSet.情報別グループ.Select("シリアル番号<>0", "シリアル番号")


        '-- ファイル作成
        If version_sel = 0 Then
            sw = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\jouho_a.txt", False, System.Text.Encoding.Default)
        Else
            sw = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\tuuch_a\tuuch_a\jouho_a.txt", False, System.Text.Encoding.Default)
        End If
        header_table_set(7) '情報別
        sw.WriteLine(header)

        '情報別名
        For jk = 0 To 5 '登録数だけ処理

            ' Builder for the name line of entry jk.
            Dim sstr As StringBuilder = New StringBuilder("")

            ' & "" lets a null name read as an empty string, so the line always has eleven fields:
            ' the information name and ten destination names.
            grp_str = f9.情報別名DataSet.情報別名.Rows(jk).Item("情報名") & ""
            ' Values are written without quoting, so a comma inside a name splits it into two
            ' fields in the file.
            sstr.Append(grp_str & ",")

            grp_str = f9.情報別名DataSet.情報別名.Rows(jk).Item("通知先１名") & ""
            sstr.Append(grp_str & ",")

            grp_str = f9.情報別名DataSet.情報別名.Rows(jk).Item("通知先２名") & ""
            sstr.Append(grp_str & ",")

            grp_str = f9.情報別名DataSet.情報別名.Rows(jk).Item("通知先３名") & ""
            sstr.Append(grp_str & ",")

            grp_str = f9.情報別名DataSet.情報別名.Rows(jk).Item("通知先４名") & ""
            sstr.Append(grp_str & ",")

            grp_str = f9.情報別名DataSet.情報別名.Rows(jk).Item("通知先５名") & ""
            sstr.Append(grp_str & ",")

            grp_str = f9.情報別名DataSet.情報別名.Rows(jk).Item("通知先６名") & ""
            sstr.Append(grp_str & ",")

            grp_str = f9.情報別名DataSet.情報別名.Rows(jk).Item("通知先７名") & ""
            sstr.Append(grp_str & ",")

            grp_str = f9.情報別名DataSet.情報別名.Rows(jk).Item("通知先８名") & ""
            sstr.Append(grp_str & ",")

            grp_str = f9.情報別名DataSet.情報別名.Rows(jk).Item("通知先９名") & ""
            sstr.Append(grp_str & ",")

            grp_str = f9.情報別名DataSet.情報別名.Rows(jk).Item("通知先１０名") & ""
            ' The tenth destination name ends the line without a comma.
            sstr.Append(grp_str)

            ' Name line of entry jk. Each entry writes twelve lines (names, settings and ten
            ' destination lines) when every non-zero count is met by its values.
            sw.WriteLine(sstr)

            '情報別設定
            Dim ssb As StringBuilder = New StringBuilder("")
            ' Ten setting fields with nine separators; nulls read as empty here too.
            grp_str = f9.情報別設定DataSet.情報別設定.Rows(jk).Item("通知先１設定") & ""
            ' Settings are also written without quoting, so a comma inside one adds a field to the
            ' line.
            ssb.Append(grp_str & ",")
            grp_str = f9.情報別設定DataSet.情報別設定.Rows(jk).Item("通知先２設定") & ""
            ssb.Append(grp_str & ",")
            grp_str = f9.情報別設定DataSet.情報別設定.Rows(jk).Item("通知先３設定") & ""
            ssb.Append(grp_str & ",")
            grp_str = f9.情報別設定DataSet.情報別設定.Rows(jk).Item("通知先４設定") & ""
            ssb.Append(grp_str & ",")
            grp_str = f9.情報別設定DataSet.情報別設定.Rows(jk).Item("通知先５設定") & ""
            ssb.Append(grp_str & ",")
            grp_str = f9.情報別設定DataSet.情報別設定.Rows(jk).Item("通知先６設定") & ""
            ssb.Append(grp_str & ",")
            grp_str = f9.情報別設定DataSet.情報別設定.Rows(jk).Item("通知先７設定") & ""
            ssb.Append(grp_str & ",")
            grp_str = f9.情報別設定DataSet.情報別設定.Rows(jk).Item("通知先８設定") & ""
            ssb.Append(grp_str & ",")
            grp_str = f9.情報別設定DataSet.情報別設定.Rows(jk).Item("通知先９設定") & ""
            ssb.Append(grp_str & ",")
            grp_str = f9.情報別設定DataSet.情報別設定.Rows(jk).Item("通知先１０設定") & ""
            ssb.Append(grp_str)
            ' Setting line of entry jk, written after its name line.
            sw.WriteLine(ssb)

            'グループ設定数
            aa = sel_ar(jk).Item("通知先１　グループ設定数")
            ' The count passes through Integer, so a stored 3 becomes the limit that the value
            ' loop checks. A null count throws when it is assigned to aa.
            st = aa

            ' Whether the count is zero decides between an empty line and a line with the count
            ' plus its values.
            If st <> 0 Then
                ' The count goes first on the line, ahead of the values it counts.
                sw.Write(aa & ",")
                ' There is no & "" here, so a null in this field throws on assignment, unlike the
                ' name and setting fields.
                grp_str = sel_ar(jk).Item("通知先１　フィールド１")
                sd = grp_str.Split(",")
                ' jj restarts for each destination, so the counts of different destinations stay
                ' separate.
                jj = 0
                Do
                    For tt = 0 To sd.Length - 1

                        ' Example with st = 2 and field one "9": 9 is written with a comma, then
                        ' the first value of field two ends the line.
                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit Do
                        End If
                    Next

                    ' Read only when field one did not reach the count.
                    grp_str = sel_ar(jk).Item("通知先１　フィールド２")
                    sd = grp_str.Split(",")
                    For tt = 0 To sd.Length - 1
                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit For
                        End If
                    Next
                Loop While False
            Else
                ' A zero count writes an empty line, not 0, so each of the ten destinations still
                ' keeps its own line.
                sw.WriteLine("")
            End If

            ' Destination 2 follows the same pattern, with its own count and its own two fields.
            aa = sel_ar(jk).Item("通知先２　グループ設定数")
            st = aa

            If st <> 0 Then
                sw.Write(aa & ",")
                grp_str = sel_ar(jk).Item("通知先２　フィールド１")
                sd = grp_str.Split(",")
                jj = 0
                Do
                    For tt = 0 To sd.Length - 1

                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit Do
                        End If
                    Next

                    grp_str = sel_ar(jk).Item("通知先２　フィールド２")
                    sd = grp_str.Split(",")
                    For tt = 0 To sd.Length - 1
                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit For
                        End If
                    Next
                Loop While False
            Else
                ' An empty line keeps destination 2 on its own line, as it does for destination 1.
                sw.WriteLine("")
            End If

            ' Example for destination 3 with count 4, field one "1,2" and field two "3,4,5": the
            ' line reads 4,1,2,3,4 and the value 5 is dropped.
            aa = sel_ar(jk).Item("通知先３　グループ設定数")
            st = aa

            If st <> 0 Then
                sw.Write(aa & ",")
                grp_str = sel_ar(jk).Item("通知先３　フィールド１")
                sd = grp_str.Split(",")
                jj = 0
                Do
                    For tt = 0 To sd.Length - 1

                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit Do
                        End If
                    Next

                    grp_str = sel_ar(jk).Item("通知先３　フィールド２")
                    sd = grp_str.Split(",")
                    For tt = 0 To sd.Length - 1
                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit For
                        End If
                    Next
                Loop While False
            Else
                sw.WriteLine("")
            End If

            ' With a count of 1 for destination 4, the line is "1," plus the first value of field
            ' one, and field two is never read.
            aa = sel_ar(jk).Item("通知先４　グループ設定数")
            st = aa

            If st <> 0 Then
                sw.Write(aa & ",")
                grp_str = sel_ar(jk).Item("通知先４　フィールド１")
                sd = grp_str.Split(",")
                jj = 0
                Do
                    For tt = 0 To sd.Length - 1

                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit Do
                        End If
                    Next

                    grp_str = sel_ar(jk).Item("通知先４　フィールド２")
                    sd = grp_str.Split(",")
                    For tt = 0 To sd.Length - 1
                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit For
                        End If
                    Next
                Loop While False
            Else
                sw.WriteLine("")
            End If

            ' A negative count for destination 5 is written as is, followed by the first value of
            ' field one only, because jj < st - 1 is false from the start.
            aa = sel_ar(jk).Item("通知先５　グループ設定数")
            st = aa

            If st <> 0 Then
                sw.Write(aa & ",")
                grp_str = sel_ar(jk).Item("通知先５　フィールド１")
                sd = grp_str.Split(",")
                jj = 0
                Do
                    For tt = 0 To sd.Length - 1

                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit Do
                        End If
                    Next

                    grp_str = sel_ar(jk).Item("通知先５　フィールド２")
                    sd = grp_str.Split(",")
                    For tt = 0 To sd.Length - 1
                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit For
                        End If
                    Next
                Loop While False
            Else
                sw.WriteLine("")
            End If

            aa = sel_ar(jk).Item("通知先６　グループ設定数")
            st = aa

            If st <> 0 Then
                sw.Write(aa & ",")
                grp_str = sel_ar(jk).Item("通知先６　フィールド１")
                sd = grp_str.Split(",")
                jj = 0
                Do
                    For tt = 0 To sd.Length - 1

                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit Do
                        End If
                    Next

                    grp_str = sel_ar(jk).Item("通知先６　フィールド２")
                    sd = grp_str.Split(",")
                    For tt = 0 To sd.Length - 1
                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit For
                        End If
                    Next
                Loop While False
            Else
                sw.WriteLine("")
            End If

            aa = sel_ar(jk).Item("通知先７　グループ設定数")
            st = aa

            If st <> 0 Then
                sw.Write(aa & ",")
                grp_str = sel_ar(jk).Item("通知先７　フィールド１")
                sd = grp_str.Split(",")
                jj = 0
                Do
                    For tt = 0 To sd.Length - 1

                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit Do
                        End If
                    Next

                    grp_str = sel_ar(jk).Item("通知先７　フィールド２")
                    sd = grp_str.Split(",")
                    For tt = 0 To sd.Length - 1
                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit For
                        End If
                    Next
                Loop While False
            Else
                sw.WriteLine("")
            End If

            aa = sel_ar(jk).Item("通知先８　グループ設定数")
            st = aa

            If st <> 0 Then
                sw.Write(aa & ",")
                grp_str = sel_ar(jk).Item("通知先８　フィールド１")
                sd = grp_str.Split(",")
                jj = 0
                Do
                    For tt = 0 To sd.Length - 1

                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit Do
                        End If
                    Next

                    grp_str = sel_ar(jk).Item("通知先８　フィールド２")
                    sd = grp_str.Split(",")
                    For tt = 0 To sd.Length - 1
                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit For
                        End If
                    Next
                Loop While False
            Else
                sw.WriteLine("")
            End If

            aa = sel_ar(jk).Item("通知先９　グループ設定数")
            st = aa

            If st <> 0 Then
                sw.Write(aa & ",")
                grp_str = sel_ar(jk).Item("通知先９　フィールド１")
                sd = grp_str.Split(",")
                jj = 0
                Do
                    For tt = 0 To sd.Length - 1

                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit Do
                        End If
                    Next

                    grp_str = sel_ar(jk).Item("通知先９　フィールド２")
                    sd = grp_str.Split(",")
                    For tt = 0 To sd.Length - 1
                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit For
                        End If
                    Next
                Loop While False
            Else
                sw.WriteLine("")
            End If

            aa = sel_ar(jk).Item("通知先１０　グループ設定数")
            st = aa

            If st <> 0 Then
                sw.Write(aa & ",")
                grp_str = sel_ar(jk).Item("通知先１０　フィールド１")
                sd = grp_str.Split(",")
                jj = 0
                Do
                    For tt = 0 To sd.Length - 1

                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit Do
                        End If
                    Next

                    grp_str = sel_ar(jk).Item("通知先１０　フィールド２")
                    sd = grp_str.Split(",")
                    For tt = 0 To sd.Length - 1
                        If jj < st - 1 Then
                            sw.Write(sd(tt) & ",")
                            jj += 1
                        Else
                            sw.WriteLine(sd(tt))
                            Exit For
                        End If
                    Next
                Loop While False
            Else
                sw.WriteLine("")
            End If

            ' One id-4 call per information entry, six in all.
            thread_id = 4
            Invoke(thread_form_dlg, New Object() {thread_id})
        Next jk
        ' End line for the information file, written straight after it is set.
        header_end_table_set(7) '情報別登録*END*
        sw.WriteLine(header)
        sw.Close()

        f9.情報別グループDataSet.Clear()
        f9.情報別設定DataSet.Clear()
        f9.情報別名DataSet.Clear()

        f9.OleDbConnection1.Close()

        ' Reached only after every file has been written. An exception earlier leaves these two
        ' values as they were.
        file_count(1) = 0 'データのクリア
        ' Both values are set to 0 only after all six files have been closed.
        file_select(1) = 0

        ' Sent once, after all six files are closed.
        thread_id = 25
        ' The final progress id, sent after the information tables are cleared and their
        ' connection is closed.
        Invoke(thread_form_dlg, New Object() {thread_id})

    End Sub
End Class
