' Exports six Access databases, opened through the Jet OLE DB provider from the application's
' startup folder, into six comma-separated text files in folder_name, written with the system
' default ANSI encoding: kojin_a.txt, group_a.txt, kogrp_a.txt, touch_a.txt, timer_a.txt and
' jouho_a.txt. Each section sets the shared version_sel to 2 and calls f47.header_table_set with a
' section number from 2 to 7. It then writes the shared header value, writes its data lines, calls
' f47.header_end_table_set with the same number and writes header again. The sections must run in
' this order because kogrp_a.txt reads person and group rows still held from the first two
' sections, and those datasets are cleared only after it is written. A single StreamWriter
' variable is reused for every file, and the Finally block closes whichever writer it holds when
' the method leaves; exceptions are not caught here.
Partial Public Class Form68
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' folder_name is joined to each file name with a backslash, so a folder value F yields
    ''' F\kojin_a.txt and so on. Every file is opened with append set to False, so each run replaces
    ''' the previous output instead of adding to it.
    ''' </summary>
    Public Sub lan_tsuchisaki_exp(ByVal folder_name As String)
        Dim i As Integer
        Dim w_str As String
        ' The first writer is created by this declaration, before the Try starts, so a failure to
        ' create kojin_a.txt propagates without reaching the Finally. Later sections assign a new
        ' writer to this same variable only after closing the previous one.
        Dim mFileStream As System.IO.StreamWriter = New System.IO.StreamWriter(folder_name & "\kojin_a.txt", False, System.Text.Encoding.Default)
        ' Holds Val of the log column of the current touch or timer record; in the timer section
        ' it is written in both branches, and in the touch section only when the record has no
        ' list entries.
        Dim logflag As Integer
        Dim row1 As Object()
        Dim j As Integer
        ' Receives the numeric value of person column 4, with 0 replaced by 6 before it is
        ' written.
        Dim koj_sort_w As Integer
        Dim w_data As String
        Dim kogrp_check As String
        Dim w_koj_num As Integer
        ' Pieces of one comma-separated list read from a database field; each piece becomes one
        ' output field.
        Dim w_koj_num_str() As String
        Dim kogrp_row() As DataRow
        ' Running line number for kogrp_a.txt that continues across all groups instead of
        ' restarting for each group.
        Dim squence_w As Integer
        Dim kogrp_num As Integer
        Dim tel1 As Integer
        Dim tel2 As Integer
        Dim email1 As Integer
        Dim email2 As Integer
        Dim k As Integer
        ' Number of list entries already written with a trailing comma for the current record or
        ' destination. Comparing it with the wanted count minus one identifies the entry that must
        ' end the line.
        Dim w_cnt As Integer
        Try

        ' version_sel is set to 2 again before each of the six header_table_set calls in this
        ' method.
        version_sel = 2                             ' VERSION  2
        ' Section 2 belongs to kojin_a.txt. The header value is written on the next line, after
        ' this call has run.
        Call f47.header_table_set(2)
        mFileStream.WriteLine(header)

        '個人情報データの読み込み

        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\個人情報.mdb"
        ' The dataset is cleared before Fill so rows from an earlier run do not remain next to the
        ' new ones. The connection string set above must already be in place, because Fill opens
        ' the closed connection itself.
        f2.個人情報DataSet.Clear()
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
        ' kojin_suu is shared outside this method and bounds the loop below. With zero person
        ' rows, kojin_a.txt contains only its two header lines.
        kojin_suu = f2.個人情報DataSet.個人情報.Count

        For j = 0 To kojin_suu - 1
            ' ItemArray returns the row's values as an object array that is read by position. The
            ' output order below therefore depends on the table's column order, not on column
            ' names.
            row1 = f2.個人情報DataSet.個人情報.Rows(j).ItemArray()
            kogrp_check = f2.個人情報DataSet.個人情報.Rows(j).Item("管理番号") & ""            'データーベース抽出条件

            ' A new builder is created for each row. Fields are joined with bare commas and no
            ' quoting, so a comma inside a value would read back as two fields.
            Dim sb As New System.Text.StringBuilder("")
            ' CStr throws on a DBNull value, so every one of the 25 columns from 0 to 24 used here
            ' must hold a value.
            sb.Append(CStr(row1(0)) + "," + CStr(row1(1)) + ",")
            sb.Append(CStr(row1(2)) + ",")
            sb.Append(CStr(row1(5)) + ",")
            ' Val returns 0 for an empty string or for text without a leading number, and that 0
            ' is replaced by 6. For example, "3" stays 3, while "" and "0" both become 6.
            koj_sort_w = Val(row1(4)) '順不順
            If koj_sort_w = 0 Then
                koj_sort_w = 6
            End If
            ' The adjusted value takes the place of column 4 and column 3 follows it, so columns 3
            ' to 5 appear in the file as 5, adjusted 4, then 3.
            sb.Append(CStr(koj_sort_w) + ",")
            sb.Append(CStr(row1(3)) + ",")
            sb.Append(CStr(row1(6)) + ",")
            ' From here, columns 8, 10, 12, 13 and 14 come before the odd columns 7, 9 and 11.
            ' This fixed order is what the reader of kojin_a.txt sees.
            sb.Append(CStr(row1(8)) + ",")
            sb.Append(CStr(row1(10)) + ",")
            sb.Append(CStr(row1(12)) + ",")
            sb.Append(CStr(row1(13)) + ",")
            sb.Append(CStr(row1(14)) + ",")
            sb.Append(CStr(row1(7)) + ",")
            sb.Append(CStr(row1(9)) + ",")
            sb.Append(CStr(row1(11)) + ",")
            sb.Append(CStr(row1(15)) + ",")
            sb.Append(CStr(row1(16)) + ",")
            sb.Append(CStr(row1(17)) + ",")
            sb.Append(CStr(row1(18)) + ",")
            ' Columns 20 and 19 are written in that order, which reverses their table order.
            ' Columns 21 to 24 then follow in their normal order.
            sb.Append(CStr(row1(20)) + ",")
            sb.Append(CStr(row1(19)) + ",")
            sb.Append(CStr(row1(21)) + ",")
            sb.Append(CStr(row1(22)) + ",")
            sb.Append(CStr(row1(23)) + ",")
            ' Column 24 ends the line without a trailing comma, so each data line has 25 fields.
            sb.Append(CStr(row1(24)))
            ' WriteLine on the builder writes its accumulated text followed by a line break.
            mFileStream.WriteLine(sb)

        Next j

        ' The closing header for section 2 is written after the last person row.
        Call f47.header_end_table_set(2)
        mFileStream.WriteLine(header)

        ' The file is closed before the variable is reused, so the person data is flushed to disk
        ' before the group section starts.
        mFileStream.Close()

        '-------------------------------------------------------------------------------------------------------
        'グループ情報データの読み込み
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\グループ設定.mdb"
        ' The rows read below use fixed indices 0 to 999, so this table must hold at least 1000
        ' rows after the Fill. Otherwise Rows throws and the Finally closes group_a.txt partly
        ' written.
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")
        mFileStream = New System.IO.StreamWriter(folder_name & "\group_a.txt", False, System.Text.Encoding.Default)

        version_sel = 2                             ' VERSION  2
        ' Section 3 belongs to group_a.txt.
        Call f47.header_table_set(3)
        mFileStream.WriteLine(header)

        ' The loop advances j by 100, and the hundred blocks inside read rows j to j + 99.
        ' Together they visit rows 0 to 999 in order; for example, the pass with j = 300 writes
        ' rows 300 to 399.
        For j = 0 To 999 Step 100
            ' Each group row gives five fields, columns 0 to 4, written in table order. CStr
            ' throws on DBNull, as in the person section.
            row1 = f27.グループ内容DataSet.グループ設定.Rows(j).ItemArray()
            Dim sb As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb.Append(CStr(row1(1)) + ",")
            sb.Append(CStr(row1(2)) + ",")
            sb.Append(CStr(row1(3)) + ",")
            sb.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb)

            ' Offset 1 reads row j + 1, which is rows 1, 101, 201 and so on up to 901 across the
            ' ten passes.
            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 1).ItemArray()
            Dim sb2 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb2.Append(CStr(row1(1)) + ",")
            sb2.Append(CStr(row1(2)) + ",")
            sb2.Append(CStr(row1(3)) + ",")
            sb2.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb2)

            ' Offset 2; the first pass reads row 2 and the last pass, with j = 900, reads row 902.
            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 2).ItemArray()
            Dim sb3 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb3.Append(CStr(row1(1)) + ",")
            sb3.Append(CStr(row1(2)) + ",")
            sb3.Append(CStr(row1(3)) + ",")
            sb3.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb3)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 3).ItemArray()
            Dim sb4 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb4.Append(CStr(row1(1)) + ",")
            sb4.Append(CStr(row1(2)) + ",")
            sb4.Append(CStr(row1(3)) + ",")
            sb4.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb4)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 4).ItemArray()
            Dim sb5 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb5.Append(CStr(row1(1)) + ",")
            sb5.Append(CStr(row1(2)) + ",")
            sb5.Append(CStr(row1(3)) + ",")
            sb5.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb5)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 5).ItemArray()
            Dim sb6 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb6.Append(CStr(row1(1)) + ",")
            sb6.Append(CStr(row1(2)) + ",")
            sb6.Append(CStr(row1(3)) + ",")
            sb6.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb6)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 6).ItemArray()
            Dim sb7 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb7.Append(CStr(row1(1)) + ",")
            sb7.Append(CStr(row1(2)) + ",")
            sb7.Append(CStr(row1(3)) + ",")
            sb7.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb7)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 7).ItemArray()
            Dim sb8 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb8.Append(CStr(row1(1)) + ",")
            sb8.Append(CStr(row1(2)) + ",")
            sb8.Append(CStr(row1(3)) + ",")
            sb8.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb8)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 8).ItemArray()
            Dim sb9 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb9.Append(CStr(row1(1)) + ",")
            sb9.Append(CStr(row1(2)) + ",")
            sb9.Append(CStr(row1(3)) + ",")
            sb9.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb9)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 9).ItemArray()
            Dim sb10 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb10.Append(CStr(row1(1)) + ",")
            sb10.Append(CStr(row1(2)) + ",")
            sb10.Append(CStr(row1(3)) + ",")
            sb10.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb10)

            ' Offset 10; this block reads rows 10, 110, ... 910. The output line has the same
            ' five-field layout as every other group line.
            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 10).ItemArray()
            Dim sb11 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb11.Append(CStr(row1(1)) + ",")
            sb11.Append(CStr(row1(2)) + ",")
            sb11.Append(CStr(row1(3)) + ",")
            sb11.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb11)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 11).ItemArray()
            Dim sb12 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb12.Append(CStr(row1(1)) + ",")
            sb12.Append(CStr(row1(2)) + ",")
            sb12.Append(CStr(row1(3)) + ",")
            sb12.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb12)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 12).ItemArray()
            Dim sb13 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb13.Append(CStr(row1(1)) + ",")
            sb13.Append(CStr(row1(2)) + ",")
            sb13.Append(CStr(row1(3)) + ",")
            sb13.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb13)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 13).ItemArray()
            Dim sb14 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb14.Append(CStr(row1(1)) + ",")
            sb14.Append(CStr(row1(2)) + ",")
            sb14.Append(CStr(row1(3)) + ",")
            sb14.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb14)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 14).ItemArray()
            Dim sb15 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb15.Append(CStr(row1(1)) + ",")
            sb15.Append(CStr(row1(2)) + ",")
            sb15.Append(CStr(row1(3)) + ",")
            sb15.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb15)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 15).ItemArray()
            Dim sb16 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb16.Append(CStr(row1(1)) + ",")
            sb16.Append(CStr(row1(2)) + ",")
            sb16.Append(CStr(row1(3)) + ",")
            sb16.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb16)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 16).ItemArray()
            Dim sb17 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb17.Append(CStr(row1(1)) + ",")
            sb17.Append(CStr(row1(2)) + ",")
            sb17.Append(CStr(row1(3)) + ",")
            sb17.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb17)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 17).ItemArray()
            Dim sb18 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb18.Append(CStr(row1(1)) + ",")
            sb18.Append(CStr(row1(2)) + ",")
            sb18.Append(CStr(row1(3)) + ",")
            sb18.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb18)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 18).ItemArray()
            Dim sb19 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb19.Append(CStr(row1(1)) + ",")
            sb19.Append(CStr(row1(2)) + ",")
            sb19.Append(CStr(row1(3)) + ",")
            sb19.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb19)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 19).ItemArray()
            Dim sb20 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb20.Append(CStr(row1(1)) + ",")
            sb20.Append(CStr(row1(2)) + ",")
            sb20.Append(CStr(row1(3)) + ",")
            sb20.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb20)

            ' Offset 20, which is row 20 on the first pass and row 920 on the last.
            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 20).ItemArray()
            Dim sb21 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb21.Append(CStr(row1(1)) + ",")
            sb21.Append(CStr(row1(2)) + ",")
            sb21.Append(CStr(row1(3)) + ",")
            sb21.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb21)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 21).ItemArray()
            Dim sb22 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb22.Append(CStr(row1(1)) + ",")
            sb22.Append(CStr(row1(2)) + ",")
            sb22.Append(CStr(row1(3)) + ",")
            sb22.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb22)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 22).ItemArray()
            Dim sb23 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb23.Append(CStr(row1(1)) + ",")
            sb23.Append(CStr(row1(2)) + ",")
            sb23.Append(CStr(row1(3)) + ",")
            sb23.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb23)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 23).ItemArray()
            Dim sb24 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb24.Append(CStr(row1(1)) + ",")
            sb24.Append(CStr(row1(2)) + ",")
            sb24.Append(CStr(row1(3)) + ",")
            sb24.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb24)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 24).ItemArray()
            Dim sb25 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb25.Append(CStr(row1(1)) + ",")
            sb25.Append(CStr(row1(2)) + ",")
            sb25.Append(CStr(row1(3)) + ",")
            sb25.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb25)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 25).ItemArray()
            Dim sb26 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb26.Append(CStr(row1(1)) + ",")
            sb26.Append(CStr(row1(2)) + ",")
            sb26.Append(CStr(row1(3)) + ",")
            sb26.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb26)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 26).ItemArray()
            Dim sb27 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb27.Append(CStr(row1(1)) + ",")
            sb27.Append(CStr(row1(2)) + ",")
            sb27.Append(CStr(row1(3)) + ",")
            sb27.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb27)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 27).ItemArray()
            Dim sb28 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb28.Append(CStr(row1(1)) + ",")
            sb28.Append(CStr(row1(2)) + ",")
            sb28.Append(CStr(row1(3)) + ",")
            sb28.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb28)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 28).ItemArray()
            Dim sb29 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb29.Append(CStr(row1(1)) + ",")
            sb29.Append(CStr(row1(2)) + ",")
            sb29.Append(CStr(row1(3)) + ",")
            sb29.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb29)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 29).ItemArray()
            Dim sb30 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb30.Append(CStr(row1(1)) + ",")
            sb30.Append(CStr(row1(2)) + ",")
            sb30.Append(CStr(row1(3)) + ",")
            sb30.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb30)

            ' Offset 30; with j = 500 this reads row 530.
            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 30).ItemArray()
            Dim sb31 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb31.Append(CStr(row1(1)) + ",")
            sb31.Append(CStr(row1(2)) + ",")
            sb31.Append(CStr(row1(3)) + ",")
            sb31.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb31)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 31).ItemArray()
            Dim sb32 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb32.Append(CStr(row1(1)) + ",")
            sb32.Append(CStr(row1(2)) + ",")
            sb32.Append(CStr(row1(3)) + ",")
            sb32.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb32)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 32).ItemArray()
            Dim sb33 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb33.Append(CStr(row1(1)) + ",")
            sb33.Append(CStr(row1(2)) + ",")
            sb33.Append(CStr(row1(3)) + ",")
            sb33.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb33)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 33).ItemArray()
            Dim sb34 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb34.Append(CStr(row1(1)) + ",")
            sb34.Append(CStr(row1(2)) + ",")
            sb34.Append(CStr(row1(3)) + ",")
            sb34.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb34)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 34).ItemArray()
            Dim sb35 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb35.Append(CStr(row1(1)) + ",")
            sb35.Append(CStr(row1(2)) + ",")
            sb35.Append(CStr(row1(3)) + ",")
            sb35.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb35)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 35).ItemArray()
            Dim sb36 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb36.Append(CStr(row1(1)) + ",")
            sb36.Append(CStr(row1(2)) + ",")
            sb36.Append(CStr(row1(3)) + ",")
            sb36.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb36)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 36).ItemArray()
            Dim sb37 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb37.Append(CStr(row1(1)) + ",")
            sb37.Append(CStr(row1(2)) + ",")
            sb37.Append(CStr(row1(3)) + ",")
            sb37.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb37)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 37).ItemArray()
            Dim sb38 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb38.Append(CStr(row1(1)) + ",")
            sb38.Append(CStr(row1(2)) + ",")
            sb38.Append(CStr(row1(3)) + ",")
            sb38.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb38)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 38).ItemArray()
            Dim sb39 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb39.Append(CStr(row1(1)) + ",")
            sb39.Append(CStr(row1(2)) + ",")
            sb39.Append(CStr(row1(3)) + ",")
            sb39.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb39)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 39).ItemArray()
            Dim sb40 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb40.Append(CStr(row1(1)) + ",")
            sb40.Append(CStr(row1(2)) + ",")
            sb40.Append(CStr(row1(3)) + ",")
            sb40.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb40)

            ' Offset 40; with j = 700 this reads row 740.
            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 40).ItemArray()
            Dim sb41 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb41.Append(CStr(row1(1)) + ",")
            sb41.Append(CStr(row1(2)) + ",")
            sb41.Append(CStr(row1(3)) + ",")
            sb41.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb41)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 41).ItemArray()
            Dim sb42 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb42.Append(CStr(row1(1)) + ",")
            sb42.Append(CStr(row1(2)) + ",")
            sb42.Append(CStr(row1(3)) + ",")
            sb42.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb42)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 42).ItemArray()
            Dim sb43 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb43.Append(CStr(row1(1)) + ",")
            sb43.Append(CStr(row1(2)) + ",")
            sb43.Append(CStr(row1(3)) + ",")
            sb43.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb43)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 43).ItemArray()
            Dim sb44 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb44.Append(CStr(row1(1)) + ",")
            sb44.Append(CStr(row1(2)) + ",")
            sb44.Append(CStr(row1(3)) + ",")
            sb44.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb44)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 44).ItemArray()
            Dim sb45 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb45.Append(CStr(row1(1)) + ",")
            sb45.Append(CStr(row1(2)) + ",")
            sb45.Append(CStr(row1(3)) + ",")
            sb45.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb45)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 45).ItemArray()
            Dim sb46 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb46.Append(CStr(row1(1)) + ",")
            sb46.Append(CStr(row1(2)) + ",")
            sb46.Append(CStr(row1(3)) + ",")
            sb46.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb46)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 46).ItemArray()
            Dim sb47 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb47.Append(CStr(row1(1)) + ",")
            sb47.Append(CStr(row1(2)) + ",")
            sb47.Append(CStr(row1(3)) + ",")
            sb47.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb47)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 47).ItemArray()
            Dim sb48 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb48.Append(CStr(row1(1)) + ",")
            sb48.Append(CStr(row1(2)) + ",")
            sb48.Append(CStr(row1(3)) + ",")
            sb48.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb48)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 48).ItemArray()
            Dim sb49 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb49.Append(CStr(row1(1)) + ",")
            sb49.Append(CStr(row1(2)) + ",")
            sb49.Append(CStr(row1(3)) + ",")
            sb49.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb49)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 49).ItemArray()
            Dim sb50 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb50.Append(CStr(row1(1)) + ",")
            sb50.Append(CStr(row1(2)) + ",")
            sb50.Append(CStr(row1(3)) + ",")
            sb50.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb50)

            ' Offset 50 splits each hundred in half; with j = 0 it reads row 50, and with j = 900
            ' it reads row 950.
            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 50).ItemArray()
            Dim sb51 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb51.Append(CStr(row1(1)) + ",")
            sb51.Append(CStr(row1(2)) + ",")
            sb51.Append(CStr(row1(3)) + ",")
            sb51.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb51)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 51).ItemArray()
            Dim sb52 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb52.Append(CStr(row1(1)) + ",")
            sb52.Append(CStr(row1(2)) + ",")
            sb52.Append(CStr(row1(3)) + ",")
            sb52.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb52)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 52).ItemArray()
            Dim sb53 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb53.Append(CStr(row1(1)) + ",")
            sb53.Append(CStr(row1(2)) + ",")
            sb53.Append(CStr(row1(3)) + ",")
            sb53.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb53)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 53).ItemArray()
            Dim sb54 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb54.Append(CStr(row1(1)) + ",")
            sb54.Append(CStr(row1(2)) + ",")
            sb54.Append(CStr(row1(3)) + ",")
            sb54.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb54)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 54).ItemArray()
            Dim sb55 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb55.Append(CStr(row1(1)) + ",")
            sb55.Append(CStr(row1(2)) + ",")
            sb55.Append(CStr(row1(3)) + ",")
            sb55.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb55)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 55).ItemArray()
            Dim sb56 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb56.Append(CStr(row1(1)) + ",")
            sb56.Append(CStr(row1(2)) + ",")
            sb56.Append(CStr(row1(3)) + ",")
            sb56.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb56)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 56).ItemArray()
            Dim sb57 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb57.Append(CStr(row1(1)) + ",")
            sb57.Append(CStr(row1(2)) + ",")
            sb57.Append(CStr(row1(3)) + ",")
            sb57.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb57)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 57).ItemArray()
            Dim sb58 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb58.Append(CStr(row1(1)) + ",")
            sb58.Append(CStr(row1(2)) + ",")
            sb58.Append(CStr(row1(3)) + ",")
            sb58.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb58)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 58).ItemArray()
            Dim sb59 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb59.Append(CStr(row1(1)) + ",")
            sb59.Append(CStr(row1(2)) + ",")
            sb59.Append(CStr(row1(3)) + ",")
            sb59.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb59)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 59).ItemArray()
            Dim sb60 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb60.Append(CStr(row1(1)) + ",")
            sb60.Append(CStr(row1(2)) + ",")
            sb60.Append(CStr(row1(3)) + ",")
            sb60.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb60)

            ' Offset 60; with j = 200 this reads row 260.
            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 60).ItemArray()
            Dim sb61 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb61.Append(CStr(row1(1)) + ",")
            sb61.Append(CStr(row1(2)) + ",")
            sb61.Append(CStr(row1(3)) + ",")
            sb61.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb61)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 61).ItemArray()
            Dim sb62 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb62.Append(CStr(row1(1)) + ",")
            sb62.Append(CStr(row1(2)) + ",")
            sb62.Append(CStr(row1(3)) + ",")
            sb62.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb62)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 62).ItemArray()
            Dim sb63 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb63.Append(CStr(row1(1)) + ",")
            sb63.Append(CStr(row1(2)) + ",")
            sb63.Append(CStr(row1(3)) + ",")
            sb63.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb63)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 63).ItemArray()
            Dim sb64 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb64.Append(CStr(row1(1)) + ",")
            sb64.Append(CStr(row1(2)) + ",")
            sb64.Append(CStr(row1(3)) + ",")
            sb64.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb64)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 64).ItemArray()
            Dim sb65 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb65.Append(CStr(row1(1)) + ",")
            sb65.Append(CStr(row1(2)) + ",")
            sb65.Append(CStr(row1(3)) + ",")
            sb65.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb65)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 65).ItemArray()
            Dim sb66 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb66.Append(CStr(row1(1)) + ",")
            sb66.Append(CStr(row1(2)) + ",")
            sb66.Append(CStr(row1(3)) + ",")
            sb66.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb66)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 66).ItemArray()
            Dim sb67 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb67.Append(CStr(row1(1)) + ",")
            sb67.Append(CStr(row1(2)) + ",")
            sb67.Append(CStr(row1(3)) + ",")
            sb67.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb67)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 67).ItemArray()
            Dim sb68 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb68.Append(CStr(row1(1)) + ",")
            sb68.Append(CStr(row1(2)) + ",")
            sb68.Append(CStr(row1(3)) + ",")
            sb68.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb68)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 68).ItemArray()
            Dim sb69 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb69.Append(CStr(row1(1)) + ",")
            sb69.Append(CStr(row1(2)) + ",")
            sb69.Append(CStr(row1(3)) + ",")
            sb69.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb69)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 69).ItemArray()
            Dim sb70 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb70.Append(CStr(row1(1)) + ",")
            sb70.Append(CStr(row1(2)) + ",")
            sb70.Append(CStr(row1(3)) + ",")
            sb70.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb70)

            ' Offset 70; with j = 400 this reads row 470.
            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 70).ItemArray()
            Dim sb71 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb71.Append(CStr(row1(1)) + ",")
            sb71.Append(CStr(row1(2)) + ",")
            sb71.Append(CStr(row1(3)) + ",")
            sb71.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb71)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 71).ItemArray()
            Dim sb72 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb72.Append(CStr(row1(1)) + ",")
            sb72.Append(CStr(row1(2)) + ",")
            sb72.Append(CStr(row1(3)) + ",")
            sb72.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb72)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 72).ItemArray()
            Dim sb73 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb73.Append(CStr(row1(1)) + ",")
            sb73.Append(CStr(row1(2)) + ",")
            sb73.Append(CStr(row1(3)) + ",")
            sb73.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb73)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 73).ItemArray()
            Dim sb74 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb74.Append(CStr(row1(1)) + ",")
            sb74.Append(CStr(row1(2)) + ",")
            sb74.Append(CStr(row1(3)) + ",")
            sb74.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb74)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 74).ItemArray()
            Dim sb75 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb75.Append(CStr(row1(1)) + ",")
            sb75.Append(CStr(row1(2)) + ",")
            sb75.Append(CStr(row1(3)) + ",")
            sb75.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb75)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 75).ItemArray()
            Dim sb76 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb76.Append(CStr(row1(1)) + ",")
            sb76.Append(CStr(row1(2)) + ",")
            sb76.Append(CStr(row1(3)) + ",")
            sb76.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb76)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 76).ItemArray()
            Dim sb77 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb77.Append(CStr(row1(1)) + ",")
            sb77.Append(CStr(row1(2)) + ",")
            sb77.Append(CStr(row1(3)) + ",")
            sb77.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb77)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 77).ItemArray()
            Dim sb78 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb78.Append(CStr(row1(1)) + ",")
            sb78.Append(CStr(row1(2)) + ",")
            sb78.Append(CStr(row1(3)) + ",")
            sb78.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb78)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 78).ItemArray()
            Dim sb79 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb79.Append(CStr(row1(1)) + ",")
            sb79.Append(CStr(row1(2)) + ",")
            sb79.Append(CStr(row1(3)) + ",")
            sb79.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb79)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 79).ItemArray()
            Dim sb80 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb80.Append(CStr(row1(1)) + ",")
            sb80.Append(CStr(row1(2)) + ",")
            sb80.Append(CStr(row1(3)) + ",")
            sb80.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb80)

            ' Offset 80; with j = 600 this reads row 680.
            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 80).ItemArray()
            Dim sb81 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb81.Append(CStr(row1(1)) + ",")
            sb81.Append(CStr(row1(2)) + ",")
            sb81.Append(CStr(row1(3)) + ",")
            sb81.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb81)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 81).ItemArray()
            Dim sb82 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb82.Append(CStr(row1(1)) + ",")
            sb82.Append(CStr(row1(2)) + ",")
            sb82.Append(CStr(row1(3)) + ",")
            sb82.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb82)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 82).ItemArray()
            Dim sb83 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb83.Append(CStr(row1(1)) + ",")
            sb83.Append(CStr(row1(2)) + ",")
            sb83.Append(CStr(row1(3)) + ",")
            sb83.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb83)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 83).ItemArray()
            Dim sb84 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb84.Append(CStr(row1(1)) + ",")
            sb84.Append(CStr(row1(2)) + ",")
            sb84.Append(CStr(row1(3)) + ",")
            sb84.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb84)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 84).ItemArray()
            Dim sb85 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb85.Append(CStr(row1(1)) + ",")
            sb85.Append(CStr(row1(2)) + ",")
            sb85.Append(CStr(row1(3)) + ",")
            sb85.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb85)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 85).ItemArray()
            Dim sb86 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb86.Append(CStr(row1(1)) + ",")
            sb86.Append(CStr(row1(2)) + ",")
            sb86.Append(CStr(row1(3)) + ",")
            sb86.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb86)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 86).ItemArray()
            Dim sb87 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb87.Append(CStr(row1(1)) + ",")
            sb87.Append(CStr(row1(2)) + ",")
            sb87.Append(CStr(row1(3)) + ",")
            sb87.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb87)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 87).ItemArray()
            Dim sb88 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb88.Append(CStr(row1(1)) + ",")
            sb88.Append(CStr(row1(2)) + ",")
            sb88.Append(CStr(row1(3)) + ",")
            sb88.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb88)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 88).ItemArray()
            Dim sb89 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb89.Append(CStr(row1(1)) + ",")
            sb89.Append(CStr(row1(2)) + ",")
            sb89.Append(CStr(row1(3)) + ",")
            sb89.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb89)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 89).ItemArray()
            Dim sb90 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb90.Append(CStr(row1(1)) + ",")
            sb90.Append(CStr(row1(2)) + ",")
            sb90.Append(CStr(row1(3)) + ",")
            sb90.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb90)

            ' Offset 90; with j = 800 this reads row 890.
            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 90).ItemArray()
            Dim sb91 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb91.Append(CStr(row1(1)) + ",")
            sb91.Append(CStr(row1(2)) + ",")
            sb91.Append(CStr(row1(3)) + ",")
            sb91.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb91)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 91).ItemArray()
            Dim sb92 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb92.Append(CStr(row1(1)) + ",")
            sb92.Append(CStr(row1(2)) + ",")
            sb92.Append(CStr(row1(3)) + ",")
            sb92.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb92)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 92).ItemArray()
            Dim sb93 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb93.Append(CStr(row1(1)) + ",")
            sb93.Append(CStr(row1(2)) + ",")
            sb93.Append(CStr(row1(3)) + ",")
            sb93.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb93)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 93).ItemArray()
            Dim sb94 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb94.Append(CStr(row1(1)) + ",")
            sb94.Append(CStr(row1(2)) + ",")
            sb94.Append(CStr(row1(3)) + ",")
            sb94.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb94)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 94).ItemArray()
            Dim sb95 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb95.Append(CStr(row1(1)) + ",")
            sb95.Append(CStr(row1(2)) + ",")
            sb95.Append(CStr(row1(3)) + ",")
            sb95.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb95)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 95).ItemArray()
            Dim sb96 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb96.Append(CStr(row1(1)) + ",")
            sb96.Append(CStr(row1(2)) + ",")
            sb96.Append(CStr(row1(3)) + ",")
            sb96.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb96)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 96).ItemArray()
            Dim sb97 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb97.Append(CStr(row1(1)) + ",")
            sb97.Append(CStr(row1(2)) + ",")
            sb97.Append(CStr(row1(3)) + ",")
            sb97.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb97)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 97).ItemArray()
            Dim sb98 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb98.Append(CStr(row1(1)) + ",")
            sb98.Append(CStr(row1(2)) + ",")
            sb98.Append(CStr(row1(3)) + ",")
            sb98.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb98)

            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 98).ItemArray()
            Dim sb99 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb99.Append(CStr(row1(1)) + ",")
            sb99.Append(CStr(row1(2)) + ",")
            sb99.Append(CStr(row1(3)) + ",")
            sb99.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb99)

            ' The final offset, 99, finishes each hundred. With j = 900 it reads row 999, the
            ' highest index the section needs.
            row1 = f27.グループ内容DataSet.グループ設定.Rows(j + 99).ItemArray()
            Dim sb100 As New System.Text.StringBuilder(CStr(row1(0)) + ",")
            sb100.Append(CStr(row1(1)) + ",")
            sb100.Append(CStr(row1(2)) + ",")
            sb100.Append(CStr(row1(3)) + ",")
            sb100.Append(CStr(row1(4)))
            mFileStream.WriteLine(sb100)

        Next

        ' The closing header for section 3 is written only after all 1000 group lines.
        Call f47.header_end_table_set(3)
        mFileStream.WriteLine(header)
        mFileStream.Close()
        '=============================================================

        '個人・グループ設定データの読み込み----------------------
        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\個人グループ.mdb"
        ' The member dataset is cleared before Fill, as the person dataset was, so the Select
        ' below sees only freshly loaded rows.
        f45.個人_グループDataSet.Clear()
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

        ' kogrp_a.txt is the only file whose lines combine three sources: the member rows loaded
        ' just above, plus the person and group rows still loaded from the first two sections.
        mFileStream = New System.IO.StreamWriter(folder_name & "\kogrp_a.txt", False, System.Text.Encoding.Default)


        version_sel = 2                             ' VERSION  2
        ' Section 4 belongs to kogrp_a.txt.
        Call f47.header_table_set(4)
        mFileStream.WriteLine(header)

        ' Numbering starts at 1 and grows with every line written. For example, if group 1 has two
        ' members and group 2 has one, their lines are numbered 1, 2 and 3.
        squence_w = 1

        ' Walks the same 1000 group rows that group_a.txt was written from; each group's number is
        ' its position plus one.
        For j = 0 To 999
            ' A group whose 個人情報数 is 0 is skipped without running a Select. CInt throws if that
            ' column is DBNull or not numeric.
            If CInt(f27.グループ内容DataSet.グループ設定.Rows(j).Item("個人情報数")) <> 0 Then
                ' The filter compares グループ番号 with a quoted string; for example, j = 4 gives the
                ' filter グループ番号 = '5'. The matching rows come back sorted by シリアル番号 in ascending
                ' order, and that order fixes the order of their lines in the file.
                kogrp_row = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 = '" + CStr(j + 1) + "'", "シリアル番号 ASC")
                ' An empty Select result writes nothing for this group, even though its 個人情報数 was
                ' nonzero.
                For k = 0 To kogrp_row.Length - 1
                    ' Each line has the form sequence, group number, member value, followed by the
                    ' member's setting slots.
                    w_data = CStr(squence_w) + ","
                    squence_w = squence_w + 1
                    w_data = w_data + CStr(j + 1) + ","
                    ' The member's 個人情報 value is used as a 1-based position in the person table,
                    ' so row w_koj_num - 1 is read. A value of 0, or one larger than the row
                    ' count, makes Rows throw.
                    w_koj_num = CInt(kogrp_row(k).Item("個人情報"))
                    w_data = w_data + CStr(w_koj_num) + ","
                    ' Each 使用 value gates one setting slot below: tel1 gates slot 0, tel2 slot 1
                    ' and tel3 slot 2. Only a value of 0 has an effect; any nonzero value leaves
                    ' its slot as stored.
                    tel1 = CInt(f2.個人情報DataSet.個人情報.Rows(w_koj_num - 1).Item("電話番号１　使用"))
                    tel2 = CInt(f2.個人情報DataSet.個人情報.Rows(w_koj_num - 1).Item("電話番号２　使用"))
                    Dim tel3 As Integer = CInt(f2.個人情報DataSet.個人情報.Rows(w_koj_num - 1).Item("電話番号３　使用"))
                    Dim email_check As Integer = CInt(f2.個人情報DataSet.個人情報.Rows(w_koj_num - 1).Item("メールアドレス　選択"))
                    ' Values 1, 2 and 3 select the first address, the second, or both. Any other
                    ' value sets email1 and email2 to 0.
                    If email_check = 1 Then
                        email1 = 1
                        email2 = 0
                    ElseIf email_check = 2 Then
                        email1 = 0
                        email2 = 1
                    ElseIf email_check = 3 Then
                        email1 = 1
                        email2 = 1
                    Else
                        email1 = 0
                        email2 = 0
                    End If
                    ' pokeberu gates slot 5 in the same way the phone values gate slots 0 to 2.
                    Dim pokeberu As Integer = CInt(f2.個人情報DataSet.個人情報.Rows(w_koj_num - 1).Item("ポケベル使用"))
                    ' 個人設定 holds a comma-separated list of slots. CStr throws if it is DBNull,
                    ' while an empty string takes the seven-zero branch below.
                    w_str = CStr(kogrp_row(k).Item("個人設定"))
                    If w_str <> "" Then
                        ' The split must produce at least six pieces, slots 0 to 5, or the
                        ' assignments below throw. Slot 6 and any later pieces pass through
                        ' unchanged.
                        Dim sp_w As String() = w_str.Split(CChar(","))
                        ' Example: 個人設定 "1,1,1,1,1,1,1" with tel2 = 0 and email_check = 1, which
                        ' makes email2 = 0, becomes "1,0,1,1,0,1,1". A slot can only be forced to
                        ' 0 here; it is never raised to 1.
                        If tel1 = 0 Then
                            sp_w(0) = CStr(0)
                        End If
                        If tel2 = 0 Then
                            sp_w(1) = CStr(0)
                        End If
                        If tel3 = 0 Then
                            sp_w(2) = CStr(0)
                        End If
                        If email1 = 0 Then
                            sp_w(3) = CStr(0)
                        End If
                        If email2 = 0 Then
                            sp_w(4) = CStr(0)
                        End If
                        If pokeberu = 0 Then
                            sp_w(5) = CStr(0)
                        End If
                        ' Join uses the same separator as the split, so the number of pieces is
                        ' unchanged and only the gated slots differ.
                        w_str = Join(sp_w, ",")
                        w_data = w_data + w_str
                    Else
                        ' Seven zeros, one for each slot of a full setting list, so a member with
                        ' no stored settings still produces a complete line.
                        w_data = w_data + "0,0,0,0,0,0,0"
                    End If
                    mFileStream.WriteLine(w_data)
                Next k
            End If
        Next j
        ' The closing header for section 4 follows the last member line.
        Call f47.header_end_table_set(4)
        mFileStream.WriteLine(header)
        mFileStream.Close()


        ' These datasets are cleared only now because the kogrp section reads person and group
        ' rows filled earlier. Clearing them sooner would leave those lookups with no rows and
        ' make Rows throw.
        f2.個人情報DataSet.Clear()
        f2.OleDbConnection1.Close()
        f27.グループ内容DataSet.Clear()
        f27.OleDbConnection1.Close()
        f45.個人_グループDataSet.Clear()
        f45.OleDbConnection1.Close()

        '---------------------------------------------------------------
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチ.mdb"

        ' Two tables are filled: one row per touch record, and a separate table of group-list rows
        ' that the loop below indexes in blocks of twenty.
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

        ' touch_a.txt replaces any earlier file of that name in folder_name.
        mFileStream = New System.IO.StreamWriter(folder_name & "\touch_a.txt", False, System.Text.Encoding.Default)


        version_sel = 2                             ' VERSION  2
        ' Section 5 belongs to touch_a.txt.
        Call f47.header_table_set(5)

        mFileStream.WriteLine(header)

        ' Exactly 60 records are read. Record j takes its list from the twenty group rows j*20 to
        ' j*20 + 19; record 2, for example, uses rows 40 to 59, so the group table needs at least
        ' 1200 rows.
        For j = 0 To 59
            ' irekae_suu is the number of list entries this record's line must carry.
            Dim irekae_suu As Integer

            row1 = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(j).ItemArray()
            ' Each field is written directly to the stream with its comma, so a record's line is
            ' assembled piece by piece and ended only by a WriteLine further down.
            mFileStream.Write(CStr(row1(0)) + "," + CStr(row1(1)) + ",") ' 名称・ふりがな
            ' Val reads the leading number of column 2's text. A result of 0, including from
            ' non-numeric text, sends the record to the short form in the Else branch.
            irekae_suu = Val(CStr(row1(2)))
            mFileStream.Write(CStr(row1(2)) + ",")                  '入替数
            ' Columns 3 to 6 are written as they are stored, each followed by a comma.
            mFileStream.Write(CStr(row1(3)) + "," + CStr(row1(4)) + "," + CStr(row1(5)) + "," + CStr(row1(6)) + ",")  ' 音声技・文章名・文章番号 等

            mFileStream.Write(CStr(row1(7)) + ",")
            mFileStream.Write(CStr(row1(8)) + "," + CStr(row1(9)) + ",") '　通話種別 接続タイプ
            mFileStream.Write(CStr(row1(10)) + ",") '　電話番号
            '--グループ情報-------------------------------------------------------------
            logflag = Val(CStr(row1(11))) '　ログ機能
            ' With a nonzero count, the line gets the raw text of column 11 followed by exactly
            ' irekae_suu list entries. The Else branch instead ends the line with Val of column
            ' 11.
            If irekae_suu <> 0 Then
                mFileStream.Write(CStr(row1(11)) + ",")
                ' The counter is reset once per record and is not reset between the twenty rows,
                ' so entries are counted across the whole block.
                w_cnt = 0

                ' & "" turns a DBNull list into an empty string. Splitting an empty string still
                ' gives one empty piece, which counts as an entry and writes an empty field.
                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                ' Every piece before the last wanted one is written with a trailing comma. The
                ' irekae_suu-th piece ends the line, and the GoTo then skips the remaining group
                ' rows for this record.
                For i = 0 To w_koj_num_str.Length - 1
                    ' Example: with irekae_suu = 3, this row holding "5,7" and the next row
                    ' "9,11", this loop writes "5," and "7,". The next loop then ends the line
                    ' with 9, and 11 is never written.
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        ' The last wanted entry is written without a comma so that the line does
                        ' not end with an empty field.
                        mFileStream.WriteLine(w_koj_num_str(i))
                        ' Jumps to touch_next, just before Next, so the next record starts on a
                        ' new line and the remaining rows of this block are not read.
                        GoTo touch_next
                    End If

                Next i

                ' w_cnt carries over from the first row, so this row supplies only the entries the
                ' first one lacked.
                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 1).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                ' Third row of the block, j*20 + 2; for record 59 this is row 1182.
                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 2).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 3).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                ' Fifth row of the block; for record 10 this is row 204.
                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 4).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 5).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                ' Seventh row of the block; for record 1 this is row 26.
                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 6).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 7).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 8).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 9).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                ' Eleventh row of the block; for record 30 this is row 610. Entries from here on
                ' are read only when the earlier ten rows held fewer than irekae_suu pieces.
                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 10).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 11).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 12).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 13).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                ' Fifteenth row of the block; for record 5 this is row 114.
                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 14).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 15).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 16).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 17).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                ' Nineteenth row of the block; for record 59 this is row 1198.
                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 18).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        GoTo touch_next
                    End If

                Next i

                ' The last row of the block, j*20 + 19, so for record 59 it reads row 1199, the
                ' highest index this section needs.
                kogrp_check = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(j * 20 + 19).Item("グループ情報") & ""
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        ' Nothing follows this loop, so Exit For is enough to reach touch_next.
                        ' The twenty rows together must hold at least irekae_suu pieces, because
                        ' only the last wanted piece writes a line end.
                        Exit For
                    End If
                Next i
            Else
                ' With a count of 0 the line ends straight after the telephone field with this
                ' single number, and no group rows are read.
                mFileStream.WriteLine(CStr(logflag))
            End If
' Target of every GoTo in the touch loop; it sits just before Next so control moves on to record j
' + 1.
touch_next:
        Next 'j = 0 To 59

        ' The closing header for section 5 follows all 60 records.
        Call f47.header_end_table_set(5)
        mFileStream.WriteLine(header)

        mFileStream.Close()

        ' The touch datasets are cleared once the file is closed, because nothing later in this
        ' method reads them.
        f42.ワンタッチ内容DataSet.Clear()      'ワンタッチデータ
        f42.ワンタッチ_グループDataSet.Clear()

        f42.OleDbConnection1.Close()

        '---------------------------------------------------------------------------------------------
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\タイマー.mdb"

        ' The timer rows hold their entry lists in two columns of the same row, so unlike the
        ' touch section there is no second table.
        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        mFileStream = New System.IO.StreamWriter(folder_name & "\timer_a.txt", False, System.Text.Encoding.Default)


        version_sel = 2                             ' VERSION  2
        ' Section 6 belongs to timer_a.txt.
        Call f47.header_table_set(6)

        mFileStream.WriteLine(header)

        ' Ten timer records, each read from row j of the timer table.
        For j = 0 To 9
            Dim irekae_suu As Integer

            row1 = f41.タイマー内容DataSet.タイマー内容.Rows(j).ItemArray()
            mFileStream.Write(CStr(row1(0)) + "," + CStr(row1(1)) + ",") '　名称　ふりがな
            ' Val of column 2 gives the number of list entries this record's line must carry; 0
            ' selects the short form below.
            irekae_suu = Val(CStr(row1(2)))
            ' The raw text of column 2 is written next to column 3, even though only its Val is
            ' used for counting.
            mFileStream.Write(CStr(row1(2)) + "," + CStr(row1(3)) + ",")  '　入替数  アラーム
            ' A non-empty column 4 adds its text and one comma, while an empty one adds two
            ' commas, so that record's line carries one more empty field. For example, "X" is
            ' written as "X,", and an empty value as ",,".
            If CStr(row1(4)) <> "" Then
                mFileStream.Write(CStr(row1(4)) + ",")
            Else
                mFileStream.Write(",,")
            End If

            ' Column 5 follows the same rule as column 4, so a record with both columns empty
            ' gains two extra empty fields.
            If CStr(row1(5)) <> "" Then
                mFileStream.Write(CStr(row1(5)) + ",")
            Else
                mFileStream.Write(",,")
            End If


            ' Column 6 is always followed by a comma, and the line continues with the log value.
            mFileStream.Write(CStr(row1(6)) + ",")   '  　　ワンタッチ番号　ログ機能
            '--グループ情報-------------------------------------------------------------
            logflag = Val(CStr(row1(7)))
            ' Unlike the touch section, this branch writes Val of column 7 rather than its raw
            ' text, so text such as "1a" appears as 1.
            If irekae_suu <> 0 Then
                mFileStream.Write(CStr(logflag) + ",")

                ' & "" turns a DBNull list into an empty string. That string still splits into one
                ' empty piece, which counts as an entry.
                kogrp_check = (f41.タイマー内容DataSet.タイマー内容.Rows(j).Item("ワンタッチ情報１") & "")
                w_koj_num_str = kogrp_check.Split(CChar(","))
                ' The counter is reset after the first split and is not reset before the second
                ' list, so the two lists are counted as one sequence.
                w_cnt = 0
                For i = 0 To w_koj_num_str.Length - 1
                    ' With irekae_suu = 1 the test 0 < 0 fails at once, so the first piece of
                    ' ワンタッチ情報１ alone ends the line.
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        ' Skips the second list once enough entries have been written from the
                        ' first.
                        GoTo timer_next
                    End If

                Next i

                ' Continues counting from the first list. For example, a count of 5 with 2 pieces
                ' in the first list takes 3 pieces from this one.
                kogrp_check = (f41.タイマー内容DataSet.タイマー内容.Rows(j).Item("ワンタッチ情報２") & "")
                w_koj_num_str = kogrp_check.Split(CChar(","))
                For i = 0 To w_koj_num_str.Length - 1
                    If w_cnt < irekae_suu - 1 Then
                        mFileStream.Write(w_koj_num_str(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_koj_num_str(i))
                        ' Together the two lists must hold at least irekae_suu pieces, because
                        ' only the last wanted piece ends the line.
                        Exit For
                    End If

                Next i
            Else
                ' With a count of 0 the line ends with only the log value, and neither list is
                ' read.
                mFileStream.WriteLine(CStr(logflag))
            End If
' Target of the GoTo above; it sits just before Next so the next timer record starts on a new
' line.
timer_next:
        Next 'j = 0 To 9

        Call f47.header_end_table_set(6)
        mFileStream.WriteLine(header)

        mFileStream.Close()

        ' The timer dataset is cleared once the file is closed, because no later section reads it.
        f41.タイマー内容DataSet.Clear()      'タイマーデータ
        f41.OleDbConnection1.Close()

        '============================================================
        '  情報別送信先データの読み込み
        '------------------------------------------------------------
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\情報別.mdb"
        ' The name, setting and group tables are read in parallel by row position in the loop
        ' below.
        f9.情報別名Adapter1.Fill(f9.情報別名DataSet, "情報別名")
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")


        Dim row2() As DataRow
        Dim w_field1() As String
        Dim w_field2() As String

        ' Only group rows with a nonzero シリアル番号 are taken, sorted by that number. row2(j) is then
        ' paired by position with row j of the name and setting tables, so at least six such rows
        ' must exist and their sorted order must line up with those tables.
        row2 = f9.情報別グループDataSet.情報別グループ.Select("シリアル番号<>0", "シリアル番号")         'DATAROW -->　選択行

        ' jouho_a.txt replaces any earlier file of that name in folder_name.
        mFileStream = New System.IO.StreamWriter(folder_name & "\jouho_a.txt", False, System.Text.Encoding.Default)

        version_sel = 2                             ' VERSION  2
        ' Section 7 belongs to jouho_a.txt.
        Call f47.header_table_set(7)

        mFileStream.WriteLine(header)


        ' Six records, each producing twelve lines: one line of names, one of settings, and one
        ' line for each of destinations 1 to 10.
        For j = 0 To 5
            Dim sb As New System.Text.StringBuilder("")
            ' & "" turns DBNull into an empty string before CStr, so a missing name writes an
            ' empty field instead of throwing.
            w_data = CStr(f9.情報別名DataSet.情報別名.Rows(j).Item("情報名") & "")
            sb.Append(w_data + ",")
            w_data = CStr(f9.情報別名DataSet.情報別名.Rows(j).Item("通知先１名") & "")
            sb.Append(w_data + ",")
            w_data = CStr(f9.情報別名DataSet.情報別名.Rows(j).Item("通知先２名") & "")
            sb.Append(w_data + ",")
            w_data = CStr(f9.情報別名DataSet.情報別名.Rows(j).Item("通知先３名") & "")
            sb.Append(w_data + ",")
            w_data = CStr(f9.情報別名DataSet.情報別名.Rows(j).Item("通知先４名") & "")
            sb.Append(w_data + ",")
            w_data = CStr(f9.情報別名DataSet.情報別名.Rows(j).Item("通知先５名") & "")
            sb.Append(w_data + ",")
            w_data = CStr(f9.情報別名DataSet.情報別名.Rows(j).Item("通知先６名") & "")
            sb.Append(w_data + ",")
            w_data = CStr(f9.情報別名DataSet.情報別名.Rows(j).Item("通知先７名") & "")
            sb.Append(w_data + ",")
            w_data = CStr(f9.情報別名DataSet.情報別名.Rows(j).Item("通知先８名") & "")
            sb.Append(w_data + ",")
            w_data = CStr(f9.情報別名DataSet.情報別名.Rows(j).Item("通知先９名") & "")
            sb.Append(w_data + ",")
            w_data = CStr(f9.情報別名DataSet.情報別名.Rows(j).Item("通知先１０名") & "")
            ' The tenth destination name ends the line without a comma, giving eleven fields: the
            ' record name and ten destination names.
            sb.Append(w_data)
            mFileStream.WriteLine(sb)
            Dim sb2 As New System.Text.StringBuilder("")
            ' The settings line has one field for each of the ten destinations, in the same order
            ' as the names line.
            w_data = CStr(f9.情報別設定DataSet.情報別設定.Rows(j).Item("通知先１設定") & "")
            sb2.Append(w_data + ",")
            w_data = CStr(f9.情報別設定DataSet.情報別設定.Rows(j).Item("通知先２設定") & "")
            sb2.Append(w_data + ",")
            w_data = CStr(f9.情報別設定DataSet.情報別設定.Rows(j).Item("通知先３設定") & "")
            sb2.Append(w_data + ",")
            w_data = CStr(f9.情報別設定DataSet.情報別設定.Rows(j).Item("通知先４設定") & "")
            sb2.Append(w_data + ",")
            w_data = CStr(f9.情報別設定DataSet.情報別設定.Rows(j).Item("通知先５設定") & "")
            sb2.Append(w_data + ",")
            w_data = CStr(f9.情報別設定DataSet.情報別設定.Rows(j).Item("通知先６設定") & "")
            sb2.Append(w_data + ",")
            w_data = CStr(f9.情報別設定DataSet.情報別設定.Rows(j).Item("通知先７設定") & "")
            sb2.Append(w_data + ",")
            w_data = CStr(f9.情報別設定DataSet.情報別設定.Rows(j).Item("通知先８設定") & "")
            sb2.Append(w_data + ",")
            w_data = CStr(f9.情報別設定DataSet.情報別設定.Rows(j).Item("通知先９設定") & "")
            sb2.Append(w_data + ",")
            w_data = CStr(f9.情報別設定DataSet.情報別設定.Rows(j).Item("通知先１０設定") & "")
            sb2.Append(w_data)
            mFileStream.WriteLine(sb2)

            ' CInt throws on DBNull here, because the counts are read without the & "" guard used
            ' for names and settings.
            kogrp_num = CInt(row2(j).Item("通知先１　グループ設定数"))
            w_koj_num = kogrp_num
            ' A count of 0 writes an empty line so that each destination still occupies exactly
            ' one line. Otherwise the line is the count followed by that many entries.
            If w_koj_num <> 0 Then
                mFileStream.Write(CStr(kogrp_num) + ",")
                ' Item returns Object, so Split is bound at run time. Entries come from フィールド１
                ' first and, if it runs out, from フィールド２.
                w_field1 = row2(j).Item("通知先１　フィールド１").Split(CChar(","))
                w_cnt = 0
                ' Example: a count of 4 with フィールド１ "2,3" and フィールド２ "8,9,10" writes "4,2,3,8,9"
                ' and leaves 10 out.
                For i = 0 To w_field1.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field1(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field1(i))
                        ' Jumps to dest1_end, skipping フィールド２ once フィールド１ has supplied every
                        ' wanted entry.
                        GoTo dest1_end
                    End If

                Next i
                ' w_cnt carries over from フィールド１, so this field supplies only the remainder.
                w_field2 = row2(j).Item("通知先１　フィールド２").Split(CChar(","))
                For i = 0 To w_field2.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field2(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field2(i))
                        ' The two fields together must hold at least the counted number of pieces,
                        ' because only the last wanted piece writes a line end.
                        Exit For
                    End If

                Next i
            Else
                mFileStream.WriteLine("")
            End If
dest1_end:

            ' Destination 2 repeats the same pattern with its own count and fields.
            kogrp_num = CInt(row2(j).Item("通知先２　グループ設定数"))
            w_koj_num = kogrp_num
            If w_koj_num <> 0 Then
                mFileStream.Write(CStr(kogrp_num) + ",")
                w_field1 = row2(j).Item("通知先２　フィールド１").Split(CChar(","))
                ' The counter is reset for each destination, so entries written for destination 1
                ' do not count toward destination 2.
                w_cnt = 0
                For i = 0 To w_field1.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field1(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field1(i))
                        ' Reaches dest2_end, which is where destination 3 starts.
                        GoTo dest2_end
                    End If

                Next i

                w_field2 = row2(j).Item("通知先２　フィールド２").Split(CChar(","))
                For i = 0 To w_field2.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field2(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field2(i))
                        Exit For
                    End If
                Next i
            Else
                mFileStream.WriteLine("")
            End If
dest2_end:

            ' Destination 3; for example, a count of 1 writes the count and then only the first
            ' piece of its フィールド１.
            kogrp_num = CInt(row2(j).Item("通知先３　グループ設定数"))
            w_koj_num = kogrp_num
            If w_koj_num <> 0 Then
                mFileStream.Write(CStr(kogrp_num) + ",")
                w_field1 = row2(j).Item("通知先３　フィールド１").Split(CChar(","))
                w_cnt = 0
                For i = 0 To w_field1.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field1(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field1(i))
                        GoTo dest3_end
                    End If

                Next i
                w_field2 = row2(j).Item("通知先３　フィールド２").Split(CChar(","))
                For i = 0 To w_field2.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field2(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field2(i))
                        Exit For
                    End If

                Next i
            Else
                mFileStream.WriteLine("")
            End If
dest3_end:

            ' Destination 4; for example, a count of 2 with フィールド１ "6" takes its second entry from
            ' フィールド２.
            kogrp_num = CInt(row2(j).Item("通知先４　グループ設定数"))
            w_koj_num = kogrp_num
            If w_koj_num <> 0 Then
                mFileStream.Write(CStr(kogrp_num) + ",")
                w_field1 = row2(j).Item("通知先４　フィールド１").Split(CChar(","))
                w_cnt = 0
                For i = 0 To w_field1.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field1(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field1(i))
                        GoTo dest4_end
                    End If

                Next i
                w_field2 = row2(j).Item("通知先４　フィールド２").Split(CChar(","))
                For i = 0 To w_field2.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field2(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field2(i))
                        Exit For
                    End If
                Next i
            Else
                mFileStream.WriteLine("")
            End If
dest4_end:

            ' Destination 5; its empty-line branch keeps later destinations on their own lines
            ' even when this one has no entries.
            kogrp_num = CInt(row2(j).Item("通知先５　グループ設定数"))
            w_koj_num = kogrp_num
            If w_koj_num <> 0 Then
                mFileStream.Write(CStr(kogrp_num) + ",")
                w_field1 = row2(j).Item("通知先５　フィールド１").Split(CChar(","))
                w_cnt = 0
                For i = 0 To w_field1.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field1(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field1(i))
                        GoTo dest5_end
                    End If

                Next i

                w_field2 = row2(j).Item("通知先５　フィールド２").Split(CChar(","))
                For i = 0 To w_field2.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field2(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field2(i))
                        Exit For
                    End If

                Next i
            Else
                mFileStream.WriteLine("")
            End If
dest5_end:


            ' Destination 6. An empty フィールド１ still yields one empty piece, which counts as an
            ' entry.
            kogrp_num = CInt(row2(j).Item("通知先６　グループ設定数"))
            w_koj_num = kogrp_num
            If w_koj_num <> 0 Then
                mFileStream.Write(CStr(kogrp_num) + ",")
                w_field1 = row2(j).Item("通知先６　フィールド１").Split(CChar(","))
                w_cnt = 0
                For i = 0 To w_field1.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field1(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field1(i))
                        GoTo dest6_end
                    End If

                Next i
                w_field2 = row2(j).Item("通知先６　フィールド２").Split(CChar(","))
                For i = 0 To w_field2.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field2(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field2(i))
                        Exit For
                    End If

                Next i
            Else
                mFileStream.WriteLine("")
            End If
dest6_end:

            ' Destination 7. Its count is read from row2(j), so every destination line of a record
            ' comes from the same group row.
            kogrp_num = CInt(row2(j).Item("通知先７　グループ設定数"))
            w_koj_num = kogrp_num
            If w_koj_num <> 0 Then
                mFileStream.Write(CStr(kogrp_num) + ",")
                w_field1 = row2(j).Item("通知先７　フィールド１").Split(CChar(","))
                w_cnt = 0
                For i = 0 To w_field1.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field1(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field1(i))
                        GoTo dest7_end
                    End If
                Next i
                w_field2 = row2(j).Item("通知先７　フィールド２").Split(CChar(","))
                For i = 0 To w_field2.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field2(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field2(i))
                        Exit For
                    End If

                Next i
            Else
                mFileStream.WriteLine("")
            End If
dest7_end:

            ' Destination 8; for example, a count of 3 with フィールド１ "1,2,3,4" writes "3,1,2,3" and
            ' never reads フィールド２.
            kogrp_num = CInt(row2(j).Item("通知先８　グループ設定数"))
            w_koj_num = kogrp_num
            If w_koj_num <> 0 Then
                mFileStream.Write(CStr(kogrp_num) + ",")
                w_field1 = row2(j).Item("通知先８　フィールド１").Split(CChar(","))
                w_cnt = 0
                For i = 0 To w_field1.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field1(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field1(i))
                        GoTo dest8_end
                    End If

                Next i
                w_field2 = row2(j).Item("通知先８　フィールド２").Split(CChar(","))
                For i = 0 To w_field2.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field2(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field2(i))
                        Exit For
                    End If

                Next i
            Else
                mFileStream.WriteLine("")
            End If
dest8_end:

            ' Destination 9 follows the same count-then-entries layout as the others.
            kogrp_num = CInt(row2(j).Item("通知先９　グループ設定数"))
            w_koj_num = kogrp_num
            If w_koj_num <> 0 Then
                mFileStream.Write(CStr(kogrp_num) + ",")
                w_field1 = row2(j).Item("通知先９　フィールド１").Split(CChar(","))
                w_cnt = 0
                For i = 0 To w_field1.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field1(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field1(i))
                        GoTo dest9_end
                    End If

                Next i
                w_field2 = row2(j).Item("通知先９　フィールド２").Split(CChar(","))
                For i = 0 To w_field2.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field2(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field2(i))
                        Exit For
                    End If

                Next i
            Else
                mFileStream.WriteLine("")
            End If
dest9_end:

            ' Destination 10 is the last one for each record; after dest10_end the loop moves on
            ' to the next record's names line.
            kogrp_num = CInt(row2(j).Item("通知先１０　グループ設定数"))
            w_koj_num = kogrp_num
            If w_koj_num <> 0 Then
                mFileStream.Write(CStr(kogrp_num) + ",")
                w_field1 = row2(j).Item("通知先１０　フィールド１").Split(CChar(","))
                w_cnt = 0
                For i = 0 To w_field1.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field1(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field1(i))
                        GoTo dest10_end
                    End If

                Next i
                w_field2 = row2(j).Item("通知先１０　フィールド２").Split(CChar(","))
                For i = 0 To w_field2.Length - 1
                    If w_cnt < w_koj_num - 1 Then
                        mFileStream.Write(w_field2(i) + ",")
                        w_cnt = w_cnt + 1
                    Else
                        mFileStream.WriteLine(w_field2(i))
                        Exit For
                    End If

                Next i
            Else
                mFileStream.WriteLine("")
            End If
dest10_end:

        Next 'j = 0 To 5

        ' The closing header for section 7 follows the twelve lines of the sixth record.
        Call f47.header_end_table_set(7)
        mFileStream.WriteLine(header)


        mFileStream.Close()

        ' All three destination datasets are cleared once jouho_a.txt is closed.
        f9.情報別グループDataSet.Clear()
        f9.情報別設定DataSet.Clear()
        f9.情報別名DataSet.Clear()
        f9.OleDbConnection1.Close()

        '-----------------------------------------------------------------------------------------------------------
        Finally
            ' Runs on both success and failure. On success it closes the already closed
            ' jouho_a.txt writer again, which StreamWriter accepts without error. On failure it
            ' releases whichever file was open, and the exception still propagates because there
            ' is no Catch.
            mFileStream.Close()
        End Try
    End Sub
End Class
