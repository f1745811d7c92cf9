' Validates and saves a line-settings screen, and serves its help and print buttons. The save
' button first counts how many of thirty-six line-type combo boxes select index 7, and it stops
' when more than one does. It then checks each numeric box in turn, stopping at the first failure
' with a warning and focus on that box. Only when every check passes does it set the change flag,
' run the board and line store routines, update the "回線設定" table through the adapter, and close
' the connection and the MDI parent. Two combo handlers show or hide the voice-time boxes that the
' save button checks only under the same selection, and the help button opens a PDF through the
' ANSI ShellExecute declared here.
Imports System.Runtime.InteropServices
Partial Public Class Form37
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ansi marshalling converts the path through the system ANSI code page. The help file name
    ''' contains half-width katakana, so it can be opened only where that code page can encode them.
    ''' The strings go as plain LPStr: Mono's copy-back of Declare strings fails on multibyte text and on Nothing.
    ''' </summary>
    Public Declare Ansi Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As IntPtr, ByVal lpOperation As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpFile As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpParameters As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

    ''' <summary>
    ''' Label221, Label220 and Label269 are shown and hidden with TextBox67 by ComboBox17, and
    ''' Label219, Label223 and Label270 with TextBox68 by ComboBox92; the combo boxes declared here
    ''' are among those the save button checks for index 7.
    ''' </summary>
    Friend WithEvents Label219 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents Label269 As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Holds the parsed value of whichever box is being range-checked; each range check
        ' overwrites it.
        Dim sa As Integer = 0
        Dim str_th As String
        Dim i As Integer
        Dim iret As DialogResult
        Dim temp_remocon As Integer

        ' Counts the combo boxes sitting at index 7; for example, ComboBox1 and ComboBox52 both at
        ' index 7 give 2, and the save stops.
        temp_remocon = 0
        '回線種別でリモコン設定が複数あるかチェック
        If ComboBox1.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox2.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox3.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox4.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If

        If ComboBox26.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox16.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox15.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox14.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox12.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox11.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox10.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox9.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If

        If ComboBox51.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox50.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox49.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox48.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox47.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox46.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox45.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox44.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox8.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox7.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox6.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox5.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox100.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox99.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox98.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox97.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox96.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox95.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox94.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox93.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox91.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox54.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox53.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If
        If ComboBox52.SelectedIndex = 7 Then
            temp_remocon = temp_remocon + 1
        End If

        ' Zero or one remote-control line passes; only two or more block the save.
        If temp_remocon > 1 Then
            iret = MessageBox.Show("回線種別で複数のリモコン設定があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' An OK-only message box returns OK when dismissed, so this exits and nothing is
            ' stored.
            If iret = DialogResult.OK Then Exit Sub
        End If

        '初期値の設定が終了した段階で回線設定データに値を蓄積する
        If CheckBox3.Checked Then
            ' Only this box is trimmed, so a whitespace-only entry counts as empty here, while in
            ' the other boxes a space reaches the character check instead.
            If Trim(TextBox66.Text) <> "" Then
                str_th = TextBox66.Text
                ' Uses this form's own check, which also accepts # and *, rather than the f2 check
                ' used for the other boxes.
                i = mojisuu_str_chk(str_th)
                If i <> 0 Then
                    iret = MessageBox.Show("ＰＢＸ発信  外線発信番号の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If iret = DialogResult.OK Then
                        TextBox66.Focus()
                        Exit Sub
                    End If
                End If
            Else
                iret = MessageBox.Show("ＰＢＸ発信  外線発信番号を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If iret = DialogResult.OK Then
                    TextBox66.Focus()
                    Exit Sub
                End If
            End If
        End If


        ' The voice time is required only when ComboBox17 is at index 1, the same selection that
        ' makes TextBox67 visible; otherwise its contents are ignored.
        If ComboBox17.SelectedIndex = 1 Then
            If TextBox67.Text <> "" Then
                str_th = TextBox67.Text
                i = f2.mojisuu_only_str_chk(str_th)
                If i <> 0 Then
                    iret = MessageBox.Show("外線  自動音声出力時間の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If iret = DialogResult.OK Then
                        TextBox67.Focus()
                        Exit Sub
                    End If
                End If
            Else
                iret = MessageBox.Show("外線  自動音声出力時間を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If iret = DialogResult.OK Then
                    TextBox67.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' Same rule as the outside-line voice time, tied to ComboBox92 and TextBox68.
        If ComboBox92.SelectedIndex = 1 Then
            If TextBox68.Text <> "" Then
                str_th = TextBox68.Text
                i = f2.mojisuu_only_str_chk(str_th)
                If i <> 0 Then
                    iret = MessageBox.Show("内線  自動音声出力時間の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If iret = DialogResult.OK Then
                        TextBox68.Focus()
                        Exit Sub
                    End If
                End If
            Else
                iret = MessageBox.Show("内線  自動音声出力時間を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If iret = DialogResult.OK Then
                    TextBox68.Focus()
                    Exit Sub
                End If
            End If
        End If

        If TextBox72.Text <> "" Then
            str_th = TextBox72.Text
            i = f2.mojisuu_only_str_chk(str_th)
            If i <> 0 Then
                iret = MessageBox.Show("呼出し時間の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If iret = DialogResult.OK Then
                    TextBox72.Focus()
                    Exit Sub
                End If
            End If
            ' The character check has already passed, so Val reads the whole digit string. A digit
            ' string too large for Integer is capped at 61 before CInt, so it fails the range test.
            sa = CInt(Math.Min(Val(TextBox72.Text), 61))
            ' Accepts 10 through 60: "9" fails, "10" and "60" pass, "61" fails.
            If sa > 9 And sa < 61 Then
            Else
                iret = MessageBox.Show("入力した設定値に誤りがあります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If iret = DialogResult.OK Then
                    TextBox72.Focus()
                    Exit Sub
                End If
            End If
        Else
            iret = MessageBox.Show("呼出時間を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If iret = DialogResult.OK Then
                TextBox72.Focus()
                Exit Sub
            End If
        End If

        If TextBox69.Text <> "" Then
            str_th = TextBox69.Text
            i = f2.mojisuu_only_str_chk(str_th)
            If i <> 0 Then
                iret = MessageBox.Show("着信ベル回数の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If iret = DialogResult.OK Then
                    TextBox69.Focus()
                    Exit Sub
                End If
            End If
            sa = CInt(Val(TextBox69.Text))
            ' Accepts 1 through 99, so "0" is rejected and "99" passes.
            If sa > 0 And sa < 100 Then
            Else
                iret = MessageBox.Show("入力した設定値に誤りがあります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If iret = DialogResult.OK Then
                    TextBox69.Focus()
                    Exit Sub
                End If
            End If
        Else
            iret = MessageBox.Show("着信ベル回数を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If iret = DialogResult.OK Then
                TextBox69.Focus()
                Exit Sub
            End If
        End If


        ' This box gets only the f2 character check, with no range test, so any entry that passes
        ' that check is accepted.
        If TextBox70.Text <> "" Then
            str_th = TextBox70.Text
            i = f2.mojisuu_only_str_chk(str_th)
            If i <> 0 Then
                iret = MessageBox.Show("通知後回線保留時間の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If iret = DialogResult.OK Then
                    TextBox70.Focus()
                    Exit Sub
                End If
            End If
        Else
            iret = MessageBox.Show("通知後回線保留時間を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If iret = DialogResult.OK Then
                TextBox70.Focus()
                Exit Sub
            End If
        End If

        If TextBox1.Text <> "" Then
            str_th = TextBox1.Text
            i = f2.mojisuu_only_str_chk(str_th)
            If i <> 0 Then
                iret = MessageBox.Show("リモコン回線　着信ベル回数の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If iret = DialogResult.OK Then
                    TextBox1.Focus()
                    Exit Sub
                End If
            End If
            ' Same 1 through 99 range as the incoming ring count above.
            sa = CInt(Val(TextBox1.Text))
            If sa > 0 And sa < 100 Then
            Else
                iret = MessageBox.Show("入力した設定値に誤りがあります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If iret = DialogResult.OK Then
                    TextBox1.Focus()
                    Exit Sub
                End If
            End If
        Else
            iret = MessageBox.Show("リモコン回線　着信ベル回数を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If iret = DialogResult.OK Then
                TextBox1.Focus()
                Exit Sub
            End If
        End If

        ' Reached only after every check has passed, so a rejected save leaves this flag and the
        ' request array unchanged.
        settei_henkou = 1
        If lan_mode <> 0 Then
            If lan_log <> 0 Then
                ' Element 2 is set only when both lan_mode and lan_log are nonzero.
                app_koumoku_sel_rq(2) = 1
            End If
        End If

        ' The three board store routines and kaisen2_store all run before the adapter Update that
        ' follows.
        board1_kaisen_store()
        board2_kaisen_store()
        board3_kaisen_store()

        kaisen2_store()

        設定Adapter1.Update(Kaisen_DataSet, "回線設定")
        ' After the update the dataset is emptied and the connection closed, the same teardown
        ' Button2 uses, so both exits leave the dataset empty.
        Kaisen_DataSet.Clear()
        OleDbConnection1.Close()
        ' Closing the MDI parent also closes this child form.
        Me.MdiParent.Close()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Returns 1 at the first disallowed character and 0 otherwise, so an empty string gives 0.
    ''' Each character must be one byte in Shift_JIS, which rejects full-width forms such as "１" or
    ''' "＃", and must then be a half-width digit, "#" or "*". For example, "*12#" gives 0, and "12a"
    ''' gives 1 on reaching "a".
    ''' </summary>
    Public Function mojisuu_str_chk(ByVal moji As String) As Integer
        Dim i As Integer
        Dim moji1 As String
        For i = 0 To moji.Length - 1
            ' Mid is 1-based, hence i + 1 for the zero-based loop index.
            moji1 = Mid(moji, i + 1, 1)
            If System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(moji1) <> 1 Then
                Return 1
            Else
                If (moji1 >= "0" And moji1 <= "9") Or moji1 = "#" Or moji1 = "*" Then
                Else
                    Return 1
                End If
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Closes without calling the store routines or the adapter Update, so nothing entered on this
    ''' form is written.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click

        Kaisen_DataSet.Clear()
        OleDbConnection1.Close()
        Me.MdiParent.Close()

    End Sub

    ''' <summary>
    ''' TextBox67 and its labels are visible only at index 1, matching the condition under which the
    ''' save button requires that box.
    ''' </summary>
    Private Sub ComboBox17_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox17.SelectedIndexChanged
        If ComboBox17.SelectedIndex = 1 Then
            Label221.Visible = True
            TextBox67.Visible = True
            Label220.Visible = True
            Label269.Visible = True
        Else
            Label221.Visible = False
            TextBox67.Visible = False
            Label220.Visible = False
            Label269.Visible = False
        End If
        Exit Sub

    End Sub

    ''' <summary>
    ''' Same pattern for ComboBox92, driving TextBox68 and its three labels.
    ''' </summary>
    Private Sub ComboBox92_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox92.SelectedIndexChanged
        If ComboBox92.SelectedIndex = 1 Then
            Label219.Visible = True
            TextBox68.Visible = True
            Label223.Visible = True
            Label270.Visible = True
        Else
            Label219.Visible = False
            TextBox68.Visible = False
            Label223.Visible = False
            Label270.Visible = False
        End If
        Exit Sub

    End Sub

    ''' <summary>
    ''' One handler for seven text boxes; the cast holds because only TextBox events are wired to
    ''' it.
    ''' </summary>
    Private Sub TextBox72_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox72.TextChanged, TextBox70.TextChanged, TextBox69.TextChanged, TextBox68.TextChanged, TextBox67.TextChanged, TextBox66.TextChanged, TextBox1.TextChanged
        Dim tb As TextBox = CType(sender, TextBox)
        f2.moji_chk(tb)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        ' The path is built from _Application_StartupPath and its help subfolder.
        pdf_file_open(_Application_StartupPath + "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")

    End Sub
    Public Sub pdf_file_open(ByVal FileNameFullPath As String)
        ' A missing file is reported here, so none of the help buttons that call this needs a Catch.
        If System.IO.File.Exists(FileNameFullPath) = False Then
            MessageBox.Show("指定したファイルは存在しません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The form's handle is the owner window, parameters and directory are passed as Nothing,
        ' and a show command of 1 is SW_SHOWNORMAL.
        Dim ret As Integer = ShellExecute(Me.Handle, "open", FileNameFullPath, vbNullString, vbNullString, 1)
        ' ShellExecute returns a value greater than 32 on success; any value of 32 or below shows
        ' this same message whatever the cause, for example when no application is associated with
        ' .pdf.
        If ret <= 32 Then
            MessageBox.Show("ヘルプを閲覧するにはAdobe Readerのインストールが必要です。")
            Exit Sub
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' Both flags are set before Form52 is constructed, so they are already in place while it
        ' is created and shown.
        print_mode = 1
        print_select_mode = 1
        Dim frm As Form52 = New Form52
        frm.ShowDialog()
        ' A form shown with ShowDialog is not disposed on close, so it is disposed explicitly
        ' here.
        frm.Dispose()
    End Sub


End Class
