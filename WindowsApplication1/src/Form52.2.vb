' Writes plain-text printouts of stored settings into fixed files under the application's print
' folder, overwriting any earlier file. pc_shoki_txt reports LAN and system settings, or password
' settings, from Jet databases in the startup folder. group_txt reports registered groups. Each
' report first points another form's OleDb connection at a database file, fills that form's
' dataset through its adapter, and then turns row values into labelled lines. The public field
' print_select_mode must be set before a call, because it picks which sections or groups are
' written.
Imports System.IO
Imports System.Text
Partial Public Class Form52
    Inherits System.Windows.Forms.Form

    Sub pc_shoki_txt()

        Dim i4 As Integer
        Dim ff As String
        ' The writer is created before Try, so if the print folder cannot be opened the exception
        ' escapes with nothing to close. False truncates any existing file, and Encoding.Default
        ' writes in the system ANSI code page.
        Dim sw As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\print\pc_shoki_.txt", False, System.Text.Encoding.Default)
        Try

        sw.WriteLine("<< ＰＣ設定 >> ")
        sw.WriteLine("")
        sw.WriteLine("")

        ' Mode 0 writes both the LAN block and the system block, 1 only LAN, 2 only system, and 3
        ' only the password block further down. Any other value leaves just the heading in the
        ' file.
        If print_select_mode = 0 Or print_select_mode = 1 Then
            ' The connection string is set before Fill so the LAN table is read from the PC
            ' settings file next to the executable.
            f48.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ＰＣ用設定.mdb"
            ' Fill adds rows to whatever the table already holds, and only Rows(0) is read below,
            ' so the first row decides the output.
            f48.ＬＡＮ設定Adapter1.Fill(f48.LAN_DataSet, "ＬＡＮ設定")
            sw.WriteLine("　【 ＬＡＮ接続設定 】")
            sw.WriteLine("")
            sw.WriteLine("")
            ' Item returns Object, and assigning it to an Integer relies on implicit conversion. A
            ' DBNull value or an empty table throws here, and Finally still closes the partly
            ' written file.
            i4 = f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＬＡＮ設定")
            If i4 <> 0 Then
                sw.WriteLine("　　　ＬＡＮ設定　　： する")
                sw.WriteLine("")
                ' Concatenating "" turns a DBNull address into an empty string instead of failing,
                ' so a missing value just leaves the label blank.
                ff = f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＩＰアドレス") & ""
                sw.WriteLine("　　　ＩＰアドレス　：　" & ff)
                sw.WriteLine("")
                i4 = f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＰＣ用ポート番号")
                sw.WriteLine("　　　ＰＣ用ポート番号　　：　" & i4)
                i4 = f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＡＲＳ用ポート番号")
                sw.WriteLine("　　　ＡＲＳ用ポート番号　：　" & i4)
                i4 = f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("音声用ポート番号")
                sw.WriteLine("　　　音声用ポート番号　　：　" & i4)
                ' The value of the timer port column is printed under the monitoring-port label.
                i4 = f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("タイマ用ポート番号")
                sw.WriteLine("　　　監視用ポート番号　　：　" & i4)
            Else
                sw.WriteLine("　　　ＬＡＮ設定 ： しない")
            End If
            sw.WriteLine("")
            sw.WriteLine("")
        End If

        If print_select_mode = 0 Or print_select_mode = 2 Then
            f3.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ＰＣ用設定.mdb"
            f3.ＰＣ用設定Adapter1.Fill(f3.ＰＣ用設定DataSet, "ＰＣ用設定")
            sw.WriteLine("　【 システム設定 】")
            sw.WriteLine("")
            sw.WriteLine("")
            i4 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("通知指定")
            ' Values 0 through 4 each map to one label. Any other value writes no line, only the
            ' blank line that follows.
            Select Case i4
                Case 0
                    sw.WriteLine("　　通知指定　：　しない")
                Case 1
                    sw.WriteLine("　　通知指定　：　マニュアル")
                Case 2
                    sw.WriteLine("　　通知指定　：　ワンタッチ")
                Case 3
                    sw.WriteLine("　　通知指定　：　情報別")
                Case 4
                    sw.WriteLine("　　通知指定　：　タイマー")
            End Select
            sw.WriteLine("")
            i4 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("並行印字")
            ' Any nonzero value means on, and only then is the line-count column read. For
            ' example, 並行印字=1 with 並行印字行数=20 writes two lines, while 0 writes one line.
            If i4 <> 0 Then
                sw.WriteLine("　　通知中結果印刷　：　する")
                i4 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("並行印字行数")
                sw.WriteLine("　　印字開始行数　　：　" & i4)
            Else
                sw.WriteLine("　　通知中結果印刷　：　しない")
            End If
            sw.WriteLine("")
            sw.WriteLine("　　個人情報の表示項目設定")
            sw.WriteLine("")
            ' Each display flag is tested against zero only, so -1, the Access Yes value, counts
            ' as shown just like 1.
            i4 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報名前表示")
            If i4 <> 0 Then
                sw.WriteLine("　　　　名前　　　：　表示する")
            Else
                sw.WriteLine("　　　　名前　　　：　表示しない")
            End If
            i4 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報所属名表示")
            If i4 <> 0 Then
                sw.WriteLine("　　　　所属名　　：　表示する")
            Else
                sw.WriteLine("　　　　所属名　　：　表示しない")
            End If
            i4 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報ランク表示")
            If i4 <> 0 Then
                sw.WriteLine("　　　　ランク　　：　表示する")
            Else
                sw.WriteLine("　　　　ランク　　：　表示しない")
            End If
            i4 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報ＩＤ番号表示")
            If i4 <> 0 Then
                sw.WriteLine("　　　　ＩＤ番号　：　表示する")
            Else
                sw.WriteLine("　　　　ＩＤ番号　：　表示しない")
            End If
            i4 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報電話表示")
            If i4 <> 0 Then
                sw.WriteLine("　　　　電話　　　：　表示する")
            Else
                sw.WriteLine("　　　　電話　　　：　表示しない")
            End If
            i4 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報メール表示")
            If i4 <> 0 Then
                sw.WriteLine("　　　　メール　　：　表示する")
            Else
                sw.WriteLine("　　　　メール　　：　表示しない")
            End If
            i4 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報ポケベル表示")
            If i4 <> 0 Then
                sw.WriteLine("　　　　ポケベル　：　表示する")
            Else
                sw.WriteLine("　　　　ポケベル　：　表示しない")
            End If
            i4 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報住所表示")
            If i4 <> 0 Then
                sw.WriteLine("　　　　住所　　　：　表示する")
            Else
                sw.WriteLine("　　　　住所　　　：　表示しない")
            End If
            i4 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報メモ表示")
            If i4 <> 0 Then
                sw.WriteLine("　　　　メモ　　　：　表示する")
            Else
                sw.WriteLine("　　　　メモ　　　：　表示しない")
            End If
            sw.WriteLine("")
            sw.WriteLine("")
            sw.WriteLine("")
        End If

        ' Passwords come from a separate file, PC2004_00.ars, opened through the Jet provider.
        ' Mode 0 does not include this block.
        If print_select_mode = 3 Then
            f25.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\PC2004_00.ars"
            f25.PCﾊﾟｽﾜｰﾄﾞAdapter1.Fill(f25.PCﾊﾟｽﾜｰﾄﾞDataSet, "PCﾊﾟｽﾜｰﾄﾞ")
            sw.WriteLine("　【 パスワード設定 】")
            sw.WriteLine("")
            sw.WriteLine("")
            sw.WriteLine("　　設定項目")
            sw.WriteLine("")
            ' The typed table property PCﾊﾟｽﾜｰﾄﾞ reaches the same table that the Fill above named,
            ' and all values come from its first row.
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知")
            If i4 <> 0 Then
                sw.WriteLine("　　　通知・ワンタッチ録音　： 設定する")
            Else
                sw.WriteLine("　　　通知・ワンタッチ録音　： 設定しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("結果")
            If i4 <> 0 Then
                sw.WriteLine("　　　結果・集計　　　　　　： 設定する")
            Else
                sw.WriteLine("　　　結果・集計　　　　　　： 設定しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("初期設定")
            If i4 <> 0 Then
                sw.WriteLine("　　　初期設定　　　　　　　： 設定する")
            Else
                sw.WriteLine("　　　初期設定　　　　　　　： 設定しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知先登録")
            If i4 <> 0 Then
                sw.WriteLine("　　　通知先登録　　　　　　： 設定する")
            Else
                sw.WriteLine("　　　通知先登録　　　　　　： 設定しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("通知内容")
            If i4 <> 0 Then
                sw.WriteLine("　　　通知内容　　　　　　　： 設定する")
            Else
                sw.WriteLine("　　　通知内容　　　　　　　： 設定しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("ファイル管理")
            If i4 <> 0 Then
                sw.WriteLine("　　　ファイル管理　　　　　： 設定する")
            Else
                sw.WriteLine("　　　ファイル管理　　　　　： 設定しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("終了")
            If i4 <> 0 Then
                sw.WriteLine("　　　終了　　　　　　　　　： 設定する")
            Else
                sw.WriteLine("　　　終了　　　　　　　　　： 設定しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("LAN接続")
            sw.WriteLine("")
            sw.WriteLine("　　システム　許可項目")
            sw.WriteLine("")
            ' The system permissions repeat the eight-item pattern using columns prefixed with
            ' system_, and the labels switch to allowed/not allowed.
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知")
            If i4 <> 0 Then
                sw.WriteLine("　　　通知・ワンタッチ録音　： 許可する")
            Else
                sw.WriteLine("　　　通知・ワンタッチ録音　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_結果")
            If i4 <> 0 Then
                sw.WriteLine("　　　結果・集計　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　結果・集計　　　　　　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_初期設定")
            If i4 <> 0 Then
                sw.WriteLine("　　　初期設定　　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　初期設定　　　　　　　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知先登録")
            If i4 <> 0 Then
                sw.WriteLine("　　　通知先登録　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　通知先登録　　　　　　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_通知内容")
            If i4 <> 0 Then
                sw.WriteLine("　　　通知内容　　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　通知内容　　　　　　　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_ファイル管理")
            If i4 <> 0 Then
                sw.WriteLine("　　　ファイル管理　　　　　： 許可する")
            Else
                sw.WriteLine("　　　ファイル管理　　　　　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_終了")
            If i4 <> 0 Then
                sw.WriteLine("　　　終了　　　　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　終了　　　　　　　　　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("system_LAN接続")
            sw.WriteLine("")
            sw.WriteLine("　　オペレータ　許可項目")
            sw.WriteLine("")
            ' The operator permissions use columns prefixed with operate_, in the same order as
            ' the system list.
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知")
            If i4 <> 0 Then
                sw.WriteLine("　　　通知・ワンタッチ録音　： 許可する")
            Else
                sw.WriteLine("　　　通知・ワンタッチ録音　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_結果")
            If i4 <> 0 Then
                sw.WriteLine("　　　結果・集計　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　結果・集計　　　　　　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_初期設定")
            If i4 <> 0 Then
                sw.WriteLine("　　　初期設定　　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　初期設定　　　　　　　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知先登録")
            If i4 <> 0 Then
                sw.WriteLine("　　　通知先登録　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　通知先登録　　　　　　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_通知内容")
            If i4 <> 0 Then
                sw.WriteLine("　　　通知内容　　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　通知内容　　　　　　　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_ファイル管理")
            If i4 <> 0 Then
                sw.WriteLine("　　　ファイル管理　　　　　： 許可する")
            Else
                sw.WriteLine("　　　ファイル管理　　　　　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_終了")
            If i4 <> 0 Then
                sw.WriteLine("　　　終了　　　　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　終了　　　　　　　　　： 許可しない")
            End If
            i4 = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("operate_LAN接続")
            sw.WriteLine("")
            sw.WriteLine("")
            sw.WriteLine("")

            sw.WriteLine("　　パスワード")
            sw.WriteLine("")
            ' Concatenating "" again keeps a null password column from throwing, and the line then
            ' ends after the label.
            ff = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("マスターパスワード") & ""
            sw.WriteLine("　　　マスター　　パスワード： " & ff)
            ff = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("システムパスワード") & ""
            sw.WriteLine("　　　システム　　パスワード： " & ff)
            ff = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.PCﾊﾟｽﾜｰﾄﾞ.Rows(0).Item("オペレータパスワード") & ""
            sw.WriteLine("　　　オペレータ　パスワード： " & ff)

            sw.WriteLine("")
            sw.WriteLine("")
        End If
        Finally
            ' Close flushes the buffered text and releases the file whether or not a read above
            ' threw.
            sw.Close()
        End Try

    End Sub

    ''' <summary>
    ''' The body is empty, so a call writes nothing and creates no file.
    ''' </summary>
    Sub kojin_txt()


    End Sub

    Sub group_txt()

        Dim i, i4, type_no As Integer
        Dim ff As String

        ' The connection is set and the group table is filled before the writer exists. If that
        ' read fails, any existing group_.txt is left untouched.
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"

        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定内容")

        Dim sw As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\print\group_.txt", False, System.Text.Encoding.Default)
        Try

        sw.WriteLine("<< 通知先登録 >>　グループ登録")
        sw.WriteLine("")
        sw.WriteLine("")

        ' Indexes 0 to 999 are fixed. In mode 0 every row is read, so a table with fewer than 1000
        ' rows throws partway, after earlier groups have already been written.
        For i = 0 To 999
            ' A nonzero mode n selects only row n-1. For example, mode 5 reads only Rows(4), so
            ' the table needs at least five rows.
            If print_select_mode = 0 Or print_select_mode = i + 1 Then
                type_no = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("個人情報数")
                ' Groups with zero registered people are skipped entirely, with no heading.
                If type_no <> 0 Then
                    i4 = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ番号")
                    ' The heading number comes from the row index plus one. The グループ番号 value read
                    ' just before is overwritten without being printed.
                    sw.WriteLine("　【 グループ番号 ： " & i + 1 & " 】")
                    sw.WriteLine("")
                    ff = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名") & ""
                    sw.WriteLine("　　グループ名 ： " & ff)
                    sw.WriteLine("　　個人登録数 ： " & type_no & "人")
                    i4 = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("個人停止数")
                    ' The stopped count is read on every pass but printed only when teisi_set_menu
                    ' is nonzero.
                    If teisi_set_menu <> 0 Then
                        sw.WriteLine("　　通知停止人数 ： " & i4 & "人")
                    End If
                    ' The column name contains a full-width space and must match the table column
                    ' exactly.
                    i4 = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("人数制限　RQ")
                    If ninzuu_set_menu <> 0 Then
                        If ninzuu_naiyou_menu <> 0 Then
                            ' Both menu flags must be nonzero for this line. A limit equal to the
                            ' registered count prints as 0: with 10 people and a limit of 10 it
                            ' writes "0人", and with a limit of 7 it writes "7人".
                            If i4 <> type_no Then
                                sw.WriteLine("　　人数制限　 ： " & i4 & "人")
                            Else
                                sw.WriteLine("　　人数制限　 ： 0" & "人")
                            End If
                        End If
                    End If

                    sw.WriteLine("")
                    sw.WriteLine("")
                End If
            End If
        Next
        Finally
            ' Close flushes the group report and releases the file, including when a row read
            ' above throws.
            sw.Close()
        End Try

    End Sub


End Class
