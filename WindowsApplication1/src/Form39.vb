''' <summary>
''' Edits the single row of the パスワード table in the 設定.mdb database that sits beside the executable.
''' That row holds ten feature flags, each paired with a second operate_ flag, plus master, operator
''' and, in LAN mode, login passwords. Load fills Password_DataSet and Password_load copies row 0
''' into the check boxes and text boxes. Button5 validates the input, runs Password_store to copy
''' the controls back, writes the row through the adapter and closes the MDI parent, while Button2
''' closes it without writing. The Click handler for the ten main boxes enables or disables each
''' paired box. The KeyDown and KeyPress handlers share the nonNumberEntered flag to filter
''' keystrokes and to move focus along a chain when Enter is pressed.
''' </summary>
Public Class Form39
    ''' <summary>
    ''' Each KeyDown handler sets this flag and the KeyPress handler for the same keystroke, which
    ''' runs after it, reads it. True means the pending character is suppressed unless that KeyPress
    ''' handler's own test lets it through. Every control shares this one field, so it only has
    ''' meaning between one KeyDown and the KeyPress that follows it.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False

    ''' <summary>
    ''' The steps must run in this order: point the connection at the file, load the パスワード table,
    ''' then mirror row 0 into the controls.
    ''' </summary>
    Private Sub Form39_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The database file is looked up next to the application start-up path through the Jet 4.0
        ' OLE DB provider. The adapter's Fill and Update open this connection themselves when it
        ' is closed, and close it again afterwards.
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        ﾊﾟｽﾜｰﾄﾞAdapter1.Fill(Password_DataSet, "パスワード")
        ' This must follow the Fill, because Password_load reads Rows(0) directly. An empty パスワード
        ' table therefore raises an exception here instead of showing blank controls.
        Password_load()
        ' Focus starts on the save button, which is also the last stop of the Enter chain TextBox2
        ' → TextBox1 → TextBox42 → Button5.
        Button5.Focus()
    End Sub

    ''' <summary>
    ''' Validates the two passwords against the state of the ten main check boxes, then saves and
    ''' closes. The trimmed text is what gets checked and, through Password_store, what gets
    ''' written.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim goto_ok As Integer
        Dim moji As String
        Dim moji2 As String
        ' Both passwords are trimmed before any test, so an entry made only of spaces counts as
        ' empty.
        moji = Trim(TextBox1.Text)
        moji2 = Trim(TextBox42.Text)

        ' koumoku_chk returns 1 when at least one of the ten main boxes is ticked and 0 otherwise.
        ' When a box is ticked, a master password is required and the operator password alone is
        ' not enough.
        goto_ok = koumoku_chk()
        If goto_ok <> 0 Then
            ' Trace: a box is ticked, operator is "12" and master is empty, so the master prompt
            ' shows and the method exits without saving. If instead operator is empty and master
            ' is "99", control falls through to the digit checks.
            If moji <> "" Or moji2 <> "" Then
                If moji2 = "" Then
                    Dim result As DialogResult = MessageBox.Show("マスター用パスワードを入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    If result = DialogResult.OK Then
                        TextBox42.Focus()
                        Exit Sub
                    End If
                End If
            Else
                ' Both passwords are blank while a feature is flagged. Nothing is saved and focus
                ' returns to the operator box.
                Dim result As DialogResult = MessageBox.Show("パスワードを入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                If result = DialogResult.OK Then
                    TextBox1.Focus()
                End If
                Exit Sub
            End If
        ElseIf moji = "" And moji2 = "" Then
            ' No box is ticked and both passwords are blank, so the digit checks are skipped and
            ' the save runs directly. If no box is ticked but some password text exists, control
            ' falls through to the digit checks instead.
            GoTo goto_no
        End If

        Dim goto_ok2 As Integer
        ' An empty operator password passes, because the loop in suujimoji_str_chk runs zero times
        ' and the function returns 0.
        goto_ok2 = suujimoji_str_chk(moji)
        If goto_ok2 <> 0 Then
            ' Any single-byte non-digit fails this check. The message names the operator password
            ' and focus goes back to TextBox1 without saving.
            Dim result As DialogResult = MessageBox.Show("オペレータ用パスワード内容に半角数字以外の使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            If result = DialogResult.OK Then
                TextBox1.Focus()
                Exit Sub
            End If
        End If

        ' This is the same check for the master password. The LAN login password in TextBox2 is
        ' not digit-checked anywhere in this handler.
        goto_ok2 = suujimoji_str_chk(moji2)
        If goto_ok2 <> 0 Then
            Dim result As DialogResult = MessageBox.Show("マスター用パスワード内容に半角数字以外の使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            If result = DialogResult.OK Then
                TextBox42.Focus()
                Exit Sub
            End If
        End If

' Save path, reached either by passing the checks above or by the GoTo.
goto_no:
        ' settei_henkou, lan_mode, lan_log and app_koumoku_sel_rq are shared state outside this
        ' class, and this form only ever writes 1 into settei_henkou and slot 2. Slot 2 of
        ' app_koumoku_sel_rq is marked only when both lan_mode and lan_log are nonzero.
        settei_henkou = 1
        If lan_mode <> 0 Then
            If lan_log <> 0 Then
                app_koumoku_sel_rq(2) = 1
            End If
        End If
        ' The controls are copied into row 0 first, and the adapter Update on the next line then
        ' writes that modified row back to the database.
        Password_store()
        ﾊﾟｽﾜｰﾄﾞAdapter1.Update(Password_DataSet, "パスワード")
        ' This clear must come only after Update. Clearing earlier would leave no changed row for
        ' the adapter to write.
        Password_DataSet.Clear()
        OleDbConnection1.Close()
        ' This closes the MDI parent rather than this form, so the form must be shown as an MDI
        ' child. Closing the parent also closes this child.
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Returns 1 at the first single-byte character that is not 0–9, and 0 otherwise. Each
    ''' character's Shift_JIS byte count decides whether it is checked at all. Characters that
    ''' encode to one byte, such as ASCII and half-width katakana, must be digits, while two-byte
    ''' characters such as full-width digits or kanji are not examined. Example: "12a" stops at 'a'
    ''' and returns 1, "１２" returns 0, and "" returns 0.
    ''' </summary>
    Public Function suujimoji_str_chk(ByVal moji As String) As Integer
        Dim moji_cnt As Integer
        Dim smoji As String

        For moji_cnt = 0 To moji.Length - 1
            ' Mid is 1-based, hence moji_cnt + 1, so the loop reads one character at a time from
            ' the first to the last.
            smoji = Mid(moji, moji_cnt + 1, 1)
            If System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(smoji) = 1 Then
                ' A one-character string comparison against "0" and "9" is what rejects letters,
                ' symbols and single-byte katakana.
                If smoji < "0" Or smoji > "9" Then
                    suujimoji_str_chk = 1           '入力エラー
                    Exit Function
                End If
            End If
        Next

        ' This is reached only when no single-byte character failed, which includes the empty
        ' string.
        suujimoji_str_chk = 0                       '入力エラーなし
    End Function

    ''' <summary>
    ''' The ElseIf chain stops at the first ticked box, so ret is only ever 0 or 1. Ticking
    ''' CheckBox47 and CheckBox46 together still returns 1, and Button5_Click only compares the
    ''' result with 0.
    ''' </summary>
    Public Function koumoku_chk() As Integer
        Dim ret As Integer = 0

        If CheckBox47.Checked = True Then
            ret = ret + 1
        ElseIf CheckBox46.Checked = True Then
            ret = ret + 1
        ElseIf CheckBox1.Checked = True Then
            ret = ret + 1
        ElseIf CheckBox45.Checked = True Then
            ret = ret + 1
        ElseIf CheckBox44.Checked = True Then
            ret = ret + 1
        ElseIf CheckBox2.Checked = True Then
            ret = ret + 1
        ElseIf CheckBox36.Checked = True Then
            ret = ret + 1
        ElseIf CheckBox43.Checked = True Then
            ret = ret + 1
        ElseIf CheckBox3.Checked = True Then
            ret = ret + 1
        ElseIf CheckBox4.Checked = True Then
            ret = ret + 1
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Cancel path: the DataSet is cleared without calling Update, so any edits made on the form
    ''' are discarded. The MDI parent is then closed, as in the save path.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Password_DataSet.Clear()
        OleDbConnection1.Close()
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Copies row 0 of パスワード into the controls. Each of the ten main columns drives a main box and
    ''' its paired box. A nonzero value ticks the main box, loads the paired box from its operate_
    ''' column and enables it. Zero unticks the main box and disables the pair without changing the
    ''' pair's Checked state. Setting Checked in code does not raise Click, so Enabled is set here
    ''' rather than left to CheckBox47_Click.
    ''' </summary>
    Public Sub Password_load()
        ' The stored value goes through CInt and any nonzero number counts as on, although
        ' Password_store itself only ever writes 1 or 0.
        If CInt(Password_DataSet.パスワード.Rows(0).Item("通知起動")) <> 0 Then             '通知起動操作
            CheckBox47.Checked = True
            If CInt(Password_DataSet.パスワード.Rows(0).Item("operate_起動")) <> 0 Then
                CheckBox19.Checked = True
            Else
                CheckBox19.Checked = False
            End If
            CheckBox19.Enabled = True
        Else
            CheckBox47.Checked = False
            CheckBox19.Enabled = False
        End If

        If CInt(Password_DataSet.パスワード.Rows(0).Item("メッセージ録音消去")) <> 0 Then      'メッセージ録音／消去
            CheckBox46.Checked = True
            If CInt(Password_DataSet.パスワード.Rows(0).Item("operate_録消")) <> 0 Then
                CheckBox22.Checked = True
            Else
                CheckBox22.Checked = False
            End If
            CheckBox22.Enabled = True
        Else
            CheckBox46.Checked = False
            CheckBox22.Enabled = False
        End If

        If CInt(Password_DataSet.パスワード.Rows(0).Item("メッセージ再生")) <> 0 Then      'メッセージ再生
            CheckBox1.Checked = True
            If CInt(Password_DataSet.パスワード.Rows(0).Item("operate_再生")) <> 0 Then
                CheckBox18.Checked = True
            Else
                CheckBox18.Checked = False
            End If
            CheckBox18.Enabled = True
        Else
            CheckBox1.Checked = False
            CheckBox18.Enabled = False
        End If

        If CInt(Password_DataSet.パスワード.Rows(0).Item("通知結果確認")) <> 0 Then            '通知結果確認
            CheckBox45.Checked = True
            If CInt(Password_DataSet.パスワード.Rows(0).Item("operate_結果")) <> 0 Then
                CheckBox20.Checked = True
            Else
                CheckBox20.Checked = False
            End If
            CheckBox20.Enabled = True
        Else
            CheckBox45.Checked = False
            CheckBox20.Enabled = False
        End If

        If CInt(Password_DataSet.パスワード.Rows(0).Item("印刷")) <> 0 Then                '印刷
            CheckBox44.Checked = True
            If CInt(Password_DataSet.パスワード.Rows(0).Item("operate_印刷")) <> 0 Then
                CheckBox23.Checked = True
            Else
                CheckBox23.Checked = False
            End If
            CheckBox23.Enabled = True
        Else
            CheckBox44.Checked = False
            CheckBox23.Enabled = False
        End If

        If CInt(Password_DataSet.パスワード.Rows(0).Item("カード読書")) <> 0 Then            'カード読書
            CheckBox2.Checked = True
            If CInt(Password_DataSet.パスワード.Rows(0).Item("operate_カード")) <> 0 Then
                CheckBox17.Checked = True
            Else
                CheckBox17.Checked = False
            End If
            CheckBox17.Enabled = True
        Else
            CheckBox2.Checked = False
            CheckBox17.Enabled = False
        End If

        If CInt(Password_DataSet.パスワード.Rows(0).Item("通知先内容確認")) <> 0 Then            '通知先内容確認
            CheckBox36.Checked = True
            If CInt(Password_DataSet.パスワード.Rows(0).Item("operate_通知先")) <> 0 Then
                CheckBox24.Checked = True
            Else
                CheckBox24.Checked = False
            End If
            CheckBox24.Enabled = True
        Else
            CheckBox36.Checked = False
            CheckBox24.Enabled = False
        End If

        If CInt(Password_DataSet.パスワード.Rows(0).Item("初期設定確認")) <> 0 Then            '初期設定確認
            CheckBox43.Checked = True
            If CInt(Password_DataSet.パスワード.Rows(0).Item("operate_初期")) <> 0 Then
                CheckBox21.Checked = True
            Else
                CheckBox21.Checked = False
            End If
            CheckBox21.Enabled = True
        Else
            CheckBox43.Checked = False
            CheckBox21.Enabled = False
        End If

        If CInt(Password_DataSet.パスワード.Rows(0).Item("本体初期登録")) <> 0 Then            '本体初期登録
            CheckBox3.Checked = True
            If CInt(Password_DataSet.パスワード.Rows(0).Item("operate_本体初期")) <> 0 Then
                CheckBox16.Checked = True
            Else
                CheckBox16.Checked = False
            End If
            CheckBox16.Enabled = True
        Else
            CheckBox3.Checked = False
            CheckBox16.Enabled = False
        End If

        If CInt(Password_DataSet.パスワード.Rows(0).Item("システム終了")) <> 0 Then            'システム終了
            CheckBox4.Checked = True
            If CInt(Password_DataSet.パスワード.Rows(0).Item("operate_システム")) <> 0 Then
                CheckBox15.Checked = True
            Else
                CheckBox15.Checked = False
            End If
            CheckBox15.Enabled = True
        Else
            CheckBox4.Checked = False
            CheckBox15.Enabled = False
        End If

        ' Concatenating with "" turns a DBNull column into an empty string, so a null password
        ' shows as a blank box. Setting Text here also raises TextChanged, which runs f2.moji_chk
        ' on the loaded value.
        TextBox42.Text = Password_DataSet.パスワード.Rows(0).Item("マスターパスワード") & ""                                    'マスターパスワード
        TextBox1.Text = Password_DataSet.パスワード.Rows(0).Item("オペレータパスワード") & ""                                    'オペレータパスワード

        ' The login password group is visible only in LAN mode. Outside it, TextBox2 keeps
        ' whatever text it had, and Password_store leaves the login column unchanged.
        If lan_mode <> 0 Then           'LAN
            Me.GroupBox1.Visible = True
            TextBox2.Text = Password_DataSet.パスワード.Rows(0).Item("ログインパスワード") & ""      'ログインパスワード
        Else
            Me.GroupBox1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The inverse of Password_load. It writes each main box as 1 or 0, the trimmed passwords, and
    ''' each paired operate_ flag. Only the in-memory row changes here; the database is written by
    ''' the adapter Update in Button5_Click afterwards.
    ''' </summary>
    Public Sub Password_store()
        If CheckBox47.Checked = True Then           '通知起動操作
            Password_DataSet.パスワード.Rows(0).Item("通知起動") = 1
        Else
            Password_DataSet.パスワード.Rows(0).Item("通知起動") = 0
        End If

        If CheckBox46.Checked = True Then           'メッセージ録音／消去
            Password_DataSet.パスワード.Rows(0).Item("メッセージ録音消去") = 1
        Else
            Password_DataSet.パスワード.Rows(0).Item("メッセージ録音消去") = 0
        End If

        If CheckBox1.Checked = True Then           'メッセージ再生
            Password_DataSet.パスワード.Rows(0).Item("メッセージ再生") = 1
        Else
            Password_DataSet.パスワード.Rows(0).Item("メッセージ再生") = 0
        End If

        If CheckBox45.Checked = True Then           '通知結果確認
            Password_DataSet.パスワード.Rows(0).Item("通知結果確認") = 1
        Else
            Password_DataSet.パスワード.Rows(0).Item("通知結果確認") = 0
        End If

        If CheckBox44.Checked = True Then           '印刷
            Password_DataSet.パスワード.Rows(0).Item("印刷") = 1
        Else
            Password_DataSet.パスワード.Rows(0).Item("印刷") = 0
        End If
        If CheckBox2.Checked = True Then           'カード読書
            Password_DataSet.パスワード.Rows(0).Item("カード読書") = 1
        Else
            Password_DataSet.パスワード.Rows(0).Item("カード読書") = 0
        End If
        If CheckBox36.Checked = True Then           '通知先内容確認
            Password_DataSet.パスワード.Rows(0).Item("通知先内容確認") = 1
        Else
            Password_DataSet.パスワード.Rows(0).Item("通知先内容確認") = 0
        End If
        If CheckBox43.Checked = True Then           '初期設定確認
            Password_DataSet.パスワード.Rows(0).Item("初期設定確認") = 1
        Else
            Password_DataSet.パスワード.Rows(0).Item("初期設定確認") = 0
        End If
        If CheckBox3.Checked = True Then           '本体初期登録
            Password_DataSet.パスワード.Rows(0).Item("本体初期登録") = 1
        Else
            Password_DataSet.パスワード.Rows(0).Item("本体初期登録") = 0
        End If
        If CheckBox4.Checked = True Then           'システム終了
            Password_DataSet.パスワード.Rows(0).Item("システム終了") = 1
        Else
            Password_DataSet.パスワード.Rows(0).Item("システム終了") = 0
        End If
        ' Passwords are trimmed on the way in, matching what Button5_Click validated, so leading
        ' or trailing spaces typed by the user never reach the database.
        Password_DataSet.パスワード.Rows(0).Item("マスターパスワード") = Trim(TextBox42.Text)
        Password_DataSet.パスワード.Rows(0).Item("オペレータパスワード") = Trim(TextBox1.Text)
        ' Outside LAN mode the login column keeps the value that was read when the form loaded.
        If lan_mode <> 0 Then
            Password_DataSet.パスワード.Rows(0).Item("ログインパスワード") = Trim(TextBox2.Text)
        End If

        ' A paired flag is saved as 1 only when its box is both enabled and ticked. Because
        ' Enabled follows the main box, a ticked pair under an unticked main box is stored as 0.
        ' For example, CheckBox47 off with CheckBox19 still ticked gives operate_起動 = 0.
        If CheckBox19.Enabled = True Then
            If CheckBox19.Checked = True Then           '通知起動操作
                Password_DataSet.パスワード.Rows(0).Item("operate_起動") = 1
            Else
                Password_DataSet.パスワード.Rows(0).Item("operate_起動") = 0
            End If
        Else
            Password_DataSet.パスワード.Rows(0).Item("operate_起動") = 0
        End If

        If CheckBox22.Enabled = True Then
            If CheckBox22.Checked = True Then           'メッセージ録音／消去
                Password_DataSet.パスワード.Rows(0).Item("operate_録消") = 1
            Else
                Password_DataSet.パスワード.Rows(0).Item("operate_録消") = 0
            End If
        Else
            Password_DataSet.パスワード.Rows(0).Item("operate_録消") = 0
        End If

        If CheckBox18.Enabled = True Then
            If CheckBox18.Checked = True Then           'メッセージ再生
                Password_DataSet.パスワード.Rows(0).Item("operate_再生") = 1
            Else
                Password_DataSet.パスワード.Rows(0).Item("operate_再生") = 0
            End If
        Else
            Password_DataSet.パスワード.Rows(0).Item("operate_再生") = 0
        End If

        If CheckBox20.Enabled = True Then
            If CheckBox20.Checked = True Then
                Password_DataSet.パスワード.Rows(0).Item("operate_結果") = 1
            Else
                Password_DataSet.パスワード.Rows(0).Item("operate_結果") = 0
            End If
        Else
            Password_DataSet.パスワード.Rows(0).Item("operate_結果") = 0
        End If

        If CheckBox23.Enabled = True Then
            If CheckBox23.Checked = True Then
                Password_DataSet.パスワード.Rows(0).Item("operate_印刷") = 1
            Else
                Password_DataSet.パスワード.Rows(0).Item("operate_印刷") = 0
            End If
        Else
            Password_DataSet.パスワード.Rows(0).Item("operate_印刷") = 0
        End If

        If CheckBox17.Enabled = True Then
            If CheckBox17.Checked = True Then
                Password_DataSet.パスワード.Rows(0).Item("operate_カード") = 1
            Else
                Password_DataSet.パスワード.Rows(0).Item("operate_カード") = 0
            End If
        Else
            Password_DataSet.パスワード.Rows(0).Item("operate_カード") = 0
        End If

        If CheckBox24.Enabled = True Then
            If CheckBox24.Checked = True Then
                Password_DataSet.パスワード.Rows(0).Item("operate_通知先") = 1
            Else
                Password_DataSet.パスワード.Rows(0).Item("operate_通知先") = 0
            End If
        Else
            Password_DataSet.パスワード.Rows(0).Item("operate_通知先") = 0
        End If

        If CheckBox21.Enabled = True Then
            If CheckBox21.Checked = True Then
                Password_DataSet.パスワード.Rows(0).Item("operate_初期") = 1
            Else
                Password_DataSet.パスワード.Rows(0).Item("operate_初期") = 0
            End If
        Else
            Password_DataSet.パスワード.Rows(0).Item("operate_初期") = 0
        End If

        If CheckBox16.Enabled = True Then
            If CheckBox16.Checked = True Then
                Password_DataSet.パスワード.Rows(0).Item("operate_本体初期") = 1
            Else
                Password_DataSet.パスワード.Rows(0).Item("operate_本体初期") = 0
            End If
        Else
            Password_DataSet.パスワード.Rows(0).Item("operate_本体初期") = 0
        End If

        If CheckBox15.Enabled = True Then
            If CheckBox15.Checked = True Then
                Password_DataSet.パスワード.Rows(0).Item("operate_システム") = 1
            Else
                Password_DataSet.パスワード.Rows(0).Item("operate_システム") = 0
            End If
        Else
            Password_DataSet.パスワード.Rows(0).Item("operate_システム") = 0
        End If

    End Sub

    ''' <summary>
    ''' Runs after TextBox42_KeyDown for the same keystroke. ChrW(Keys.D0) and ChrW(Keys.D9) are the
    ''' characters '0' and '9', so digits always pass, and any other character is blocked only when
    ''' KeyDown set nonNumberEntered. Example: for 'a', KeyDown sets the flag and the character is
    ''' outside '0'–'9', so it is dropped. For Backspace the flag stays False, so its control
    ''' character passes.
    ''' </summary>
    Private Sub TextBox42_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox42.KeyPress
        ' Determine whether the keystroke is a number from the top of the keyboard.
        If e.KeyChar < ChrW(Keys.D0) OrElse _
          e.KeyChar > ChrW(Keys.D9) Then
            If nonNumberEntered = True Then
                ' Stop the character from being entered into the control.
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the shared flag on each keystroke, then marks every key except Backspace, Delete and
    ''' Enter as a candidate for blocking. Digit keys also set the flag, but KeyPress lets them
    ''' through by their character. Enter moves focus to Button5 instead.
    ''' </summary>
    Private Sub TextBox42_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown
        nonNumberEntered = False
        If e.KeyCode <> Keys.Back And e.KeyCode <> Keys.Delete Then
            If e.KeyCode = Keys.Enter Then
                Button5.Focus()
            Else
                nonNumberEntered = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule as TextBox42_KeyPress1, driven by TextBox1_KeyDown. Pasted text does
    ''' not pass through these key events, which is why the suujimoji_str_chk call in Button5_Click
    ''' still rejects non-digits at save time.
    ''' </summary>
    Private Sub TextBox1_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Determine whether the keystroke is a number from the top of the keyboard.
        If e.KeyChar < ChrW(Keys.D0) OrElse _
          e.KeyChar > ChrW(Keys.D9) Then
            If nonNumberEntered = True Then
                ' Stop the character from being entered into the control.
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter here moves focus to the master password box, continuing the chain TextBox2 → TextBox1
    ''' → TextBox42 → Button5.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        nonNumberEntered = False
        If e.KeyCode <> Keys.Back And e.KeyCode <> Keys.Delete Then
            If e.KeyCode = Keys.Enter Then
                TextBox42.Focus()
            Else
                nonNumberEntered = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Blocks the apostrophe, comma and double quote in the login password. The Case Else test
    ''' reads nonNumberEntered, but TextBox2_KeyDown only ever resets it to False, so every other
    ''' character, letters included, is accepted.
    ''' </summary>
    Private Sub TextBox2_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress

        Select Case e.KeyChar
            Case ChrW(&H27)     'シングルクオーテーション(')は入力できない
                ' Stop the character from being entered into the control.
                e.Handled = True

            Case ","            'カンマは入力できないように実装. Stop the character from being entered into the control.
                e.Handled = True

            Case ChrW(&H22)     'ダブルクオーテーション(")は入力できない
                ' Stop the character from being entered into the control.
                e.Handled = True

            Case Else
                If nonNumberEntered = True Then
                    ' Stop the character from being entered into the control.
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Unlike the other two text boxes, this handler never sets the flag to True. Enter moves focus
    ''' on to TextBox1.
    ''' </summary>
    Private Sub TextBox2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        nonNumberEntered = False
        If e.KeyCode <> Keys.Back And e.KeyCode <> Keys.Delete Then
            If e.KeyCode = Keys.Enter Then
                TextBox1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all three password boxes. The sender is cast back to the TextBox that
    ''' changed and passed to f2.moji_chk on every change, including text set by Password_load.
    ''' </summary>
    Private Sub TextBox42_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox42.TextChanged, TextBox1.TextChanged, TextBox2.TextChanged
        Dim tb As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
        f2.moji_chk(tb)
    End Sub

    ''' <summary>
    ''' For the check boxes, KeyDown sets the flag for every key except Enter, so this handler
    ''' suppresses the KeyPress character of every key but Enter.
    ''' </summary>
    Private Sub CheckBox47_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox47.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter routes focus by state. When CheckBox47 is ticked, focus goes to its paired CheckBox19,
    ''' which is enabled at that point; otherwise it goes straight to the next main box, CheckBox46.
    ''' </summary>
    Private Sub CheckBox47_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox47.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            If CheckBox47.Checked = True Then
                CheckBox19.Focus()
            Else
                CheckBox46.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox46_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox46.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same routing pattern: when ticked, focus goes to CheckBox22; otherwise it goes to CheckBox1.
    ''' </summary>
    Private Sub CheckBox46_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox46.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            If CheckBox46.Checked = True Then
                CheckBox22.Focus()
            Else
                CheckBox1.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox1.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox1.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            If CheckBox1.Checked = True Then
                CheckBox18.Focus()
            Else
                CheckBox45.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox45_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox45.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox45_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox45.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            If CheckBox45.Checked = True Then
                CheckBox20.Focus()
            Else
                CheckBox44.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox44_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox44.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox44_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox44.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            If CheckBox44.Checked = True Then
                CheckBox23.Focus()
            Else
                CheckBox2.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox2.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox2.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            If CheckBox2.Checked = True Then
                CheckBox17.Focus()
            Else
                CheckBox36.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox36_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox36.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox36_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox36.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            If CheckBox36.Checked = True Then
                CheckBox24.Focus()
            Else
                CheckBox43.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox43_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox43.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox43_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox43.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            If CheckBox43.Checked = True Then
                CheckBox21.Focus()
            Else
                CheckBox3.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox3.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox3.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            If CheckBox3.Checked = True Then
                CheckBox16.Focus()
            Else
                CheckBox4.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox4.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' This is the last main box. When ticked, focus goes to CheckBox15; otherwise it goes to
    ''' TextBox2, which starts the password boxes.
    ''' </summary>
    Private Sub CheckBox4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox4.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            If CheckBox4.Checked = True Then
                CheckBox15.Focus()
            Else
                TextBox2.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox19_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox19.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Paired boxes always pass Enter on to the next main box: CheckBox19 → CheckBox46, CheckBox22
    ''' → CheckBox1, and so on down to CheckBox15 → TextBox2.
    ''' </summary>
    Private Sub CheckBox19_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox19.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            CheckBox46.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox22_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox22.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox22_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox22.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            CheckBox1.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox18_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox18.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox18_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox18.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            CheckBox45.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox20.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox20_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox20.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            CheckBox44.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox23_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox23.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox23_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox23.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            CheckBox2.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox17_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox17.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox17_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox17.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            CheckBox36.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox24_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox24.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox24_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox24.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            CheckBox43.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox21_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox21.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox21_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox21.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            CheckBox3.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox16_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox16.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox16_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox16.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            CheckBox4.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox15_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox15.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' End of the check-box chain; Enter moves focus to the login password box.
    ''' </summary>
    Private Sub CheckBox15_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox15.KeyDown
        nonNumberEntered = False

        If e.KeyCode = Keys.Enter Then
            TextBox2.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' One Click handler serves the ten main boxes and dispatches on the control's Name, so
    ''' renaming a box in the designer removes it from the Case list. Click fires after the box has
    ''' toggled, so chk.Checked already holds the new state. The paired box is enabled to match, but
    ''' its own tick is left as it is, and Password_store turns a disabled pair into 0.
    ''' </summary>
    Private Sub CheckBox47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.Click, CheckBox3.Click, CheckBox2.Click, CheckBox1.Click, CheckBox47.Click, CheckBox45.Click, CheckBox43.Click, CheckBox46.Click, CheckBox44.Click, CheckBox36.Click
        Dim chk As CheckBox
        Dim chk_name As String
        chk = CType(sender, CheckBox)
        chk_name = chk.Name
        Select Case chk_name
            Case "CheckBox47"
                If chk.Checked = True Then
                    CheckBox19.Enabled = True
                Else
                    CheckBox19.Enabled = False
                End If
            Case "CheckBox46"
                If chk.Checked = True Then
                    CheckBox22.Enabled = True
                Else
                    CheckBox22.Enabled = False
                End If
            Case "CheckBox1"
                If chk.Checked = True Then
                    CheckBox18.Enabled = True
                Else
                    CheckBox18.Enabled = False
                End If
            Case "CheckBox45"
                If chk.Checked = True Then
                    CheckBox20.Enabled = True
                Else
                    CheckBox20.Enabled = False
                End If
            Case "CheckBox44"
                If chk.Checked = True Then
                    CheckBox23.Enabled = True
                Else
                    CheckBox23.Enabled = False
                End If
            Case "CheckBox2"
                If chk.Checked = True Then
                    CheckBox17.Enabled = True
                Else
                    CheckBox17.Enabled = False
                End If
            Case "CheckBox36"
                If chk.Checked = True Then
                    CheckBox24.Enabled = True
                Else
                    CheckBox24.Enabled = False
                End If
            Case "CheckBox43"
                If chk.Checked = True Then
                    CheckBox21.Enabled = True
                Else
                    CheckBox21.Enabled = False
                End If
            Case "CheckBox3"
                If chk.Checked = True Then
                    CheckBox16.Enabled = True
                Else
                    CheckBox16.Enabled = False
                End If
            Case "CheckBox4"
                If chk.Checked = True Then
                    CheckBox15.Enabled = True
                Else
                    CheckBox15.Enabled = False
                End If
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Passes the path of the help PDF, in the help folder beside the executable, to
    ''' f4.pdf_file_open.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
        f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")
    End Sub

    ''' <summary>
    ''' print_mode and print_select_mode are shared values set before Form52 opens, and this form
    ''' only writes 1 and 6 to them. ShowDialog is modal, so the handler waits until Form52 closes.
    ''' Dispose is called because a form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button11.Click
        print_mode = 1
        print_select_mode = 6

        Dim frm As Form52 = New Form52
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    Private Sub CheckBox18_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox18.CheckedChanged

    End Sub
End Class
