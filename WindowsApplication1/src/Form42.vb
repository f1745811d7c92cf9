Imports System.Data.OleDb
''' <summary>
''' Edits ten ID and name pairs held in the table リモート設定 of 設定.mdb in the startup folder. Load fills
''' a data set from the file, and Remote_load copies rows 0 to 9 into twenty boxes. Button7 checks
''' the boxes, Remote_store copies them back into the same rows, the adapter writes them, and the
''' MDI parent is closed. Paired KeyDown and KeyPress handlers share one flag to keep the ID boxes
''' to digits, while the name boxes drop quote and comma characters. Enter steps focus through the
''' slots in order and ends on the save button.
''' </summary>
Public Class Form42
    ''' <summary>
    ''' One flag is shared by every box. KeyDown sets it and the KeyPress of the same keystroke
    ''' reads it, so it only ever describes the key being processed.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False     '整数入力チェック用

    ''' <summary>
    ''' The order matters: connection string, then Fill, then Remote_load. Remote_load indexes rows
    ''' that exist only after Fill, and the focus call comes last so the cursor starts in slot No.1,
    ''' where the Enter chain begins.
    ''' </summary>
    Private Sub Form42_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This replaces the designer's connection string before Fill, so the data always comes
        ' from 設定.mdb in the startup folder.
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        リモートAdapter1.Fill(Remote_DataSet, "リモート設定")
        ' Setting each Text here raises the TextChanged handlers for the ID and name boxes, so
        ' their per-box processing also runs on the loaded values, not only on typed ones.
        Remote_load()
        ' Focus goes to the ID box of slot No.1, so typing and the Enter sequence start at the
        ' first slot.
        TextBox19.Focus()

    End Sub
    ''' <summary>
    ''' The save path runs in four stages: the duplicate check over all ten IDs, per-box character
    ''' checks, the global flags, and then the write and close. Any failure before the flags returns
    ''' with the data set untouched and the form still open, so the user can correct the entry and
    ''' click again.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Each line tests one pair, because And binds tighter than OrElse. The ten ID boxes give
        ' 45 pairs. Blank IDs are skipped, so any number of empty slots may coexist. The
        ' comparison is on text, so "012" and "12" count as different IDs.
        If TextBox19.Text <> "" And TextBox21.Text <> "" And TextBox19.Text = TextBox21.Text OrElse _
           TextBox19.Text <> "" And TextBox23.Text <> "" And TextBox19.Text = TextBox23.Text OrElse _
           TextBox19.Text <> "" And TextBox25.Text <> "" And TextBox19.Text = TextBox25.Text OrElse _
           TextBox19.Text <> "" And TextBox27.Text <> "" And TextBox19.Text = TextBox27.Text OrElse _
           TextBox19.Text <> "" And TextBox37.Text <> "" And TextBox19.Text = TextBox37.Text OrElse _
           TextBox19.Text <> "" And TextBox35.Text <> "" And TextBox19.Text = TextBox35.Text OrElse _
           TextBox19.Text <> "" And TextBox33.Text <> "" And TextBox19.Text = TextBox33.Text OrElse _
           TextBox19.Text <> "" And TextBox31.Text <> "" And TextBox19.Text = TextBox31.Text OrElse _
           TextBox19.Text <> "" And TextBox29.Text <> "" And TextBox19.Text = TextBox29.Text OrElse _
           TextBox21.Text <> "" And TextBox23.Text <> "" And TextBox21.Text = TextBox23.Text OrElse _
           TextBox21.Text <> "" And TextBox25.Text <> "" And TextBox21.Text = TextBox25.Text OrElse _
           TextBox21.Text <> "" And TextBox27.Text <> "" And TextBox21.Text = TextBox27.Text OrElse _
           TextBox21.Text <> "" And TextBox37.Text <> "" And TextBox21.Text = TextBox37.Text OrElse _
           TextBox21.Text <> "" And TextBox35.Text <> "" And TextBox21.Text = TextBox35.Text OrElse _
           TextBox21.Text <> "" And TextBox33.Text <> "" And TextBox21.Text = TextBox33.Text OrElse _
           TextBox21.Text <> "" And TextBox31.Text <> "" And TextBox21.Text = TextBox31.Text OrElse _
           TextBox21.Text <> "" And TextBox29.Text <> "" And TextBox21.Text = TextBox29.Text OrElse _
           TextBox23.Text <> "" And TextBox25.Text <> "" And TextBox23.Text = TextBox25.Text OrElse _
           TextBox23.Text <> "" And TextBox27.Text <> "" And TextBox23.Text = TextBox27.Text OrElse _
           TextBox23.Text <> "" And TextBox37.Text <> "" And TextBox23.Text = TextBox37.Text OrElse _
           TextBox23.Text <> "" And TextBox35.Text <> "" And TextBox23.Text = TextBox35.Text OrElse _
           TextBox23.Text <> "" And TextBox33.Text <> "" And TextBox23.Text = TextBox33.Text OrElse _
           TextBox23.Text <> "" And TextBox31.Text <> "" And TextBox23.Text = TextBox31.Text OrElse _
           TextBox23.Text <> "" And TextBox29.Text <> "" And TextBox23.Text = TextBox29.Text OrElse _
           TextBox25.Text <> "" And TextBox27.Text <> "" And TextBox25.Text = TextBox27.Text OrElse _
           TextBox25.Text <> "" And TextBox37.Text <> "" And TextBox25.Text = TextBox37.Text OrElse _
           TextBox25.Text <> "" And TextBox35.Text <> "" And TextBox25.Text = TextBox35.Text OrElse _
           TextBox25.Text <> "" And TextBox33.Text <> "" And TextBox25.Text = TextBox33.Text OrElse _
           TextBox25.Text <> "" And TextBox31.Text <> "" And TextBox25.Text = TextBox31.Text OrElse _
           TextBox25.Text <> "" And TextBox29.Text <> "" And TextBox25.Text = TextBox29.Text OrElse _
           TextBox27.Text <> "" And TextBox37.Text <> "" And TextBox27.Text = TextBox37.Text OrElse _
           TextBox27.Text <> "" And TextBox35.Text <> "" And TextBox27.Text = TextBox35.Text OrElse _
           TextBox27.Text <> "" And TextBox33.Text <> "" And TextBox27.Text = TextBox33.Text OrElse _
           TextBox27.Text <> "" And TextBox31.Text <> "" And TextBox27.Text = TextBox31.Text OrElse _
           TextBox27.Text <> "" And TextBox29.Text <> "" And TextBox27.Text = TextBox29.Text OrElse _
           TextBox37.Text <> "" And TextBox35.Text <> "" And TextBox37.Text = TextBox35.Text OrElse _
           TextBox37.Text <> "" And TextBox33.Text <> "" And TextBox37.Text = TextBox33.Text OrElse _
           TextBox37.Text <> "" And TextBox31.Text <> "" And TextBox37.Text = TextBox31.Text OrElse _
           TextBox37.Text <> "" And TextBox29.Text <> "" And TextBox37.Text = TextBox29.Text OrElse _
           TextBox35.Text <> "" And TextBox33.Text <> "" And TextBox35.Text = TextBox33.Text OrElse _
           TextBox35.Text <> "" And TextBox31.Text <> "" And TextBox35.Text = TextBox31.Text OrElse _
           TextBox35.Text <> "" And TextBox29.Text <> "" And TextBox35.Text = TextBox29.Text OrElse _
           TextBox33.Text <> "" And TextBox31.Text <> "" And TextBox33.Text = TextBox31.Text OrElse _
           TextBox33.Text <> "" And TextBox29.Text <> "" And TextBox33.Text = TextBox29.Text OrElse _
           TextBox31.Text <> "" And TextBox29.Text <> "" And TextBox31.Text = TextBox29.Text Then
            ' The warning names no box and moves no focus, so the user must find the clashing
            ' pair. For example, "12" in slot 1 (TextBox19) and "12" in slot 3 (TextBox23) make
            ' the 19/23 line true, and nothing is written.
            Dim ret As DialogResult = MessageBox.Show("同ＩＤの入力があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Checks run slot by slot, ID before name. They stop at the first failure and put focus on
        ' that box, so at most one warning shows per click. A nonzero return means the text is
        ' rejected.
        If f2.mojisuu_only_str_chk(TextBox19.Text) <> 0 Then
            ' The ID boxes are tested in slot order: 19, 21, 23, 25 and 27 for slots 1 to 5, then
            ' 37, 35, 33, 31 and 29 for slots 6 to 10. This matches the row mapping in
            ' Remote_load.
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号１の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' A message box with only an OK button returns OK however it is dismissed, so this
            ' branch is taken and the click ends at the first bad box.
            If ret = DialogResult.OK Then
                TextBox19.Focus()
                Exit Sub
            End If
        End If
        ' Names go through a different check from IDs, so a character that is accepted in a name
        ' may still be refused in an ID, and the reverse.
        If f28.str_check(TextBox20.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号１　名前の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox20.Focus()
                Exit Sub
            End If
        End If
        ' Slot 2 repeats the slot 1 pattern with boxes 21 and 22. Every later slot does the same
        ' with its own pair of boxes.
        If f2.mojisuu_only_str_chk(TextBox21.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号２の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox21.Focus()
                Exit Sub
            End If
        End If
        If f28.str_check(TextBox22.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号２　名前の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox22.Focus()
                Exit Sub
            End If
        End If

        If f2.mojisuu_only_str_chk(TextBox23.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号３の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox23.Focus()
                Exit Sub
            End If
        End If
        If f28.str_check(TextBox24.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号３　名前の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox24.Focus()
                Exit Sub
            End If
        End If

        If f2.mojisuu_only_str_chk(TextBox25.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号４の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox25.Focus()
                Exit Sub
            End If
        End If
        If f28.str_check(TextBox26.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号４　名前の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox26.Focus()
                Exit Sub
            End If
        End If

        If f2.mojisuu_only_str_chk(TextBox27.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号５の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox27.Focus()
                Exit Sub
            End If
        End If
        If f28.str_check(TextBox28.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号５　名前の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox28.Focus()
                Exit Sub
            End If
        End If
        ' From slot 6 on, the box numbers run downward: the ID is in TextBox37 and the name is in
        ' TextBox38. The slot numbers in the messages follow slot order, not box numbers.
        If f2.mojisuu_only_str_chk(TextBox37.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号６の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox37.Focus()
                Exit Sub
            End If
        End If
        If f28.str_check(TextBox38.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号６　名前の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox38.Focus()
                Exit Sub
            End If
        End If
        If f2.mojisuu_only_str_chk(TextBox35.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号７の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox35.Focus()
                Exit Sub
            End If
        End If
        If f28.str_check(TextBox36.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号７　名前の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox36.Focus()
                Exit Sub
            End If
        End If
        If f2.mojisuu_only_str_chk(TextBox33.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号８の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox33.Focus()
                Exit Sub
            End If
        End If
        If f28.str_check(TextBox34.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号８　名前の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox34.Focus()
                Exit Sub
            End If
        End If
        If f2.mojisuu_only_str_chk(TextBox31.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号９の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox31.Focus()
                Exit Sub
            End If
        End If
        If f28.str_check(TextBox32.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号９　名前の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox32.Focus()
                Exit Sub
            End If
        End If
        If f2.mojisuu_only_str_chk(TextBox29.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号１０の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox29.Focus()
                Exit Sub
            End If
        End If
        ' This is the last check. Reaching the next statement means all twenty boxes passed and no
        ' two non-blank IDs are equal.
        If f28.str_check(TextBox30.Text) <> 0 Then
            Dim ret As DialogResult = MessageBox.Show("ＩＤ番号１０　名前の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ret = DialogResult.OK Then
                TextBox30.Focus()
                Exit Sub
            End If
        End If

        ' These flags are set only after every check has passed, just before the rows are written.
        settei_henkou = 1
        ' app_koumoku_sel_rq(2) is raised only when both globals are nonzero. If either is zero it
        ' keeps whatever value it already had, because nothing here clears it.
        If lan_mode <> 0 Then
            If lan_log <> 0 Then
                app_koumoku_sel_rq(2) = 1
            End If
        End If

        ' Remote_store must run before Update. Update sends only the changes recorded in the data
        ' set, so the values in the boxes reach the file only through this copy into the rows.
        Remote_store()

        リモートAdapter1.Update(Remote_DataSet, "リモート設定")
        ' This empties the in-memory rows after the write; the next Load refills them from the
        ' file.
        Remote_DataSet.Clear()
        ' Calling Close on an OleDbConnection that is already closed does nothing, so this line
        ' holds whether or not the adapter left the connection open.
        OleDbConnection1.Close()
        ' This closes the MDI parent, not just this form, so the form must be shown as an MDI
        ' child; with no parent this line throws.
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Leaves without writing. Edits in the boxes are dropped together with the cleared data set.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Nothing has been copied into the rows and Update is never called, so clearing the data
        ' set discards the loaded values without touching the file.
        Remote_DataSet.Clear()
        OleDbConnection1.Close()
        ' Like the save path, this closes the MDI parent, so the same requirement applies that the
        ' form has an MDI parent.
        Me.MdiParent.Close()
    End Sub
    ''' <summary>
    ''' Rows 0 to 9 feed slots No.1 to No.10. The table must hold at least ten rows, or the Rows
    ''' lookup throws during Load. The select has no ORDER BY, so which row lands in which slot
    ''' follows the order the provider returns them.
    ''' </summary>
    Public Sub Remote_load()
        ' Each cell is converted to String on assignment. A database null in the ＩＤ or 名前 column
        ' of any of the ten rows makes that conversion throw during Load.
        TextBox19.Text = Remote_DataSet.Tables("リモート設定").Rows(0)("ＩＤ")         'リモタカ名前読み込み
        TextBox20.Text = Remote_DataSet.Tables("リモート設定").Rows(0)("名前")
        TextBox21.Text = Remote_DataSet.Tables("リモート設定").Rows(1)("ＩＤ")
        TextBox22.Text = Remote_DataSet.Tables("リモート設定").Rows(1)("名前")
        TextBox23.Text = Remote_DataSet.Tables("リモート設定").Rows(2)("ＩＤ")
        TextBox24.Text = Remote_DataSet.Tables("リモート設定").Rows(2)("名前")
        TextBox25.Text = Remote_DataSet.Tables("リモート設定").Rows(3)("ＩＤ")
        TextBox26.Text = Remote_DataSet.Tables("リモート設定").Rows(3)("名前")
        TextBox27.Text = Remote_DataSet.Tables("リモート設定").Rows(4)("ＩＤ")
        TextBox28.Text = Remote_DataSet.Tables("リモート設定").Rows(4)("名前")

        ' Rows 5 to 9 fill the right-hand column, boxes 37/38 down to 29/30. The box numbers fall
        ' as the slot numbers rise.
        TextBox37.Text = Remote_DataSet.Tables("リモート設定").Rows(5)("ＩＤ")
        TextBox38.Text = Remote_DataSet.Tables("リモート設定").Rows(5)("名前")
        TextBox35.Text = Remote_DataSet.Tables("リモート設定").Rows(6)("ＩＤ")
        TextBox36.Text = Remote_DataSet.Tables("リモート設定").Rows(6)("名前")
        TextBox33.Text = Remote_DataSet.Tables("リモート設定").Rows(7)("ＩＤ")
        TextBox34.Text = Remote_DataSet.Tables("リモート設定").Rows(7)("名前")
        TextBox31.Text = Remote_DataSet.Tables("リモート設定").Rows(8)("ＩＤ")
        TextBox32.Text = Remote_DataSet.Tables("リモート設定").Rows(8)("名前")
        TextBox29.Text = Remote_DataSet.Tables("リモート設定").Rows(9)("ＩＤ")
        TextBox30.Text = Remote_DataSet.Tables("リモート設定").Rows(9)("名前")

    End Sub
    ''' <summary>
    ''' This is the mirror of Remote_load with the same row-to-slot mapping. Names are trimmed and
    ''' IDs are stored as typed. Only the existing ten rows are changed; none are added or removed.
    ''' </summary>
    Public Sub Remote_store()
        ' IDs are written as typed, so a blank ID box stores an empty string. Leading zeros are
        ' kept, which matches the text comparison in the duplicate check.
        Remote_DataSet.Tables("リモート設定").Rows(0)("ＩＤ") = TextBox19.Text         'リモタカ名前書き込み
        ' Trim removes only leading and trailing spaces. For example, "  abc " is stored as "abc",
        ' while inner spaces such as in "a b" are kept.
        Remote_DataSet.Tables("リモート設定").Rows(0)("名前") = Trim(TextBox20.Text)
        Remote_DataSet.Tables("リモート設定").Rows(1)("ＩＤ") = TextBox21.Text
        Remote_DataSet.Tables("リモート設定").Rows(1)("名前") = Trim(TextBox22.Text)
        Remote_DataSet.Tables("リモート設定").Rows(2)("ＩＤ") = TextBox23.Text
        Remote_DataSet.Tables("リモート設定").Rows(2)("名前") = Trim(TextBox24.Text)
        Remote_DataSet.Tables("リモート設定").Rows(3)("ＩＤ") = TextBox25.Text
        Remote_DataSet.Tables("リモート設定").Rows(3)("名前") = Trim(TextBox26.Text)
        Remote_DataSet.Tables("リモート設定").Rows(4)("ＩＤ") = TextBox27.Text
        Remote_DataSet.Tables("リモート設定").Rows(4)("名前") = Trim(TextBox28.Text)

        Remote_DataSet.Tables("リモート設定").Rows(5)("ＩＤ") = TextBox37.Text
        Remote_DataSet.Tables("リモート設定").Rows(5)("名前") = Trim(TextBox38.Text)
        Remote_DataSet.Tables("リモート設定").Rows(6)("ＩＤ") = TextBox35.Text
        Remote_DataSet.Tables("リモート設定").Rows(6)("名前") = Trim(TextBox36.Text)
        Remote_DataSet.Tables("リモート設定").Rows(7)("ＩＤ") = TextBox33.Text
        Remote_DataSet.Tables("リモート設定").Rows(7)("名前") = Trim(TextBox34.Text)
        Remote_DataSet.Tables("リモート設定").Rows(8)("ＩＤ") = TextBox31.Text
        Remote_DataSet.Tables("リモート設定").Rows(8)("名前") = Trim(TextBox32.Text)
        Remote_DataSet.Tables("リモート設定").Rows(9)("ＩＤ") = TextBox29.Text
        Remote_DataSet.Tables("リモート設定").Rows(9)("名前") = Trim(TextBox30.Text)

    End Sub

    ''' <summary>
    ''' One handler serves all ten name boxes. Assigning sender to a TextBox relies on an implicit
    ''' conversion, so every box listed in Handles must be a TextBox.
    ''' </summary>
    Private Sub TextBox20_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox20.TextChanged, TextBox22.TextChanged, TextBox24.TextChanged, TextBox26.TextChanged, TextBox28.TextChanged, TextBox38.TextChanged, TextBox36.TextChanged, TextBox34.TextChanged, TextBox32.TextChanged, TextBox30.TextChanged
        Dim tb1 As TextBox
        tb1 = sender
        ' The 18 matches the MaxLength of the name boxes in the designer, so change both together.
        f2.moji_suu_limit(tb1, 18)

    End Sub

    ''' <summary>
    ''' Digits are accepted whatever the flag says. Any other character is dropped when its KeyDown
    ''' set the flag, so Backspace still edits. Pasted text does not pass through these key
    ''' handlers, which is why saving checks each ID again.
    ''' </summary>
    Private Sub TextBox19_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox19.KeyPress
        Select Case (e.KeyChar)
            ' Digits fall into this empty case and are never suppressed. For example, typing "7"
            ' sets the flag in KeyDown, but the character is still accepted here.
            Case "0"c To "9"c

            Case Else
                ' For a letter such as "A", KeyDown has set the flag, so Handled is True and the
                ' character never reaches the box. Backspace arrives here as a control character,
                ' but its KeyDown left the flag False, so it is allowed.
                If nonNumberEntered = True Then
                    e.Handled = True
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Backspace (8), Delete (46) and Enter (13) leave the flag clear. Every other key sets it,
    ''' digits included, and KeyPress lets digits through anyway. Every ID box below follows the
    ''' same pattern.
    ''' </summary>
    Private Sub TextBox19_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox19.KeyDown

        ' Clearing the flag at the start of every KeyDown means each keystroke decides for itself.
        ' A blocked letter cannot leave the flag set for the next key.
        nonNumberEntered = False

        Select Case e.KeyCode
            ' The string case values are converted to Keys values when compared: 8, 46 and 13 are
            ' Back, Delete and Enter. Keys from the numeric keypad have other codes and so set the
            ' flag. KeyPress still lets the digits they produce through.
            Case "8", "46" '８,DEL

            ' Enter moves from an ID to the name of the same slot, then to the next slot's ID.
            ' Slots run No.1 to No.5 down the left column, then No.6 to No.10 down the right.
            Case "13" 'enter

                ' Enter moves focus from the slot 1 ID to its name box, TextBox20.
                TextBox20.Focus()

            Case Else

                nonNumberEntered = True

        End Select

    End Sub

    Private Sub TextBox21_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox21.KeyPress
        Select Case (e.KeyChar)
            Case "0"c To "9"c

            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Slot 2 follows the same pattern. Enter moves to TextBox22, the name box of the same slot.
    ''' </summary>
    Private Sub TextBox21_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox21.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter
                TextBox22.Focus()

            Case Else

                nonNumberEntered = True

        End Select

    End Sub

    Private Sub TextBox23_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox23.KeyPress
        Select Case (e.KeyChar)
            Case "0"c To "9"c

            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If

        End Select

    End Sub

    Private Sub TextBox23_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox23.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter
                TextBox24.Focus()

            Case Else

                nonNumberEntered = True

        End Select

    End Sub

    Private Sub TextBox25_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox25.KeyPress
        Select Case (e.KeyChar)
            Case "0"c To "9"c

            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If

        End Select

    End Sub

    Private Sub TextBox25_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox25.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter
                TextBox26.Focus()

            Case Else

                nonNumberEntered = True

        End Select

    End Sub

    Private Sub TextBox27_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox27.KeyPress
        Select Case (e.KeyChar)
            Case "0"c To "9"c

            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If

        End Select

    End Sub

    ''' <summary>
    ''' TextBox27 is slot 5, the last ID in the left column. Its Enter goes to TextBox28, and that
    ''' name box then jumps to the top of the right column.
    ''' </summary>
    Private Sub TextBox27_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox27.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter
                TextBox28.Focus()

            Case Else

                nonNumberEntered = True

        End Select

    End Sub

    Private Sub TextBox37_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox37.KeyPress
        Select Case (e.KeyChar)
            Case "0"c To "9"c

            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If

        End Select

    End Sub

    ''' <summary>
    ''' TextBox37 is the slot 6 ID, the first ID in the right column. Its Enter goes to its name
    ''' box, TextBox38.
    ''' </summary>
    Private Sub TextBox37_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox37.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter
                TextBox38.Focus()

            Case Else

                nonNumberEntered = True

        End Select

    End Sub

    Private Sub TextBox35_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox35.KeyPress
        Select Case (e.KeyChar)
            Case "0"c To "9"c

            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If

        End Select

    End Sub

    Private Sub TextBox35_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox35.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter
                TextBox36.Focus()

            Case Else

                nonNumberEntered = True

        End Select

    End Sub

    Private Sub TextBox33_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox33.KeyPress
        Select Case (e.KeyChar)
            Case "0"c To "9"c

            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If

        End Select

    End Sub

    Private Sub TextBox33_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox33.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter
                TextBox34.Focus()

            Case Else

                nonNumberEntered = True

        End Select

    End Sub

    Private Sub TextBox31_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox31.KeyPress
        Select Case (e.KeyChar)
            Case "0"c To "9"c

            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If

        End Select

    End Sub

    Private Sub TextBox31_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox31.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter
                TextBox32.Focus()

            Case Else

                nonNumberEntered = True

        End Select

    End Sub

    Private Sub TextBox29_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox29.KeyPress
        Select Case (e.KeyChar)
            Case "0"c To "9"c

            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If

        End Select

    End Sub

    ''' <summary>
    ''' TextBox29 is the slot 10 ID. Its Enter moves to TextBox30, the last box before the save
    ''' button.
    ''' </summary>
    Private Sub TextBox29_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox29.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter

                TextBox30.Focus()
            Case Else

                nonNumberEntered = True

        End Select

    End Sub


    ''' <summary>
    ''' Single quote, comma and double quote are always dropped. The name KeyDown handlers only ever
    ''' clear the flag, so every other character reaches the box.
    ''' </summary>
    Private Sub TextBox20_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox20.KeyPress, TextBox22.KeyPress, TextBox24.KeyPress, TextBox26.KeyPress, TextBox28.KeyPress, TextBox38.KeyPress, TextBox36.KeyPress, TextBox34.KeyPress, TextBox32.KeyPress, TextBox30.KeyPress

        ' For example, typing ' , or " into a name box is dropped, while 山 or a space goes
        ' through. Spaces at either end are removed later by Trim in Remote_store.
        Select Case (e.KeyChar)
            Case "'"c, ","c, """"c
                e.Handled = True
            Case Else
                ' The flag is shared with the ID boxes, so this test depends on the name KeyDown
                ' handlers clearing it. Without that, a letter blocked in an ID box would leave
                ' the flag True and the next name key would be dropped as well.
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' This clear is what keeps the shared flag False for name boxes, since no name KeyDown ever
    ''' sets it. Enter moves on to TextBox21, the ID of slot 2.
    ''' </summary>
    Private Sub TextBox20_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox20.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter

                TextBox21.Focus()
            Case Else


        End Select

    End Sub


    Private Sub TextBox22_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox22.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter

                TextBox23.Focus()
            Case Else


        End Select

    End Sub


    Private Sub TextBox24_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox24.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter

                TextBox25.Focus()
            Case Else


        End Select

    End Sub


    Private Sub TextBox26_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox26.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter

                TextBox27.Focus()
            Case Else


        End Select

    End Sub


    ''' <summary>
    ''' This is the jump from the bottom of the left column, slot 5's name, to the top of the right
    ''' column, TextBox37, the slot 6 ID.
    ''' </summary>
    Private Sub TextBox28_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox28.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter

                TextBox37.Focus()
            Case Else


        End Select

    End Sub

    ''' <summary>
    ''' In the right column, Enter from a name box goes to the next slot's ID, whose box number is
    ''' two lower: 38 to 35, 36 to 33, 34 to 31 and 32 to 29.
    ''' </summary>
    Private Sub TextBox38_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox38.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter

                TextBox35.Focus()
            Case Else


        End Select

    End Sub


    Private Sub TextBox36_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox36.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter

                TextBox33.Focus()
            Case Else


        End Select

    End Sub

    Private Sub TextBox34_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox34.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter

                TextBox31.Focus()
            Case Else


        End Select

    End Sub

    Private Sub TextBox32_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox32.KeyDown

        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter

                TextBox29.Focus()
            Case Else


        End Select

    End Sub

    ''' <summary>
    ''' The last name box passes Enter to Button7, so a further Enter presses the save button.
    ''' </summary>
    Private Sub TextBox30_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox30.KeyDown

        ' The flag is cleared for the same reason as in the other name boxes, so keys typed here
        ' are never blocked by a value left by an ID box.
        nonNumberEntered = False

        Select Case e.KeyCode
            Case "8", "46" '８,DEL

            Case "13" 'enter

                Button7.Focus()
            Case Else

        End Select

    End Sub


    ''' <summary>
    ''' One handler serves all ten ID boxes; sender is the box whose text changed.
    ''' </summary>
    Private Sub TextBox19_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox19.TextChanged, TextBox21.TextChanged, TextBox23.TextChanged, TextBox25.TextChanged, TextBox27.TextChanged, TextBox37.TextChanged, TextBox35.TextChanged, TextBox33.TextChanged, TextBox31.TextChanged, TextBox29.TextChanged
        ' As with the name boxes, sender is the box that raised the event. The same call therefore
        ' runs for whichever of the ten ID boxes changed, including the changes made by
        ' Remote_load.
        Dim tb1 As TextBox
        tb1 = sender
        f2.moji_chk(tb1)

    End Sub

    ''' <summary>
    ''' Button10 is hidden in the designer, so this runs only if the button is made visible.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' The help file path is built from the same startup folder as the database, so the file
        ' must be in the help subfolder next to the program.
        f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' These globals are set before Form52 is created and are not reset afterwards. Any later
        ' caller of Form52 must set its own values.
        print_mode = 1
        print_select_mode = 8
        ' Print options reach Form52 through the globals set above. The form is disposed here
        ' because a form shown with ShowDialog is only hidden when it closes.
        Dim f As New Form52
        ' ShowDialog blocks until Form52 closes, so Dispose runs only after the user has finished
        ' with it.
        f.ShowDialog()
        f.Dispose()
    End Sub
End Class
