Imports WindowsApplication1

''' <summary>
''' The rules the data-holder forms compute from the data: stopped members of a group, one-touch entry and timer
''' (Form90/91/92), result codes as texts (Form14), fixed-width Shift-JIS fields (Form68/Form13) and the password
''' levels (Form29).
''' </summary>
<Collection("Program")>
Public Class HolderTests

    Private ReadOnly program As ProgramFixture

    ''' <summary>
    ''' xUnit passes in the shared fixture of the "Program" collection. Tests in one collection run
    ''' one after another, which these tests rely on because they all change the same globals and
    ''' database files.
    ''' </summary>
    Public Sub New(program As ProgramFixture)
        Me.program = program
    End Sub

    ''' <summary>
    ''' Builds a Jet OLE DB connection string for a database file in the folder held in
    ''' _Application_StartupPath. For example, Mdb("タイマー.mdb") ends in "Data Source = " plus that
    ''' folder, "\" and "タイマー.mdb".
    ''' </summary>
    Private Shared Function Mdb(name As String) As String
        Return "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\" & name
    End Function

    ''' <summary>
    ''' Three persons (two with 個人別停止) in group 1000, group 1000 in one-touch 60, one-touch 60 in timer 10, all
    ''' stored through the program's adapters: each holder counts the two stopped members; with stop settings off
    ''' nobody counts.
    ''' </summary>
    <Fact>
    Public Sub StoppedMembersAreCountedForGroupOneTouchAndTimer()
        ' Both stop settings are globals that the assertions below change, so they are saved here
        ' and put back first thing in Finally.
        Dim menu As Byte = teisi_set_menu, naiyou As Byte = teisi_naiyou_menu
        ' The marker name is the only thing Finally uses to find and delete the persons this test
        ' adds.
        Const marker As String = "停止テスト"
        ' Each adapter's connection must point at its own database file before any Fill or Update
        ' below runs.
        f2.OleDbConnection1.ConnectionString = Mdb("個人情報.mdb")
        f45.OleDbConnection1.ConnectionString = Mdb("個人グループ.mdb")
        f27.OleDbConnection1.ConnectionString = Mdb("グループ設定.mdb")
        f42.OleDbConnection1.ConnectionString = Mdb("ワンタッチ.mdb")
        f41.OleDbConnection1.ConnectionString = Mdb("タイマー.mdb")
        ' Declared outside Try so that Finally can reach them. A saved value that is still Nothing
        ' means its row was never changed, so Finally skips putting it back if setup failed early.
        Dim group As DataRow = Nothing, one_row As DataRow = Nothing, timer As DataRow = Nothing
        Dim saved_group() As Object = Nothing, saved_one As Object = Nothing, saved_timer As Object = Nothing
        Try
            f2.個人情報DataSet.Clear() : f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
            f45.個人_グループDataSet.Clear() : f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")
            ' New offset values start one above the current row count. With 5 stored persons, the
            ' three new ones get 6, 7 and 8.
            Dim first As Integer = f2.個人情報DataSet.Tables("個人情報").Rows.Count + 1
            For i As Integer = 0 To 2
                Dim person As DataRow = f2.個人情報DataSet.Tables("個人情報").NewRow()
                person("オフセット値") = first + i
                person("名前") = marker
                ' i = 0 and i = 2 get 1 and i = 1 gets 0, so exactly two of the three persons
                ' carry 1 in 個人別停止. Those two are the count the asserts expect.
                person("個人別停止") = If(i = 1, 0, 1)
                f2.個人情報DataSet.Tables("個人情報").Rows.Add(person)
                Dim member As DataRow = f45.個人_グループDataSet.Tables("個人_グループ").NewRow()
                ' Each membership row links one new person to group 1000 through 個人情報 = that
                ' person's offset value, with serial numbers 1 to 3.
                member("シリアル番号") = i + 1
                member("グループ番号") = 1000
                member("個人情報") = first + i
                member("個人設定") = "1,1,1,1,1,1,0"
                f45.個人_グループDataSet.Tables("個人_グループ").Rows.Add(member)
            Next
            ' Persons are stored before the membership rows that refer to them.
            f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
            f45.個人_グループAdapter.Update(f45.個人_グループDataSet.Tables("個人_グループ"))

            f27.グループ内容DataSet.Clear() : f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")
            ' Rows(999) is the thousandth row, which the grp_teisi_keisan(999) and
            ' grp_teisi_suu(999) calls below read as group 1000.
            group = f27.グループ内容DataSet.Tables("グループ設定").Rows(999)
            ' The whole row is kept so that Finally can put every column back, not only 個人情報数.
            saved_group = group.ItemArray
            ' 3 matches the three membership rows just stored for group 1000.
            group("個人情報数") = 3
            f27.グループ情報内容Adapter1.Update(f27.グループ内容DataSet, "グループ設定")
            f42.ワンタッチ_グループDataSet.Clear() : f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")
            ' The index is 59 * 20 = 1180. Giving that row group "1000" is what makes
            ' one_teisi_suu(59) below reach the stopped members.
            one_row = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(59 * 20)
            saved_one = one_row("グループ情報")
            one_row("グループ情報") = "1000"
            f42.ワンタッチ情報内容Adapter2.Update(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")
            f41.タイマー内容DataSet.Clear() : f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")
            ' Rows(9) is the timer that timer_teisi_suu(9) reads. Pointing its ワンタッチ情報１ at "60"
            ' chains timer, one-touch and group together.
            timer = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(9)
            saved_timer = timer("ワンタッチ情報１")
            timer("ワンタッチ情報１") = "60"
            f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")

            ' Stop settings on with teisi_naiyou_menu 0. teisi_suu is zeroed so that the value
            ' after grp_teisi_keisan comes only from that call.
            teisi_set_menu = 1 : teisi_naiyou_menu = 0
            teisi_suu = 0
            f27.grp_teisi_keisan(999)
            ' 2 is persons i = 0 and i = 2; the person with 0 in 個人別停止 is not counted.
            Assert.Equal(2, teisi_suu)
            Assert.Equal(2, f27.grp_teisi_suu(999))
            ' The one-touch and timer counts reach the same two persons only through the
            ' group-1000 chain stored above.
            Assert.Equal(2, f42.one_teisi_suu(59))
            Assert.Equal(2, f41.timer_teisi_suu(9))
            ' With teisi_set_menu 0 the same data yields 0, so the count depends on the setting
            ' and not only on the stored flags.
            teisi_set_menu = 0
            Assert.Equal(0, f27.grp_teisi_suu(999))
            Assert.Equal(0, f41.timer_teisi_suu(9))
        Finally
            ' The globals are restored before any database work, so a failing Update below cannot
            ' leave them changed.
            teisi_set_menu = menu : teisi_naiyou_menu = naiyou
            ' Each restore writes back only a row that was actually saved, then stores it through
            ' the same adapter that changed it.
            If saved_group IsNot Nothing Then
                group.ItemArray = saved_group
                f27.グループ情報内容Adapter1.Update(f27.グループ内容DataSet, "グループ設定")
            End If
            If saved_one IsNot Nothing Then
                one_row("グループ情報") = saved_one
                f42.ワンタッチ情報内容Adapter2.Update(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")
            End If
            If saved_timer IsNot Nothing Then
                timer("ワンタッチ情報１") = saved_timer
                f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")
            End If
            ' Read back so that the rows carry the IDs the database gave them, then delete the test's rows.
            f2.個人情報DataSet.Clear() : f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
            ' The Select filter matches on the marker name, so only persons named 停止テスト are
            ' removed.
            For Each r As DataRow In f2.個人情報DataSet.Tables("個人情報").Select("名前 = '" & marker & "'")
                r.Delete()
            Next
            f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
            f45.個人_グループDataSet.Clear() : f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")
            ' Every membership row of group 1000 is deleted, not only the three this test added.
            For Each r As DataRow In f45.個人_グループDataSet.Tables("個人_グループ").Select("グループ番号 = 1000")
                r.Delete()
            Next
            f45.個人_グループAdapter.Update(f45.個人_グループDataSet.Tables("個人_グループ"))
            ' All five datasets are left empty, so no rows of this test stay in memory for the
            ' next test.
            f2.個人情報DataSet.Clear() : f45.個人_グループDataSet.Clear() : f27.グループ内容DataSet.Clear()
            f42.ワンタッチ_グループDataSet.Clear() : f41.タイマー内容DataSet.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Result codes as the result lists and printouts show them: the not-notified family, busy/absent/announcement/
    ''' stopped, answered (also with the incoming and extra-state flags, and with the device's answer name), unknown,
    ''' an unknown code as its number; the mail and test-call variants.
    ''' </summary>
    <Fact>
    Public Sub ResultCodesReadAsTexts()
        ' kekka_ans1_name is a global answer name that code 11 shows. It is saved here and
        ' restored in Finally.
        Dim ans As String = kekka_ans1_name
        Try
            ' The name carries trailing spaces, yet the expected text for code 11 is "応答(はい)", so
            ' kaitou_set must leave them out.
            kekka_ans1_name = "はい    "
            ' Six different codes all read as 未通知.
            For Each c In {0, 6, 16, 17, 18, 30}
                Assert.Equal("未通知", f54.kaitou_set(c))
            Next
            ' Code 1 is passed as the string "1" and still maps like the numeric codes.
            Assert.Equal({"話中", "留守", "トーキ", "停止"}, {f54.kaitou_set("1"), f54.kaitou_set(2), f54.kaitou_set(4), f54.kaitou_set(9)})
            ' 74 = 10 + 64, 138 = 10 + 128 and 202 = 10 + 192: adding 64, 128 or 192 to 10 still
            ' reads 応答.
            For Each c In {5, 10, 74, 138, 202}
                Assert.Equal("応答", f54.kaitou_set(c))
            Next
            ' Only 11 adds the answer name in brackets; 12 reads as a bare 応答.
            Assert.Equal("応答(はい)", f54.kaitou_set(11))
            Assert.Equal("応答", f54.kaitou_set(12))
            ' The same offsets on the unknown codes: 79 = 15 + 64, 95 = 31 + 64, 143 = 15 + 128
            ' and 207 = 15 + 192 all stay 不明.
            For Each c In {15, 31, 79, 95, 143, 207}
                Assert.Equal("不明", f54.kaitou_set(c))
            Next
            ' A code with no text of its own comes back as its number written out.
            Assert.Equal("3", f54.kaitou_set(3))
            ' 75 = 11 + 64 gives the answer name in the mail-and-phone variant.
            Assert.Equal({"未受信", "応答(はい)"}, {f54.kaitou_mailes_set(0), f54.kaitou_mailes_set(75)})
            Assert.Equal({"未送信", "送信済", "停止", "送信エラー"}, {f54.mail_kaitou_set(0), f54.mail_kaitou_set(1), f54.mail_kaitou_set(9), f54.mail_kaitou_set(2)})
            Assert.Equal({"未発信", "応答", "未通知", "話中"}, {f54.test_kaitou_set(0), f54.test_kaitou_set(11), f54.test_kaitou_set(30), f54.test_kaitou_set(1)})
        Finally
            kekka_ans1_name = ans
        End Try
    End Sub

    ''' <summary>
    ''' Fixed-width fields of packets and printouts: width in Shift-JIS bytes (full-width 2, half-width kana 1), cut
    ''' at a whole character and padded with spaces; numbers right-aligned with zeros.
    ''' </summary>
    <Fact>
    Public Sub FixedWidthFieldsCountShiftJisBytes()
        ' Full-width letters take 2 bytes each. Two of them fill 4 of the 5 bytes and a third
        ' would need 6, so the result is cut after two and padded with one space.
        Assert.Equal("ＡＢ ", f21.moji_string_henkan("ＡＢＣ", 5, 1))
        ' Half-width kana take 1 byte each, so width 2 holds exactly two of them with no padding.
        Assert.Equal("ｱｲ", f21.moji_string_henkan("ｱｲｳ", 2, 1))
        ' 山 2 + 田 2 + a 1 = 5 bytes, so two spaces pad it to 7.
        Assert.Equal("山田a  ", f50.moji_string_henkan("山田a", 7, 0))
        ' A database null becomes a field of spaces of the full width.
        Assert.Equal("   ", f50.moji_string_henkan(DBNull.Value, 3, 1))
        ' With the third argument 2, the number 7 is right-aligned and zero-filled to "007".
        Assert.Equal("007", f50.moji_string_henkan(7, 3, 2))
        ' Str(12) gives " 12" with a leading sign space, and the result is still "0012", so that
        ' space does not count toward the width.
        Assert.Equal("0012", f21.suuji_string_henkan(Str(12), 4, 2))
    End Sub

    ''' <summary>
    ''' The password dialog as the protected buttons open it: the master password gives level 3 and every function,
    ''' the system and operator passwords level 2 / 1 with their own permission columns, a wrong one level 0 and no
    ''' function. The passwords are stored through Form8's adapter and put back afterwards.
    ''' </summary>
    <Fact>
    Public Sub PasswordLevelDecidesTheFunctions()
        ' The eight permission flags, security_mode and cancel_rq are globals set by the dialog.
        ' All are saved here and restored in Finally.
        Dim flags() As Boolean = {security_tsuuchi, security_message, security_kekka, security_file, security_tdata, security_settei, security_pc_end, security_pc_lan}
        Dim mode As Integer = security_mode, cancel As Byte = cancel_rq
        f25.OleDbConnection1.ConnectionString = Mdb("PC2004_00.ars")
        f25.PCﾊﾟｽﾜｰﾄﾞDataSet.Clear()
        f25.PCﾊﾟｽﾜｰﾄﾞAdapter1.Fill(f25.PCﾊﾟｽﾜｰﾄﾞDataSet, "PCﾊﾟｽﾜｰﾄﾞ")
        ' Row 0 holds all three passwords and the permission columns. The whole row is kept so
        ' Finally can restore every column.
        Dim row As DataRow = f25.PCﾊﾟｽﾜｰﾄﾞDataSet.Tables("PCﾊﾟｽﾜｰﾄﾞ").Rows(0)
        Dim saved() As Object = row.ItemArray
        Try
            ' Three distinct passwords let each level be told apart by what it returns.
            row("マスターパスワード") = "m1" : row("システムパスワード") = "s2" : row("オペレータパスワード") = "o3"
            row("system_結果") = 1 : row("system_通知") = 1 : row("operate_結果") = 1
            f25.PCﾊﾟｽﾜｰﾄﾞAdapter1.Update(f25.PCﾊﾟｽﾜｰﾄﾞDataSet, "PCﾊﾟｽﾜｰﾄﾞ")
            ' Each attempt uses a new Form29 that is shown, filled, submitted and disposed. The
            ' outcome is read afterwards from the globals, not from the dialog.
            Dim enter = Sub(pass As String)
                            Dim dlg As New Form29
                            dlg.Show()
                            dlg.TextBox1.Text = pass
                            dlg.Button1.PerformClick()
                            dlg.Dispose()
                        End Sub
            enter("m1")
            Assert.Equal(3, security_mode)
            ' A correct master password must also leave cancel_rq at 0.
            Assert.Equal(0, CInt(cancel_rq))
            Assert.True(security_pc_lan And security_settei And security_tdata)
            enter("s2")
            Assert.Equal(2, security_mode)
            ' system_結果 and system_通知 were set to 1 and show up as kekka and tsuuchi. settei is
            ' expected off at level 2.
            Assert.Equal({True, True, False}, {security_kekka, security_tsuuchi, security_settei})
            enter("o3")
            Assert.Equal(1, security_mode)
            Assert.Equal({True, False}, {security_kekka, security_tsuuchi})
            ' "m2" matches none of the stored passwords, so level 0 clears even flags an earlier
            ' level had set.
            enter("m2")
            Assert.Equal(0, security_mode)
            Assert.False(security_kekka Or security_tsuuchi Or security_pc_lan)
        Finally
            ' Restores all stored columns, passwords included, through the same adapter.
            row.ItemArray = saved
            f25.PCﾊﾟｽﾜｰﾄﾞAdapter1.Update(f25.PCﾊﾟｽﾜｰﾄﾞDataSet, "PCﾊﾟｽﾜｰﾄﾞ")
            f25.PCﾊﾟｽﾜｰﾄﾞDataSet.Clear()
            security_tsuuchi = flags(0) : security_message = flags(1) : security_kekka = flags(2) : security_file = flags(3)
            security_tdata = flags(4) : security_settei = flags(5) : security_pc_end = flags(6) : security_pc_lan = flags(7)
            security_mode = mode : cancel_rq = cancel
        End Try
    End Sub

    ''' <summary>
    ''' Information 1's recipient 1 lists group 1000 of 12 members and has a limit (field 7) of 9: Form30's recount,
    ''' as Form93 runs it after saving, sets the total (field 8) to 12 and keeps the smaller limit.
    ''' </summary>
    <Fact>
    Public Sub InformationRecountKeepsALimitBelowTheNewTotal()
        ' Both databases the recount touches are pointed at before any Fill.
        f27.OleDbConnection1.ConnectionString = Mdb("グループ設定.mdb")
        f9.OleDbConnection1.ConnectionString = Mdb("情報別.mdb")
        Dim group As DataRow = Nothing, saved_group() As Object = Nothing, saved_setting As Object = Nothing, saved_list() As Object = Nothing
        Try
            f27.グループ内容DataSet.Clear() : f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")
            group = f27.グループ内容DataSet.Tables("グループ設定").Rows(999)
            saved_group = group.ItemArray
            ' Group 1000 (row 999) gets 12 persons, more than the limit of 9 set below.
            group("個人情報数") = 12
            f27.グループ情報内容Adapter1.Update(f27.グループ内容DataSet, "グループ設定")
            ' Cleared after storing, so nothing of this test is left in f27's dataset when the
            ' recount runs.
            f27.グループ内容DataSet.Clear()
            f9.情報別設定DataSet.Clear() : f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
            f9.情報別グループDataSet.Clear() : f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")
            saved_setting = f9.情報別設定DataSet.Tables("情報別設定").Rows(0)("通知先１設定")
            saved_list = f9.情報別グループDataSet.Tables("情報別グループ").Rows(0).ItemArray
            ' Counting fields from 0, field 7 is the limit 9 and field 8 the total 0. The recount
            ' should turn "…,1,9,0,6,71" into "…,1,9,12,6,71": the total becomes 12 and 9 stays
            ' because it is below 12.
            f9.情報別設定DataSet.Tables("情報別設定").Rows(0)("通知先１設定") = "1,1,1,1,1,1,1,9,0,6,71"
            ' One group in the list, held in field 1. Field 2 is emptied so no other group adds to
            ' the count.
            f9.情報別グループDataSet.Tables("情報別グループ").Rows(0)("通知先１　グループ設定数") = 1
            f9.情報別グループDataSet.Tables("情報別グループ").Rows(0)("通知先１　フィールド１") = "1000"
            f9.情報別グループDataSet.Tables("情報別グループ").Rows(0)("通知先１　フィールド２") = ""
            f9.情報別設定Adapter1.Update(f9.情報別設定DataSet, "情報別設定")
            f9.情報別グループAdapter1.Update(f9.情報別グループDataSet, "情報別グループ")
            f9.情報別設定DataSet.Clear() : f9.情報別グループDataSet.Clear()

            ' The recount runs with every dataset empty and works from the stored files.
            f51.jouhou_all_group_kojin_keisan()
            f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
            ' Fill is needed again because the datasets were cleared before the recount.
            Assert.Equal("1,1,1,1,1,1,1,9,12,6,71", f9.情報別設定DataSet.Tables("情報別設定").Rows(0)("通知先１設定"))
        Finally
            ' Re-filled first because the Try block may have left the datasets empty, and row 0
            ' has to exist before it can be restored.
            f9.情報別設定DataSet.Clear() : f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
            f9.情報別グループDataSet.Clear() : f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")
            ' Only values actually saved are written back; if setup failed before saving, the
            ' stored rows stay as they are.
            If saved_setting IsNot Nothing Then f9.情報別設定DataSet.Tables("情報別設定").Rows(0)("通知先１設定") = saved_setting
            If saved_list IsNot Nothing Then f9.情報別グループDataSet.Tables("情報別グループ").Rows(0).ItemArray = saved_list
            f9.情報別設定Adapter1.Update(f9.情報別設定DataSet, "情報別設定")
            f9.情報別グループAdapter1.Update(f9.情報別グループDataSet, "情報別グループ")
            f9.情報別設定DataSet.Clear() : f9.情報別グループDataSet.Clear()
            f27.グループ内容DataSet.Clear() : f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")
            If saved_group IsNot Nothing Then
                ' Group 1000 gets its whole original row back, including 個人情報数.
                f27.グループ内容DataSet.Tables("グループ設定").Rows(999).ItemArray = saved_group
                f27.グループ情報内容Adapter1.Update(f27.グループ内容DataSet, "グループ設定")
            End If
            f27.グループ内容DataSet.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' PC用パスワード設定 (Form8): 設定 with a confirmation that differs from the first entry asks again and stores
    ''' nothing for the level.
    ''' </summary>
    <Fact>
    Public Sub PasswordIsNotSetWhenTheConfirmationDiffers()
        Dim screen As New Form8
        ' A Windows Forms timer ticks on the UI thread. That keeps it running while the
        ' confirmation message box holds the click in its modal loop, so it can answer that box
        ' with OK.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   ' Message boxes are recognised by their type name, and only the
                                   ' visible ones are answered.
                                   If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then f.DialogResult = DialogResult.OK
                               Next
                           End Sub
        Try
            screen.Show()
            ' The master field's text before the attempt is the value both asserts compare
            ' against.
            Dim master As String = screen.TextBox55.Text
            t.Start()
            screen.TextBox42.Text = "pass1"
            screen.TextBox41.Text = "pass2"
            ' Button4 returns only after the message box has been closed by the timer; without the
            ' timer the test would wait forever.
            screen.Button4.PerformClick()
            Assert.Equal(master, screen.TextBox55.Text)
            ' & "" turns the stored column into text so it compares with the text box.
            Assert.Equal(master, screen.PCﾊﾟｽﾜｰﾄﾞDataSet.Tables("PCﾊﾟｽﾜｰﾄﾞ").Rows(0).Item("マスターパスワード") & "")
        Finally
            t.Dispose()
            screen.Dispose()
        End Try
    End Sub

End Class
