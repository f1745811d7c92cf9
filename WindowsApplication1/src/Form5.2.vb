' Converts a u-law file into a 16-bit PCM WAVE file, records a data length in the shared
' file_size_data field, and checks settings stored in 設定.mdb. uLow_Wave_File_henkan writes a
' RIFF/WAVE header whose format fields come from f26.WaveIn1. It then turns every u-law byte after
' the input's first 58 into one Short through ulaw2linear, working in chunks of up to 8000 bytes.
' Wave_Wave_File_henkan only measures a file and sets file_size_data. test_hassin_chk and
' mikaisen_settei_chk fill DataSets through adapters on f15 and f4, read the comma-separated
' per-board lists in the first 回線設定 row, and clear what they filled before returning a count.
Imports System.IO
Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    'u-lawをWAVE(16bit)に変換
    Sub uLow_Wave_File_henkan(ByVal ulow_file As String, ByVal wave_file As String)
        Dim wave_data() As Short
        Dim key_push() As Byte
        Dim i As Integer
        Dim FileNum1, FileNum2 As Integer
        Dim file_size, file_size_temp As Long
        Dim file_size_data1 As Long

        ' The old file is deleted first because opening in Binary mode does not truncate, so a
        ' shorter new file would keep stale bytes at its end.
        If System.IO.File.Exists(wave_file) Then ' ファイルが存在する場合
            System.IO.File.Delete(wave_file) ' 既存のファイルを削除する
        End If
        FileNum1 = FreeFile()
        FileOpen(FileNum1, wave_file, OpenMode.Binary, OpenAccess.Write) 'ファイルを開く
        FileNum2 = FreeFile()
        FileOpen(FileNum2, ulow_file, OpenMode.Binary, OpenAccess.Read) 'ファイルを開く
        ' Positions are 1-based for FileOpen files, so 1 is the first byte of each file.
        Seek(FileNum2, 1)

        Seek(FileNum1, 1)
        Dim whd As WAVEFILEHEADER

        ' Each input byte after the first 58 becomes one 2-byte sample. For example, a 20058-byte
        ' input gives 20000 samples and 40000 data bytes.
        file_size_temp = LOF(FileNum2) - 58
        file_size_data1 = file_size_temp * 2


        whd.ckidRIFF = Asc("R")
        whd.ckidRIFF1 = Asc("I")
        whd.ckidRIFF2 = Asc("F")
        whd.ckidRIFF3 = Asc("F")
        ' The RIFF size is the data byte count plus 50, so 40000 data bytes give 40050.
        whd.ckSizeRIFF = CInt(file_size_data1 + 50)
        whd.fccType = Asc("W")
        whd.fccType1 = Asc("A")
        whd.fccType2 = Asc("V")
        whd.fccType3 = Asc("E")
        whd.ckidFmt = Asc("f")
        whd.ckidFmt1 = Asc("m")
        whd.ckidFmt2 = Asc("t")
        whd.ckidFmt3 = Asc(" ")
        whd.ckSizeFmt = 18
        With whd.WaveFmt
            With .wf
                .wFormatTag = 1 'PCM
                ' Channels, rate, byte rate and block align are copied from f26.WaveIn1 rather
                ' than computed here, so the header describes the output only if those settings
                ' match 16-bit samples.
                .nChannels = CShort(f26.WaveIn1.Channels)
                .nSamplesPerSec = f26.WaveIn1.SamplesPerSec
                .nAvgBytesPerSec = f26.WaveIn1.AvgBytesPerSec
                .nBlockAlign = f26.WaveIn1.BlockAlign 'モノラル16bitだと2
            End With
            .wBitsPerSample = CShort(f26.WaveIn1.BitsPerSample) 'モノラル16bitだと16

            ' The fact tag, the value 4 and the data byte count fill the remaining WaveFmt fields
            ' in the order the structure declares them.
            .xx1_Type = 0

            .factType = Asc("f")
            .factType1 = Asc("a")
            .factType2 = Asc("c")
            .factType3 = Asc("t")
            .xx2_Type = 4
            .xx3_SizeData = CInt(file_size_data1)
        End With

        whd.ckidData = Asc("d")
        whd.ckidData1 = Asc("a")
        whd.ckidData2 = Asc("t")
        whd.ckidData3 = Asc("a")
        whd.ckSizeData = CInt(file_size_data1)
        ' The whole header is written at byte 1. The samples written next follow it directly,
        ' because FilePut leaves the position just past the header.
        FilePut(FileNum1, whd, 1)
        file_size = file_size_temp
        ' The 58-byte Ver_data read consumes the input's leading bytes so that the first chunk
        ' read starts at the first u-law sample.
        Dim Ver_data(57) As Byte
        Dim ww As Sample
        'ブロックデータ書き込み

        FileGet(FileNum2, Ver_data)
        ReDim ww.rx_buf(511)
        ReDim ww.dd(511)
        ' file_size counts the samples still to convert. For 20000 it runs 8000, 8000 and then a
        ' final 4000-byte chunk that ends the loop.
        Do Until EOF(FileNum2)

            ' Full chunks reuse freshly sized 8000-element arrays, so one FileGet reads exactly
            ' 8000 bytes.
            If file_size >= 8000 Then

                ReDim wave_data(7999)
                ReDim key_push(7999)

                FileGet(FileNum2, key_push)

                For i = 0 To 7999
                    wave_data(i) = ulaw2linear(key_push(i)) 'ulaw2linear関数でulawをWAVEへ変換
                Next

                FilePut(FileNum1, wave_data)

                file_size = file_size - 8000

            ElseIf file_size < 8000 Then

                ' The tail chunk is sized to the bytes left. When file_size is zero or negative
                ' (an input of 58 bytes or less), no samples are written.
                If file_size > 0 Then

                    ReDim wave_data(file_size - 1)
                    ReDim key_push(file_size - 1)

                    FileGet(FileNum2, key_push)

                    For i = 0 To file_size - 1

                        wave_data(i) = ulaw2linear(key_push(i))  'ulaw2linear関数でulawをWAVEへ変換

                    Next

                    FilePut(FileNum1, wave_data)
                    file_size = 0
                    Exit Do
                Else

                    Exit Do
                End If
            End If
        Loop

        FileClose(FileNum1)
        FileClose(FileNum2)
        ' file_size_data receives the byte length of the converted sample data, which is twice the
        ' u-law sample count.
        file_size_data = file_size_data1
    End Sub
    'WAV
    Sub Wave_Wave_File_henkan(ByVal wave_file1 As String)
        Dim FileNum_w1 As Integer
        Dim file_size_w As Long
        FileNum_w1 = FreeFile()

        FileOpen(FileNum_w1, wave_file1, OpenMode.Binary, OpenAccess.Read) 'ファイルを開く
        Seek(FileNum_w1, 1)
        ' Here file_size_data is the file length minus 58, with no doubling, so a 40058-byte file
        ' gives 40000.
        file_size_w = LOF(FileNum_w1) - 58

        FileClose(FileNum_w1)
        file_size_data = file_size_w

    End Sub

    ''' <summary>
    ''' Returns 0 when every enabled row of テスト発信設定 has a phone number, at least one weekday, and a
    ''' line value other than 0, 4, 5 or 6. At the first row that fails, it returns 1 and stops
    ''' checking.
    ''' </summary>
    Function test_hassin_chk() As Integer

        Dim i, j, k, m As Integer
        Dim tmp_str() As String

        ' Both DataSets are filled from 設定.mdb under the application startup path. Fill adds rows
        ' to existing tables, which is why they are cleared at the end.
        f15.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"   'データベースの指定
        f15.テストAdapter1.Fill(f15.Test_DataSet, "テスト発信設定")

        f4.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"   'データベースの指定
        f4.設定Adapter1.Fill(f4.Kaisen_DataSet, "回線設定")


        m = 0
        ' Exactly 36 rows are read, so the table must hold at least 36 rows. Rows whose テスト発信使用 is
        ' 0 are skipped.
        For i = 0 To 35
            'XV0.01 改造 ----------------------------
            k = CInt(f15.Test_DataSet.Tables("テスト発信設定").Rows(i).Item("テスト発信使用"))
            'XV0.01 ここまで ------------------------
            If k <> 0 Then  '使用しているテストがあるか

                If CStr(f15.Test_DataSet.Tables("テスト発信設定").Rows(i).Item("電話番号")) <> "" Then    '電話番号登録有?

                    ' day_cnt counts the weekday columns that are nonzero, from 0 to 7. Only
                    ' whether it is zero matters below.
                    Dim day_cnt As Integer = 0
                    If (f15.Test_DataSet.Tables("テスト発信設定").Rows(i).Item("日曜日") <> 0) Then day_cnt = day_cnt + 1
                    If (f15.Test_DataSet.Tables("テスト発信設定").Rows(i).Item("月曜日") <> 0) Then day_cnt = day_cnt + 1
                    If (f15.Test_DataSet.Tables("テスト発信設定").Rows(i).Item("火曜日") <> 0) Then day_cnt = day_cnt + 1
                    If (f15.Test_DataSet.Tables("テスト発信設定").Rows(i).Item("水曜日") <> 0) Then day_cnt = day_cnt + 1
                    If (f15.Test_DataSet.Tables("テスト発信設定").Rows(i).Item("木曜日") <> 0) Then day_cnt = day_cnt + 1
                    If (f15.Test_DataSet.Tables("テスト発信設定").Rows(i).Item("金曜日") <> 0) Then day_cnt = day_cnt + 1
                    If (f15.Test_DataSet.Tables("テスト発信設定").Rows(i).Item("土曜日") <> 0) Then day_cnt = day_cnt + 1
                    If day_cnt <> 0 Then  'テスト曜日設定有?

                        ' Rows map onto the three boards twelve at a time. For example, row 27
                        ' reads ボード３ at index 3.
                        If i < 12 Then
                            tmp_str = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード１").Split(","c)
                            j = i
                        ElseIf i < 24 Then
                            tmp_str = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード２").Split(","c)
                            j = i - 12
                        Else
                            tmp_str = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード３").Split(","c)
                            j = i - 12 - 12
                        End If

                        ' An empty Then branch means an acceptable line value does nothing. Values
                        ' 0, 4, 5 and 6 count as a failure, as do a missing phone number and no
                        ' weekday.
                        If (CDbl(tmp_str(j)) <> 0) And (CDbl(tmp_str(j)) <> 4) And (CDbl(tmp_str(j)) <> 5) And (CDbl(tmp_str(j)) <> 6) Then
                        Else
                            m = m + 1
                            Exit For
                        End If
                    Else
                        m = m + 1
                        Exit For
                    End If
                Else
                    m = m + 1
                    Exit For
                End If
            End If
        Next

        ' Clearing both DataSets leaves the next call's Fill starting from empty tables.
        f4.Kaisen_DataSet.Clear()
        f15.Test_DataSet.Clear()

        Return (m)

    End Function

    'XV0.35　ボットの数に間違えあり
    Function mikaisen_settei_chk() As Integer

        ' j ends as the number of selected card positions that have at least one qualifying slot,
        ' from 0 to 9.
        Dim j As Integer

        f4.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"   'データベースの指定
        f4.設定Adapter1.Fill(f4.Kaisen_DataSet, "回線設定")

        Dim tmp(), tmp1(), tmp2() As String

        j = 0
        ' Each board column is split into a comma-separated list. Card position c on a board uses
        ' slots 4c to 4c+3, so a selected third card needs at least 12 entries.
        tmp = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード１").Split(","c)    ' Board1
        tmp1 = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード２").Split(","c) ' Board2
        tmp2 = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード３").Split(","c) ' Board3

        'Chカード１　基本端末
        j = 0
        ' souchi_select_menu(board, card) gates each check. The ElseIf chain adds at most 1 per
        ' card, as soon as any of its four slots is neither 0 nor 6. For example, slots "6,0,3,0"
        ' add 1 because of the 3.
        If (souchi_select_menu(0, 0) <> 0) Then
            If (CDbl(tmp(0)) <> 0) And (CDbl(tmp(0)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp(1)) <> 0) And (CDbl(tmp(1)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp(2)) <> 0) And (CDbl(tmp(2)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp(3)) <> 0) And (CDbl(tmp(3)) <> 6) Then
                j = j + 1
            End If
        End If

        'Chカード2　内線
        If (souchi_select_menu(0, 1) <> 0) Then
            If (CDbl(tmp(4)) <> 0) And (CDbl(tmp(4)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp(5)) <> 0) And (CDbl(tmp(5)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp(6)) <> 0) And (CDbl(tmp(6)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp(7)) <> 0) And (CDbl(tmp(7)) <> 6) Then
                j = j + 1
            End If
        End If
        'Chカード3　外線
        If (souchi_select_menu(0, 2) <> 0) Then
            If (CDbl(tmp(8)) <> 0) And (CDbl(tmp(8)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp(9)) <> 0) And (CDbl(tmp(9)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp(10)) <> 0) And (CDbl(tmp(10)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp(11)) <> 0) And (CDbl(tmp(11)) <> 6) Then
                j = j + 1
            End If
        End If

        ' Indices (1, x) repeat the same three card checks against the ボード２ list.
        If (souchi_select_menu(1, 0) <> 0) Then
            If (CDbl(tmp1(0)) <> 0) And (CDbl(tmp1(0)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp1(1)) <> 0) And (CDbl(tmp1(1)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp1(2)) <> 0) And (CDbl(tmp1(2)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp1(3)) <> 0) And (CDbl(tmp1(3)) <> 6) Then
                j = j + 1
            End If
        End If

        'Chカード2　内線
        If (souchi_select_menu(1, 1) <> 0) Then
            If (CDbl(tmp1(4)) <> 0) And (CDbl(tmp1(4)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp1(5)) <> 0) And (CDbl(tmp1(5)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp1(6)) <> 0) And (CDbl(tmp1(6)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp1(7)) <> 0) And (CDbl(tmp1(7)) <> 6) Then
                j = j + 1
            End If
        End If
        'Chカード3　外線
        If (souchi_select_menu(1, 2) <> 0) Then
            If (CDbl(tmp1(8)) <> 0) And (CDbl(tmp1(8)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp1(9)) <> 0) And (CDbl(tmp1(9)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp1(10)) <> 0) And (CDbl(tmp1(10)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp1(11)) <> 0) And (CDbl(tmp1(11)) <> 6) Then
                j = j + 1
            End If
        End If
        'Chカード１　基本端末
        If (souchi_select_menu(2, 0) <> 0) Then
            ' Indices (2, x) repeat them against the ボード３ list. CDbl throws if a checked slot is
            ' not numeric.
            If (CDbl(tmp2(0)) <> 0) And (CDbl(tmp2(0)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp2(1)) <> 0) And (CDbl(tmp2(1)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp2(2)) <> 0) And (CDbl(tmp2(2)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp2(3)) <> 0) And (CDbl(tmp2(3)) <> 6) Then
                j = j + 1
            End If
        End If

        'Chカード2　内線
        If (souchi_select_menu(2, 1) <> 0) Then
            If (CDbl(tmp2(4)) <> 0) And (CDbl(tmp2(4)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp2(5)) <> 0) And (CDbl(tmp2(5)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp2(6)) <> 0) And (CDbl(tmp2(6)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp2(7)) <> 0) And (CDbl(tmp2(7)) <> 6) Then
                j = j + 1
            End If
        End If
        'Chカード3　外線
        If (souchi_select_menu(2, 2) <> 0) Then
            If (CDbl(tmp2(8)) <> 0) And (CDbl(tmp2(8)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp2(9)) <> 0) And (CDbl(tmp2(9)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp2(10)) <> 0) And (CDbl(tmp2(10)) <> 6) Then
                j = j + 1
            ElseIf (CDbl(tmp2(11)) <> 0) And (CDbl(tmp2(11)) <> 6) Then
                j = j + 1
            End If
        End If

        ' Only Kaisen_DataSet is cleared because this function fills nothing else.
        f4.Kaisen_DataSet.Clear()

        Return (j)

    End Function

End Class
