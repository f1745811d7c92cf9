Imports WindowsApplication1

''' <summary>
''' The file jobs of ファイル管理: Excel export and import of the contacts (Form54, Form82 as Form5 and Form16 start
''' them), the message audio conversion (Form5's G.711 μ-law converters) and the settings file (form26's save and
''' open, an LZH archive).
''' </summary>
<Collection("Program")>
Public Class FileTests

    Private ReadOnly program As ProgramFixture

    Public Sub New(program As ProgramFixture)
        Me.program = program
    End Sub

    Private Shared ReadOnly Startup As String = Application.StartupPath

    ''' <summary>Adds two contacts through the program's own adapter, as the contact screens store them.</summary>
    Private Shared Sub AddContacts()
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Startup & "\個人情報.mdb"
        f2.個人情報DataSet.Clear()
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
        Dim t = f2.個人情報DataSet.Tables("個人情報")
        For Each v In {New Object() {1, "0001", "山田太郎", "総務", 2S, "1234", "0312345678", 1S},
                       New Object() {2, "0002", "鈴木花子", "経理", 3S, "5678", "0398765432", 1S}}
            t.Rows.Add(v.Concat({"", 0S, "", 0S, 1S, 0S, 0S, "a@b.jp", "", 0S, "", 0S, 0S, 0S, 0S, "東京", "メモ", Nothing}).ToArray())
        Next
        f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
        f2.個人情報DataSet.Clear()
    End Sub

    ''' <summary>The names of the contacts in 個人情報.mdb, in table order, read through the program's adapter.</summary>
    Private Shared Function ContactNames() As String()
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Startup & "\個人情報.mdb"
        f2.個人情報DataSet.Clear()
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
        Dim names = f2.個人情報DataSet.Tables("個人情報").Select("オフセット値 <> 0").Select(Function(r) $"{r("名前")}|{r("電話番号１")}|{r("ＩＤ（認証番号）")}|{r("呼出ランク")}").ToArray()
        f2.個人情報DataSet.Clear()
        Return names
    End Function

    Private Shared Sub DeleteContacts()
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Startup & "\個人情報.mdb"
        f2.個人情報DataSet.Clear()
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
        For Each r As DataRow In f2.個人情報DataSet.Tables("個人情報").Rows
            r.Delete()
        Next
        f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
        f2.個人情報DataSet.Clear()
    End Sub

    ''' <summary>Selects one item and the format (1 CSV, 2 Excel, 3 device) as the export and import screens do.</summary>
    Private Shared Sub SelectItem(item As Integer, form As Byte)
        Array.Clear(file_select, 0, file_select.Length)
        Array.Clear(file_form, 0, file_form.Length)
        Array.Clear(file_error, 0, file_error.Length)
        file_cancel = 0
        file_select(item) = 1
        file_form(item) = form
    End Sub

    <Fact>
    Public Sub ExcelExportOfContactsImportsBackIntoTheDatabase()
        kojin_file_xls = "kojin_.xlsx" : group_file_xls = "group_.xlsx" : ko_grp_file_xls = "kogrp_.xlsx"
        onetouch_file_xls = "touch_.xlsx" : timer_file_xls = "timer_.xlsx" : jouhou_file_xls = "jouho_.xlsx"
        Try
            AddContacts()
            Dim expected = ContactNames()
            Assert.Equal(2, expected.Length)

            ' Form5's Excel button: a fresh xls folder, then Form54 builds the workbooks.
            Dim xls = IO.Path.Combine(Startup, "Ars800V1/file/xls")
            If IO.Directory.Exists(xls) Then IO.Directory.Delete(xls, True)
            IO.Directory.CreateDirectory(xls)
            SelectItem(1, 2)
            excel_error = 0
            Using f54 As New Form54
                f54.ShowDialog()
            End Using
            Assert.Equal(0, file_error(1))
            Dim sheet = IO.File.ReadAllText(IO.Path.Combine(xls, "kojin_.xlsx"))
            Assert.Contains("0001" & vbTab & "山田太郎" & vbTab & "1234" & vbTab & "2" & vbTab & "総務" & vbTab & "0312345678", sheet)
            Assert.Contains("鈴木花子", sheet)

            ' Form16's Excel button, after the file is in the xls folder: Form82 reads it into the databases.
            DeleteContacts()
            Assert.Empty(ContactNames())
            SelectItem(1, 2)
            Using f82 As New Form82
                f82.ShowDialog()
            End Using
            Assert.Equal(0, file_error(1))
            Assert.Equal(expected, ContactNames())
        Finally
            Array.Clear(file_select, 0, file_select.Length)
            Array.Clear(file_form, 0, file_form.Length)
            f18.tsuuchisaki_data_initial()
        End Try
    End Sub

    <Fact>
    Public Sub ExcelExportOfContactsSkipsARemovedContactBeforeThem()
        kojin_file_xls = "kojin_.xlsx" : group_file_xls = "group_.xlsx" : ko_grp_file_xls = "kogrp_.xlsx"
        onetouch_file_xls = "touch_.xlsx" : timer_file_xls = "timer_.xlsx" : jouhou_file_xls = "jouho_.xlsx"
        Try
            ' A contact with オフセット値 0 ahead of the two stored ones, as a removed contact is kept.
            f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Startup & "\個人情報.mdb"
            f2.個人情報DataSet.Clear()
            f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
            f2.個人情報DataSet.Tables("個人情報").Rows.Add(New Object() {0, "0009", "削除済", "総務", 2S, "9999", "0311112222", 1S,
                "", 0S, "", 0S, 1S, 0S, 0S, "", "", 0S, "", 0S, 0S, 0S, 0S, "", "", Nothing})
            f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
            f2.個人情報DataSet.Clear()
            AddContacts()

            Dim xls = IO.Path.Combine(Startup, "Ars800V1/file/xls")
            IO.Directory.CreateDirectory(xls)
            SelectItem(1, 2)
            Using f54 As New Form54
                f54.ShowDialog()
            End Using
            Dim sheet = IO.File.ReadAllText(IO.Path.Combine(xls, "kojin_.xlsx"))
            Assert.Contains("山田太郎", sheet)
            Assert.Contains("鈴木花子", sheet)
            Assert.DoesNotContain("削除済", sheet)
        Finally
            Array.Clear(file_select, 0, file_select.Length)
            Array.Clear(file_form, 0, file_form.Length)
            DeleteContacts()
        End Try
    End Sub

    <Fact>
    Public Sub CsvSettingsBackupWritesTwelveTestCallsOnEachOfItsThreeLines()
        Try
            IO.Directory.CreateDirectory(IO.Path.Combine(Startup, "Ars800V1/file/csv"))
            SelectItem(0, 1)
            Using f54 As New Form54
                f54.ShowDialog()
            End Using
            ' Lines 10 to 12 hold the 36 test call rows, 12 rows of 11 fields each.
            Dim lines = IO.File.ReadAllLines(IO.Path.Combine(Startup, "Ars800V1/file/csv/shoki_.txt"), Text.Encoding.Default)
            Assert.Equal({132, 132, 132}, lines.Skip(9).Take(3).Select(Function(l) l.Split(","c).Length).ToArray())
        Finally
            Array.Clear(file_select, 0, file_select.Length)
            Array.Clear(file_form, 0, file_form.Length)
        End Try
    End Sub

    <Fact>
    Public Sub DeviceFormatImportKeepsTimerRowsAfterAMalformedLine()
        Dim saved = version_sel
        Dim timerDb = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Startup & "\タイマー.mdb"
        Try
            version_sel = 0
            IO.Directory.CreateDirectory(IO.Path.Combine(Startup, "Ars800V1/file/ars"))
            f41.OleDbConnection1.ConnectionString = timerDb
            f41.タイマー内容DataSet.Clear()
            f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")
            For Each r As DataRow In f41.タイマー内容DataSet.Tables("タイマー内容").Rows
                r("タイマー名") = "T" & r("タイマー番号")
            Next
            f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")
            f41.タイマー内容DataSet.Clear()
            ' Form5's device-format export, then timer 2's line spoilt before Form16's import reads it back.
            SelectItem(1, 3)
            Using f54 As New Form54
                f54.ShowDialog()
            End Using
            Dim path = IO.Path.Combine(Startup, "Ars800V1/file/ars/timer_a.txt")
            Dim lines = IO.File.ReadAllLines(path, Text.Encoding.Default)
            Assert.StartsWith("2,T2,", lines(2))
            lines(2) = "2"
            IO.File.WriteAllLines(path, lines, Text.Encoding.Default)
            SelectItem(1, 3)
            Using f82 As New Form82
                f82.ShowDialog()
            End Using
            f41.OleDbConnection1.ConnectionString = timerDb
            f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")
            Dim names = f41.タイマー内容DataSet.Tables("タイマー内容").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("タイマー名"))).ToArray()
            f41.タイマー内容DataSet.Clear()
            Assert.Equal({"T1", "T3", "T4", "T5", "T6", "T7", "T8", "T9", "T10"}, names.Where(Function(x, i) i <> 1).ToArray())
        Finally
            version_sel = saved
            Array.Clear(file_select, 0, file_select.Length)
            Array.Clear(file_form, 0, file_form.Length)
            Array.Clear(file_error, 0, file_error.Length)
            f18.tsuuchisaki_data_initial()
        End Try
    End Sub

    <Fact>
    Public Sub DeviceFormatHistoryImportCopiesEveryLogFile()
        Dim saved = version_sel
        Dim source = IO.Path.Combine(Startup, "Ars800V1/rireki/rireki_a")
        Dim target = IO.Path.Combine(Startup, "Ars800V1/rireki")
        Try
            version_sel = 1
            IO.Directory.CreateDirectory(source)
            For Each logName In {"arslog.txt", "heiko.txt", "maillog.txt"}
                IO.File.WriteAllText(IO.Path.Combine(source, logName), logName)
                IO.File.Delete(IO.Path.Combine(target, logName))
            Next
            SelectItem(5, 3)
            Using f82 As New Form82
                f82.ShowDialog()
            End Using
            Assert.Equal(0, file_error(5))
            For Each logName In {"arslog.txt", "heiko.txt", "maillog.txt"}
                Assert.True(IO.File.Exists(IO.Path.Combine(target, logName)), logName)
            Next
        Finally
            version_sel = saved
            Array.Clear(file_select, 0, file_select.Length)
            Array.Clear(file_form, 0, file_form.Length)
            IO.Directory.Delete(source, True)
            For Each logName In {"arslog.txt", "heiko.txt", "maillog.txt"} : IO.File.Delete(IO.Path.Combine(target, logName)) : Next
        End Try
    End Sub

    <Fact>
    Public Sub MessageAudioConvertsToMuLawAndBackWithTheG711Values()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "filetests_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Try
            ' A recording as the PC keeps it: the 58-byte header (fmt of 18 bytes, fact), then 16-bit samples.
            Dim samples As Short() = {0, 1000, -1000, 32767, -32768, 100, -100, 5000}
            Dim data = samples.SelectMany(Function(s) BitConverter.GetBytes(s)).ToArray()
            Dim header As New List(Of Byte)
            header.AddRange(Text.Encoding.ASCII.GetBytes("RIFF")) : header.AddRange(BitConverter.GetBytes(data.Length + 50))
            header.AddRange(Text.Encoding.ASCII.GetBytes("WAVEfmt ")) : header.AddRange(BitConverter.GetBytes(18))
            For Each v As Short In {1S, 1S} : header.AddRange(BitConverter.GetBytes(v)) : Next
            header.AddRange(BitConverter.GetBytes(8000)) : header.AddRange(BitConverter.GetBytes(16000))
            For Each v As Short In {2S, 16S, 0S} : header.AddRange(BitConverter.GetBytes(v)) : Next
            header.AddRange(Text.Encoding.ASCII.GetBytes("fact")) : header.AddRange(BitConverter.GetBytes(4)) : header.AddRange(BitConverter.GetBytes(data.Length))
            header.AddRange(Text.Encoding.ASCII.GetBytes("data")) : header.AddRange(BitConverter.GetBytes(data.Length))
            Dim wav = IO.Path.Combine(dir, "honnin1.wav"), ulaw = IO.Path.Combine(dir, "ongen001.wav"), back = IO.Path.Combine(dir, "back.wav")
            IO.File.WriteAllBytes(wav, header.Concat(data).ToArray())

            f43.Wave_uLow_File_henkan(wav, ulaw)
            Dim u = IO.File.ReadAllBytes(ulaw)
            Assert.Equal(7S, BitConverter.ToInt16(u, 20))
            Assert.Equal(New Byte() {&HFF, &HCE, &H4E, &H80, &H0, &HF2, &H72, &HAB}, u.Skip(58).ToArray())
            Assert.Equal(8L, file_size_data)

            f43.uLow_Wave_File_henkan(ulaw, back)
            Dim b = IO.File.ReadAllBytes(back)
            Assert.Equal(1S, BitConverter.ToInt16(b, 20))
            Assert.Equal(b.Length - 8, BitConverter.ToInt32(b, 4))
            Dim decoded = Enumerable.Range(0, (b.Length - 58) \ 2).Select(Function(i) BitConverter.ToInt16(b, 58 + i * 2)).ToArray()
            Assert.Equal(New Short() {0, 988, -988, 32124, -32124, 104, -104, 5116}, decoded)
        Finally
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub SavedSettingsFileIsAnLzhThatOpeningRestores()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "filetests_" & Guid.NewGuid().ToString("N"))
        Dim work = IO.Path.Combine(Startup, "work")
        Dim lzh = IO.Path.Combine(dir, "ars_apfile.lzh")
        IO.Directory.CreateDirectory(dir)
        Try
            AddContacts()
            Dim expected = ContactNames()

            ' save_file: the version file and Form106's copy of the data into work, then the archive.
            IO.Directory.CreateDirectory(work)
            IO.File.Copy(IO.Path.Combine(Startup, "Ars800V1/app_version_file.txt"), IO.Path.Combine(work, "app_version_file.txt"), True)
            folder_name = IO.Path.Combine(Startup, "Ars800V1")
            app_koumoku_sel_rq(1) = 0
            Using f106 As New Form106
                f106.ShowDialog()
            End Using
            Assert.Equal(1, f18.file_compress(lzh, work))
            For Each f In IO.Directory.GetFiles(work) : IO.File.Delete(f) : Next

            ' lha prints each stored name byte as a Latin-1 character; the names are in Shift-JIS, as Unlha32 keeps them.
            Dim lha As New Process With {.StartInfo = New ProcessStartInfo("lha", "l """ & lzh & """") With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}}
            lha.Start()
            Dim listing = Text.Encoding.GetEncoding(932).GetString(Text.Encoding.GetEncoding(28591).GetBytes(lha.StandardOutput.ReadToEnd()))
            lha.WaitForExit()
            Assert.Contains("個人情報.mdb", listing)
            Assert.Contains("app_version_file.txt", listing)

            ' open_file: the archive into work, then Form107 puts its databases and folders in place.
            DeleteContacts()
            Assert.Equal(1, f18.file_Decompress(lzh, work))
            folder_name = work
            app_koumoku_sel_rq(1) = 0
            Using f107 As New Form107
                f107.ShowDialog()
            End Using
            Assert.Equal(expected, ContactNames())
            Assert.True(IO.File.Exists(IO.Path.Combine(Startup, "Ars800V1/app_version_file.txt")))
        Finally
            For Each f In IO.Directory.GetFiles(work) : IO.File.Delete(f) : Next
            IO.Directory.Delete(dir, True)
            DeleteContacts()
        End Try
    End Sub

    ''' <summary>
    ''' Runs save while 登録内容を保存しますか？ is answered Yes and other message boxes No; the first folder dialog
    ''' (opened on app_filepass_form, here dir) is accepted and any later one cancelled.
    ''' </summary>
    Private Shared Sub SaveInto(dir As String, save As Action)
        Dim folders = 0
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not f.Visible Then Continue For
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       f.DialogResult = If(f.Text = "確認", DialogResult.Yes, DialogResult.No)
                                   ElseIf f.AcceptButton IsNot Nothing AndAlso f.Controls.OfType(Of TreeView).Any() Then
                                       folders += 1
                                       CType(If(folders = 1, f.AcceptButton, f.CancelButton), Button).PerformClick()
                                   End If
                               Next
                           End Sub
        settei_henkou = 1
        app_filepass_form = dir
        t.Start()
        Try
            save()
        Finally
            t.Dispose()
            settei_henkou = 0
        End Try
    End Sub

    <Fact>
    Public Sub ExitSaveRecordsTheChosenFolderAndItsTime()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "exitsave_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Try
            ' 終了 → save into dir, then アプリケーションを終了しますか？ No.
            SaveInto(dir, AddressOf form1_dsp.app_end_shori)
            Assert.True(IO.File.Exists(IO.Path.Combine(dir, "ars_apfile.lzh")))
            Dim name = IO.Path.GetFileName(dir)
            Assert.Equal(name, app_filename_form)
            Assert.Equal($"{name},{IO.Directory.GetLastWriteTime(dir)},{dir},3.1.00",
                         IO.File.ReadAllLines(IO.Path.Combine(Startup, "Ars800V1/app_version_file.txt"))(0).TrimStart(ChrW(&HFEFF)))
        Finally
            f18.kousin_file_clear()
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub SaveBeforeOpenKeepsTheVersionRecordInsideTheArchive()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "opensave_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim work = IO.Path.Combine(Startup, "work")
        Try
            ' 開く with unsaved changes: save into dir, then the 『開く』 dialog is cancelled.
            SaveInto(dir, AddressOf f18.open_file)
            Assert.Equal({"ars_apfile.lzh"}, IO.Directory.GetFileSystemEntries(dir).Select(AddressOf IO.Path.GetFileName))
            Assert.Equal(1, f18.file_Decompress(IO.Path.Combine(dir, "ars_apfile.lzh"), work))
            Assert.EndsWith(",3.1.00", IO.File.ReadAllText(IO.Path.Combine(work, "app_version_file.txt")).TrimEnd())
        Finally
            For Each f In IO.Directory.GetFiles(work) : IO.File.Delete(f) : Next
            f18.kousin_file_clear()
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub MessageImportPassesOverAShortWaveName()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "msgimport_" & Guid.NewGuid().ToString("N"))
        Dim honnin = IO.Path.Combine(Startup, "Ars800V1/message/uLow/honnin")
        IO.Directory.CreateDirectory(dir)
        Try
            ' Form16's CSV import of the 本人確認 messages 1 and 2; the source folder also holds a.wav.
            For Each f In {"a.wav", "honnin1.wav", "hon_name.txt"} : IO.File.WriteAllText(IO.Path.Combine(dir, f), "") : Next
            file_msg_menu(0) = 1 : file_msg_koumoku(0, 0) = 1 : file_msg_koumoku(0, 1) = 1 : file_form(2) = 1
            Using f16 As New Form16
                f16.message_fileselect(dir)
            End Using
            Assert.True(IO.File.Exists(IO.Path.Combine(honnin, "honnin1.wav")))
        Finally
            Array.Clear(file_msg_menu, 0, file_msg_menu.Length)
            Array.Clear(file_msg_koumoku, 0, file_msg_koumoku.Length)
            Array.Clear(file_form, 0, file_form.Length)
            f43.message_folder_clr()
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

End Class
