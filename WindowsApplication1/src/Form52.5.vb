' Builds a plain-text report of timer settings in timer_.txt, under the application's
' Ars800V1\print folder. It reloads the timer table from タイマー.mdb through f41, and the one-touch
' tables from ワンタッチ.mdb through f42. It then walks the first ten timer rows and skips rows that
' have no one-touch entries. For each remaining timer it writes the number and name, a headcount
' reduced by f41.timer_teisi_suu, an optional headcount limit, the weekday flags, the start and
' end times, and the names of its one-touch entries.
Imports JpnKanaConvHelper

Partial Public Class Form52
    Inherits System.Windows.Forms.Form

    Public Sub timer_txt()
        Dim i, kitei, sd, suu As Integer
        Dim hani() As String
        Dim moji_retu, yobi, maru, fnc_set As String

        Dim sw As System.IO.StreamWriter

        'テキスト作成
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\タイマー.mdb"
        ' The connection string is set first because Fill opens the connection with whatever path
        ' it then holds.
        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

        ' False overwrites any existing report, and Encoding.Default writes in the system ANSI
        ' code page.
        sw = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\print\timer_.txt", False, System.Text.Encoding.Default)         'txt用のファイル作成
        sw.WriteLine("<< 通知先登録 >>　タイマー設定")
        sw.WriteLine("")
        sw.WriteLine("")

        ' Rows 0 to 9 are read by index, so the table must hold at least ten rows or Rows(i)
        ' throws.
        For i = 0 To 9
            kitei = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)("ワンタッチ設定数")     '事前に入れた数
            ' A timer with zero one-touch settings writes nothing and jumps straight to the end of
            ' the loop body.
            If kitei = 0 Then GoTo jump1

            kitei = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)("タイマー番号")
            sw.WriteLine("　【 タイマー番号　：　" & kitei & " 】")
            sw.WriteLine("")
            moji_retu = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)("タイマー名") & ""
            sw.WriteLine("　　タイマー名　： " & moji_retu)
            kitei = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)("設定人数")
            sd = f41.timer_teisi_suu(i)
            ' The printed headcount is 設定人数 minus f41.timer_teisi_suu(i); for example, 5 set and 2
            ' returned prints "3人".
            sw.WriteLine("　　設定人数　　： " & kitei - sd & "人")


            ' The limit line is written only when ninzuu_set_menu is nonzero and
            ' ninzuu_naiyou_menu is zero.
            If ninzuu_set_menu <> 0 Then         '前に入れた数
                If ninzuu_naiyou_menu = 0 Then
                    sd = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)("人数制限　RQ")
                    kitei = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)("設定人数")
                    ' A limit equal to the set headcount, or a limit of 0, both print なし; a limit
                    ' of 3 with a headcount of 5 prints "3人".
                    If kitei <> sd Then
                        If sd = 0 Then
                            sw.WriteLine("　　人数制限　　： なし")
                        Else
                            sw.WriteLine("　　人数制限　　： " & sd & "人")
                        End If
                    Else
                        sw.WriteLine("　　人数制限　　： なし")
                    End If
                End If
            End If

            sw.WriteLine("")
            moji_retu = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)("曜日指定") & ""
            sw.WriteLine("　　<曜日指定>")
            sw.WriteLine("")
            ' 曜日指定 is a comma list of seven flags, Sunday first. Only a value of 1 prints 指定あり,
            ' and a list with fewer than seven items makes hani(n) throw.
            hani = moji_retu.Split(",")
            If Val(hani(0)) = 1 Then
                sw.WriteLine("　　　日曜日　　：　指定あり")
            Else
                sw.WriteLine("　　　日曜日　　：　指定なし")
            End If
            If Val(hani(1)) = 1 Then
                sw.WriteLine("　　　月曜日　　：　指定あり")
            Else
                sw.WriteLine("　　　月曜日　　：　指定なし")
            End If
            If Val(hani(2)) = 1 Then
                sw.WriteLine("　　　火曜日　　：　指定あり")
            Else
                sw.WriteLine("　　　火曜日　　：　指定なし")
            End If
            If Val(hani(3)) = 1 Then
                sw.WriteLine("　　　水曜日　　：　指定あり")
            Else
                sw.WriteLine("　　　水曜日　　：　指定なし")
            End If
            If Val(hani(4)) = 1 Then
                sw.WriteLine("　　　木曜日　　：　指定あり")
            Else
                sw.WriteLine("　　　木曜日　　：　指定なし")
            End If
            If Val(hani(5)) = 1 Then
                sw.WriteLine("　　　金曜日　　：　指定あり")
            Else
                sw.WriteLine("　　　金曜日　　：　指定なし")
            End If
            If Val(hani(6)) = 1 Then
                sw.WriteLine("　　　土曜日　　：　指定あり")
            Else
                sw.WriteLine("　　　土曜日　　：　指定なし")
            End If

            sw.WriteLine("")
            sw.WriteLine("　　<開始／終了時刻>")
            sw.WriteLine("")
            moji_retu = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)("開始時刻") & ""
            hani = moji_retu.Split(",")

            ' Times are stored as "hour,minute", so "9,30" prints 9時30分. An empty field writes no
            ' line.
            If moji_retu <> "" Then
                sw.WriteLine("　　　開始時刻　：　" & hani(0) & "時" & hani(1) & "分")

            End If
            moji_retu = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)("終了時刻") & ""
            hani = moji_retu.Split(",")
            If moji_retu <> "" Then
                sw.WriteLine("　　　終了時刻　：　" & hani(0) & "時" & hani(1) & "分")

            End If

            sw.WriteLine("")
            sw.WriteLine("　　<ワンタッチ設定>")
            sw.WriteLine("")
            moji_retu = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)("ワンタッチ情報１") & ""
            ' ワンタッチ情報２ is appended only when it is nonempty, so a single split covers both fields.
            yobi = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)("ワンタッチ情報２") & ""
            If yobi <> "" Then
                moji_retu = moji_retu & "," & yobi
            End If
            hani = moji_retu.Split(",")
            suu = hani.Length - 1
            For sd = 0 To suu
                ' Each entry is a 1-based one-touch number turned into a row index by subtracting
                ' 1; for example, "3" reads the ワンタッチ名 of row 2.
                maru = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(hani(sd)) - 1)("ワンタッチ名") & ""
                ' The entry text passed through f50.moji_string_henkan with arguments 2 and 2
                ' becomes the label printed before 名前.
                fnc_set = f50.moji_string_henkan(hani(sd), 2, 2)
                sw.WriteLine("　　　" & fnc_set & "　名前　：　" & maru)
            Next

            sw.WriteLine("")

jump1:
        Next

        ' Close flushes the buffered text to disk and releases the file.
        sw.Close()




    End Sub
End Class
