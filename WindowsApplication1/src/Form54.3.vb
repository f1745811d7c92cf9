' Exports six Jet databases, holding personal, group, membership, one-touch, timer and
' per-information notification settings, into six comma-separated text files under
' Ars800V1\file\csv beside the application, in one fixed sequence. Each section points a
' connection reached through f2, f27, f45, f42, f41 or f9 at its .mdb, fills DataSets through
' their adapters, writes one StreamWriter, closes it, then clears the DataSets and closes the
' connection. Rows are addressed by position, so each section relies on its tables holding the row
' counts it loops over. Progress goes out by setting the shared thread_id and passing it to the
' thread_form_dlg delegate through Invoke, and the personal and group DataSets stay loaded until
' the membership file, which reads both, is written.
Partial Friend Class Form54
    Inherits System.Windows.Forms.Form

#Region "CSVファイル作成通知先"
    ''' <summary>
    ''' Writes kojin_.txt, group_.txt, kogrp_.txt, touch_.txt, timer_.txt and jouho_.txt in that
    ''' order. Each writer is opened with append set to False, so an earlier export is overwritten
    ''' rather than extended. The method takes no arguments and returns nothing: its inputs are the
    ''' .mdb files in _Application_StartupPath, and its outputs are the files plus the Invoke
    ''' notifications. Nothing here catches exceptions, so a missing row, absent column or
    ''' unreadable file ends the export part-way, with earlier files already rewritten and later
    ''' ones untouched.
    ''' </summary>
    Private Sub file_csv_tsuchsaki()
        Dim i As Integer
        Dim j As Integer
        Dim idx As Integer
        Dim nif As Integer
        Dim kabu As Integer
        Dim suuk As Integer
        Dim ind As Integer
        Dim temp As Integer
        Dim kjin_grp_str As String
        Dim DispText As String
        Dim k As Integer
        Dim name_kabu As Integer
        Dim name_idx As Integer
        Dim fld_str As String
        Dim fstr() As String
        Dim fstd() As String
        Dim filename As String

        ' Notification 24 goes out before any database or file is touched. Invoke runs
        ' thread_form_dlg on the thread that owns this form and blocks until it returns, so that
        ' handler finishes before the export starts.
        thread_id = 24                  'thread_form_dlg()用
        Invoke(thread_form_dlg, thread_id)
        ' The csv folder must already exist: StreamWriter creates the file but not the directories
        ' on its path, and it throws DirectoryNotFoundException when they are missing.
        filename = _Application_StartupPath & "\Ars800V1\file\csv\kojin_.txt"
        ' Encoding.Default is the system ANSI code page, so the Japanese text is written in that
        ' code page rather than UTF-8, and False truncates any existing file. Every output file
        ' below is opened with the same two settings, so a reader of one file can read them all
        ' the same way.
        Dim sw1 As New System.IO.StreamWriter(filename, False, System.Text.Encoding.Default)

        '「個人情報.mdb」をデータソースとして設定する 
        f2.OleDbConnection1.ConnectionString = _
            "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
        '個人情報DataSetをクリア
        f2.個人情報DataSet.Clear()

        ' Fill opens the connection itself when it is closed and closes it again afterwards.
        ' Because the DataSet was cleared just above, row i of the table below is the i-th row
        ' returned by the adapter's select command.
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

        ' kojin_suu is not declared in this method, so the count stays visible beyond it. With an
        ' empty table the loop below does not run, and kojin_.txt is left as an empty file.
        kojin_suu = f2.個人情報DataSet.個人情報.Count      '個人情報数

        ' joho is reused for every ItemArray read in the method, and kjinn_grp_rows holds the
        ' membership selection for one group at a time.
        Dim joho() As Object
        Dim kjinn_grp_rows() As DataRow
        ' One output line per personal row: 25 fields separated by 24 commas, with no trailing
        ' comma. The columns are written in a different order from the table (0, 1, 2, 5, 4, 3, 6,
        ' 8, 10, 12, 13, 14, 7, 9, 11, 15, 16, 17, 18, 20, 19, 21, 22, 23, 24), so whatever reads
        ' this file depends on that order, not on the database layout.
        For i = 0 To kojin_suu - 1
            ' ItemArray gives the row's values by column position, so the indexes below depend on
            ' the column order of the 個人情報 table. A table with fewer than 25 columns makes
            ' joho(24) throw IndexOutOfRangeException.
            joho = f2.個人情報DataSet.個人情報.Rows(i).ItemArray
            kjin_grp_str = f2.個人情報DataSet.個人情報.Rows(i)("管理番号") & ""
            ' A new builder per row, so nothing carries over between lines. Values are joined with
            ' &, the usual VB idiom under which a DBNull column contributes an empty field.
            Dim sbint As New System.Text.StringBuilder("")
            sbint.Append(joho(0) & "," & joho(1) & ",")           '管理番号、名前
            sbint.Append(joho(2) & ",")                           'フリガナ
            sbint.Append(joho(5) & ",")                           '電話番号２

            ' Val reads the leading number in the value's text and returns 0 when there is none,
            ' so a blank or non-numeric type becomes 0. A stored 6 is written as 0: for example
            ' "6" gives Val 6 and the field reads 0, while any other value passes through as its
            ' number. kogrp_.txt applies the opposite mapping, 0 to 6, to the same column.
            temp = Val(joho(4))                             '移報文種別
            If temp = 6 Then
                temp = 0
            End If
            sbint.Append(temp & ",")

            sbint.Append(joho(3) & ",")                           '機種
            sbint.Append(joho(6) & ",")                           '移報文グループ
            sbint.Append(joho(8) & ",")                           '移報文メモリー
            sbint.Append(joho(10) & ",")                          'ＣＡＣＮ
            sbint.Append(joho(12) & ",")                          '簡単数字
            sbint.Append(joho(13) & ",")                          '連絡先
            sbint.Append(joho(14) & ",")                          'パスワード
            sbint.Append(joho(7) & ",")                           '移報文２０
            sbint.Append(joho(9) & ",")                           '移報文５０
            sbint.Append(joho(11) & ",")                          '移報文フル
            sbint.Append(joho(15) & ",")                          'ＣＮＷピッチ
            sbint.Append(joho(16) & ",")                          '移報文グループ２
            sbint.Append(joho(17) & ",")                          '移報文メモリー２
            sbint.Append(joho(18) & ",")                          'ＣＡＣＮ２
            sbint.Append(joho(20) & ",")                          '移報文５０年２
            sbint.Append(joho(19) & ",")                          '移報文２０年２
            sbint.Append(joho(21) & ",")                          '移報文フル年２
            sbint.Append(joho(22) & ",")                          '移報文設定フラグ
            sbint.Append(joho(23) & ",")                          '親機設定フラグ
            sbint.Append(joho(24))                               '親機情報1～10設定
            ' Writing the builder outputs its text followed by the line terminator, which ends
            ' this person's line.
            sw1.WriteLine(sbint)
            ' One code-4 notification per personal row, so the handler receives kojin_suu such
            ' calls while this file is written.
            thread_id = 4           'thread_form_prog_bar1()用
            Invoke(thread_form_dlg, thread_id)

        Next i
        ' Closing flushes the buffered text to disk. The personal DataSet stays filled on purpose,
        ' because kogrp_.txt reads member details from it further down.
        sw1.Close()

        '個人情報の後は、グループ情報を出力
        filename = _Application_StartupPath & "\Ars800V1\file\csv\group_.txt"

        '「グループ設定.mdb」をデータソースとして設定する 
        f27.OleDbConnection1.ConnectionString = _
            "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"
        ' The group table must hold at least 1000 rows, because the loop below reads positions 0
        ' to 999 without checking the count. The membership section later treats the row at
        ' position n as group number n + 1.
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")
        ' The writer is created only after Fill, so a failing Fill leaves any earlier group_.txt
        ' untouched.
        Dim sw2 As New System.IO.StreamWriter(filename, False, System.Text.Encoding.Default)
        ' Ten passes of 100 rows each: the pass for i writes positions i to i + 99, so the file
        ' holds rows 0 to 999 in table order, one line per row. For example, the pass with i = 300
        ' writes rows 300 to 399, and after i = 900 the next value, 1000, exceeds 999 and ends the
        ' loop.
        For i = 0 To 999 Step 100
            ' Each group line has five fields, columns 0 to 4 in table order, with commas between
            ' them and none at the end.
            joho = f27.グループ内容DataSet.グループ設定.Rows(i).ItemArray

            ' The builder starts with column 0 and its comma, and the four appends add columns 1
            ' to 4.
            Dim sbgrp As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp.Append(joho(1) & ",")                         'グループ名
            sbgrp.Append(joho(2) & ",")                         'グループ区分
            sbgrp.Append(joho(3) & ",")                         'アクセス方法
            sbgrp.Append(joho(4))                              'グループ設定値
            ' Each of the hundred row blocks in a pass uses its own builder, from sbgrp through
            ' sbgrp99, and writes exactly one line. The blocks differ only in the offset added to
            ' i.
            sw2.WriteLine(sbgrp)

            ' Offset 1 within the pass. The offsets run from 0 to 99 without gaps, which is what
            ' lets the ten passes cover rows 0 to 999 exactly once.
            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 1).ItemArray
            Dim sbgrp1 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp1.Append(joho(1) & ",")                         'グループ名
            sbgrp1.Append(joho(2) & ",")                         'グループ区分
            sbgrp1.Append(joho(3) & ",")                         'アクセス方法
            sbgrp1.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp1)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 2).ItemArray
            Dim sbgrp2 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp2.Append(joho(1) & ",")                         'グループ名
            sbgrp2.Append(joho(2) & ",")                         'グループ区分
            sbgrp2.Append(joho(3) & ",")                         'アクセス方法
            sbgrp2.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp2)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 3).ItemArray
            Dim sbgrp3 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp3.Append(joho(1) & ",")                         'グループ名
            sbgrp3.Append(joho(2) & ",")                         'グループ区分
            sbgrp3.Append(joho(3) & ",")                         'アクセス方法
            sbgrp3.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp3)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 4).ItemArray
            Dim sbgrp4 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp4.Append(joho(1) & ",")                         'グループ名
            sbgrp4.Append(joho(2) & ",")                         'グループ区分
            sbgrp4.Append(joho(3) & ",")                         'アクセス方法
            sbgrp4.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp4)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 5).ItemArray
            Dim sbgrp5 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp5.Append(joho(1) & ",")                         'グループ名
            sbgrp5.Append(joho(2) & ",")                         'グループ区分
            sbgrp5.Append(joho(3) & ",")                         'アクセス方法
            sbgrp5.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp5)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 6).ItemArray
            Dim sbgrp6 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp6.Append(joho(1) & ",")                         'グループ名
            sbgrp6.Append(joho(2) & ",")                         'グループ区分
            sbgrp6.Append(joho(3) & ",")                         'アクセス方法
            sbgrp6.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp6)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 7).ItemArray
            Dim sbgrp7 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp7.Append(joho(1) & ",")                         'グループ名
            sbgrp7.Append(joho(2) & ",")                         'グループ区分
            sbgrp7.Append(joho(3) & ",")                         'アクセス方法
            sbgrp7.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp7)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 8).ItemArray
            Dim sbgrp8 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp8.Append(joho(1) & ",")                         'グループ名
            sbgrp8.Append(joho(2) & ",")                         'グループ区分
            sbgrp8.Append(joho(3) & ",")                         'アクセス方法
            sbgrp8.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp8)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 9).ItemArray
            Dim sbgrp9 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp9.Append(joho(1) & ",")                         'グループ名
            sbgrp9.Append(joho(2) & ",")                         'グループ区分
            sbgrp9.Append(joho(3) & ",")                         'アクセス方法
            sbgrp9.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp9)
            ' Within each pass a code-5 notification follows the rows at offsets 9, 19, 29 and so
            ' on up to 99, that is, after every tenth row. That gives ten notifications per pass
            ' and 100 for the whole group file.
            thread_id = 5           'thread_form_prog_bar2()用
            Invoke(thread_form_dlg, thread_id)

            ' Offset 10 begins the second run of ten rows in this pass; the next notification
            ' comes after offset 19.
            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 10).ItemArray
            Dim sbgrp10 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp10.Append(joho(1) & ",")                         'グループ名
            sbgrp10.Append(joho(2) & ",")                         'グループ区分
            sbgrp10.Append(joho(3) & ",")                         'アクセス方法
            sbgrp10.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp10)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 11).ItemArray
            Dim sbgrp11 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp11.Append(joho(1) & ",")                         'グループ名
            sbgrp11.Append(joho(2) & ",")                         'グループ区分
            sbgrp11.Append(joho(3) & ",")                         'アクセス方法
            sbgrp11.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp11)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 12).ItemArray
            Dim sbgrp12 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp12.Append(joho(1) & ",")                         'グループ名
            sbgrp12.Append(joho(2) & ",")                         'グループ区分
            sbgrp12.Append(joho(3) & ",")                         'アクセス方法
            sbgrp12.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp12)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 13).ItemArray
            Dim sbgrp13 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp13.Append(joho(1) & ",")                         'グループ名
            sbgrp13.Append(joho(2) & ",")                         'グループ区分
            sbgrp13.Append(joho(3) & ",")                         'アクセス方法
            sbgrp13.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp13)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 14).ItemArray
            Dim sbgrp14 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp14.Append(joho(1) & ",")                         'グループ名
            sbgrp14.Append(joho(2) & ",")                         'グループ区分
            sbgrp14.Append(joho(3) & ",")                         'アクセス方法
            sbgrp14.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp14)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 15).ItemArray
            Dim sbgrp15 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp15.Append(joho(1) & ",")                         'グループ名
            sbgrp15.Append(joho(2) & ",")                         'グループ区分
            sbgrp15.Append(joho(3) & ",")                         'アクセス方法
            sbgrp15.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp15)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 16).ItemArray
            Dim sbgrp16 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp16.Append(joho(1) & ",")                         'グループ名
            sbgrp16.Append(joho(2) & ",")                         'グループ区分
            sbgrp16.Append(joho(3) & ",")                         'アクセス方法
            sbgrp16.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp16)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 17).ItemArray
            Dim sbgrp17 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp17.Append(joho(1) & ",")                         'グループ名
            sbgrp17.Append(joho(2) & ",")                         'グループ区分
            sbgrp17.Append(joho(3) & ",")                         'アクセス方法
            sbgrp17.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp17)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 18).ItemArray
            Dim sbgrp18 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp18.Append(joho(1) & ",")                         'グループ名
            sbgrp18.Append(joho(2) & ",")                         'グループ区分
            sbgrp18.Append(joho(3) & ",")                         'アクセス方法
            sbgrp18.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp18)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 19).ItemArray
            Dim sbgrp19 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp19.Append(joho(1) & ",")                         'グループ名
            sbgrp19.Append(joho(2) & ",")                         'グループ区分
            sbgrp19.Append(joho(3) & ",")                         'アクセス方法
            sbgrp19.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp19)
            ' Second code-5 notification of the pass, sent once 20 rows of the pass have been
            ' written.
            thread_id = 5           'thread_form_prog_bar2()用
            Invoke(thread_form_dlg, thread_id)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 20).ItemArray
            Dim sbgrp20 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp20.Append(joho(1) & ",")                         'グループ名
            sbgrp20.Append(joho(2) & ",")                         'グループ区分
            sbgrp20.Append(joho(3) & ",")                         'アクセス方法
            sbgrp20.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp20)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 21).ItemArray
            Dim sbgrp21 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp21.Append(joho(1) & ",")                         'グループ名
            sbgrp21.Append(joho(2) & ",")                         'グループ区分
            sbgrp21.Append(joho(3) & ",")                         'アクセス方法
            sbgrp21.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp21)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 22).ItemArray
            Dim sbgrp22 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp22.Append(joho(1) & ",")                         'グループ名
            sbgrp22.Append(joho(2) & ",")                         'グループ区分
            sbgrp22.Append(joho(3) & ",")                         'アクセス方法
            sbgrp22.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp22)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 23).ItemArray
            Dim sbgrp23 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp23.Append(joho(1) & ",")                         'グループ名
            sbgrp23.Append(joho(2) & ",")                         'グループ区分
            sbgrp23.Append(joho(3) & ",")                         'アクセス方法
            sbgrp23.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp23)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 24).ItemArray
            Dim sbgrp24 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp24.Append(joho(1) & ",")                         'グループ名
            sbgrp24.Append(joho(2) & ",")                         'グループ区分
            sbgrp24.Append(joho(3) & ",")                         'アクセス方法
            sbgrp24.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp24)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 25).ItemArray
            Dim sbgrp25 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp25.Append(joho(1) & ",")                         'グループ名
            sbgrp25.Append(joho(2) & ",")                         'グループ区分
            sbgrp25.Append(joho(3) & ",")                         'アクセス方法
            sbgrp25.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp25)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 26).ItemArray
            Dim sbgrp26 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp26.Append(joho(1) & ",")                         'グループ名
            sbgrp26.Append(joho(2) & ",")                         'グループ区分
            sbgrp26.Append(joho(3) & ",")                         'アクセス方法
            sbgrp26.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp26)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 27).ItemArray
            Dim sbgrp27 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp27.Append(joho(1) & ",")                         'グループ名
            sbgrp27.Append(joho(2) & ",")                         'グループ区分
            sbgrp27.Append(joho(3) & ",")                         'アクセス方法
            sbgrp27.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp27)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 28).ItemArray
            Dim sbgrp28 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp28.Append(joho(1) & ",")                         'グループ名
            sbgrp28.Append(joho(2) & ",")                         'グループ区分
            sbgrp28.Append(joho(3) & ",")                         'アクセス方法
            sbgrp28.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp28)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 29).ItemArray
            Dim sbgrp29 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp29.Append(joho(1) & ",")                         'グループ名
            sbgrp29.Append(joho(2) & ",")                         'グループ区分
            sbgrp29.Append(joho(3) & ",")                         'アクセス方法
            sbgrp29.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp29)
            ' Third notification of the pass, after 30 rows.
            thread_id = 5           'thread_form_prog_bar2()用
            Invoke(thread_form_dlg, thread_id)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 30).ItemArray
            Dim sbgrp30 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp30.Append(joho(1) & ",")                         'グループ名
            sbgrp30.Append(joho(2) & ",")                         'グループ区分
            sbgrp30.Append(joho(3) & ",")                         'アクセス方法
            sbgrp30.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp30)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 31).ItemArray
            Dim sbgrp31 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp31.Append(joho(1) & ",")                         'グループ名
            sbgrp31.Append(joho(2) & ",")                         'グループ区分
            sbgrp31.Append(joho(3) & ",")                         'アクセス方法
            sbgrp31.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp31)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 32).ItemArray
            Dim sbgrp32 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp32.Append(joho(1) & ",")                         'グループ名
            sbgrp32.Append(joho(2) & ",")                         'グループ区分
            sbgrp32.Append(joho(3) & ",")                         'アクセス方法
            sbgrp32.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp32)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 33).ItemArray
            Dim sbgrp33 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp33.Append(joho(1) & ",")                         'グループ名
            sbgrp33.Append(joho(2) & ",")                         'グループ区分
            sbgrp33.Append(joho(3) & ",")                         'アクセス方法
            sbgrp33.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp33)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 34).ItemArray
            Dim sbgrp34 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp34.Append(joho(1) & ",")                         'グループ名
            sbgrp34.Append(joho(2) & ",")                         'グループ区分
            sbgrp34.Append(joho(3) & ",")                         'アクセス方法
            sbgrp34.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp34)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 35).ItemArray
            Dim sbgrp35 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp35.Append(joho(1) & ",")                         'グループ名
            sbgrp35.Append(joho(2) & ",")                         'グループ区分
            sbgrp35.Append(joho(3) & ",")                         'アクセス方法
            sbgrp35.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp35)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 36).ItemArray
            Dim sbgrp36 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp36.Append(joho(1) & ",")                         'グループ名
            sbgrp36.Append(joho(2) & ",")                         'グループ区分
            sbgrp36.Append(joho(3) & ",")                         'アクセス方法
            sbgrp36.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp36)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 37).ItemArray
            Dim sbgrp37 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp37.Append(joho(1) & ",")                         'グループ名
            sbgrp37.Append(joho(2) & ",")                         'グループ区分
            sbgrp37.Append(joho(3) & ",")                         'アクセス方法
            sbgrp37.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp37)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 38).ItemArray
            Dim sbgrp38 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp38.Append(joho(1) & ",")                         'グループ名
            sbgrp38.Append(joho(2) & ",")                         'グループ区分
            sbgrp38.Append(joho(3) & ",")                         'アクセス方法
            sbgrp38.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp38)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 39).ItemArray
            Dim sbgrp39 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp39.Append(joho(1) & ",")                         'グループ名
            sbgrp39.Append(joho(2) & ",")                         'グループ区分
            sbgrp39.Append(joho(3) & ",")                         'アクセス方法
            sbgrp39.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp39)
            ' Fourth notification, after 40 rows of the pass.
            thread_id = 5           'thread_form_prog_bar2()用
            Invoke(thread_form_dlg, thread_id)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 40).ItemArray
            Dim sbgrp40 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp40.Append(joho(1) & ",")                         'グループ名
            sbgrp40.Append(joho(2) & ",")                         'グループ区分
            sbgrp40.Append(joho(3) & ",")                         'アクセス方法
            sbgrp40.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp40)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 41).ItemArray
            Dim sbgrp41 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp41.Append(joho(1) & ",")                         'グループ名
            sbgrp41.Append(joho(2) & ",")                         'グループ区分
            sbgrp41.Append(joho(3) & ",")                         'アクセス方法
            sbgrp41.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp41)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 42).ItemArray
            Dim sbgrp42 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp42.Append(joho(1) & ",")                         'グループ名
            sbgrp42.Append(joho(2) & ",")                         'グループ区分
            sbgrp42.Append(joho(3) & ",")                         'アクセス方法
            sbgrp42.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp42)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 43).ItemArray
            Dim sbgrp43 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp43.Append(joho(1) & ",")                         'グループ名
            sbgrp43.Append(joho(2) & ",")                         'グループ区分
            sbgrp43.Append(joho(3) & ",")                         'アクセス方法
            sbgrp43.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp43)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 44).ItemArray
            Dim sbgrp44 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp44.Append(joho(1) & ",")                         'グループ名
            sbgrp44.Append(joho(2) & ",")                         'グループ区分
            sbgrp44.Append(joho(3) & ",")                         'アクセス方法
            sbgrp44.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp44)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 45).ItemArray
            Dim sbgrp45 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp45.Append(joho(1) & ",")                         'グループ名
            sbgrp45.Append(joho(2) & ",")                         'グループ区分
            sbgrp45.Append(joho(3) & ",")                         'アクセス方法
            sbgrp45.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp45)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 46).ItemArray
            Dim sbgrp46 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp46.Append(joho(1) & ",")                         'グループ名
            sbgrp46.Append(joho(2) & ",")                         'グループ区分
            sbgrp46.Append(joho(3) & ",")                         'アクセス方法
            sbgrp46.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp46)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 47).ItemArray
            Dim sbgrp47 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp47.Append(joho(1) & ",")                         'グループ名
            sbgrp47.Append(joho(2) & ",")                         'グループ区分
            sbgrp47.Append(joho(3) & ",")                         'アクセス方法
            sbgrp47.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp47)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 48).ItemArray
            Dim sbgrp48 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp48.Append(joho(1) & ",")                         'グループ名
            sbgrp48.Append(joho(2) & ",")                         'グループ区分
            sbgrp48.Append(joho(3) & ",")                         'アクセス方法
            sbgrp48.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp48)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 49).ItemArray
            Dim sbgrp49 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp49.Append(joho(1) & ",")                         'グループ名
            sbgrp49.Append(joho(2) & ",")                         'グループ区分
            sbgrp49.Append(joho(3) & ",")                         'アクセス方法
            sbgrp49.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp49)
            ' Fifth notification, after 50 rows, halfway through the pass.
            thread_id = 5           'thread_form_prog_bar2()用
            Invoke(thread_form_dlg, thread_id)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 50).ItemArray
            Dim sbgrp50 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp50.Append(joho(1) & ",")                         'グループ名
            sbgrp50.Append(joho(2) & ",")                         'グループ区分
            sbgrp50.Append(joho(3) & ",")                         'アクセス方法
            sbgrp50.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp50)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 51).ItemArray
            Dim sbgrp51 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp51.Append(joho(1) & ",")                         'グループ名
            sbgrp51.Append(joho(2) & ",")                         'グループ区分
            sbgrp51.Append(joho(3) & ",")                         'アクセス方法
            sbgrp51.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp51)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 52).ItemArray
            Dim sbgrp52 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp52.Append(joho(1) & ",")                         'グループ名
            sbgrp52.Append(joho(2) & ",")                         'グループ区分
            sbgrp52.Append(joho(3) & ",")                         'アクセス方法
            sbgrp52.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp52)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 53).ItemArray
            Dim sbgrp53 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp53.Append(joho(1) & ",")                         'グループ名
            sbgrp53.Append(joho(2) & ",")                         'グループ区分
            sbgrp53.Append(joho(3) & ",")                         'アクセス方法
            sbgrp53.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp53)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 54).ItemArray
            Dim sbgrp54 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp54.Append(joho(1) & ",")                         'グループ名
            sbgrp54.Append(joho(2) & ",")                         'グループ区分
            sbgrp54.Append(joho(3) & ",")                         'アクセス方法
            sbgrp54.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp54)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 55).ItemArray
            Dim sbgrp55 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp55.Append(joho(1) & ",")                         'グループ名
            sbgrp55.Append(joho(2) & ",")                         'グループ区分
            sbgrp55.Append(joho(3) & ",")                         'アクセス方法
            sbgrp55.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp55)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 56).ItemArray
            Dim sbgrp56 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp56.Append(joho(1) & ",")                         'グループ名
            sbgrp56.Append(joho(2) & ",")                         'グループ区分
            sbgrp56.Append(joho(3) & ",")                         'アクセス方法
            sbgrp56.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp56)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 57).ItemArray
            Dim sbgrp57 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp57.Append(joho(1) & ",")                         'グループ名
            sbgrp57.Append(joho(2) & ",")                         'グループ区分
            sbgrp57.Append(joho(3) & ",")                         'アクセス方法
            sbgrp57.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp57)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 58).ItemArray
            Dim sbgrp58 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp58.Append(joho(1) & ",")                         'グループ名
            sbgrp58.Append(joho(2) & ",")                         'グループ区分
            sbgrp58.Append(joho(3) & ",")                         'アクセス方法
            sbgrp58.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp58)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 59).ItemArray
            Dim sbgrp59 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp59.Append(joho(1) & ",")                         'グループ名
            sbgrp59.Append(joho(2) & ",")                         'グループ区分
            sbgrp59.Append(joho(3) & ",")                         'アクセス方法
            sbgrp59.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp59)
            ' Sixth notification, after 60 rows.
            thread_id = 5           'thread_form_prog_bar2()用
            Invoke(thread_form_dlg, thread_id)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 60).ItemArray
            Dim sbgrp60 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp60.Append(joho(1) & ",")                         'グループ名
            sbgrp60.Append(joho(2) & ",")                         'グループ区分
            sbgrp60.Append(joho(3) & ",")                         'アクセス方法
            sbgrp60.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp60)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 61).ItemArray
            Dim sbgrp61 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp61.Append(joho(1) & ",")                         'グループ名
            sbgrp61.Append(joho(2) & ",")                         'グループ区分
            sbgrp61.Append(joho(3) & ",")                         'アクセス方法
            sbgrp61.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp61)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 62).ItemArray
            Dim sbgrp62 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp62.Append(joho(1) & ",")                         'グループ名
            sbgrp62.Append(joho(2) & ",")                         'グループ区分
            sbgrp62.Append(joho(3) & ",")                         'アクセス方法
            sbgrp62.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp62)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 63).ItemArray
            Dim sbgrp63 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp63.Append(joho(1) & ",")                         'グループ名
            sbgrp63.Append(joho(2) & ",")                         'グループ区分
            sbgrp63.Append(joho(3) & ",")                         'アクセス方法
            sbgrp63.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp63)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 64).ItemArray
            Dim sbgrp64 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp64.Append(joho(1) & ",")                         'グループ名
            sbgrp64.Append(joho(2) & ",")                         'グループ区分
            sbgrp64.Append(joho(3) & ",")                         'アクセス方法
            sbgrp64.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp64)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 65).ItemArray
            Dim sbgrp65 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp65.Append(joho(1) & ",")                         'グループ名
            sbgrp65.Append(joho(2) & ",")                         'グループ区分
            sbgrp65.Append(joho(3) & ",")                         'アクセス方法
            sbgrp65.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp65)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 66).ItemArray
            Dim sbgrp66 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp66.Append(joho(1) & ",")                         'グループ名
            sbgrp66.Append(joho(2) & ",")                         'グループ区分
            sbgrp66.Append(joho(3) & ",")                         'アクセス方法
            sbgrp66.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp66)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 67).ItemArray
            Dim sbgrp67 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp67.Append(joho(1) & ",")                         'グループ名
            sbgrp67.Append(joho(2) & ",")                         'グループ区分
            sbgrp67.Append(joho(3) & ",")                         'アクセス方法
            sbgrp67.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp67)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 68).ItemArray
            Dim sbgrp68 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp68.Append(joho(1) & ",")                         'グループ名
            sbgrp68.Append(joho(2) & ",")                         'グループ区分
            sbgrp68.Append(joho(3) & ",")                         'アクセス方法
            sbgrp68.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp68)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 69).ItemArray
            Dim sbgrp69 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp69.Append(joho(1) & ",")                         'グループ名
            sbgrp69.Append(joho(2) & ",")                         'グループ区分
            sbgrp69.Append(joho(3) & ",")                         'アクセス方法
            sbgrp69.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp69)
            ' Seventh notification, after 70 rows.
            thread_id = 5           'thread_form_prog_bar2()用
            Invoke(thread_form_dlg, thread_id)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 70).ItemArray
            Dim sbgrp70 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp70.Append(joho(1) & ",")                         'グループ名
            sbgrp70.Append(joho(2) & ",")                         'グループ区分
            sbgrp70.Append(joho(3) & ",")                         'アクセス方法
            sbgrp70.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp70)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 71).ItemArray
            Dim sbgrp71 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp71.Append(joho(1) & ",")                         'グループ名
            sbgrp71.Append(joho(2) & ",")                         'グループ区分
            sbgrp71.Append(joho(3) & ",")                         'アクセス方法
            sbgrp71.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp71)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 72).ItemArray
            Dim sbgrp72 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp72.Append(joho(1) & ",")                         'グループ名
            sbgrp72.Append(joho(2) & ",")                         'グループ区分
            sbgrp72.Append(joho(3) & ",")                         'アクセス方法
            sbgrp72.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp72)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 73).ItemArray
            Dim sbgrp73 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp73.Append(joho(1) & ",")                         'グループ名
            sbgrp73.Append(joho(2) & ",")                         'グループ区分
            sbgrp73.Append(joho(3) & ",")                         'アクセス方法
            sbgrp73.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp73)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 74).ItemArray
            Dim sbgrp74 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp74.Append(joho(1) & ",")                         'グループ名
            sbgrp74.Append(joho(2) & ",")                         'グループ区分
            sbgrp74.Append(joho(3) & ",")                         'アクセス方法
            sbgrp74.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp74)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 75).ItemArray
            Dim sbgrp75 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp75.Append(joho(1) & ",")                         'グループ名
            sbgrp75.Append(joho(2) & ",")                         'グループ区分
            sbgrp75.Append(joho(3) & ",")                         'アクセス方法
            sbgrp75.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp75)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 76).ItemArray
            Dim sbgrp76 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp76.Append(joho(1) & ",")                         'グループ名
            sbgrp76.Append(joho(2) & ",")                         'グループ区分
            sbgrp76.Append(joho(3) & ",")                         'アクセス方法
            sbgrp76.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp76)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 77).ItemArray
            Dim sbgrp77 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp77.Append(joho(1) & ",")                         'グループ名
            sbgrp77.Append(joho(2) & ",")                         'グループ区分
            sbgrp77.Append(joho(3) & ",")                         'アクセス方法
            sbgrp77.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp77)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 78).ItemArray
            Dim sbgrp78 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp78.Append(joho(1) & ",")                         'グループ名
            sbgrp78.Append(joho(2) & ",")                         'グループ区分
            sbgrp78.Append(joho(3) & ",")                         'アクセス方法
            sbgrp78.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp78)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 79).ItemArray
            Dim sbgrp79 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp79.Append(joho(1) & ",")                         'グループ名
            sbgrp79.Append(joho(2) & ",")                         'グループ区分
            sbgrp79.Append(joho(3) & ",")                         'アクセス方法
            sbgrp79.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp79)
            ' Eighth notification, after 80 rows.
            thread_id = 5           'thread_form_prog_bar2()用
            Invoke(thread_form_dlg, thread_id)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 80).ItemArray
            Dim sbgrp80 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp80.Append(joho(1) & ",")                         'グループ名
            sbgrp80.Append(joho(2) & ",")                         'グループ区分
            sbgrp80.Append(joho(3) & ",")                         'アクセス方法
            sbgrp80.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp80)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 81).ItemArray
            Dim sbgrp81 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp81.Append(joho(1) & ",")                         'グループ名
            sbgrp81.Append(joho(2) & ",")                         'グループ区分
            sbgrp81.Append(joho(3) & ",")                         'アクセス方法
            sbgrp81.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp81)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 82).ItemArray
            Dim sbgrp82 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp82.Append(joho(1) & ",")                         'グループ名
            sbgrp82.Append(joho(2) & ",")                         'グループ区分
            sbgrp82.Append(joho(3) & ",")                         'アクセス方法
            sbgrp82.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp82)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 83).ItemArray
            Dim sbgrp83 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp83.Append(joho(1) & ",")                         'グループ名
            sbgrp83.Append(joho(2) & ",")                         'グループ区分
            sbgrp83.Append(joho(3) & ",")                         'アクセス方法
            sbgrp83.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp83)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 84).ItemArray
            Dim sbgrp84 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp84.Append(joho(1) & ",")                         'グループ名
            sbgrp84.Append(joho(2) & ",")                         'グループ区分
            sbgrp84.Append(joho(3) & ",")                         'アクセス方法
            sbgrp84.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp84)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 85).ItemArray
            Dim sbgrp85 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp85.Append(joho(1) & ",")                         'グループ名
            sbgrp85.Append(joho(2) & ",")                         'グループ区分
            sbgrp85.Append(joho(3) & ",")                         'アクセス方法
            sbgrp85.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp85)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 86).ItemArray
            Dim sbgrp86 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp86.Append(joho(1) & ",")                         'グループ名
            sbgrp86.Append(joho(2) & ",")                         'グループ区分
            sbgrp86.Append(joho(3) & ",")                         'アクセス方法
            sbgrp86.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp86)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 87).ItemArray
            Dim sbgrp87 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp87.Append(joho(1) & ",")                         'グループ名
            sbgrp87.Append(joho(2) & ",")                         'グループ区分
            sbgrp87.Append(joho(3) & ",")                         'アクセス方法
            sbgrp87.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp87)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 88).ItemArray
            Dim sbgrp88 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp88.Append(joho(1) & ",")                         'グループ名
            sbgrp88.Append(joho(2) & ",")                         'グループ区分
            sbgrp88.Append(joho(3) & ",")                         'アクセス方法
            sbgrp88.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp88)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 89).ItemArray
            Dim sbgrp89 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp89.Append(joho(1) & ",")                         'グループ名
            sbgrp89.Append(joho(2) & ",")                         'グループ区分
            sbgrp89.Append(joho(3) & ",")                         'アクセス方法
            sbgrp89.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp89)
            ' Ninth notification, after 90 rows.
            thread_id = 5           'thread_form_prog_bar2()用
            Invoke(thread_form_dlg, thread_id)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 90).ItemArray
            Dim sbgrp90 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp90.Append(joho(1) & ",")                         'グループ名
            sbgrp90.Append(joho(2) & ",")                         'グループ区分
            sbgrp90.Append(joho(3) & ",")                         'アクセス方法
            sbgrp90.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp90)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 91).ItemArray
            Dim sbgrp91 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp91.Append(joho(1) & ",")                         'グループ名
            sbgrp91.Append(joho(2) & ",")                         'グループ区分
            sbgrp91.Append(joho(3) & ",")                         'アクセス方法
            sbgrp91.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp91)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 92).ItemArray
            Dim sbgrp92 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp92.Append(joho(1) & ",")                         'グループ名
            sbgrp92.Append(joho(2) & ",")                         'グループ区分
            sbgrp92.Append(joho(3) & ",")                         'アクセス方法
            sbgrp92.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp92)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 93).ItemArray
            Dim sbgrp93 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp93.Append(joho(1) & ",")                         'グループ名
            sbgrp93.Append(joho(2) & ",")                         'グループ区分
            sbgrp93.Append(joho(3) & ",")                         'アクセス方法
            sbgrp93.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp93)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 94).ItemArray
            Dim sbgrp94 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp94.Append(joho(1) & ",")                         'グループ名
            sbgrp94.Append(joho(2) & ",")                         'グループ区分
            sbgrp94.Append(joho(3) & ",")                         'アクセス方法
            sbgrp94.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp94)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 95).ItemArray
            Dim sbgrp95 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp95.Append(joho(1) & ",")                         'グループ名
            sbgrp95.Append(joho(2) & ",")                         'グループ区分
            sbgrp95.Append(joho(3) & ",")                         'アクセス方法
            sbgrp95.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp95)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 96).ItemArray
            Dim sbgrp96 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp96.Append(joho(1) & ",")                         'グループ名
            sbgrp96.Append(joho(2) & ",")                         'グループ区分
            sbgrp96.Append(joho(3) & ",")                         'アクセス方法
            sbgrp96.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp96)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 97).ItemArray
            Dim sbgrp97 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp97.Append(joho(1) & ",")                         'グループ名
            sbgrp97.Append(joho(2) & ",")                         'グループ区分
            sbgrp97.Append(joho(3) & ",")                         'アクセス方法
            sbgrp97.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp97)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 98).ItemArray
            Dim sbgrp98 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp98.Append(joho(1) & ",")                         'グループ名
            sbgrp98.Append(joho(2) & ",")                         'グループ区分
            sbgrp98.Append(joho(3) & ",")                         'アクセス方法
            sbgrp98.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp98)

            joho = f27.グループ内容DataSet.グループ設定.Rows(i + 99).ItemArray
            Dim sbgrp99 As New System.Text.StringBuilder(CStr(joho(0) & ","))
            sbgrp99.Append(joho(1) & ",")                         'グループ名
            sbgrp99.Append(joho(2) & ",")                         'グループ区分
            sbgrp99.Append(joho(3) & ",")                         'アクセス方法
            sbgrp99.Append(joho(4))                              'グループ設定値
            sw2.WriteLine(sbgrp99)
            ' Last notification of the pass, after offset 99. The next pass begins at i + 100.
            thread_id = 5           'thread_form_prog_bar2()用
            Invoke(thread_form_dlg, thread_id)
        Next i

        ' group_.txt is complete here with 1000 lines. The group DataSet stays filled, because the
        ' membership section reads each row's 個人情報数.
        sw2.Close()

        ' Assigning ConnectionString to an open OleDbConnection throws InvalidOperationException.
        ' Each section closes its connection after use, and Fill leaves a connection it opened
        ' itself closed again.
        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
        ' Cleared first, so the membership rows come only from this Fill, and the Select calls
        ' below see no rows from an earlier export.
        f45.個人_グループDataSet.Clear()

        ' Fills 個人_グループ with the membership rows. Each row is read below by its group number,
        ' serial number, personal-information position and settings string.
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

        filename = _Application_StartupPath & "\Ars800V1\file\csv\kogrp_.txt"
        ' kogrp_.txt is opened only after both source DataSets needed for it are loaded.
        Dim sw3 As New System.IO.StreamWriter(filename, False, System.Text.Encoding.Default)
        ' A Do While counter instead of For. i runs from 0 to 999 and is advanced near the bottom,
        ' so each iteration handles the group at position i, which is group number i + 1.
        i = 0
        Do While i < 1000
            ' 個人情報数 is the member count stored in the group table, not a count of the membership
            ' rows, and the loop below trusts it. Assigning the Object to an Integer converts it
            ' at run time, so a DBNull or non-numeric value throws InvalidCastException.
            kabu = f27.グループ内容DataSet.グループ設定.Rows(i)("個人情報数")

            ' A group with a zero count writes nothing except the blank separator line at the
            ' bottom of the loop.
            If kabu <> 0 Then
                ' Header line for the group. For example, the group at position 4 with 3 members
                ' gives "グループ番号5,3". The text built with & is used as a composite format string,
                ' and CStr(kabu) fills the {0} placeholder.
                sw3.WriteLine("グループ番号" & (i + 1) & ",{0}", CStr(kabu))
                ' Selects this group's membership rows, with the group number passed as a quoted
                ' literal, and sorts them by シリアル番号 ascending. That sort fixes the order of
                ' members in the file. Select returns an array, which is empty when nothing
                ' matches.
                kjinn_grp_rows = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 ='" & (i + 1) & "'", "シリアル番号 ASC")
                ' Exactly kabu rows are taken from the selection. If Select returned fewer,
                ' kjinn_grp_rows(j) throws IndexOutOfRangeException; if it returned more, the
                ' extra members are not written.
                For j = 0 To kabu - 1
                    ' 個人情報 is a 1-based position in the personal table, hence idx - 1 on the next
                    ' line: idx 1 reads personal row 0. A value of 0, or one above kojin_suu,
                    ' makes the row lookup throw.
                    idx = kjinn_grp_rows(j)("個人情報")
                    ' This is why the personal DataSet from the first section must still be
                    ' filled: member details are read from it, not fetched from the database
                    ' again.
                    joho = f2.個人情報DataSet.個人情報.Rows(idx - 1).ItemArray

                    Dim sbkj As New System.Text.StringBuilder("")
                    ' When both operands are strings, + concatenates just as & does. The result is
                    ' the management number, a comma, the name and a comma.
                    sbkj.Append((joho(0) & ",") + joho(1) + ",")               '管理番号、名前
                    sbkj.Append(joho(2) & ",")                                 'フリガナ
                    sbkj.Append(joho(5) & ",")                                 '電話番号２
                    ' The reverse of the mapping used for kojin_.txt: a value whose Val is 0,
                    ' including blank or non-numeric text, is written as 6, and other values pass
                    ' through. So a stored 0 and a stored 6 both come out as 0 in kojin_.txt and
                    ' both come out as 6 here.
                    nif = Val(CStr(joho(4)))                             '移報文種別
                    If nif = 0 Then
                        nif = 6
                    End If
                    sbkj.Append(nif & ",")
                    ' Apart from the 移報文種別 value, the member fields follow the same column order
                    ' as the lines in kojin_.txt.
                    sbkj.Append(joho(3) & ",")                                 '機種
                    sbkj.Append(joho(6) & ",")                                 '移報文グループ
                    sbkj.Append(joho(8) & ",")                                 '移報文メモリー
                    sbkj.Append(joho(10) & ",")                                'ＣＡＣＮ
                    sbkj.Append(joho(12) & ",")                                '簡単数字
                    sbkj.Append(joho(13) & ",")                                '連絡先
                    sbkj.Append(joho(14) & ",")                                'パスワード
                    sbkj.Append(joho(7) & ",")                                 '移報文２０
                    sbkj.Append(joho(9) & ",")                                 '移報文５０
                    sbkj.Append(joho(11) & ",")                                '移報文フル
                    sbkj.Append(joho(15) & ",")                                'ＣＮＷピッチ
                    sbkj.Append(joho(16) & ",")                                '移報文グループ２
                    sbkj.Append(joho(17) & ",")                                '移報文メモリー２
                    sbkj.Append(joho(18) & ",")                                'ＣＡＣＮ２
                    sbkj.Append(joho(20) & ",")                                '移報文５０年２
                    sbkj.Append(joho(19) & ",")                                '移報文２０年２
                    sbkj.Append(joho(21) & ",")                                '移報文フル年２
                    sbkj.Append(joho(22) & ",")                                '移報文設定フラグ
                    sbkj.Append(joho(23) & ",")                                '親機設定フラグ
                    ' Unlike kojin_.txt, a comma follows column 24 here, because the membership
                    ' row's settings string is appended after it. Any commas inside that string
                    ' become further fields for a reader.
                    sbkj.Append(joho(24) & ",")                                '親機情報設定

                    ' Assigning the column value to a String converts it at run time. No & "" is
                    ' applied here, so a DBNull throws InvalidCastException instead of producing
                    ' an empty field.
                    kjin_grp_str = kjinn_grp_rows(j)("個人設定")               'シリアル番号、個人情報番号、個人設定情報

                    ' The settings string ends the member line with no comma after it.
                    sbkj.Append(kjin_grp_str)                                  'シリアル番号、個人情報番号、個人設定情報
                    sw3.WriteLine(sbkj)
                Next j
            End If
            ' Incremented before the notification and the separator, so the code-4 call fires once
            ' per group position, 1000 times, whether or not the group has members.
            i = i + 1

            thread_id = 4           'thread_form_prog_bar1()用
            Invoke(thread_form_dlg, thread_id)
            ' A blank line follows every group position, so the file carries 1000 blank separator
            ' lines. A group with members appears as its header, its member lines, then the blank
            ' line. A group without members leaves only the blank line, so a reader can count
            ' positions by separators but not by headers.
            sw3.WriteLine("")

        Loop
        ' Flushes and closes kogrp_.txt. After this point neither the personal nor the group
        ' DataSet is read again.
        sw3.Close()

        ' The first three sections are torn down only now, because kogrp_.txt needed the personal
        ' and group DataSets. Clearing drops the rows held in memory, and closing keeps each
        ' connection ready for a new connection string on the next export.
        f45.個人_グループDataSet.Clear()
        f45.OleDbConnection1.Close()

        f27.グループ内容DataSet.Clear()
        f27.OleDbConnection1.Close()

        f2.個人情報DataSet.Clear()
        f2.OleDbConnection1.Close()

        ' touch_.txt is produced from a separate database. No DataSet from the earlier sections is
        ' used for it.
        filename = _Application_StartupPath & "\Ars800V1\file\csv\touch_.txt"

        f42.OleDbConnection1.ConnectionString = _
          "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"

        ' Two tables are filled: one row per one-touch entry, and a second table whose rows hold
        ' each entry's group list in pieces, 20 rows per entry, as the i * 20 + n indexing below
        ' reads it.
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

        ' Created after both Fill calls, so a failing Fill leaves any earlier touch_.txt in place.
        Dim sw43 As New System.IO.StreamWriter(filename, False, System.Text.Encoding.Default)

        ' 60 entries, positions 0 to 59, so the entry table must hold at least 60 rows. The group
        ' table may be read at positions up to 59 × 20 + 19 = 1199.
        For i = 0 To 59
            joho = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(i).ItemArray
            ' Written straight to the stream with Write instead of a builder. The line is ended
            ' only by a WriteLine inside the group-list loops below.
            sw43.Write(joho(0) & "," & joho(1) & ",")

            ' suuk is the number of group values this line must carry, taken from column 2 by Val.
            ' Column 2 is still copied verbatim on the next line, so text such as "3" appears as
            ' is while suuk becomes 3.
            suuk = Val(CStr(joho(2)))
            sw43.Write(joho(2) & ",")

            sw43.Write(joho(3) & "," & joho(4) & "," & joho(5) & "," & joho(6) & ",")
            sw43.Write(joho(7) & ",")
            sw43.Write(joho(8) & "," & joho(9) & ",")
            ' Column 10 is left out: the fields so far are columns 0 to 9 and then 11, eleven in
            ' all, each followed by a comma.
            sw43.Write(joho(11) & ",")

            ind = 0
            ' The group list for entry i starts at row i * 20, so entry 3 reads rows 60 to 79. &
            ' "" turns a DBNull グループ情報 into an empty string, so Split always has text to work on.
            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20)("グループ情報") & ""
            ' Splits on the comma character. An empty string still yields one empty element, so
            ' each of these loops runs at least once.
            fstr = DispText.Split(",")
            ' ind counts the values of the current row already written with a trailing comma. It
            ' restarts at 0 for each of the 20 rows.
            ind = 0
            For k = 0 To fstr.Length - 1
                ' The first value reached while ind equals suuk - 1 is written with WriteLine and
                ' ends the line. Because ind restarts per row, the line ends at the first row
                ' holding at least suuk values, after all the values of any shorter rows before
                ' it. With suuk 3, a row "a,b" writes "a,b,", then a row "c,d,e,f" writes "c,d,"
                ' and ends with e, giving a,b,c,d,e.
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    ' GoTo ith0 skips the rest of this entry's rows and goes straight to the
                    ' progress call. With suuk 0 or 1, suuk - 1 is not above 0, so the first value
                    ' of row i * 20 ends the line at once.
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k


            ' Reached only when row i * 20 had fewer than suuk values. The second piece gets the
            ' same handling, as do the pieces at offsets 2 to 19 that follow.
            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 1)("グループ情報") & ""
            fstr = DispText.Split(",")
            ' Reset again, as for every row of the entry. The timer section below differs: there
            ' the count carries over between its two columns.
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 2)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 3)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 4)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 5)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 6)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 7)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 8)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 9)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            ' Offset 10, halfway through the 20 pieces. It is reached only if none of the first
            ' ten pieces reached suuk values.
            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 10)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 11)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 12)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 13)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 14)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 15)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 16)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 17)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 18)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    GoTo ith0
                End If
            Next k

            ' Last piece of the entry. If none of the 20 rows held suuk values, every value has
            ' been written with a trailing comma and no WriteLine occurs. This entry's line is
            ' then not terminated, and the next entry's fields continue on the same line.
            DispText = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 19)("グループ情報") & ""
            fstr = DispText.Split(",")
            ind = 0
            For k = 0 To fstr.Length - 1
                If ind < suuk - 1 Then
                    sw43.Write(fstr(k) & ",")
                    ind = ind + 1
                Else
                    sw43.WriteLine(fstr(k))
                    ' Exit For is used here instead of GoTo, because ith0 directly follows this
                    ' loop.
                    Exit For
                End If
            Next k
' Every path for the entry meets here: the early jumps from pieces 0 to 18 and the fall-through
' after piece 19.
ith0:


            ' One code-4 notification per one-touch entry, 60 for this file.
            thread_id = 4           'thread_form_prog_bar1()用
            Invoke(thread_form_dlg, thread_id)
        Next i

        ' Flushes and closes touch_.txt before the one-touch data is released.
        sw43.Close()

        ' Both one-touch DataSets are cleared and the connection closed as soon as touch_.txt is
        ' finished, because no later section reads them.
        f42.ワンタッチ内容DataSet.Clear()
        f42.ワンタッチ_グループDataSet.Clear()
        f42.OleDbConnection1.Close()

        ' The connection reached through f41 is closed again at the end of this section, so the
        ' next export can assign this string once more.
        f41.OleDbConnection1.ConnectionString = _
         "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\タイマー.mdb"

        ' Only one table is read here. Each timer row carries its one-touch values in two text
        ' columns, ワンタッチ情報１ and ワンタッチ情報２, rather than in a separate table.
        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        filename = _Application_StartupPath & "\Ars800V1\file\csv\timer_.txt"

        Dim sw44 As New System.IO.StreamWriter(filename, False, System.Text.Encoding.Default)

        ' Ten timer rows, positions 0 to 9, so the table must hold at least ten.
        For i = 0 To 9
            joho = f41.タイマー内容DataSet.タイマー内容.Rows(i).ItemArray
            sw44.Write(joho(0) & "," & joho(1) & ",")
            ' As in touch_.txt, suuk is the required value count, read from column 2 by Val, while
            ' column 2 itself is copied verbatim.
            suuk = Val(CStr(joho(2)))
            sw44.Write(joho(2) & "," & joho(3) & ",")
            ' Columns 4 and 5 are each written as the value plus one comma when not empty, but as
            ' two commas when empty, so an empty column yields two empty fields instead of one.
            ' With "a,b,c,d," already written, an empty column 4 gives "a,b,c,d,,," while "x"
            ' gives "a,b,c,d,x,".
            If joho(4) <> "" Then
                sw44.Write(joho(4) & ",")
            Else
                sw44.Write(",,")
            End If

            ' Same rule for column 5. With both columns empty, four commas follow the comma after
            ' column 3.
            If joho(5) <> "" Then
                sw44.Write(joho(5) & ",")
            Else
                sw44.Write(",,")
            End If
            ' Column 6 is copied as is. Column 7 is not copied; it is converted by Val into nif
            ' below.
            sw44.Write(joho(6) & ",")

            ' nif is the numeric form of column 7. A blank or non-numeric value becomes 0.
            nif = Val(CStr(joho(7)))
            ' A zero count means the row has no one-touch values, and the line ends with nif
            ' alone. Otherwise nif is followed by the values.
            If suuk <> 0 Then
                sw44.Write(nif & ",")
                ' The values come from ワンタッチ情報１ first and continue in ワンタッチ情報２. & "" keeps a
                ' DBNull column from failing the Split.
                DispText = f41.タイマー内容DataSet.タイマー内容.Rows(i)("ワンタッチ情報１") & ""
                fstr = DispText.Split(",")
                ' ind is set once and not reset between the two columns, so together they supply
                ' suuk values. With suuk 3, 情報１ "1,2" writes "1,2," and leaves ind at 2, then 情報２
                ' "3,4" ends the line with 3, giving 1,2,3.
                ind = 0
                For k = 0 To fstr.Length - 1
                    If ind < suuk - 1 Then
                        sw44.Write(fstr(k) & ",")
                        ind = ind + 1
                    Else
                        sw44.WriteLine(fstr(k))
                        ' Skips the second column when the first one already held suuk values.
                        GoTo ith1
                    End If
                Next k

                ' Reached only when ワンタッチ情報１ held fewer than suuk values. If the two columns
                ' together hold fewer than suuk, no WriteLine occurs and the next timer row
                ' continues on the same line.
                DispText = f41.タイマー内容DataSet.タイマー内容.Rows(i)("ワンタッチ情報２") & ""
                fstr = DispText.Split(",")
                For k = 0 To fstr.Length - 1
                    If ind < suuk - 1 Then
                        sw44.Write(fstr(k) & ",")
                        ind = ind + 1
                    Else
                        sw44.WriteLine(fstr(k))
                        Exit For
                    End If
                Next k
            Else
                ' When the count is 0, nif plus a line end makes up the whole tail of the line.
                sw44.WriteLine(nif)
            End If

' Common end of each timer row. Code 4 is sent once per row, ten times for this file.
ith1:
            thread_id = 4           'thread_form_prog_bar1()用
            Invoke(thread_form_dlg, thread_id)
        Next i

        sw44.Close()

        ' No later section reads the timer DataSet, so it is released here.
        f41.タイマー内容DataSet.Clear()
        f41.OleDbConnection1.Close()

        ' The last source holds three tables that are used together: names, settings and
        ' per-destination group lists, each read by row position i.
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"

        f9.情報別名Adapter1.Fill(f9.情報別名DataSet, "情報別名")
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")

        ' Takes only group rows whose シリアル番号 is not 0, sorted ascending by that number. The loop
        ' pairs the i-th of these with the i-th name and settings rows, so at least six must
        ' exist. With serials 0, 3, 1 and 2, the serial-0 row is dropped and Rows(0) is the
        ' serial-1 row. The array is named Rows, while qualified expressions such as
        ' f9.情報別名DataSet.情報別名.Rows(i) still refer to the tables.
        Dim Rows() As DataRow = f9.情報別グループDataSet.情報別グループ.Select("シリアル番号<>0", "シリアル番号")

        filename = _Application_StartupPath & "\Ars800V1\file\csv\jouho_.txt"

        ' jouho_.txt is opened only after all three tables are loaded.
        Dim sw4 As New System.IO.StreamWriter(filename, False, System.Text.Encoding.Default)
        ' Six information entries, positions 0 to 5. Each entry writes twelve lines: the names
        ' line, the settings line and one group line for each of the ten destinations, 72 lines in
        ' all.
        For i = 0 To 5
            ' Names line: 情報名 followed by the ten destination names, eleven fields with no
            ' trailing comma. & "" turns a DBNull name into an empty field.
            Dim sbji As New System.Text.StringBuilder("")

            fld_str = f9.情報別名DataSet.情報別名.Rows(i)("情報名") & ""
            sbji.Append(fld_str & ",")

            fld_str = f9.情報別名DataSet.情報別名.Rows(i)("通知先１名") & ""
            sbji.Append(fld_str & ",")

            fld_str = f9.情報別名DataSet.情報別名.Rows(i)("通知先２名") & ""
            sbji.Append(fld_str & ",")

            fld_str = f9.情報別名DataSet.情報別名.Rows(i)("通知先３名") & ""
            sbji.Append(fld_str & ",")

            fld_str = f9.情報別名DataSet.情報別名.Rows(i)("通知先４名") & ""
            sbji.Append(fld_str & ",")

            fld_str = f9.情報別名DataSet.情報別名.Rows(i)("通知先５名") & ""
            sbji.Append(fld_str & ",")

            fld_str = f9.情報別名DataSet.情報別名.Rows(i)("通知先６名") & ""
            sbji.Append(fld_str & ",")

            fld_str = f9.情報別名DataSet.情報別名.Rows(i)("通知先７名") & ""
            sbji.Append(fld_str & ",")

            fld_str = f9.情報別名DataSet.情報別名.Rows(i)("通知先８名") & ""
            sbji.Append(fld_str & ",")

            fld_str = f9.情報別名DataSet.情報別名.Rows(i)("通知先９名") & ""
            sbji.Append(fld_str & ",")

            fld_str = f9.情報別名DataSet.情報別名.Rows(i)("通知先１０名") & ""
            ' The tenth name closes the line without a comma.
            sbji.Append(fld_str)

            sw4.WriteLine(sbji)

            ' Settings line: the ten destination settings in order, ten fields, built the same way
            ' as the names line.
            Dim sbjs As New System.Text.StringBuilder("")

            fld_str = f9.情報別設定DataSet.情報別設定.Rows(i)("通知先１設定") & ""
            sbjs.Append(fld_str & ",")

            fld_str = f9.情報別設定DataSet.情報別設定.Rows(i)("通知先２設定") & ""
            sbjs.Append(fld_str & ",")

            fld_str = f9.情報別設定DataSet.情報別設定.Rows(i)("通知先３設定") & ""
            sbjs.Append(fld_str & ",")

            fld_str = f9.情報別設定DataSet.情報別設定.Rows(i)("通知先４設定") & ""
            sbjs.Append(fld_str & ",")

            fld_str = f9.情報別設定DataSet.情報別設定.Rows(i)("通知先５設定") & ""
            sbjs.Append(fld_str & ",")

            fld_str = f9.情報別設定DataSet.情報別設定.Rows(i)("通知先６設定") & ""
            sbjs.Append(fld_str & ",")

            fld_str = f9.情報別設定DataSet.情報別設定.Rows(i)("通知先７設定") & ""
            sbjs.Append(fld_str & ",")

            fld_str = f9.情報別設定DataSet.情報別設定.Rows(i)("通知先８設定") & ""
            sbjs.Append(fld_str & ",")

            fld_str = f9.情報別設定DataSet.情報別設定.Rows(i)("通知先９設定") & ""
            sbjs.Append(fld_str & ",")

            fld_str = f9.情報別設定DataSet.情報別設定.Rows(i)("通知先１０設定") & ""
            sbjs.Append(fld_str)

            sw4.WriteLine(sbjs)

            'グループ設定を出力 通知先１
            name_kabu = Rows(i)("通知先１　グループ設定数")
            ' Group line for destination 1. The count is converted from the column value at run
            ' time and copied into kabu. The line is the count followed by exactly kabu values, or
            ' an empty line when the count is 0.
            kabu = name_kabu
            If kabu <> 0 Then
                sw4.Write(name_kabu & ",")

                ' Values are taken from フィールド１ and, if it runs out, from フィールド２. name_idx counts
                ' across both fields, just as ind does in the timer section.
                fld_str = Rows(i)("通知先１　フィールド１")
                fstd = fld_str.Split(",")
                name_idx = 0
                For j = 0 To fstd.Length - 1
                    ' With kabu 4, フィールド１ "10,11" writes "10,11," and leaves name_idx at 2. フィールド２
                    ' "12,13,14" then writes "12," and ends the line with 13, so the line reads
                    ' 4,10,11,12,13.
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        ' The GoTo skips フィールド２ and lands on the label before the next
                        ' destination. With kabu 1, the first value of フィールド１ ends the line.
                        sw4.WriteLine(fstd(j))
                        GoTo pnt_tsuchiraki1
                    End If
                Next j

                fld_str = Rows(i)("通知先１　フィールド２")
                fstd = fld_str.Split(",")
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        ' If the two fields together hold fewer than kabu values, no WriteLine is
                        ' reached, and the next destination's count is written on the same line.
                        sw4.WriteLine(fstd(j))
                        Exit For
                    End If
                Next j

            Else
                ' The empty line keeps the count at twelve lines per entry even when a destination
                ' has no groups.
                sw4.WriteLine("")
            End If

' Each destination block ends at its own label. The next block repeats the same logic with the
' column names for the next destination number.
pnt_tsuchiraki1:

            'グループ設定を出力 通知先２
            name_kabu = Rows(i)("通知先２　グループ設定数")
            ' Destination 2. name_idx is set to 0 inside the block, so nothing carries over from
            ' destination 1.
            kabu = name_kabu
            If kabu <> 0 Then

                sw4.Write(name_kabu & ",")

                fld_str = Rows(i)("通知先２　フィールド１")
                fstd = fld_str.Split(",")
                name_idx = 0
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        GoTo pnt_tsuchiraki2
                    End If
                Next j

                fld_str = Rows(i)("通知先２　フィールド２")
                fstd = fld_str.Split(",")
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        Exit For
                    End If
                Next j

            Else
                sw4.WriteLine("")
            End If
pnt_tsuchiraki2:

            'グループ設定を出力 通知先3
            name_kabu = Rows(i)("通知先３　グループ設定数")
            ' Destination 3, handled the same way, including the empty line when its count is 0.
            kabu = name_kabu
            If kabu <> 0 Then

                sw4.Write(name_kabu & ",")

                fld_str = Rows(i)("通知先３　フィールド１")
                fstd = fld_str.Split(",")
                name_idx = 0

                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        GoTo pnt_tsuchiraki3
                    End If
                Next j

                fld_str = Rows(i)("通知先３　フィールド２")
                fstd = fld_str.Split(",")
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        Exit For
                    End If
                Next j

            Else
                sw4.WriteLine("")
            End If
pnt_tsuchiraki3:

            'グループ設定を出力 通知先4
            name_kabu = Rows(i)("通知先４　グループ設定数")
            ' Destination 4. Its early exit jumps to pnt_tsuchiraki4, directly before destination
            ' 5.
            kabu = name_kabu
            If kabu <> 0 Then

                sw4.Write(name_kabu & ",")

                fld_str = Rows(i)("通知先４　フィールド１")
                fstd = fld_str.Split(",")
                name_idx = 0
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        GoTo pnt_tsuchiraki4
                    End If
                Next j

                fld_str = Rows(i)("通知先４　フィールド２")
                fstd = fld_str.Split(",")
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        Exit For
                    End If
                Next j

            Else
                sw4.WriteLine("")
            End If
pnt_tsuchiraki4:

            'グループ設定を出力 通知先5
            name_kabu = Rows(i)("通知先５　グループ設定数")
            ' Destination 5, the midpoint of the ten group lines for this entry.
            kabu = name_kabu
            If kabu <> 0 Then
                sw4.Write(name_kabu & ",")
                fld_str = Rows(i)("通知先５　フィールド１")
                fstd = fld_str.Split(",")
                name_idx = 0
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        GoTo pnt_tsuchiraki5
                    End If
                Next j

                fld_str = Rows(i)("通知先５　フィールド２")
                fstd = fld_str.Split(",")
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        Exit For
                    End If
                Next j

            Else
                sw4.WriteLine("")
            End If
pnt_tsuchiraki5:

            'グループ設定を出力 通知先6
            name_kabu = Rows(i)("通知先６　グループ設定数")
            kabu = name_kabu
            If kabu <> 0 Then
                sw4.Write(name_kabu & ",")
                fld_str = Rows(i)("通知先６　フィールド１")
                fstd = fld_str.Split(",")
                name_idx = 0
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        GoTo pnt_tsuchiraki6
                    End If
                Next j

                fld_str = Rows(i)("通知先６　フィールド２")
                fstd = fld_str.Split(",")
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        Exit For
                    End If
                Next j

            Else
                sw4.WriteLine("")
            End If
pnt_tsuchiraki6:

            'グループ設定を出力 通知先7
            name_kabu = Rows(i)("通知先７　グループ設定数")
            ' Destination 7. Its count column and both fields are read from the same sorted row
            ' Rows(i) as the other destinations.
            kabu = name_kabu
            If kabu <> 0 Then
                sw4.Write(name_kabu & ",")
                fld_str = Rows(i)("通知先７　フィールド１")
                fstd = fld_str.Split(",")
                name_idx = 0
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        GoTo pnt_tsuchiraki7
                    End If
                Next j

                fld_str = Rows(i)("通知先７　フィールド２")
                fstd = fld_str.Split(",")
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        Exit For
                    End If
                Next j

            Else
                sw4.WriteLine("")
            End If
pnt_tsuchiraki7:

            'グループ設定を出力 通知先8
            name_kabu = Rows(i)("通知先８　グループ設定数")
            kabu = name_kabu
            If kabu <> 0 Then
                sw4.Write(name_kabu & ",")
                fld_str = Rows(i)("通知先８　フィールド１")
                fstd = fld_str.Split(",")
                name_idx = 0
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        GoTo pnt_tsuchiraki8
                    End If
                Next j

                fld_str = Rows(i)("通知先８　フィールド２")
                fstd = fld_str.Split(",")
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        Exit For
                    End If
                Next j

            Else
                sw4.WriteLine("")
            End If
pnt_tsuchiraki8:
            'グループ設定を出力 通知先9
            name_kabu = Rows(i)("通知先９　グループ設定数")
            ' Destination 9. When its count is 0, the empty line is still written before
            ' destination 10.
            kabu = name_kabu
            If kabu <> 0 Then
                sw4.Write(name_kabu & ",")
                fld_str = Rows(i)("通知先９　フィールド１")
                fstd = fld_str.Split(",")
                name_idx = 0
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        GoTo pnt_tsuchiraki9
                    End If
                Next j

                fld_str = Rows(i)("通知先９　フィールド２")
                fstd = fld_str.Split(",")
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        Exit For
                    End If
                Next j

            Else
                sw4.WriteLine("")
            End If

pnt_tsuchiraki9:
            'グループ設定を出力 通知先10
            name_kabu = Rows(i)("通知先１０　グループ設定数")
            ' Destination 10, the last. Its early exit jumps to pnt_nonn, the common end of the
            ' entry.
            kabu = name_kabu
            If kabu <> 0 Then
                sw4.Write(name_kabu & ",")
                fld_str = Rows(i)("通知先１０　フィールド１")
                fstd = fld_str.Split(",")
                name_idx = 0
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        GoTo pnt_nonn
                    End If
                Next j

                fld_str = Rows(i)("通知先１０　フィールド２")
                fstd = fld_str.Split(",")
                For j = 0 To fstd.Length - 1
                    If name_idx < kabu - 1 Then
                        sw4.Write(fstd(j) & ",")
                        name_idx += 1
                    Else
                        sw4.WriteLine(fstd(j))
                        Exit For
                    End If
                Next j

            Else
                sw4.WriteLine("")
            End If
' Every path through destination 10 meets here before the entry's progress call.
pnt_nonn:
            ' Code 4 once per information entry, six times for this file.
            thread_id = 4           'thread_form_prog_bar1()用
            Invoke(thread_form_dlg, thread_id)

        Next i

        ' Flushes and closes jouho_.txt, the last of the six output files.
        sw4.Close()

        ' The three information DataSets are cleared and the connection closed, leaving it ready
        ' for a new connection string on the next export.
        f9.情報別グループDataSet.Clear()
        f9.情報別設定DataSet.Clear()
        f9.情報別名DataSet.Clear()
        f9.OleDbConnection1.Close()

        ' Slot 1 of the file_count and file_select arrays, which are declared outside this method,
        ' is set to 0 only after the last writer has been closed.
        file_count(1) = 0
        file_select(1) = 0
        ' Notification 25 is the final call, made after all six files are written and every
        ' connection used here has been closed.
        thread_id = 25
        Invoke(thread_form_dlg, thread_id)
    End Sub
#End Region

End Class
