' Imports data files from a given folder into the application's local storage. lan_pok_mail_inp
' loads pager and mail records from two comma-separated text files into two databases through data
' adapters. lan_message_inp sorts numbered WAV files into category folders, converts each one
' through f43, and rewrites the per-category duration and name lists. lan_kekka_inp copies result
' text files whose header matches their name prefix into the kekka folder. The three methods are
' independent; each takes the source folder path, and all of them build destination paths from
' _Application_StartupPath.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Text
Imports AxWAVEINTERFACELib
Imports JpnKanaConvHelper

Partial Public Class Form68
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads pbell_a.txt and then mails_a.txt from folder_name. Each file's first line is a header
    ''' that must match a fixed marker in the first field and a tag in the second field. Each later
    ''' line overwrites one existing database row. Each reader sits in its own Try/Finally, so a
    ''' failure on the first file leaves the mail file unread.
    ''' </summary>
    Public Sub lan_pok_mail_inp(ByVal folder_name As String)
        Dim fp1, fp2 As StreamReader
        Dim a_line As String
        Dim texts() As String

        ' If this file is empty, ReadLine returns Nothing, the Split below throws, and the Finally
        ' still closes the reader.
        fp1 = New StreamReader(folder_name & "\pbell_a.txt", System.Text.Encoding.Default)
        Try
        a_line = fp1.ReadLine
        texts = a_line.Split(",")
        ' Both header fields are compared exactly, trailing spaces included. If the header
        ' differs, the whole file is skipped and file_select(3) is left as it was.
        If (texts(0) = "ARS-800 ") And (texts(1) = "DATA_POKBELL") Then                 'Update 2005/08/10
            a_line = fp1.ReadLine
            f18.pokebell_initial_set()
            f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
            ' Fill loads the existing rows. The loop below only assigns into rows that Fill
            ' already loaded and never adds new ones.
            f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")
            Do Until a_line Is Nothing
                texts = a_line.Split(",")
                ' Only lines with exactly five comma-separated fields are applied, and all other
                ' lines are ignored. A value containing a comma therefore shifts the field count
                ' and causes that line to be skipped.
                If texts.Length = 5 Then
                    ' Val(texts(0)) - 1 turns the 1-based record number into a row index, so a
                    ' first field of "3" updates row 2. A number of 0, a non-numeric value, or a
                    ' number past the loaded row count raises an exception. The fourth field
                    ' (texts(3)) is never read.
                    f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(texts(0)) - 1).Item("ポケベル名") = texts(1) & ""
                    f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(texts(0)) - 1).Item("ポケベル内容") = texts(2) & ""
                    ' The pause column is always reset to 0. The sending time comes from the fifth
                    ' field through Val, so a non-numeric value stores 0.
                    f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(texts(0)) - 1).Item("ポーズ時間") = 0
                    f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(texts(0)) - 1).Item("添付　発信時刻") = Val(texts(4))
                ElseIf texts.Length = 2 Then
                End If
                a_line = fp1.ReadLine
            Loop
            ' Update writes the modified rows back to the database. Clear then empties the dataset
            ' so that a later Fill of the same table does not stack rows on top of old ones.
            f16.ポケベル内容Adapter1.Update(f16.ポケベル内容_DataSet, "ポケベル")
            f16.ポケベル内容_DataSet.Clear()
            '20161004
            f16.OleDbConnection1.Close()
            ' This flag is cleared only after a matching header has been imported, and the mail
            ' section below does the same with file_select(4).
            file_select(3) = 0
            'Update end
        End If
        Finally
            fp1.Close()
        End Try

        ' The mail file is handled the same way as the pager file. Its header tag carries two
        ' trailing spaces that must be present exactly.
        fp2 = New StreamReader(folder_name & "\mails_a.txt", System.Text.Encoding.Default)
        Try
        a_line = fp2.ReadLine
        texts = a_line.Split(",")                                                   'Update  2005/08/12
        If (texts(0) = "ARS-800 ") And (texts(1) = "DATA_MAILS  ") Then                 'Update 2005/08/10
            a_line = fp2.ReadLine
            f18.mails_initial_set()
            f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
            f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")
            Do Until a_line Is Nothing
                texts = a_line.Split(",")
                ' Mail lines must have exactly seven fields. Because fields are split on every
                ' comma, a subject or body that contains a comma changes the count and the line is
                ' skipped.
                If texts.Length = 7 Then
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("メール名") = texts(1) & ""
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("ＳＵＢＪＥＣＴ") = texts(2) & ""
                    Dim a_length As Integer
                    ' Len counts characters, not bytes. The body is split across three columns in
                    ' 255-character pieces.
                    a_length = Len(texts(3))
                    ' For a body of 255 characters or fewer, the whole text goes in the first
                    ' column and the other two columns are emptied. This ensures leftovers from an
                    ' earlier longer body do not remain.
                    If a_length <= 255 Then
                        Dim str3 As String
                        str3 = texts(3)
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("メール内容") = str3 & ""
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("メール内容２") = ""
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("メール内容３") = ""
                    ElseIf a_length <= 510 Then
                        Dim str3, str4, str5 As String
                        str3 = Microsoft.VisualBasic.Left(texts(3), 255)
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("メール内容") = str3 & ""
                        ' For a 300-character body, the first column gets characters 1 to 255 and
                        ' this Mid takes the remaining 45 characters, starting at position 256.
                        str4 = Mid(texts(3), 256, a_length - 255)
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("メール内容２") = str4 & ""
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("メール内容３") = ""
                    Else
                        Dim str3, str4, str5 As String
                        str3 = Microsoft.VisualBasic.Left(texts(3), 255)
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("メール内容") = str3 & ""
                        ' For a 600-character body, the second column gets characters 256 to 510.
                        ' The third column then receives everything from character 511 onward,
                        ' which is 90 characters here.
                        str4 = Mid(texts(3), 256, 255)
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("メール内容２") = str4 & ""
                        str5 = Mid(texts(3), 511, a_length - 510)
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("メール内容３") = str5 & ""
                    End If
                    ' The sending time comes from the fifth field. The address and URL attachment
                    ' columns are always set to 0, and the sixth and seventh fields are never
                    ' read.
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("添付　発信時刻") = Val(texts(4))
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("添付　メールアドレス") = 0
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(texts(0)) - 1).Item("添付　ＵＲＬ") = 0
                ElseIf texts.Length <> 7 Then

                End If
                a_line = fp2.ReadLine
            Loop
            f17.メール内容Adapter1.Update(f17.メール内容_DataSet, "メール")
            f17.メール内容_DataSet.Clear()
            '20161004
            f17.OleDbConnection1.Close()
            file_select(4) = 0
            'Update end
        End If
        Finally
            fp2.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Runs in three stages. First, it copies numbered WAV files from folder_name into per-category
    ''' uLow folders under new names. Second, it converts each staged file into the matching message
    ''' folder, deletes the staged copy, and records the file's duration in that category's time
    ''' list. Third, it applies names from ongen_a.txt to the category name lists.
    ''' </summary>
    Public Sub lan_message_inp(ByVal folder_name As String)
        Dim i, length0 As Integer
        Dim length1 As Integer
        Dim filename0 As String
        Dim file_name0, file_name1 As String
        Dim wave_file_path1 As String
        Dim wave_file_path2 As String
        Dim wave_file_path3 As String
        Dim wave_file_path4 As String
        Dim wave_file_path5 As String
        Dim file_name2, file_name3, file_name4, file_name5 As String
        Dim ary2_hon() As String
        Dim ary2_jou As String() = Nothing
        Dim ary2_tst As String() = Nothing
        Dim ary2_kai As String() = Nothing
        Dim ary2_gad As String() = Nothing
        Dim sec As Integer
        Dim wl As Integer
        Dim wr As Integer
        Dim str_message As String
        Dim FileType As String
        Dim msg_cnt As Integer
        Dim msg_cnt1 As Integer
        Dim msg_cnt2 As Integer
        Dim msg_cnt3 As Integer
        Dim msg_cnt4 As Integer
        Dim msg_cnt5 As Integer
        Dim msg_cnt6 As Integer

        ' f43.message_folder_clr runs before any copying begins. The copies below call File.Copy
        ' without overwrite, so any target name that already exists makes File.Copy throw.
        f43.message_folder_clr()
        msg_cnt = 1         '20170404
        msg_cnt1 = 0        '20170404
        msg_cnt2 = 0        '20170404
        msg_cnt3 = 0        '20170404
        msg_cnt4 = 0        '20170404
        msg_cnt5 = 0        '20170404
        msg_cnt6 = 0        '20170404

        '本人@@@@@@@@@@@@@@
        wave_file_path1 = _Application_StartupPath & "\Ars800V1\message\uLow\honnin"
        ' All five copy passes list the same folder and differ only in the number range and the
        ' target name. The number is taken from characters 6 to 8 of the bare file name, so a name
        ' whose sixth to eighth characters are "012" yields 12.
        Dim list1() As String = Directory.GetFiles(folder_name, "*.wav")
        For Each file_name0 In list1
            length0 = Len(file_name0)
            ' Subtracting the folder length plus one for the separator leaves only the file name,
            ' because GetFiles returns paths that start with folder_name.
            length1 = length0 - (folder_name.Length) - 1
            filename0 = Microsoft.VisualBasic.Right(file_name0, length1)
            str_message = Mid(filename0, 6, 3)
            ' Numbers 1 to 5 go to honnin. Val returns 0 for non-digit text, so such files fail
            ' every range and are never copied.
            If (Val(str_message) >= 1) And (Val(str_message) < 6) Then
                ' The "- 1 + 1" cancels out, so number 3 becomes honnin3.wav.
                file_name1 = "honnin" & CStr(Val(str_message) - 1 + 1) & ".wav" '20170404
                File.Copy(folder_name & "\" & filename0, wave_file_path1 & "\" & file_name1) '20170404
            End If
        Next
        '情報@@@@@@@@@@@@@@
        wave_file_path2 = _Application_StartupPath & "\Ars800V1\message\uLow\jouhou"
        Dim list2() As String = Directory.GetFiles(folder_name, "*.wav")
        For Each file_name0 In list2
            length0 = Len(file_name0)
            length1 = length0 - (folder_name.Length) - 1
            filename0 = Microsoft.VisualBasic.Right(file_name0, length1)
            str_message = Mid(filename0, 6, 3)
            ' Numbers 6 to 75 go to jouhou and are renumbered from 1, so 12 becomes jouhou7.wav.
            If (Val(str_message) >= 6) And (Val(str_message) < 76) Then
                file_name1 = "jouhou" & CStr(Val(str_message) - 6 + 1) & ".wav" '20170404
                File.Copy(folder_name & "\" & filename0, wave_file_path2 & "\" & file_name1)
            End If
        Next
        '応答@@@@@@@@@@@@@@
        wave_file_path3 = _Application_StartupPath & "\Ars800V1\message\uLow\kaitou"
        Dim list3() As String = Directory.GetFiles(folder_name, "*.wav")
        For Each file_name0 In list3
            length0 = Len(file_name0)
            length1 = length0 - (folder_name.Length) - 1
            filename0 = Microsoft.VisualBasic.Right(file_name0, length1)
            str_message = Mid(filename0, 6, 3)
            ' Numbers 78 to 83 go to kaitou, so 80 becomes kaitou3.wav. Number 76 matches none of
            ' the five ranges and is never copied.
            If (Val(str_message) >= 78) And (Val(str_message) < 84) Then
                file_name1 = "kaitou" & CStr(Val(str_message) - 78 + 1) & ".wav" '20170404
                File.Copy(folder_name & "\" & filename0, wave_file_path3 & "\" & file_name1)
            End If
        Next
        '案内@@@@@@@@@@@@@@
        wave_file_path4 = _Application_StartupPath & "\Ars800V1\message\uLow\gaidance"
        Dim list4() As String = Directory.GetFiles(folder_name, "*.wav")
        For Each file_name0 In list4
            length0 = Len(file_name0)
            length1 = length0 - (folder_name.Length) - 1
            filename0 = Microsoft.VisualBasic.Right(file_name0, length1)
            str_message = Mid(filename0, 6, 3)
            ' Numbers 84 to 93 go to gaidance under the gaidns prefix, so 84 becomes gaidns1.wav
            ' and 93 becomes gaidns10.wav.
            If (Val(str_message) >= 84) And (Val(str_message) < 94) Then '20170404
                file_name1 = "gaidns" & CStr(Val(str_message) - 84 + 1) & ".wav" '20170404
                File.Copy(folder_name & "\" & filename0, wave_file_path4 & "\" & file_name1)
            End If
        Next
        '試験@@@@@@@@@@@@@@
        wave_file_path5 = _Application_StartupPath & "\Ars800V1\message\uLow\test"
        Dim list5() As String = Directory.GetFiles(folder_name, "*.wav")
        For Each file_name0 In list5
            length0 = Len(file_name0)
            length1 = length0 - (folder_name.Length) - 1
            filename0 = Microsoft.VisualBasic.Right(file_name0, length1)
            str_message = Mid(filename0, 6, 3)
            ' Only number 77 qualifies here, and it always becomes tsthsn1.wav.
            If (Val(str_message) >= 77) And (Val(str_message) < 78) Then
                file_name1 = "tsthsn" & CStr(Val(str_message) - 77 + 1) & ".wav" '20170404
                File.Copy(folder_name & "\" & filename0, wave_file_path5 & "\" & file_name1)
            End If
        Next


        wave_file_path1 = _Application_StartupPath & "\Ars800V1\message\uLow\honnin"
        Dim wave_file_path11 As String = _Application_StartupPath & "\Ars800V1\message\honnin"
        ' This pass processes every WAV file currently in the uLow honnin folder, including any
        ' that were there before this call.
        Dim list11() As String = Directory.GetFiles(wave_file_path1, "*.wav")
        For Each file_name0 In list11
            length0 = Len(file_name0)
            length1 = length0 - (wave_file_path1.Length) - 1
            filename0 = Microsoft.VisualBasic.Right(file_name0, length1)
            FileType = _Application_StartupPath & "\Ars800V1\message\uLow"
            ' The time list is the first line of hon_time.txt, split on commas into one entry per
            ' message. It is re-read for each file so that each file's update builds on the
            ' previous one.
            Dim fp As StreamReader = New StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", System.Text.Encoding.Default)
            Dim aaa As String = fp.ReadLine()
            fp.Close()
            ary2_hon = aaa.Split(",")
            ' From this delete until the rewrite below, hon_time.txt does not exist. If the
            ' conversion throws in between, the next read of this file fails.
            If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt") Then
                System.IO.File.Delete(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt")
            End If
            ' Each file is converted from the uLow folder into the message folder under the same
            ' name. The staged copy is then deleted, which leaves the uLow folder empty once the
            ' loop finishes.
            f43.uLow_Wave_File_henkan(wave_file_path1 & "\" & filename0, wave_file_path11 & "\" & filename0)
            If System.IO.File.Exists(wave_file_path1 & "\" & filename0) Then
                System.IO.File.Delete(wave_file_path1 & "\" & filename0)
            End If
            ' All five name prefixes are six characters long. Subtracting 6 plus 4 for ".wav"
            ' leaves the number, so honnin3.wav yields "3" and jouhou12.wav yields "12".
            length0 = Len(filename0) - 6 - 4
            file_name0 = Mid(filename0, 7, length0)
            ' The seconds value is file_size_data divided by 16000, converted to Integer with
            ' half-to-even rounding. For example, 48000 gives 3, 40000 gives 2 (from 2.5), and
            ' 24000 gives 2 (from 1.5).
            sec = file_size_data / 16000
            ' The message number selects a 1-based entry, so honnin3 writes index 2. The time line
            ' needs at least that many comma-separated entries, or this line throws.
            ary2_hon(Val(file_name0) - 1) = sec
            str_message = Join(ary2_hon, ",")
            ' The whole list is rewritten as a single comma-joined line, and append is False, so
            ' the file holds only that line.
            Dim FP0 As StreamWriter = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", False, System.Text.Encoding.Default)
            FP0.WriteLine(str_message)
            FP0.Close()
        Next

        ' This is the same read, delete, convert, record, and rewrite sequence, applied to kaitou
        ' with kai_time.txt. wave_file_path11 is reassigned for each category because it is the
        ' conversion target.
        wave_file_path11 = _Application_StartupPath & "\Ars800V1\message\kaitou"
        wave_file_path3 = _Application_StartupPath & "\Ars800V1\message\uLow\kaitou"
        Dim list12() As String = Directory.GetFiles(wave_file_path3, "*.wav")
        For Each file_name0 In list12
            length0 = Len(file_name0)
            length1 = length0 - (wave_file_path3.Length) - 1
            filename0 = Microsoft.VisualBasic.Right(file_name0, length1)
            FileType = _Application_StartupPath & "\Ars800V1\message\uLow"
            Dim fp As StreamReader = New StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt", System.Text.Encoding.Default)
            Dim aaa As String = fp.ReadLine()
            fp.Close()
            Dim ary2_kai1() As String = aaa.Split(",")
            If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt") Then
                System.IO.File.Delete(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt")
            End If
            f43.uLow_Wave_File_henkan(wave_file_path3 & "\" & filename0, wave_file_path11 & "\" & filename0)
            If System.IO.File.Exists(wave_file_path3 & "\" & filename0) Then
                System.IO.File.Delete(wave_file_path3 & "\" & filename0)
            End If
            length0 = Len(filename0) - 6 - 4
            file_name0 = Mid(filename0, 7, length0)
            sec = file_size_data / 16000
            ary2_kai1(Val(file_name0) - 1) = sec
            str_message = Join(ary2_kai1, ",")
            Dim FP0 As StreamWriter = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt", False, System.Text.Encoding.Default)
            FP0.WriteLine(str_message)
            FP0.Close()
        Next

        ' This is the same sequence for jouhou with jou_time.txt. A file such as jouhou12.wav
        ' updates index 11.
        wave_file_path11 = _Application_StartupPath & "\Ars800V1\message\jouhou"
        wave_file_path2 = _Application_StartupPath & "\Ars800V1\message\uLow\jouhou"
        Dim list13() As String = Directory.GetFiles(wave_file_path2, "*.wav")
        For Each file_name0 In list13
            length0 = Len(file_name0)
            length1 = length0 - (wave_file_path2.Length) - 1
            filename0 = Microsoft.VisualBasic.Right(file_name0, length1)
            FileType = _Application_StartupPath & "\Ars800V1\message\uLow"
            Dim fp As StreamReader = New StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", System.Text.Encoding.Default)
            Dim aaa As String = fp.ReadLine()
            fp.Close()
            Dim ary2_jou1() As String = aaa.Split(",")
            If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt") Then
                System.IO.File.Delete(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt")
            End If
            f43.uLow_Wave_File_henkan(wave_file_path2 & "\" & filename0, wave_file_path11 & "\" & filename0)
            If System.IO.File.Exists(wave_file_path2 & "\" & filename0) Then
                System.IO.File.Delete(wave_file_path2 & "\" & filename0)
            End If
            length0 = Len(filename0) - 6 - 4
            file_name0 = Mid(filename0, 7, length0)
            sec = file_size_data / 16000
            ary2_jou1(Val(file_name0) - 1) = sec
            str_message = Join(ary2_jou1, ",")
            Dim FP0 As StreamWriter = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", False, System.Text.Encoding.Default)
            FP0.WriteLine(str_message)
            FP0.Close()
        Next

        ' This is the same sequence for gaidance with gad_time.txt. The gaidns prefix is also six
        ' characters long, so the number extraction works unchanged.
        wave_file_path11 = _Application_StartupPath & "\Ars800V1\message\gaidance"
        wave_file_path4 = _Application_StartupPath & "\Ars800V1\message\uLow\gaidance"
        Dim list15() As String = Directory.GetFiles(wave_file_path4, "*.wav")
        For Each file_name0 In list15
            length0 = Len(file_name0)
            length1 = length0 - (wave_file_path4.Length) - 1
            filename0 = Microsoft.VisualBasic.Right(file_name0, length1)
            FileType = _Application_StartupPath & "\Ars800V1\message\uLow"
            Dim fp As StreamReader = New StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt", System.Text.Encoding.Default)
            Dim aaa As String = fp.ReadLine()
            fp.Close()
            Dim ary2_gad1() As String = aaa.Split(",")
            If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt") Then
                System.IO.File.Delete(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt")
            End If
            f43.uLow_Wave_File_henkan(wave_file_path4 & "\" & filename0, wave_file_path11 & "\" & filename0)
            If System.IO.File.Exists(wave_file_path4 & "\" & filename0) Then
                System.IO.File.Delete(wave_file_path4 & "\" & filename0)
            End If
            length0 = Len(filename0) - 6 - 4
            file_name0 = Mid(filename0, 7, length0)
            sec = file_size_data / 16000
            ary2_gad1(Val(file_name0) - 1) = sec
            str_message = Join(ary2_gad1, ",")
            Dim FP0 As StreamWriter = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt", False, System.Text.Encoding.Default)
            FP0.WriteLine(str_message)
            FP0.Close()
        Next
        '試験@@@@@@@@@@@@@@@
        wave_file_path11 = _Application_StartupPath & "\Ars800V1\message\test"
        ' This is the same sequence for test with tst_time.txt. Only tsthsn1.wav can be staged
        ' here, so normally only index 0 changes.
        wave_file_path5 = _Application_StartupPath & "\Ars800V1\message\uLow\test"
        Dim list14() As String = Directory.GetFiles(wave_file_path5, "*.wav")
        For Each file_name0 In list14
            length0 = Len(file_name0)
            length1 = length0 - (wave_file_path5.Length) - 1
            filename0 = Microsoft.VisualBasic.Right(file_name0, length1)
            FileType = _Application_StartupPath & "\Ars800V1\message\uLow"
            Dim fp As StreamReader = New StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt", System.Text.Encoding.Default)
            Dim aaa As String = fp.ReadLine()
            fp.Close()
            Dim ary2_tst1() As String = aaa.Split(",")
            If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt") Then
                System.IO.File.Delete(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt")
            End If
            f43.uLow_Wave_File_henkan(wave_file_path5 & "\" & filename0, wave_file_path11 & "\" & filename0)
            If System.IO.File.Exists(wave_file_path5 & "\" & filename0) Then
                System.IO.File.Delete(wave_file_path5 & "\" & filename0)
            End If
            length0 = Len(filename0) - 6 - 4
            file_name0 = Mid(filename0, 7, length0)
            sec = file_size_data / 16000
            ary2_tst1(Val(file_name0) - 1) = sec
            str_message = Join(ary2_tst1, ",")
            Dim FP0 As StreamWriter = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt", False, System.Text.Encoding.Default)
            FP0.WriteLine(str_message)
            FP0.Close()
        Next

        '20170330
        If System.IO.File.Exists(folder_name & "\ongen_a.txt") Then '20170330
            ' ongen_a.txt is optional. Each of its three-field lines carries a message number and
            ' a name, and the name replaces one entry in the matching category's name file.
            Dim FP5Reader As StreamReader = New StreamReader(folder_name & "\ongen_a.txt", System.Text.Encoding.Default)
            Try
            Dim XXX As String = FP5Reader.ReadLine
            Dim ary As String() = XXX.Split(",")
            Do Until XXX Is Nothing
                ary = XXX.Split(",")
                ' Lines with any other field count are ignored, so a name containing a comma
                ' causes its line to be skipped.
                If ary.Length = 3 Then
                    ' These cascading tests reuse the same number ranges as the copy passes: below
                    ' 6, then below 76, and so on. A number of 0 or less falls into this first
                    ' branch and makes the index negative.
                    If (Val(ary(0)) < 6) Then
                        Dim FP1Reader As StreamReader = New StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", System.Text.Encoding.Default)
                        Dim XXX1 As String = FP1Reader.ReadLine
                        FP1Reader.Close()
                        Dim ary1 As String() = XXX1.Split(",")
                        ' Here the index is the number minus 1, so number 3 replaces entry 2 of
                        ' the first line of hon_name.txt. The file is then rewritten as that
                        ' single line.
                        ary1(Val(ary(0)) - 1) = ary(1)
                        str_message = Join(ary1, ",")
                        Dim FP1 As StreamWriter = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", False, System.Text.Encoding.Default)
                        FP1.WriteLine(str_message)
                        FP1.Close()
                    ElseIf (Val(ary(0)) < 76) Then
                        Dim FP2Reader As StreamReader = New StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", System.Text.Encoding.Default)
                        Dim XXX2 As String = FP2Reader.ReadLine
                        FP2Reader.Close()
                        Dim ary2 As String() = XXX2.Split(",")
                        ' For jouhou, number 12 replaces entry 6, the seventh name, which matches
                        ' the jouhou7.wav produced by the copy pass.
                        ary2(Val(ary(0)) - 6) = ary(1)
                        str_message = Join(ary2, ",")
                        Dim FP2 As StreamWriter = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", False, System.Text.Encoding.Default)
                        FP2.WriteLine(str_message)
                        FP2.Close()
                    Else
                        ' Number 76 has no category, so a line with that number changes nothing.
                        If (Val(ary(0)) < 77) Then
                        ElseIf (Val(ary(0)) < 78) Then
                            ' Number 77 replaces the whole of tst_name.txt with just the name,
                            ' because the test category has a single entry.
                            Dim FP3 As StreamWriter = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", False, System.Text.Encoding.Default)
                            FP3.WriteLine(ary(1))
                            FP3.Close()
                        ElseIf (Val(ary(0)) < 84) Then
                            Dim FP3Reader As StreamReader = New StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", System.Text.Encoding.Default)
                            Dim XXX3 As String = FP3Reader.ReadLine
                            FP3Reader.Close()
                            Dim ary3 As String() = XXX3.Split(",")
                            ' For kaitou, number 80 replaces entry 2. This matches kaitou3.wav.
                            ary3(Val(ary(0)) - 78) = ary(1)
                            str_message = Join(ary3, ",")
                            Dim FP3 As StreamWriter = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", False, System.Text.Encoding.Default)
                            FP3.WriteLine(str_message)
                            FP3.Close()
                        Else
                            Dim FP4Reader As StreamReader = New StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", System.Text.Encoding.Default)
                            Dim XXX4 As String = FP4Reader.ReadLine
                            FP4Reader.Close()
                            Dim ary4 As String() = XXX4.Split(",")
                            ' Every number from 84 upward lands here, and number 90 replaces entry
                            ' 6 of gad_name.txt. A number past the end of that list throws.
                            ary4(Val(ary(0)) - 84) = ary(1)
                            str_message = Join(ary4, ",")
                            Dim FP4 As StreamWriter = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", False, System.Text.Encoding.Default)
                            FP4.WriteLine(str_message)
                            FP4.Close()
                        End If
                    End If
                End If
                XXX = FP5Reader.ReadLine
            Loop
            Finally
                ' The Finally closes the source reader even if a line throws midway. Name files
                ' that were already rewritten keep their changes.
                FP5Reader.Close()
            End Try
        End If
        '20170404
        '20170430
        f26.zanryou_()
        '20170430
    End Sub
    ''' <summary>
    ''' Copies result text files from folder_name into the kekka folder. The ComboBox1 list is used
    ''' both as the displayed list and as the work list. If folder_name does not exist, nothing
    ''' happens, and the kekka folder keeps its old contents.
    ''' </summary>
    Public Sub lan_kekka_inp(ByVal folder_name As String)
        Dim fp As StreamReader
        Dim a_line As String
        Dim texts() As String
        Dim length0, length00 As Integer
        Dim kekka_title, filename0 As String
        Dim File_filter1, file1 As String

        ' Get the names of all the file in a directory and display them to the screen.
        If IO.Directory.Exists(folder_name) Then
            ' The combo box is refilled with bare file names. The loop below then reads those
            ' names back from it by index.
            ComboBox1.Items.Clear()
            For Each filename In IO.Directory.GetFiles(folder_name, "*.txt")
                length0 = Len(filename)
                ' Removing the folder length plus the separator leaves only the file name from the
                ' full path returned by GetFiles.
                length0 = length0 - folder_name.Length - 1
                filename = Microsoft.VisualBasic.Right(filename, length0)
                ComboBox1.Items.Add(filename)
            Next
            ' Every file in the kekka folder is deleted before copying. As a result, it ends up
            ' holding only the files accepted by this import.
            For Each a_line In IO.Directory.GetFiles(_Application_StartupPath & "\Ars800V1\kekka", "*.*")
                System.IO.File.Delete(a_line)
            Next
            length0 = 0
            ' length0 is reused here as the index into the combo box list, reset to 0 after its
            ' use as a length.
            Do Until length0 >= ComboBox1.Items.Count
                kekka_title = ComboBox1.Items(length0)
                ' The first four characters of the file name pick the expected header tag. Names
                ' with any other prefix are listed but never copied.
                filename0 = Microsoft.VisualBasic.Left(kekka_title, 4)
                fp = New StreamReader(folder_name & "\" & kekka_title, System.Text.Encoding.Default)
                ' Only the header line is read, and the reader is closed right away so that the
                ' file can be copied. An empty file returns Nothing here, and the Split below
                ' throws.
                a_line = fp.ReadLine
                fp.Close()
                texts = a_line.Split(",")
                If filename0 = "koke" Then
                    ' The prefix must agree with the header. For example, a file named koke... is
                    ' copied only if its second field is DATA_KOKEKKA, and the padded tags in the
                    ' other branches must match with their spaces.
                    If (texts(0) = "ARS-800 ") And (texts(1) = "DATA_KOKEKKA") Then 'Update 2005/08/22
                        ' The copy overwrites any existing file, although the kekka folder was
                        ' already emptied above.
                        System.IO.File.Copy(folder_name & "\" & kekka_title, _Application_StartupPath & "\Ars800V1\kekka\" & kekka_title, True)
                    End If
                ElseIf filename0 = "syuk" Then
                    If (texts(0) = "ARS-800 ") And (texts(1) = "DATA_SYUKEI ") Then 'Update 2005/08/22
                        System.IO.File.Copy(folder_name & "\" & kekka_title, _Application_StartupPath & "\Ars800V1\kekka\" & kekka_title, True)
                    End If
                ElseIf filename0 = "koji" Then
                    If (texts(0) = "ARS-800 ") And (texts(1) = "DATA_KOJIN  ") Then 'Update 2005/08/22
                        System.IO.File.Copy(folder_name & "\" & kekka_title, _Application_StartupPath & "\Ars800V1\kekka\" & kekka_title, True)
                    End If
                ElseIf filename0 = "inde" Then
                    If (texts(0) = "ARS-800 ") And (texts(1) = "DATA_INDEX  ") Then 'Update 2005/08/22
                        System.IO.File.Copy(folder_name & "\" & kekka_title, _Application_StartupPath & "\Ars800V1\kekka\" & kekka_title, True)
                    End If
                ElseIf filename0 = "test" Then
                    If (texts(0) = "ARS-800 ") And (texts(1) = "TEST_KEKKA  ") Then 'Update 2005/08/22
                        System.IO.File.Copy(folder_name & "\" & kekka_title, _Application_StartupPath & "\Ars800V1\kekka\" & kekka_title, True)
                    End If
                End If
                length00 = length00 + 1
                length0 = length0 + 1
            Loop
        End If

    End Sub
End Class
