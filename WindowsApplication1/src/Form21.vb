' Presents up to six choice buttons and records which one the user picks, then opens Form57
' modally. Loading fills datasets from 情報別.mdb, sets the title from tsuuchi_mode, takes the
' captions from the 情報別名 rows and hides buttons for which f51.jouhou_group_suu_chk returns 0. A
' click stores the button's position in jouhou_step and its caption in jouhou_1_name_field. The
' shared cancel_rq flag is cleared before each step and set to 1 on cancel paths. After Form57
' returns, the flag decides between resetting the colours and staying open, or closing the MDI
' parent.
Imports System.IO

Public Class Form21


    Private Sub Form21_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The wait cursor covers the database fills and the file copy, and is restored only at the
        ' end of Load.
        Me.Cursor = Cursors.WaitCursor

        cancel_rq = 0


        ' The Jet 4.0 OLE DB provider is 32-bit only, so these connection strings work only in a
        ' 32-bit process.
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")

        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
        f9.情報別名Adapter1.Fill(f9.情報別名DataSet, "情報別名")


        ' Modes 4 and 17 add the one-touch suffix to the title; mode 2 and every other mode get
        ' the same plain title.
        Select Case tsuuchi_mode

            Case 2

                Me.Text = "情報別通知　＜情報選択＞"

            Case Is = 4, 17

                Me.Text = "情報別通知　＜情報選択＞　＜ワンタッチ録音・メール＞"

            Case Else

                Me.Text = "情報別通知　＜情報選択＞"

        End Select

        ' Row order fixes the button mapping: Button3 takes row 0, Button5 row 1, Button6 row 2,
        ' Button13 row 3, Button12 row 4 and Button11 row 5. Fewer than six rows throws, and a
        ' DBNull caption fails the string conversion.
        Button3.Text = f9.情報別名DataSet.Tables("情報別名").Rows(0).Item("情報名")
        Button5.Text = f9.情報別名DataSet.Tables("情報別名").Rows(1).Item("情報名")
        Button6.Text = f9.情報別名DataSet.Tables("情報別名").Rows(2).Item("情報名")
        Button13.Text = f9.情報別名DataSet.Tables("情報別名").Rows(3).Item("情報名")
        Button12.Text = f9.情報別名DataSet.Tables("情報別名").Rows(4).Item("情報名")
        Button11.Text = f9.情報別名DataSet.Tables("情報別名").Rows(5).Item("情報名")


        ' FromWin32 reads the integer as a Win32 COLORREF (red in the low byte). Every button
        ' starts in the off colour, and Color_set_2 switches one to the on colour.
        Button3.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Button5.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Button6.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Button13.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Button12.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Button11.BackColor = ColorTranslator.FromWin32(jouhou_off_color)


        ' Check indices 1 to 6 follow the same order as the caption rows, so a result of 0 at
        ' index 4 hides Button13.
        If f51.jouhou_group_suu_chk(1) = 0 Then
            Button3.Visible = False
        End If
        If f51.jouhou_group_suu_chk(2) = 0 Then
            Button5.Visible = False
        End If
        If f51.jouhou_group_suu_chk(3) = 0 Then
            Button6.Visible = False
        End If
        If f51.jouhou_group_suu_chk(4) = 0 Then
            Button13.Visible = False
        End If
        If f51.jouhou_group_suu_chk(5) = 0 Then
            Button12.Visible = False
        End If
        If f51.jouhou_group_suu_chk(6) = 0 Then
            Button11.Visible = False
        End If

        ' Overwrite is True, so each load replaces the working copy beside the application with
        ' the template from app_file. A missing template throws here.
        File.Copy(_Application_StartupPath & "\app_file\" & "情報別通知.mdb", _Application_StartupPath & "\情報別通知.mdb", True)

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Acts only in modes 4 and 17, reading the first row of 通知設定(1). Any warning it shows leaves
    ''' cancel_rq at 1.
    ''' </summary>
    Sub jouhou_onerec_chk()
        Dim cntr As Integer
        Dim array0() As String
        Dim honnin_time As String
        Dim honnin_file As System.IO.StreamReader

        cancel_rq = 0

        Select Case tsuuchi_mode

            Case 4, 17

                f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")

                If one_rec_honnin_sel <> 0 Then

                    cntr = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用")
                    If cntr <> 0 Then

                        ' Encoding.Default is the system ANSI code page. Only the file's first
                        ' line is read, and it is split on commas.
                        honnin_file = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", System.Text.Encoding.Default)
                        honnin_time = honnin_file.ReadLine()
                        array0 = honnin_time.Split(",")
                        honnin_file.Close()

                        ' The message number is 1-based: number 3 reads the third comma field,
                        ' array0(2). The line must therefore hold at least that many fields. Val
                        ' also returns 0 for non-numeric text, which triggers the warning too.
                        cntr = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号")
                        If cntr <> 0 Then

                            If Val(array0(cntr - 1)) = 0 Then

                                Dim result As DialogResult = MessageBox.Show("ワンタッチ録音用の本人確認用メッセージの録音がありません。", "注意", _
                                                                     MessageBoxButtons.OK, _
                                                                     MessageBoxIcon.Exclamation)
                                ' An OK-only box returns OK however it is dismissed, so this
                                ' branch runs whenever the warning appears.
                                If result = DialogResult.OK Then
                                    cancel_rq = 1
                                    Exit Sub
                                End If

                            End If


                        End If

                    End If

                End If

                If one_rec_mail_sel <> 0 Then

                End If

                cntr = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定")
                If cntr <> 0 Then

                    ' Pager data numbers are also 1-based, so number 2 reads row 1 of the ポケベル
                    ' table.
                    cntr = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号")
                    If cntr <> 0 Then

                        Dim pcheck As String


                        Dim pcheck2 As String


                        f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
                        f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")


                        pcheck = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(cntr - 1).Item("ポケベル名")
                        pcheck2 = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(cntr - 1).Item("ポケベル内容")

                        ' The dataset is cleared once both fields are copied, so the next fill of
                        ' the same table starts empty.
                        f16.ポケベル内容_DataSet.Clear()
                        f16.OleDbConnection1.Close()


                        ' The Or result is a Boolean compared with 0, so the test is true only
                        ' when both trimmed fields are empty. For example, a name of "  " with
                        ' empty content shows the warning.
                        If ((Trim(pcheck) <> "") Or (Trim(pcheck2) <> "")) = 0 Then

                            Dim result As DialogResult = MessageBox.Show("ワンタッチ録音用のポケベルデータの設定がありません。", "注意", _
                                                                         MessageBoxButtons.OK, _
                                                                         MessageBoxIcon.Exclamation)
                            If result = DialogResult.OK Then
                                cancel_rq = 1
                            End If


                        End If

                    End If

                End If


        End Select

    End Sub

    ''' <summary>
    ''' Closing the MDI parent also closes this child form. The flag is set first, so code reading
    ''' cancel_rq sees a cancel.
    ''' </summary>
    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click

        cancel_rq = 1
        MdiParent.Close()

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) _
    Handles Button3.Click, Button5.Click, Button6.Click, Button11.Click, Button12.Click, Button13.Click

        ' One handler serves all six buttons, and sender identifies the clicked one.
        Dim btn As Button = CType(sender, Button)
        Dim myl As Integer

        ' Highlighting and Refresh run before the blocking work, so the chosen button is painted
        ' in the on colour while the message box or Form57 is up.
        Call Color_set_2(btn.Name)
        btn.Refresh()

        cancel_rq = 0

        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")


        myl = f61.jouhou_hantei_chk()

        ' A zero result shows a warning, sets cancel_rq and closes the parent without opening
        ' Form57.
        If f61.jouhou_hantei_chk() = 0 Then

            Dim result As DialogResult = MessageBox.Show("選択できる通知先ボタンがありません。", "注意", _
                                                             MessageBoxButtons.OK, _
                                                             MessageBoxIcon.Exclamation)
            If result = DialogResult.OK Then
                cancel_rq = 1
                MdiParent.Close()
                Exit Sub
            End If


        Else


            ' ShowDialog blocks until Form57 closes. A modally shown form is not disposed on
            ' close, hence the explicit Dispose.
            Dim myform As Form57 = New Form57()
            myform.ShowDialog()
            myform.Dispose()

            ' Any nonzero cancel_rq counts as True. It clears the flag and resets all six colours,
            ' leaving this form open for another choice, while zero closes the parent.
            If cancel_rq Then
                cancel_rq = 0
                Button3.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Button5.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Button6.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Button13.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Button12.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Button11.BackColor = ColorTranslator.FromWin32(jouhou_off_color)

                Exit Sub
            End If


            MdiParent.Close()

        End If


    End Sub


    ''' <summary>
    ''' The names map to jouhou_step 1 to 6 in caption-row order, so Button13 gives step 4 and the
    ''' caption from row 3. An unmatched name changes nothing, and other buttons' colours are not
    ''' cleared here.
    ''' </summary>
    Private Sub Color_set_2(ByVal color As String)


        Select Case color

            Case "Button3"

                jouhou_step = 1
                jouhou_1_name_field = Button3.Text
                Button3.BackColor = ColorTranslator.FromWin32(jouhou_on_color)

            Case "Button5"

                jouhou_step = 2
                jouhou_1_name_field = Button5.Text
                Button5.BackColor = ColorTranslator.FromWin32(jouhou_on_color)


            Case "Button6"

                jouhou_step = 3
                jouhou_1_name_field = Button6.Text
                Button6.BackColor = ColorTranslator.FromWin32(jouhou_on_color)


            Case "Button13"

                jouhou_step = 4
                jouhou_1_name_field = Button13.Text
                Button13.BackColor = ColorTranslator.FromWin32(jouhou_on_color)


            Case "Button12"

                jouhou_step = 5
                jouhou_1_name_field = Button12.Text
                Button12.BackColor = ColorTranslator.FromWin32(jouhou_on_color)


            Case "Button11"

                jouhou_step = 6
                jouhou_1_name_field = Button11.Text
                Button11.BackColor = ColorTranslator.FromWin32(jouhou_on_color)


        End Select

    End Sub

    Private Sub Button64_Click(sender As System.Object, e As System.EventArgs) Handles Button64.Click

        ' The help PDF path is built from the startup folder and passed to f4.pdf_file_open.
        f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")

    End Sub
End Class
