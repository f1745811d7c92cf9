Imports System.IO
Imports System.Text
Imports System.Reflection
Imports System.Runtime.InteropServices

Partial Public Class Form82
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs five passes in fixed order over the category folders honnin, kaitou, jouhou, gaidance
    ''' and test. Each pass moves every .wav from the folder under uLow into the category folder. It
    ''' then rewrites that category's two comma lists: lengths in the *_time.txt file and titles in
    ''' the *_name.txt file. A list entry is addressed by the number inside the file name.
    ''' </summary>
    Sub file_xls_message()

        ' thread_id is a shared field that is set, and also passed as the delegate argument,
        ' before each Me.Invoke. Invoke runs thread_form_dlg on the form's UI thread and blocks
        ' this thread until it returns, so ids are handled strictly in the order sent. Id 42 is
        ' sent once here, 23 goes out before each of the five passes, and 43 follows the fifth
        ' pass.
        thread_id = 42
        Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
        ' file_count(2) is set between the first two calls. This method never resets it, on either
        ' the normal path or the early-exit path.
        file_count(2) = 1
        thread_id = 23
        Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})

        ' The three Excel references start as Nothing and are filled only for files whose category
        ' workbook exists. They are set back to Nothing after each file, which keeps the "app Is
        ' Nothing" test in each Catch accurate for the next file.
        Dim app As Microsoft.Office.Interop.Excel.Application
        Dim book As Microsoft.Office.Interop.Excel.Workbook
        Dim sheet As Microsoft.Office.Interop.Excel.Worksheet
        ' retc receives the remaining count from each ReleaseComObject call, and every release
        ' loop below repeats while it is above zero.
        Dim retc As Integer
        ' kkk holds the last index (count - 1) of each processing loop. It is recomputed in every
        ' pass from the count the dialog returns.
        Dim kkk As Integer
        ' iii is reused within each file: first it holds the name length used to cut out the
        ' number, then the worksheet row.
        Dim iii As Integer
        ' st_x1 holds one joined comma line just before it is written to a list file. It is
        ' overwritten between the length write and the title write.
        Dim st_x1 As String
        ' ff holds the title entries and fa the length entries of the current category, each split
        ' from the first line of its list file. Both are replaced at the start of every pass that
        ' has files, so no entries carry from one category into the next.
        Dim ff() As String
        Dim fa() As String
        Dim file_kind As Integer
        ' ff_kkk is reused: in the name-gathering loops it is a character count, and in the
        ' processing loops it is the index sent to the dialog.
        Dim ff_kkk As Integer
        ' file_nnn is the text cut from between the fixed prefix and ".wav". Val turns it into
        ' both the 1-based list position and the worksheet row.
        Dim file_nnn As String
        Dim result As System.Windows.Forms.DialogResult

        ' Each pass pairs a source folder under uLow with the category folder of the same name.
        ' Both variables are reassigned at the start of every later pass, so code added between
        ' passes must read them only after that reassignment.
        Dim path_honnin_work As String = _Application_StartupPath & "\Ars800V1\message\uLow\honnin"
        Dim path_honnin_dev As String = _Application_StartupPath & "\Ars800V1\message\honnin"

        ' GetFiles returns full paths and throws if the work folder does not exist. An empty
        ' folder gives an empty array, and no names are handed over.
        Dim file_cnt_work() As String = System.IO.Directory.GetFiles(path_honnin_work, "*.wav")

        ' Within one pass this variable holds a full path from GetFiles, then the trimmed bare
        ' name, and later the name handed back by the dialog for an index.
        Dim m_service_file_name As String

        ' Names are handed to the dialog one at a time. Me.Invoke blocks until the delegate
        ' returns, so thread_str is read before the next name overwrites it.
        For Each m_service_file_name In file_cnt_work
            '対象となるすべてについて行う処理
            ff_kkk = Len(m_service_file_name)
            ' Keeps only the file name by cutting the folder length plus one for the backslash
            ' from the front. With folder "C:\w" (4 characters) and "C:\w\xxxxxx012.wav" (18), 18
            ' - 4 - 1 = 13 characters remain: "xxxxxx012.wav".
            ff_kkk = ff_kkk - path_honnin_work.Length - 1
            ' Strings.Right keeps the last ff_kkk characters. The trim works because GetFiles
            ' returns each path as path_honnin_work, a backslash and the file name.
            m_service_file_name = Strings.Right(m_service_file_name, ff_kkk)
            thread_str = m_service_file_name
            thread_id = 24
            ' Id 24 is sent once for each .wav found, so every name in the work folder reaches the
            ' dialog before the count is asked for.
            Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
        Next

        ' Id 25 follows the last name. Its reply in thread_int1 decides whether the category is
        ' processed, and that count comes from the dialog, not from the length of file_cnt_work.
        thread_id = 25
        Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
        ' The count comes back in thread_int1 after the call. Zero means the pass does nothing,
        ' and neither list file is read or rewritten.
        thread_combobox1_cnt = thread_int1
        ' The readers are only opened inside the If, so a pass whose count is zero never opens,
        ' deletes or rewrites its list files.
        Dim reader As System.IO.StreamReader
        Dim reader0 As System.IO.StreamReader
        If thread_combobox1_cnt <> 0 Then

            '本人確認用
            reader0 = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", System.Text.Encoding.Default)
            ' Only the first line is used. An empty list file makes ReadLine return Nothing, and
            ' Split then throws, so both list files must exist and hold a line.
            ff = reader0.ReadLine.Split(",")
            ' Each reader is closed before the deletes below. StreamReader opens its file with
            ' read sharing only, so File.Delete on a list file that is still open would fail.
            reader0.Close()
            ' The length list is read after the title list. The two arrays are never compared, so
            ' they can differ in size, and each index write below is checked only against its own
            ' array.
            reader = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", System.Text.Encoding.Default)
            fa = reader.ReadLine.Split(",")
            reader.Close()

            ' From here until the writes after the loop, both list files are absent on disk and
            ' their contents exist only in ff and fa. An Exit Sub inside the loop leaves them
            ' absent.
            If System.IO.File.Exists(path_honnin_dev & "\hon_name.txt") = True Then
                ' The deletes are guarded by Exists, but a missing list file has already made the
                ' StreamReader constructor above throw, ending the method.
                System.IO.File.Delete(path_honnin_dev & "\hon_name.txt")
            End If
            If System.IO.File.Exists(path_honnin_dev & "\hon_time.txt") = True Then
                System.IO.File.Delete(path_honnin_dev & "\hon_time.txt")
            End If

            ' Id 25 is sent again after the list files are removed. Whatever the dialog returns
            ' now sets the loop bound, even if it differs from the count checked above.
            thread_id = 25
            Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
            thread_combobox1_cnt = thread_int1
            ' The count is fetched again. The loop runs for indexes 0 to count - 1, and a count of
            ' 0 gives no iterations.
            kkk = thread_combobox1_cnt - 1
            ' Only ff and fa change inside this loop, and the list files are recreated after the
            ' last index. An exception inside the loop, such as an index out of range, therefore
            ' ends the method with both list files of this category deleted.
            For ff_kkk = 0 To kkk

                ' The index goes out in thread_int1 and the name comes back in thread_str. Files
                ' are therefore handled in the dialog's order, not the order GetFiles returned.
                thread_int1 = ff_kkk
                thread_id = 26
                Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
                ' The returned name is used as given to build both the source and the destination
                ' path, so it must be a bare file name that still exists in the work folder.
                ' File.Copy throws if the source is missing.
                m_service_file_name = thread_str

                ' 登録先ファイルがすでに存在している場合は削除する
                If System.IO.File.Exists(path_honnin_dev & "\" & m_service_file_name) = True Then
                    System.IO.File.Delete(path_honnin_dev & "\" & m_service_file_name)
                    ' Spins without a pause until Exists reports the file gone, so the copy below
                    ' does not meet the old file.
                    Do While System.IO.File.Exists(path_honnin_dev & "\" & m_service_file_name) = True
                    Loop
                End If

                ' Conversion works on the work file before it is copied, so the category folder
                ' receives the converted file.
                f43.Wave_Wave_File_henkan(path_honnin_work & "\" & m_service_file_name)
                ' Overwrite is True, though the destination was already removed above.
                System.IO.File.Copy(path_honnin_work & "\" & m_service_file_name, path_honnin_dev & "\" & m_service_file_name, True)

                '削除
                If System.IO.File.Exists(path_honnin_work & "\" & m_service_file_name) = True Then
                    ' Removing the source keeps the next run's GetFiles from listing the same file
                    ' again.
                    System.IO.File.Delete(path_honnin_work & "\" & m_service_file_name)
                End If

                ' Len includes the extension. A name of 10 characters or fewer leaves a length of
                ' 0 or less for Mid$: "abcdef.wav" gives 10 - 6 - 4 = 0, an empty string and index
                ' -1, and a shorter name makes Mid$ throw.
                iii = Len(m_service_file_name)
                ' Drops a 6-character prefix and the 4-character ".wav". For "xxxxxx012.wav" (13
                ' characters) this takes 3 characters from position 7, giving "012", and Val gives
                ' 12.
                file_nnn = Mid$(m_service_file_name, 7, iii - 6 - 4)


                ' The file number is 1-based and the list is 0-based, so file 12 writes fa(11).
                ' The number must lie between 1 and the number of entries already in the list, or
                ' the index throws. A name with no digits gives Val 0 and index -1. Integer
                ' division truncates: 48000 gives 3 and 47999 gives 2. file_size_data is not
                ' assigned in this method.
                fa(Val(file_nnn) - 1) = file_size_data \ 16000

                '2行を確認する
                If System.IO.File.Exists(path_honnin_work & "\" & m_honnin_name_xls) = True Then
                    ' The Try guards only the Excel start and the workbook open. When the workbook
                    ' file is absent, this whole block is skipped: the title entry keeps the value
                    ' read from the list, while the length entry has already been updated.
                    Try
                        ' A separate Excel instance is started and quit for every file.
                        app = CreateObject("Excel.Application")
                        ' The third argument opens the workbook read-only.
                        app.Workbooks.Open(path_honnin_work & "\" & m_honnin_name_xls, Missing.Value, True, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value)
                    Catch
                        ' On open failure, the selection flags 0 to 6 are cleared and
                        ' file_error(3) is set before the message is shown.
                        file_select(0) = 0
                        ' These shared selection flags and file_error(3) change here only on the
                        ' open-failure path. A successful open leaves them as they were.
                        file_select(1) = 0
                        file_select(2) = 0
                        file_select(3) = 0
                        file_select(4) = 0
                        file_select(5) = 0
                        file_select(6) = 0

                        ' file_error(3) is set before the message box, so it already reads 1 while
                        ' the warning is on screen.
                        file_error(3) = 1

                        ' The message box blocks this thread until the user dismisses it, and only
                        ' an OK result leads into the early exit below.
                        result = MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        If (result = DialogResult.OK) Then
                            ' When the dialog returns OK, the method ends here. The rest of this
                            ' category and all later categories are skipped. The current file has
                            ' already been moved, and the lists for this category are written
                            ' back as they stand.
                            If Not app Is Nothing Then
                                Try
                                    ' Quit sits in a Try whose Finally runs the release loop, so
                                    ' the COM reference is dropped even if Quit throws.
                                    app.Quit()
                                Finally
                                    Do
                                        retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(app)
                                    Loop While 0 < retc
                                    app = Nothing
                                End Try
                            End If
                            ' Both writes use path_honnin_dev, which in this pass is the same
                            ' folder as the literal paths used after the loop. WriteAllText with a
                            ' trailing NewLine gives the same one-line format as WriteLine.
                            ' Entries for indexes not yet reached keep their old values.
                            System.IO.File.WriteAllText(path_honnin_dev & "\hon_time.txt", Join(fa, ",") & Environment.NewLine, System.Text.Encoding.Default)
                            System.IO.File.WriteAllText(path_honnin_dev & "\hon_name.txt", Join(ff, ",") & Environment.NewLine, System.Text.Encoding.Default)
                            ' Exit Sub skips every later pass, the call after the test pass and
                            ' the closing id 43, so on this path the dialog never receives the 43
                            ' that pairs with the 42 sent at the start.
                            Exit Sub
                        End If
                    End Try
                    ' The Excel instance stays hidden while its cell is read.
                    app.Visible = False
                    ' The instance was just created, so its first workbook is the one opened
                    ' above.
                    book = app.Workbooks.Item(1)
                    ' Only the first worksheet is read, and any other sheets in the workbook are
                    ' ignored.
                    sheet = book.Worksheets.Item(1)
                    ' iii now holds the row, taken from the same Val result as the list index, so
                    ' row and list position always move together.
                    iii = Val(file_nnn)


                    ' The row number equals the file number, so file 12 reads cell A12 of the
                    ' first sheet into ff(11).
                    ff(Val(file_nnn) - 1) = sheet.Range(sheet.Cells(iii, 1), sheet.Cells(iii, 1)).Value(Missing.Value)

                    ' The book is closed first, and the sheet and book release loops run in the
                    ' Finally of that Close, so they still run if Close throws.
                    If Not book Is Nothing Then
                        Try
                            'ブックを閉じます
                            book.Close(Missing.Value, Missing.Value, Missing.Value)
                        Finally
                            Try
                                'リリース
                                Do
                                    ' ReleaseComObject returns the remaining reference count, and
                                    ' looping to zero drops every wrapper so the Excel process can
                                    ' end after Quit. The sheet is released before the book.
                                    ' Failures here are swallowed so Quit still runs.
                                    retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
                                Loop While 0 < retc
                                Do
                                    retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(book)
                                Loop While 0 < retc
                            Catch
                            End Try
                        End Try
                    End If
                    ' The application is quit only after the sheet and book wrappers have been
                    ' released above.
                    If Not app Is Nothing Then
                        Try
                            'Excelを終了します
                            app.Quit()
                        Finally
                            'リリース
                            Do
                                ' Same release loop for the application, run even if Quit throws.
                                retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(app)
                            Loop While 0 < retc
                        End Try
                    End If
                    ' Cleared so no reference to the quit instance carries into the next file.
                    sheet = Nothing
                    book = Nothing
                    app = Nothing


                End If




                ' Id 14 is sent once for each processed index, after the move and the list update,
                ' whether or not the workbook existed.
                thread_id = 14
                Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
            Next
            ' Lengths are written before titles. False overwrites the file, and Encoding.Default
            ' matches the encoding used when reading.
            st_x1 = Join(fa, ",")

            ' The time list is recreated here under a literal path, which names the same file as
            ' path_honnin_dev & "\hon_time.txt" for this pass.
            Dim writer41 As System.IO.StreamWriter = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", False, System.Text.Encoding.Default)
            writer41.WriteLine(st_x1)
            ' Close flushes the writer's buffered line to disk and releases the file before the
            ' title list is written.
            writer41.Close()

            ' The titles are joined only after the loop, so entries read from the workbook appear
            ' here alongside untouched entries, in their original order.
            st_x1 = Join(ff, ",")
            Dim writer As System.IO.StreamWriter = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", False, System.Text.Encoding.Default)
            writer.WriteLine(st_x1)
            writer.Close()
        End If


        ' Id 23 is sent again before the next pass, just as before the first pass.
        thread_id = 23
        Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})

        ' Second pass, kaitou, repeats the steps above with kai_name.txt, kai_time.txt and
        ' m_kaitou_name_xls. The path variables keep their honnin names but now hold this
        ' category's folders.
        path_honnin_work = _Application_StartupPath & "\Ars800V1\message\uLow\kaitou"
        path_honnin_dev = _Application_StartupPath & "\Ars800V1\message\kaitou"

        ' GetFiles throws if the kaitou work folder does not exist. That ends the method after the
        ' first category's lists have already been rewritten.
        file_cnt_work = System.IO.Directory.GetFiles(path_honnin_work, "*.wav")
        For Each m_service_file_name In file_cnt_work
            '対象となるすべてについて行う処理
            ff_kkk = Len(m_service_file_name)
            ff_kkk = ff_kkk - path_honnin_work.Length - 1
            m_service_file_name = Strings.Right(m_service_file_name, ff_kkk)
            thread_str = m_service_file_name
            thread_id = 24
            ' As in the first pass, each kaitou name goes out through thread_str with id 24 before
            ' the count is asked for.
            Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
        Next

        thread_id = 25
        Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})

        ' A zero count skips this category entirely, including its list files.
        thread_combobox1_cnt = thread_int1
        Dim reader_kai0 As System.IO.StreamReader
        Dim reader_kai As System.IO.StreamReader

        If thread_combobox1_cnt <> 0 Then
            ' From this pass on, the list files are opened through path_honnin_dev rather than a
            ' literal path, and each category has its own pair of files: kai_name.txt and
            ' kai_time.txt here.
            reader_kai0 = New System.IO.StreamReader(path_honnin_dev & "\kai_name.txt", System.Text.Encoding.Default)
            ff = reader_kai0.ReadLine.Split(",")
            reader_kai0.Close()
            reader_kai = New System.IO.StreamReader(path_honnin_dev & "\kai_time.txt", System.Text.Encoding.Default)
            fa = reader_kai.ReadLine.Split(",")
            reader_kai.Close()

            ' As in the first pass, the list files are deleted once they have been read, and their
            ' contents exist only in ff and fa until the writes after the loop.
            If System.IO.File.Exists(path_honnin_dev & "\kai_name.txt") = True Then
                System.IO.File.Delete(path_honnin_dev & "\kai_name.txt")
            End If
            If System.IO.File.Exists(path_honnin_dev & "\kai_time.txt") = True Then
                System.IO.File.Delete(path_honnin_dev & "\kai_time.txt")
            End If

            thread_id = 25
            Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})

            ' The second count, fetched after the deletes, sets this loop's bound as well.
            thread_combobox1_cnt = thread_int1

            kkk = thread_combobox1_cnt - 1

            For ff_kkk = 0 To kkk

                thread_int1 = ff_kkk
                thread_id = 26
                Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})

                ' The dialog decides which name belongs to each index, exactly as in the first
                ' pass.
                m_service_file_name = thread_str

                ' 登録先ファイルがすでに存在している場合は削除する
                If System.IO.File.Exists(path_honnin_dev & "\" & m_service_file_name) = True Then
                    System.IO.File.Delete(path_honnin_dev & "\" & m_service_file_name)
                    ' The same busy wait as in the first pass: it holds this thread until Exists
                    ' reports the old copy gone.
                    Do While System.IO.File.Exists(path_honnin_dev & "\" & m_service_file_name) = True
                    Loop
                End If
                ' The work file is converted in place, then copied, then removed from the work
                ' folder.
                f43.Wave_Wave_File_henkan(path_honnin_work & "\" & m_service_file_name)
                System.IO.File.Copy(path_honnin_work & "\" & m_service_file_name, path_honnin_dev & "\" & m_service_file_name, True)

                If System.IO.File.Exists(path_honnin_work & "\" & m_service_file_name) = True Then
                    System.IO.File.Delete(path_honnin_work & "\" & m_service_file_name)
                End If
                iii = Len(m_service_file_name)
                ' Kaitou names need the same layout: a 6-character prefix, the number, then
                ' ".wav". For "xxxxxx003.wav" this gives "003" and list position 3.
                file_nnn = Mid$(m_service_file_name, 7, iii - 6 - 4)

                ' The number picks the length entry, so file 3 writes fa(2). A number above the
                ' size of the kai_time.txt list throws here.
                fa(Val(file_nnn) - 1) = file_size_data \ 16000
                '2行を確認する
                If System.IO.File.Exists(path_honnin_work & "\" & m_kaitou_name_xls) = True Then
                    Try
                        ' A fresh Excel instance is started for each kaitou file, but only while
                        ' m_kaitou_name_xls exists in the work folder.
                        app = CreateObject("Excel.Application")
                        app.Workbooks.Open(path_honnin_work & "\" & m_kaitou_name_xls, Missing.Value, True, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value)
                    Catch
                        file_select(0) = 0
                        file_select(1) = 0
                        file_select(2) = 0
                        file_select(3) = 0
                        file_select(4) = 0
                        file_select(5) = 0
                        file_select(6) = 0

                        ' The same flag changes as in the first pass: selection flags 0 to 6 are
                        ' cleared and file_error(3) is set.
                        file_error(3) = 1

                        result = MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        If (result = DialogResult.OK) Then
                            ' Here Quit and a single ReleaseComObject call share one line with no
                            ' Try, and the returned count is not looped on. The first pass instead
                            ' releases in a Finally until the count reaches zero.
                            If Not app Is Nothing Then app.Quit() : System.Runtime.InteropServices.Marshal.ReleaseComObject(app) : app = Nothing
                            ' kai_time.txt is written before kai_name.txt, the same order as the
                            ' writes after the loop.
                            System.IO.File.WriteAllText(path_honnin_dev & "\kai_time.txt", Join(fa, ",") & Environment.NewLine, System.Text.Encoding.Default)
                            System.IO.File.WriteAllText(path_honnin_dev & "\kai_name.txt", Join(ff, ",") & Environment.NewLine, System.Text.Encoding.Default)
                            ' Leaving here skips the jouhou, gaidance and test passes along with
                            ' the closing calls.
                            Exit Sub
                        End If
                    End Try
                    ' Once the open succeeds, Workbooks.Item(1) is the kaitou workbook, because
                    ' the instance was created for this file alone.
                    app.Visible = False
                    book = app.Workbooks.Item(1)
                    sheet = book.Worksheets.Item(1)
                    iii = Val(file_nnn)
                    ' Column A of the row equal to the file number becomes the title entry, so
                    ' file 5 reads A5 into ff(4).
                    ff(Val(file_nnn) - 1) = sheet.Range(sheet.Cells(iii, 1), sheet.Cells(iii, 1)).Value(Missing.Value)
                    ' As in the first pass, the sheet and book release loops run in the Finally of
                    ' Close, inside a Try that discards their failures.
                    If Not book Is Nothing Then
                        Try
                            'ブックを閉じます
                            book.Close(Missing.Value, Missing.Value, Missing.Value)
                        Finally
                            Try
                                'リリース
                                Do
                                    retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
                                Loop While 0 < retc
                                Do
                                    retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(book)
                                Loop While 0 < retc
                            Catch
                            End Try
                        End Try
                    End If
                    ' Quit comes after the wrapper releases, and the application release loop runs
                    ' in its Finally.
                    If Not app Is Nothing Then
                        Try
                            'Excelを終了します
                            app.Quit()
                        Finally
                            'リリース
                            Do
                                retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(app)
                            Loop While 0 < retc
                        End Try
                    End If
                    ' Clearing all three references means the next file's open-failure path sees
                    ' app as Nothing unless CreateObject succeeded for that file.
                    sheet = Nothing
                    book = Nothing
                    app = Nothing
                End If

                ' Id 14 marks the end of each kaitou file, as in the first pass.
                thread_id = 14
                Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
            Next

            ' Lengths are written before titles here too, and False overwrites any file that
            ' reappeared after the delete.
            st_x1 = Join(fa, ",")
            ' This literal path points at the same folder as path_honnin_dev for this pass.
            Dim writerk As System.IO.StreamWriter = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt", False, System.Text.Encoding.Default)
            writerk.WriteLine(st_x1)
            writerk.Close()

            st_x1 = Join(ff, ",")
            ' The title list is written last. Both kaitou list files exist again only after this
            ' writer is closed.
            Dim writerl As System.IO.StreamWriter = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", False, System.Text.Encoding.Default)
            writerl.WriteLine(st_x1)
            writerl.Close()
        End If


        ' Id 23 goes out before the jouhou pass, the same call that preceded each earlier pass.
        thread_id = 23
        Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})

        ' Third pass, jouhou, uses jou_name.txt, jou_time.txt and m_jouhou_name_xls.
        path_honnin_work = _Application_StartupPath & "\Ars800V1\message\uLow\jouhou"
        path_honnin_dev = _Application_StartupPath & "\Ars800V1\message\jouhou"

        ' The jouhou work folder must exist, or GetFiles throws and ends the method after two
        ' categories have been rewritten.
        file_cnt_work = System.IO.Directory.GetFiles(path_honnin_work, "*.wav")
        For Each m_service_file_name In file_cnt_work
            '対象となるすべてについて行う処理
            ff_kkk = Len(m_service_file_name)
            ff_kkk = ff_kkk - path_honnin_work.Length - 1
            m_service_file_name = Strings.Right(m_service_file_name, ff_kkk)
            thread_str = m_service_file_name
            thread_id = 24
            Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
        Next

        thread_id = 25
        Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
        ' A zero count from the dialog leaves jou_name.txt and jou_time.txt untouched.
        thread_combobox1_cnt = thread_int1

        Dim reader_jou As System.IO.StreamReader
        Dim reader_jou0 As System.IO.StreamReader
        If thread_combobox1_cnt <> 0 Then

            ' Only the first line of jou_name.txt is split. Any later lines are dropped when the
            ' file is rewritten.
            reader_jou0 = New System.IO.StreamReader(path_honnin_dev & "\jou_name.txt", System.Text.Encoding.Default)
            ff = reader_jou0.ReadLine.Split(",")
            reader_jou0.Close()
            reader_jou = New System.IO.StreamReader(path_honnin_dev & "\jou_time.txt", System.Text.Encoding.Default)
            fa = reader_jou.ReadLine.Split(",")
            reader_jou.Close()

            ' From here until the writes after the loop, jou_name.txt and jou_time.txt are absent
            ' on disk.
            If System.IO.File.Exists(path_honnin_dev & "\jou_name.txt") = True Then
                System.IO.File.Delete(path_honnin_dev & "\jou_name.txt")
            End If
            If System.IO.File.Exists(path_honnin_dev & "\jou_time.txt") = True Then
                System.IO.File.Delete(path_honnin_dev & "\jou_time.txt")
            End If

            thread_id = 25
            Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
            ' This second count sets the jouhou loop bound.
            thread_combobox1_cnt = thread_int1

            kkk = thread_combobox1_cnt - 1

            For ff_kkk = 0 To kkk

                thread_int1 = ff_kkk
                thread_id = 26
                Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})

                ' The name for each index comes back in thread_str and is used for both folders.
                m_service_file_name = thread_str

                ' 登録先ファイルがすでに存在している場合は削除する
                If System.IO.File.Exists(path_honnin_dev & "\" & m_service_file_name) = True Then
                    System.IO.File.Delete(path_honnin_dev & "\" & m_service_file_name)
                    ' The thread spins here until Exists reports the deleted copy gone.
                    Do While System.IO.File.Exists(path_honnin_dev & "\" & m_service_file_name) = True
                    Loop
                End If

                ' The work file is converted in place before it is copied into the jouhou folder.
                f43.Wave_Wave_File_henkan(path_honnin_work & "\" & m_service_file_name)
                System.IO.File.Copy(path_honnin_work & "\" & m_service_file_name, path_honnin_dev & "\" & m_service_file_name, True)

                If System.IO.File.Exists(path_honnin_work & "\" & m_service_file_name) = True Then
                    System.IO.File.Delete(path_honnin_work & "\" & m_service_file_name)
                End If


                iii = Len(m_service_file_name)
                ' The same slice applies: characters from position 7 up to the extension hold the
                ' number.
                file_nnn = Mid$(m_service_file_name, 7, iii - 6 - 4)

                ' The length entry at the number minus one is overwritten. Its previous value is
                ' lost.
                fa(Val(file_nnn) - 1) = file_size_data \ 16000

                '2行を確認する
                If System.IO.File.Exists(path_honnin_work & "\" & m_jouhou_name_xls) = True Then
                    Try
                        ' A separate Excel instance is created for this file and quit before the
                        ' next index.
                        app = CreateObject("Excel.Application")
                        app.Workbooks.Open(path_honnin_work & "\" & m_jouhou_name_xls, Missing.Value, True, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value)
                    Catch
                        file_select(0) = 0
                        file_select(1) = 0
                        file_select(2) = 0
                        file_select(3) = 0
                        file_select(4) = 0
                        file_select(5) = 0
                        file_select(6) = 0

                        ' The open-failure path sets the same shared flags as the other passes.
                        file_error(3) = 1

                        result = MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        If (result = DialogResult.OK) Then
                            ' The same single-call release used in the kaitou pass.
                            If Not app Is Nothing Then app.Quit() : System.Runtime.InteropServices.Marshal.ReleaseComObject(app) : app = Nothing
                            System.IO.File.WriteAllText(path_honnin_dev & "\jou_time.txt", Join(fa, ",") & Environment.NewLine, System.Text.Encoding.Default)
                            System.IO.File.WriteAllText(path_honnin_dev & "\jou_name.txt", Join(ff, ",") & Environment.NewLine, System.Text.Encoding.Default)
                            ' Leaving here skips the gaidance and test passes.
                            Exit Sub
                        End If
                    End Try
                    app.Visible = False
                    book = app.Workbooks.Item(1)
                    sheet = book.Worksheets.Item(1)
                    ' iii holds the row that the worksheet read in the Else branch below uses.
                    iii = Val(file_nnn)
                    If file_kind = 68 Then
                        ff(Val(file_nnn) - 1) = "共通メッセージ用"
                    ElseIf file_kind = 69 Then
                        ff(Val(file_nnn) - 1) = "テレガイド用"
                    Else
                        ff(Val(file_nnn) - 1) = sheet.Range(sheet.Cells(iii, 1), sheet.Cells(iii, 1)).Value(Missing.Value)
                    End If
                    ' The book is closed and its wrappers released, as in the earlier passes.
                    If Not book Is Nothing Then
                        Try
                            'ブックを閉じます
                            book.Close(Missing.Value, Missing.Value, Missing.Value)
                        Finally
                            Try
                                'リリース
                                Do
                                    retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
                                Loop While 0 < retc
                                Do
                                    retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(book)
                                Loop While 0 < retc
                            Catch
                            End Try
                        End Try
                    End If
                    ' Quit runs with the application release loop in its Finally.
                    If Not app Is Nothing Then
                        Try
                            'Excelを終了します
                            app.Quit()
                        Finally
                            'リリース
                            Do
                                retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(app)
                            Loop While 0 < retc
                        End Try
                    End If
                    ' The references are cleared before the next index.
                    sheet = Nothing
                    book = Nothing
                    app = Nothing
                End If

                thread_id = 14
                ' Id 14 closes each jouhou file.
                Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
            Next

            ' The jouhou lengths are joined and written first.
            st_x1 = Join(fa, ",")
            Dim writerx As System.IO.StreamWriter = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", False, System.Text.Encoding.Default)
            writerx.WriteLine(st_x1)
            writerx.Close()

            st_x1 = Join(ff, ",")
            ' The jouhou titles are written last, completing this category.
            Dim writerx2 As System.IO.StreamWriter = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", False, System.Text.Encoding.Default)
            writerx2.WriteLine(st_x1)
            writerx2.Close()

        End If


        ' Id 23 goes out before the gaidance pass.
        thread_id = 23
        Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})

        ' Fourth pass, gaidance, uses gad_name.txt, gad_time.txt and m_gaid_name_xls.
        path_honnin_work = _Application_StartupPath & "\Ars800V1\message\uLow\gaidance"
        path_honnin_dev = _Application_StartupPath & "\Ars800V1\message\gaidance"

        ' The gaidance work folder must exist, or GetFiles throws here after three categories are
        ' done.
        file_cnt_work = System.IO.Directory.GetFiles(path_honnin_work, "*.wav")
        For Each m_service_file_name In file_cnt_work
            '対象となるすべてについて行う処理
            ff_kkk = Len(m_service_file_name)
            ff_kkk = ff_kkk - path_honnin_work.Length - 1
            m_service_file_name = Strings.Right(m_service_file_name, ff_kkk)
            thread_str = m_service_file_name
            thread_id = 24
            Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
        Next

        thread_id = 25
        Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
        ' A zero count leaves gad_name.txt and gad_time.txt unread and untouched.
        thread_combobox1_cnt = thread_int1

        If thread_combobox1_cnt <> 0 Then

            ' In this pass and the test pass the readers are declared inside the If, so they exist
            ' only within it.
            Dim reader_gaid As System.IO.StreamReader
            Dim reader_gaid0 As System.IO.StreamReader
            ' gad_name.txt must exist and hold a first line, or this pass throws before anything
            ' is deleted.
            reader_gaid0 = New System.IO.StreamReader(path_honnin_dev & "\gad_name.txt", System.Text.Encoding.Default)
            ff = reader_gaid0.ReadLine.Split(",")
            reader_gaid0.Close()
            reader_gaid = New System.IO.StreamReader(path_honnin_dev & "\gad_time.txt", System.Text.Encoding.Default)
            fa = reader_gaid.ReadLine.Split(",")
            reader_gaid.Close()

            ' The gaidance list files are removed here and recreated only after the loop finishes.
            If System.IO.File.Exists(path_honnin_dev & "\gad_name.txt") = True Then
                System.IO.File.Delete(path_honnin_dev & "\gad_name.txt")
            End If
            If System.IO.File.Exists(path_honnin_dev & "\gad_time.txt") = True Then
                System.IO.File.Delete(path_honnin_dev & "\gad_time.txt")
            End If

            thread_id = 25
            Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
            ' The count fetched after the deletes bounds the gaidance loop.
            thread_combobox1_cnt = thread_int1

            kkk = thread_combobox1_cnt - 1

            For ff_kkk = 0 To kkk

                thread_int1 = ff_kkk
                thread_id = 26
                Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})

                ' The dialog maps each index to a gaidance file name.
                m_service_file_name = thread_str

                ' 登録先ファイルがすでに存在している場合は削除する
                If System.IO.File.Exists(path_honnin_dev & "\" & m_service_file_name) = True Then


                    ' The old copy in the gaidance folder is removed first, and the loop below
                    ' waits until it is gone.
                    System.IO.File.Delete(path_honnin_dev & "\" & m_service_file_name)


                    Do While System.IO.File.Exists(path_honnin_dev & "\" & m_service_file_name) = True
                    Loop
                End If

                ' Conversion runs on the file in uLow\gaidance before it is copied.
                f43.Wave_Wave_File_henkan(path_honnin_work & "\" & m_service_file_name)
                System.IO.File.Copy(path_honnin_work & "\" & m_service_file_name, path_honnin_dev & "\" & m_service_file_name, True)

                If System.IO.File.Exists(path_honnin_work & "\" & m_service_file_name) = True Then
                    System.IO.File.Delete(path_honnin_work & "\" & m_service_file_name)
                End If

                iii = Len(m_service_file_name)
                ' Gaidance names follow the same prefix, number and extension layout.
                file_nnn = Mid$(m_service_file_name, 7, iii - 6 - 4)


                ' A number outside the gad_time.txt list throws here, leaving both gaidance list
                ' files deleted.
                fa(Val(file_nnn) - 1) = file_size_data \ 16000

                '2行を確認する
                If System.IO.File.Exists(path_honnin_work & "\" & m_gaid_name_xls) = True Then
                    Try
                        ' Excel is started only when m_gaid_name_xls exists in the work folder.
                        app = CreateObject("Excel.Application")
                        app.Workbooks.Open(path_honnin_work & "\" & m_gaid_name_xls, Missing.Value, True, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value)
                    Catch
                        file_select(0) = 0
                        file_select(1) = 0
                        file_select(2) = 0
                        file_select(3) = 0
                        file_select(4) = 0
                        file_select(5) = 0
                        file_select(6) = 0

                        ' file_error(3) is set on this failure as in every pass.
                        file_error(3) = 1

                        result = MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        If (result = DialogResult.OK) Then
                            ' The same single-call release as the kaitou pass.
                            If Not app Is Nothing Then app.Quit() : System.Runtime.InteropServices.Marshal.ReleaseComObject(app) : app = Nothing
                            System.IO.File.WriteAllText(path_honnin_dev & "\gad_time.txt", Join(fa, ",") & Environment.NewLine, System.Text.Encoding.Default)
                            System.IO.File.WriteAllText(path_honnin_dev & "\gad_name.txt", Join(ff, ",") & Environment.NewLine, System.Text.Encoding.Default)
                            ' Leaving here skips only the test pass and the closing calls.
                            Exit Sub
                        End If
                    End Try
                    ' The instance stays hidden while the gaidance title is read.
                    app.Visible = False
                    book = app.Workbooks.Item(1)
                    sheet = book.Worksheets.Item(1)
                    iii = Val(file_nnn)
                    ' Column A of the matching row becomes the gaidance title entry.
                    ff(Val(file_nnn) - 1) = sheet.Range(sheet.Cells(iii, 1), sheet.Cells(iii, 1)).Value(Missing.Value)
                    ' The book is closed, then the sheet and book wrappers are released in its
                    ' Finally.
                    If Not book Is Nothing Then
                        Try
                            'ブックを閉じます
                            book.Close(Missing.Value, Missing.Value, Missing.Value)
                        Finally
                            Try
                                'リリース
                                Do
                                    retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
                                Loop While 0 < retc
                                Do
                                    retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(book)
                                Loop While 0 < retc
                            Catch
                            End Try
                        End Try
                    End If
                    ' Excel is quit and its wrapper released, with the release in the Finally of
                    ' Quit.
                    If Not app Is Nothing Then
                        Try
                            'Excelを終了します
                            app.Quit()
                        Finally
                            'リリース
                            Do
                                retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(app)
                            Loop While 0 < retc
                        End Try
                    End If
                    ' The references are cleared so the next index starts with no Excel objects.
                    sheet = Nothing
                    book = Nothing
                    app = Nothing
                End If

                thread_id = 14
                ' Id 14 ends each gaidance file.
                Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
            Next

            ' gad_time.txt is written before gad_name.txt.
            st_x1 = Join(fa, ",")
            Dim writerx3 As System.IO.StreamWriter = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt", False, System.Text.Encoding.Default)
            writerx3.WriteLine(st_x1)
            writerx3.Close()
            st_x1 = Join(ff, ",")
            ' The gaidance titles are written last, completing this category.
            Dim writerx4 As System.IO.StreamWriter = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", False, System.Text.Encoding.Default)
            writerx4.WriteLine(st_x1)
            writerx4.Close()

        End If

        ' Id 23 goes out before the last pass, test.
        thread_id = 23
        Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})

        ' Fifth pass, test, uses tst_name.txt, tst_time.txt and m_test_name_xls.
        path_honnin_work = _Application_StartupPath & "\Ars800V1\message\uLow\test"
        path_honnin_dev = _Application_StartupPath & "\Ars800V1\message\test"

        ' The test work folder must exist, or GetFiles throws after four categories are done.
        file_cnt_work = System.IO.Directory.GetFiles(path_honnin_work, "*.wav")
        For Each m_service_file_name In file_cnt_work
            '対象となるすべてについて行う処理
            ff_kkk = Len(m_service_file_name)
            ff_kkk = ff_kkk - path_honnin_work.Length - 1
            m_service_file_name = Strings.Right(m_service_file_name, ff_kkk)
            thread_str = m_service_file_name
            thread_id = 24
            Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
        Next

        thread_id = 25
        Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
        ' A zero count skips the test category and goes straight to the closing calls.
        thread_combobox1_cnt = thread_int1
        If thread_combobox1_cnt <> 0 Then
            ' These readers are scoped to the If block, as in the gaidance pass.
            Dim reader_test As System.IO.StreamReader
            Dim reader_test0 As System.IO.StreamReader
            ' tst_name.txt and tst_time.txt must both exist and hold a first line.
            reader_test0 = New System.IO.StreamReader(path_honnin_dev & "\tst_name.txt", System.Text.Encoding.Default)
            ff = reader_test0.ReadLine.Split(",")
            reader_test0.Close()
            reader_test = New System.IO.StreamReader(path_honnin_dev & "\tst_time.txt", System.Text.Encoding.Default)
            fa = reader_test.ReadLine.Split(",")
            reader_test.Close()

            ' From here until the writes after the loop, the test list files exist only in ff and
            ' fa.
            If System.IO.File.Exists(path_honnin_dev & "\tst_name.txt") = True Then
                System.IO.File.Delete(path_honnin_dev & "\tst_name.txt")
            End If
            If System.IO.File.Exists(path_honnin_dev & "\tst_time.txt") = True Then
                System.IO.File.Delete(path_honnin_dev & "\tst_time.txt")
            End If

            thread_id = 25
            Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
            ' This second count bounds the test loop.
            thread_combobox1_cnt = thread_int1

            kkk = thread_combobox1_cnt - 1

            For ff_kkk = 0 To kkk

                thread_int1 = ff_kkk
                thread_id = 26
                Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})

                ' The name for this index comes from the dialog through thread_str.
                m_service_file_name = thread_str

                ' 登録先ファイルがすでに存在している場合は削除する
                If System.IO.File.Exists(path_honnin_dev & "\" & m_service_file_name) = True Then
                    System.IO.File.Delete(path_honnin_dev & "\" & m_service_file_name)
                    ' The thread spins until the deleted copy in the test folder is gone.
                    Do While System.IO.File.Exists(path_honnin_dev & "\" & m_service_file_name) = True
                    Loop
                End If

                ' The work file is converted in place before the copy.
                f43.Wave_Wave_File_henkan(path_honnin_work & "\" & m_service_file_name)

                ' The converted file is copied into the test folder and then removed from
                ' uLow\test below.
                System.IO.File.Copy(path_honnin_work & "\" & m_service_file_name, path_honnin_dev & "\" & m_service_file_name, True)

                If System.IO.File.Exists(path_honnin_work & "\" & m_service_file_name) = True Then
                    System.IO.File.Delete(path_honnin_work & "\" & m_service_file_name)
                End If

                iii = Len(m_service_file_name)
                ' Test names need a 6-character prefix before the number, like every other
                ' category.
                file_nnn = Mid$(m_service_file_name, 7, iii - 6 - 4)

                ' The number minus one indexes the tst_time.txt list.
                fa(Val(file_nnn) - 1) = file_size_data \ 16000

                '2行を確認する
                If System.IO.File.Exists(path_honnin_work & "\" & m_test_name_xls) = True Then
                    Try
                        ' Each test file whose workbook exists gets its own Excel instance.
                        app = CreateObject("Excel.Application")
                        app.Workbooks.Open(path_honnin_work & "\" & m_test_name_xls, Missing.Value, True, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value)
                    Catch
                        file_select(0) = 0
                        file_select(1) = 0
                        file_select(2) = 0
                        file_select(3) = 0
                        file_select(4) = 0
                        file_select(5) = 0
                        file_select(6) = 0

                        ' The open-failure flags match the other passes.
                        file_error(3) = 1

                        result = MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        If (result = DialogResult.OK) Then
                            ' The same single-call release as the kaitou pass.
                            If Not app Is Nothing Then app.Quit() : System.Runtime.InteropServices.Marshal.ReleaseComObject(app) : app = Nothing
                            System.IO.File.WriteAllText(path_honnin_dev & "\tst_time.txt", Join(fa, ",") & Environment.NewLine, System.Text.Encoding.Default)
                            System.IO.File.WriteAllText(path_honnin_dev & "\tst_name.txt", Join(ff, ",") & Environment.NewLine, System.Text.Encoding.Default)
                            ' Leaving here skips only the closing calls after this pass.
                            Exit Sub
                        End If
                    End Try
                    ' After a successful open the instance stays hidden and its first workbook is
                    ' read.
                    app.Visible = False
                    book = app.Workbooks.Item(1)
                    sheet = book.Worksheets.Item(1)
                    iii = Val(file_nnn)
                    ' Column A of the row equal to the file number becomes the test title entry.
                    ff(Val(file_nnn) - 1) = sheet.Range(sheet.Cells(iii, 1), sheet.Cells(iii, 1)).Value(Missing.Value)
                    ' The close and release steps match the earlier passes.
                    If Not book Is Nothing Then
                        Try
                            'ブックを閉じます
                            book.Close(Missing.Value, Missing.Value, Missing.Value)
                        Finally
                            Try
                                'リリース
                                Do
                                    retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
                                Loop While 0 < retc
                                Do
                                    retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(book)
                                Loop While 0 < retc
                            Catch
                            End Try
                        End Try
                    End If
                    ' Quit runs last, with the release loop in its Finally.
                    If Not app Is Nothing Then
                        Try
                            'Excelを終了します
                            app.Quit()
                        Finally
                            'リリース
                            Do
                                retc = System.Runtime.InteropServices.Marshal.ReleaseComObject(app)
                            Loop While 0 < retc
                        End Try
                    End If
                    ' The references are cleared before the next test index.
                    sheet = Nothing
                    book = Nothing
                    app = Nothing
                End If

                thread_id = 14
                ' Id 14 ends each test file.
                Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
            Next

            ' The test lengths are written before the titles.
            st_x1 = Join(fa, ",")

            Dim writerx5 As System.IO.StreamWriter = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt", False, System.Text.Encoding.Default)
            writerx5.WriteLine(st_x1)
            writerx5.Close()
            st_x1 = Join(ff, ",")
            ' The test title list is written last, and once it closes every category with files
            ' has been rewritten.
            Dim writerx6 As System.IO.StreamWriter = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", False, System.Text.Encoding.Default)
            writerx6.WriteLine(st_x1)
            writerx6.Close()

        End If


        ' This call is reached only when no pass exited early. It runs once after the test pass,
        ' whether or not any category had files.
        f26.zanryou_()
        ' file_select(2) is cleared on this path. On the early-exit path the open-failure Catch
        ' has already cleared file_select(0) to (6), so it ends at 0 on both paths unless an
        ' exception escapes.
        file_select(2) = 0
        ' Id 43 pairs with the 42 sent at the start and is sent only on this normal path.
        thread_id = 43
        Me.Invoke(thread_form_dlg, New Object() {CObj(thread_id)})
    End Sub

End Class
