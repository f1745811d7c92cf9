' Saves one personal record from this form and filters keystrokes in its input boxes. The save
' handler first checks required fields with kojin_input_chk. It then matches the typed management
' number against the loaded rows to choose between overwriting the selected row, overwriting
' another row that already has that number, or appending a new row. Each choice is written back
' through the adapter on f2. After an overwrite it stores the row, updates notification settings
' and runs group_teisi_kousin, which reloads the group databases from the startup folder. The key
' handlers work in pairs: each KeyDown clears or sets the shared nonNumberEntered flag and moves
' focus on Enter, and the KeyPress that follows uses that flag plus a list of character codes to
' decide whether to discard the character.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class Form3
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Save handler. kojin is the 0-based selected row and kojin_a its 1-based counterpart; both
	''' are settled by the user's answers before anything is written. Every cancel path jumps to
	''' owari_process, which only restores button states.
	''' </summary>
	Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click

		Dim mes_flag As Integer
		Dim kaku As Integer
		Dim ans As System.Windows.Forms.DialogResult
		Dim nyuuryoku_chk As Integer
		' 0 means every required box is filled; 1 to 9 name the first missing field and are
		' handled by the ElseIf chain at the end.
		nyuuryoku_chk = kojin_input_chk()

		If nyuuryoku_chk = 0 Then  '入力項目がない場合

			' nyuuryoku_chk is reused as the match result: 0 when no row has this management
			' number, 1 when a different row has it, 2 when the selected row kojin has it.
			nyuuryoku_chk = 0

			For kaku = 0 To kojin_suu - 1
				' The loop stops at the first matching row, so kaku keeps that row's index for the
				' overwrite below; when nothing matches, kaku ends at kojin_suu.
				If TextBox2.Text = f2.個人情報DataSet.個人情報.Rows(kaku).Item("管理番号") Then
					nyuuryoku_chk = 1
					If kojin <> kaku Then
						Exit For
					Else
						nyuuryoku_chk = 2
						Exit For
					End If
				End If
			Next

			If nyuuryoku_chk = 1 Then

				ans = MessageBox.Show("入力した管理番号は登録済みです。　上書きしますか？", "確認", _
									MessageBoxButtons.YesNo, MessageBoxIcon.Information)

				Select Case ans
					Case DialogResult.Yes
						' Overwriting redirects the save to the matched row, e.g. kaku 4 gives
						' kojin 4 and kojin_a 5, since kojin_a counts from 1.
						kojin_a = kaku + 1
						kojin = kaku

					Case DialogResult.No
						TextBox2.Focus()
						GoTo owari_process
				End Select

			ElseIf nyuuryoku_chk = 2 Then

				ans = MessageBox.Show("上書きしますか？", "確認", _
								MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)

				Select Case ans
					Case DialogResult.Yes
						kojin_a = kojin + 1
					Case DialogResult.No
						TextBox2.Focus()
						GoTo owari_process
					Case DialogResult.Cancel
						TextBox2.Focus()
						GoTo owari_process
				End Select

			Else

				' No row carries the typed number, so Yes keeps the selected row and only its
				' management number changes; No offers to append the data as a new record instead.
				ans = MessageBox.Show("上書きしますか？", "確認", _
					MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)

				Select Case ans
					Case DialogResult.Yes
						kojin_a = kojin + 1
					Case DialogResult.No

						Dim ans_s As System.Windows.Forms.DialogResult

						ans_s = MessageBox.Show("新規に追加登録しますか？", "確認", _
										MessageBoxButtons.YesNo, MessageBoxIcon.Information)

						Select Case ans_s

							Case DialogResult.Yes
								' The new record's ID must not already belong to a row; once the
								' error is dismissed with OK the handler exits with focus on the
								' ID box.
								nyuuryoku_chk = kojin_idno_chk()
								If nyuuryoku_chk <> 0 Then
									Dim dres As System.Windows.Forms.DialogResult
									dres = MessageBox.Show("このＩＤ番号はすでに登録済みです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
									If dres = DialogResult.OK Then
										TextBox5.Focus()
										Exit Sub
									End If
								End If
								nyuuryoku_chk = text_naiyou_chk()
								If nyuuryoku_chk <> 0 Then
									GoTo owari_process
								End If

								' At most 10000 records are accepted; at that count nothing is
								' appended.
								If kojin_suu >= 10000 Then
									Dim dres As System.Windows.Forms.DialogResult
									dres = MessageBox.Show("個人情報の追加登録はもうできません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
									If dres = DialogResult.OK Then
										GoTo owari_process
									End If
								End If

								' These buttons stay disabled while the row is built and written;
								' they are enabled again at the end of the tsuika_owari block.
								Button16.Enabled = False
								Button3.Enabled = False
								Button4.Enabled = False
								Button7.Enabled = False

								' The new record takes the next 1-based position, e.g. with 37
								' records kojin_a becomes 38 and is written as its offset value.
								kojin_a = kojin_suu + 1
								Dim dtr As DataRow = f2.個人情報DataSet.個人情報.NewRow

								dtr.Item("オフセット値") = kojin_a
								dtr.Item("管理番号") = TextBox2.Text
								dtr.Item("名前") = Trim(TextBox3.Text)
								dtr.Item("所属名") = Trim(ComboBox6.Text)
								Dim shozoku As Integer
								shozoku = 0
								' A typed affiliation is added to the drop-down only when it is
								' not already an item; the same check after tsuika_owari then
								' finds it and adds nothing more.
								If Trim(ComboBox6.Text).Length <> 0 Then
									If Not ComboBox6.Items.Count = 0 Then
										For kaku = 0 To ComboBox6.Items.Count - 1
											If ComboBox6.Items.Item(kaku) = ComboBox6.Text Then
												shozoku = 1
											End If
										Next
									End If
									If (shozoku = 0 And ComboBox6.Text <> "") Then
										ComboBox6.Items.AddRange(New Object() {ComboBox6.Text})
									End If
								End If

								' Rank index 0 is stored as 6; any other index, including -1 when
								' nothing is selected, is stored unchanged, e.g. index 3 stores 3.
								If ComboBox3.SelectedIndex <> 0 Then
									dtr.Item("呼出ランク") = ComboBox3.SelectedIndex
								Else
									dtr.Item("呼出ランク") = 6
								End If

								If TextBox5.Text <> "" Then
									dtr.Item("ＩＤ(認証番号)") = TextBox5.Text
								End If

								dtr.Item("電話番号１") = TextBox7.Text
								dtr.Item("電話番号２") = TextBox8.Text
								dtr.Item("電話番号３") = TextBox9.Text
								dtr.Item("メールアドレス１") = Trim(TextBox10.Text)
								dtr.Item("メールアドレス２") = Trim(TextBox11.Text)
								dtr.Item("ポケベル番号１") = TextBox12.Text


								' Each inside/outside selector is stored 1-based, so the first
								' item stores 1 and no selection (-1) stores 0.
								dtr.Item("電話番号１　内外指定") = ComboBox2.SelectedIndex + 1
								dtr.Item("電話番号２　内外指定") = ComboBox1.SelectedIndex + 1
								dtr.Item("電話番号３　内外指定") = ComboBox4.SelectedIndex + 1
								dtr.Item("ポケベル番号１　内外指定") = ComboBox5.SelectedIndex + 1

								' A phone line's usage value is the number typed beside it when
								' its box is ticked, otherwise 0; Val turns non-numeric text into
								' 0.
								If CheckBox2.Checked = True Then
									dtr.Item("電話番号１　使用") = Val(TextBox24.Text)
								Else
									dtr.Item("電話番号１　使用") = 0
								End If

								If CheckBox3.Checked Then
									dtr.Item("電話番号２　使用") = Val(TextBox34.Text)
								Else
									dtr.Item("電話番号２　使用") = 0
								End If

								If CheckBox4.Checked Then
									dtr.Item("電話番号３　使用") = Val(TextBox35.Text)
								Else
									dtr.Item("電話番号３　使用") = 0
								End If

								' Mail selection combines two flags: address 1 adds 1 and address
								' 2 adds 2, so both ticked gives 3.
								If CheckBox5.Checked And CheckBox6.Checked Then
									dtr.Item("メールアドレス　選択") = 3
								ElseIf CheckBox6.Checked Then
									dtr.Item("メールアドレス　選択") = 2
								ElseIf CheckBox5.Checked Then
									dtr.Item("メールアドレス　選択") = 1
								Else
									dtr.Item("メールアドレス　選択") = 0
								End If

								If CheckBox7.Checked Then
									dtr.Item("ポケベル使用") = 1
								Else
									dtr.Item("ポケベル使用") = 0
								End If

								If TextBox29.Text <> "" Then
									dtr.Item("ポケベル番号１　最大送信桁数") = Val(TextBox29.Text)
								Else
									dtr.Item("ポケベル番号１　最大送信桁数") = 0
								End If

								If CheckBox1.Checked Then
									dtr.Item("個人別停止") = 1
								Else
									dtr.Item("個人別停止") = 0
								End If

								dtr.Item("住所") = Trim(TextBox6.Text)
								dtr.Item("メモ") = Trim(TextBox13.Text)
								' The row goes in at index kojin_ofset + kojin_suu, e.g. offset 0
								' with 37 records places it at index 37, directly after the last
								' record.
								f2.個人情報DataSet.個人情報.Rows.InsertAt(dtr, kojin_ofset + kojin_suu)
								kaku = 0
								Try
									' A failed write is reported but not undone: the row stays in
									' the table and kojin_suu is still incremented.
									f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
								Catch ex As Exception
									Dim thisDialogResult As System.Windows.Forms.DialogResult
									thisDialogResult = MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
									If thisDialogResult = DialogResult.OK Then
									End If
								End Try

								kojin_suu = kojin_suu + 1
								' Appending skips the overwrite steps and goes straight to the
								' shared refresh.
								GoTo tsuika_owari


							Case DialogResult.No
								TextBox2.Focus()
								GoTo owari_process
						End Select

					Case DialogResult.Cancel
						TextBox2.Focus()
						GoTo owari_process
				End Select

			End If

			nyuuryoku_chk = 0


			Dim tyuhuku_flag As Boolean
			' Before an overwrite, the ID must be unique among all rows except the target row
			' kojin.
			For kaku = 0 To kojin_suu - 1
				tyuhuku_flag = kojin <> kaku And TextBox5.Text = f2.個人情報DataSet.個人情報.Rows(kaku).Item("ＩＤ（認証番号）")
				If tyuhuku_flag Then
					nyuuryoku_chk = 1
					Exit For
				End If
			Next

			If nyuuryoku_chk <> 0 Then
				Dim dres As System.Windows.Forms.DialogResult
				dres = MessageBox.Show("このＩＤ番号はすでに登録済みです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
				If dres = DialogResult.OK Then
					TextBox5.Focus()
					GoTo owari_process
				End If
			End If

			' The content check runs only after both uniqueness checks; a nonzero result abandons
			' the save with nothing written.
			nyuuryoku_chk = text_naiyou_chk()
			If nyuuryoku_chk <> 0 Then
				GoTo owari_process
			End If

			個人_1list_store(kojin_a)
			' The preceding call stores the form's values into row kojin_a; notification settings
			' for that row are updated next, and both happen before the adapter write.
			kojn_tsuuchisettei_kousin(kojin_a)

			Try
				' Unlike the append path, a write failure here ends the save before the group
				' counts, the list and the affiliation items are refreshed.
				f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
			Catch ex As Exception
				MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
				GoTo owari_process

			End Try

			' Group stop counts read each member's 個人別停止 value, so they are recomputed only after
			' the record has been written.
			group_teisi_kousin(kojin_a)

tsuika_owari:
			' Shared finish for both append and overwrite.
			mes_flag = 0
			If Trim(ComboBox6.Text).Length <> 0 Then
				If Not ComboBox6.Items.Count = 0 Then
					For kaku = 0 To ComboBox6.Items.Count - 1
						If ComboBox6.Items.Item(kaku) = ComboBox6.Text Then
							mes_flag = 1
						End If
					Next
				End If
				If (mes_flag = 0 And ComboBox6.Text <> "") Then
					ComboBox6.Items.AddRange(New Object() {ComboBox6.Text})
				End If
			End If
			' Marks that settings changed; in LAN mode with lan_log set, slot 3 of
			' app_koumoku_sel_rq is also raised.
			settei_henkou = 2
			If lan_mode <> 0 Then
				If lan_log <> 0 Then
					app_koumoku_sel_rq(3) = 1
				End If
			End If
			個人_menu_load()
			shozoku_add()
			個人_1list_clr()
			' The list is reloaded and the edit boxes are cleared before the buttons return to
			' their idle state, with Button4 left disabled.
			Button16.Enabled = True
			Button7.Enabled = True
			Button3.Enabled = True
			Button4.Enabled = False
			' Scrolls so that row kojin is visible; an append leaves kojin unchanged, so the
			' previously selected row is shown.
			ListView3.EnsureVisible(kojin)
		ElseIf (nyuuryoku_chk = 1) Then
			ans = MessageBox.Show("管理番号の項目を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			If ans = DialogResult.OK Then
				TextBox2.Focus()
				Exit Sub
			End If
		ElseIf (nyuuryoku_chk = 2) Then
			ans = MessageBox.Show("ＩＤ番号の項目を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			If ans = DialogResult.OK Then
				TextBox5.Focus()
				Exit Sub
			End If
		ElseIf nyuuryoku_chk = 3 Or nyuuryoku_chk = 4 Or nyuuryoku_chk = 5 Then
			ans = MessageBox.Show("電話番号を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			If ans = DialogResult.OK Then
				If nyuuryoku_chk = 3 Then
					TextBox7.Focus()
				ElseIf nyuuryoku_chk = 4 Then
					TextBox8.Focus()
				Else
					TextBox9.Focus()
				End If
				Exit Sub
			End If
		ElseIf nyuuryoku_chk = 6 Or nyuuryoku_chk = 7 Then
			ans = MessageBox.Show("メールアドレスを入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			If ans = DialogResult.OK Then
				If nyuuryoku_chk = 6 Then
					TextBox10.Focus()
				Else
					TextBox11.Focus()
				End If
				Exit Sub
			End If
		ElseIf nyuuryoku_chk = 8 Then
			ans = MessageBox.Show("ポケベル番号を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			If ans = DialogResult.OK Then
				TextBox12.Focus()
				Exit Sub
			End If
		ElseIf nyuuryoku_chk = 9 Then
			ans = MessageBox.Show("最大送信バイト数を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			If ans = DialogResult.OK Then
				TextBox29.Focus()
				Exit Sub
			End If
		End If
		' Reached after a completed save; the validation branches exit earlier once their message
		' is dismissed.
		TextBox2.Focus()
' Every path ending here re-enables Save, Button7 and Button16 and leaves Button4 disabled.
owari_process:
		Button16.Enabled = True
		Button7.Enabled = True
		Button3.Enabled = True
		Button4.Enabled = False
	End Sub
	''' <summary>
	''' For each group, counts the members whose per-person stop is set and lowers the group's
	''' request limit to fit. Both group databases are reloaded from the startup folder on every
	''' call and cleared afterwards, so nothing is kept between calls.
	''' </summary>
	Public Sub group_teisi_kousin(ByVal koji As Integer)

		Dim kaku As Integer
		Dim mem_kei As Integer
		Dim max_num As Integer
		Dim koji_num As Integer
		Dim tei_num As Integer
		Dim group_num As Integer
		Dim row_find() As DataRow

		' The connection string is rebuilt on each call, pointing the Jet provider at the .mdb
		' file in the startup folder.
		f27.OleDbConnection1.ConnectionString() = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"
		f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")

		f45.OleDbConnection1.ConnectionString() = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
		f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

		' Rows 0 to 999 are read by index, so the group table must hold at least 1000 rows; the
		' group number is the row index plus 1.
		For group_num = 0 To 999
			max_num = f27.グループ内容DataSet.グループ設定.Rows(group_num).Item("個人情報数")
			If max_num <> 0 Then
				' Counting happens only when stop setting is on and the stop scope is 0 (all
				' services); otherwise the stored values are written back as loaded.
				If teisi_set_menu <> 0 Then
					If teisi_naiyou_menu = 0 Then 'すべてのサービス
						row_find = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 = " & (group_num + 1))
						tei_num = 0
						For kaku = 0 To row_find.Length - 1
							' 個人情報 holds a 1-based record number, hence the -1 when indexing the
							' personal table.
							mem_kei = row_find(kaku).Item("個人情報")
							koji_num = f2.個人情報DataSet.Tables("個人情報").Rows(mem_kei - 1).Item("個人別停止")
							If koji_num <> 0 Then
								tei_num = tei_num + 1
							End If
						Next
						f27.グループ内容DataSet.グループ設定.Rows(group_num).Item("個人停止数") = tei_num

						Dim num_tei As Integer
						num_tei = f27.グループ内容DataSet.グループ設定.Rows(group_num).Item("人数制限　RQ")
						' Clamps the limit to active members: with 5 members and 2 stopped, a
						' limit of 4 or 0 becomes 3, while a limit of 2 is kept.
						If num_tei > max_num - tei_num Or num_tei = 0 Then
							f27.グループ内容DataSet.グループ設定.Rows(group_num).Item("人数制限　RQ") = max_num - tei_num
						End If
					End If
				End If
			End If
		Next
		Try
			' A write error is shown, but the datasets are still cleared afterwards.
			f27.グループ情報内容Adapter1.Update(f27.グループ内容DataSet, "グループ設定")
		Catch ex As Exception
			MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
		f27.グループ内容DataSet.Clear()
		f45.個人_グループDataSet.Clear()
	End Sub
	''' <summary>
	''' Checks the inputs in a fixed order and returns the code of the first gap: 1 management
	''' number, 2 ID, 3 to 5 ticked phones, 6 and 7 ticked mail addresses, 8 pager number, 9 pager
	''' digit limit, or 0 when all are present.
	''' </summary>
	Public Function kojin_input_chk() As Integer
		Dim nyuuryoku_jiko As Integer
		Dim ninrizume As Integer

		ninrizume = 0
		nyuuryoku_jiko = 0

		If TextBox2.Text = "" Then
			nyuuryoku_jiko = 1
			GoTo nyuuryoku_syuryo
		End If

		If TextBox5.Text = "" Then
			nyuuryoku_jiko = 2
			GoTo nyuuryoku_syuryo
		End If

		If CheckBox2.Checked And TextBox7.Text = "" Then
			nyuuryoku_jiko = 3
			GoTo nyuuryoku_syuryo
		End If

		If CheckBox3.Checked And TextBox8.Text = "" Then
			nyuuryoku_jiko = 4
			GoTo nyuuryoku_syuryo
		End If

		If CheckBox4.Checked And TextBox9.Text = "" Then
			nyuuryoku_jiko = 5
			GoTo nyuuryoku_syuryo
		End If

		If CheckBox5.Checked And TextBox10.Text = "" Then
			nyuuryoku_jiko = 6
			GoTo nyuuryoku_syuryo
		End If

		If CheckBox6.Checked And TextBox11.Text = "" Then
			nyuuryoku_jiko = 7
			GoTo nyuuryoku_syuryo
		End If

		If CheckBox7.Checked And TextBox12.Text = "" Then
			nyuuryoku_jiko = 8
			GoTo nyuuryoku_syuryo
		End If

		' Code 9 can only follow a non-empty pager number, so an empty number yields 8 first.
		If CheckBox7.Checked And TextBox12.Text <> "" And TextBox29.Text = "" Then
			nyuuryoku_jiko = 9
			GoTo nyuuryoku_syuryo
		End If

nyuuryoku_syuryo:
		kojin_input_chk = nyuuryoku_jiko
	End Function

	''' <summary>
	''' When records exist, passes the personal dataset to Form55 through dataset_base1, shows that
	''' form modally and disposes it on return; the wait cursor covers the dialog's creation and
	''' display.
	''' </summary>
	Private Sub Button13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.Click
		If kojin_suu = 0 Then
			Dim ans As System.Windows.Forms.DialogResult
			ans = MessageBox.Show("個人情報の登録がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)

		Else
			dataset_base1 = f2.個人情報DataSet
			Me.Cursor = Cursors.WaitCursor
			Dim fm55 As New Form55()
			fm55.ShowDialog()
			fm55.Dispose()
			Me.Cursor = Cursors.Default
		End If
	End Sub


	''' <summary>
	''' Digits, #, * and / are explicitly let through. Other characters are dropped only when
	''' nonNumberEntered is set, but the KeyDown handlers for these boxes only clear it, so they
	''' pass as well.
	''' </summary>
	Private Sub TextBox7_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox9.KeyPress, TextBox8.KeyPress, TextBox7.KeyPress
		Dim keyAscii As Integer = AscW(e.KeyChar)

		Select Case keyAscii
			Case 48 To 57
			Case 35
			Case 42
			Case 47
			Case Else
				If nonNumberEntered = True Then
					e.Handled = True
				End If
		End Select
	End Sub


	''' <summary>
	''' Each key clears nonNumberEntered before its KeyPress runs; Enter moves to phone 1's
	''' inside/outside selector.
	''' </summary>
	Private Sub TextBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown
		nonNumberEntered = False

		Select Case e.KeyCode
			Case System.Windows.Forms.Keys.Back
			Case System.Windows.Forms.Keys.Delete

			Case System.Windows.Forms.Keys.Enter
				ComboBox2.Focus()
		End Select
	End Sub
	''' <summary>
	''' Enter moves on to phone 2's selector, ComboBox1.
	''' </summary>
	Private Sub TextBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox8.KeyDown
		nonNumberEntered = False

		Select Case e.KeyCode
			Case System.Windows.Forms.Keys.Back
			Case System.Windows.Forms.Keys.Delete

			Case System.Windows.Forms.Keys.Enter
				ComboBox1.Focus()
		End Select
	End Sub
	''' <summary>
	''' Enter moves on to phone 3's selector, ComboBox4.
	''' </summary>
	Private Sub TextBox9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown
		nonNumberEntered = False

		Select Case e.KeyCode
			Case System.Windows.Forms.Keys.Back
			Case System.Windows.Forms.Keys.Delete

			Case System.Windows.Forms.Keys.Enter
				ComboBox4.Focus()
		End Select
	End Sub


	''' <summary>
	''' The pager number uses the same rule as the phone boxes, and its KeyDown also only clears the
	''' flag.
	''' </summary>
	Private Sub TextBox12_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox12.KeyPress
		Dim keyAscii As Integer = AscW(e.KeyChar)
		Select Case keyAscii
			Case 48 To 57
			Case 35
			Case 42
			Case 47
			Case Else
				If nonNumberEntered = True Then
					e.Handled = True
				End If
		End Select
	End Sub
	''' <summary>
	''' Enter moves to the pager's inside/outside selector, ComboBox5.
	''' </summary>
	Private Sub TextBox12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox12.KeyDown
		nonNumberEntered = False

		Select Case e.KeyCode
			Case System.Windows.Forms.Keys.Back
			Case System.Windows.Forms.Keys.Delete

			Case System.Windows.Forms.Keys.Enter
				ComboBox5.Focus()
		End Select
	End Sub
	''' <summary>
	''' Mail boxes always discard a fixed set of characters whatever the flag says: quotes,
	''' backquote, comma, every kind of bracket, colon, semicolon, backslash, !, #, $, |, *, /, ?,
	''' &amp; and space.
	''' </summary>
	Private Sub TextBox10_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox11.KeyPress, TextBox10.KeyPress
		Dim keyAscii As Integer = AscW(e.KeyChar)
		Select Case keyAscii
			Case 39
				e.Handled = True
			Case 96
				e.Handled = True
			Case 44
				e.Handled = True
			Case 40
				e.Handled = True
			Case 41
				e.Handled = True
			Case 123
				e.Handled = True
			Case 125
				e.Handled = True
			Case 60
				e.Handled = True
			Case 62
				e.Handled = True
			Case 91
				e.Handled = True
			Case 93
				e.Handled = True
			Case 58
				e.Handled = True
			Case 59
				e.Handled = True
			Case 92
				e.Handled = True
			Case 33
				e.Handled = True
			Case 35
				e.Handled = True
			Case 36
				e.Handled = True
			Case 124
				e.Handled = True
			Case 42
				e.Handled = True
			Case 47
				e.Handled = True
			Case 63
				e.Handled = True
			Case 38
				e.Handled = True
			Case 32
				e.Handled = True
			Case 34
				e.Handled = True
			Case Else
				If nonNumberEntered = True Then
					e.Handled = True
				End If
		End Select
	End Sub
	''' <summary>
	''' Enter moves to the checkbox for the second address.
	''' </summary>
	Private Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
		nonNumberEntered = False

		Select Case e.KeyCode
			Case System.Windows.Forms.Keys.Back
			Case System.Windows.Forms.Keys.Delete

			Case System.Windows.Forms.Keys.Enter
				CheckBox6.Focus()
		End Select
	End Sub
	''' <summary>
	''' Enter moves to the pager checkbox.
	''' </summary>
	Private Sub TextBox11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox11.KeyDown
		nonNumberEntered = False

		Select Case e.KeyCode
			Case System.Windows.Forms.Keys.Back
			Case System.Windows.Forms.Keys.Delete

			Case System.Windows.Forms.Keys.Enter
				CheckBox7.Focus()
		End Select
	End Sub


	''' <summary>
	''' Works with TextBox2_KeyDown: digit keys set the flag but pass this Case, other printable
	''' keys are discarded, and Backspace or Enter pass because their KeyDown leaves the flag
	''' cleared.
	''' </summary>
	Private Sub TextBox2_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
		Dim keyAscii As Integer = AscW(e.KeyChar)

		Select Case keyAscii
			Case 48 To 57
			Case Else
				If nonNumberEntered = True Then
					e.Handled = True
				End If
		End Select
	End Sub

	''' <summary>
	''' Any key other than Enter, Delete and Backspace sets nonNumberEntered, so its character must
	''' pass the digit test in KeyPress.
	''' </summary>
	Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
		nonNumberEntered = False

		Select Case e.KeyCode

			Case System.Windows.Forms.Keys.Enter
				TextBox3.Focus()
			Case System.Windows.Forms.Keys.Delete
			Case System.Windows.Forms.Keys.Back
			Case Else
				nonNumberEntered = True
		End Select

	End Sub


	''' <summary>
	''' The ID box uses the same digits-only rule as the management number box.
	''' </summary>
	Private Sub TextBox5_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
		Dim keyAscii As Integer = AscW(e.KeyChar)

		Select Case keyAscii
			Case 48 To 57
			Case Else
				If nonNumberEntered = True Then
					e.Handled = True
				End If
		End Select
	End Sub

	''' <summary>
	''' Enter moves on to the phone 1 checkbox; other keys arm the digit filter.
	''' </summary>
	Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
		nonNumberEntered = False

		Select Case e.KeyCode

			Case System.Windows.Forms.Keys.Enter
				CheckBox2.Focus()
			Case System.Windows.Forms.Keys.Delete
			Case System.Windows.Forms.Keys.Back
			Case Else
				nonNumberEntered = True
		End Select
	End Sub

	''' <summary>
	''' The pager digit limit box accepts only digits, by the same flag rule.
	''' </summary>
	Private Sub TextBox29_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox29.KeyPress
		Dim keyAscii As Integer = AscW(e.KeyChar)

		Select Case keyAscii
			Case 48 To 57
			Case Else
				If nonNumberEntered = True Then
					e.Handled = True
				End If
		End Select
	End Sub

	''' <summary>
	''' Enter moves to the memo box; other keys arm the digit filter.
	''' </summary>
	Private Sub TextBox29_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox29.KeyDown
		nonNumberEntered = False

		Select Case e.KeyCode

			Case System.Windows.Forms.Keys.Enter
				TextBox13.Focus()
			Case System.Windows.Forms.Keys.Delete
			Case System.Windows.Forms.Keys.Back
			Case Else
				nonNumberEntered = True
		End Select
	End Sub

	''' <summary>
	''' Single quote, comma and double quote are always discarded; other characters follow the
	''' shared flag.
	''' </summary>
	Private Sub ComboBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox6.KeyPress
		Dim keyAscii As Integer = AscW(e.KeyChar)

		Select Case keyAscii
			Case 39
				e.Handled = True
			Case 44
				e.Handled = True
			Case 34
				e.Handled = True
			Case Else
				If nonNumberEntered = True Then
					e.Handled = True
				End If
		End Select
	End Sub

	''' <summary>
	''' _flag skips the body while an earlier call is still running it. Delete removes the
	''' highlighted affiliation from the list and calls shozoku_add; Enter moves to the rank
	''' selector.
	''' </summary>
	Private Sub ComboBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox6.KeyDown
		If _flag = 0 Then
			_flag = 1
			nonNumberEntered = False
			Select Case e.KeyCode
				Case System.Windows.Forms.Keys.Back
				Case System.Windows.Forms.Keys.Delete
					If ComboBox6.SelectedIndex >= 0 Then
						ComboBox6.Items.RemoveAt(ComboBox6.SelectedIndex)
						shozoku_add()
					End If
				Case System.Windows.Forms.Keys.Enter
					ComboBox3.Focus()
			End Select
			_flag = 0
		End If
	End Sub

	''' <summary>
	''' The address box drops single quote, comma and double quote.
	''' </summary>
	Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
		Dim keyAscii As Integer = AscW(e.KeyChar)

		Select Case keyAscii
			Case 39
				e.Handled = True
			Case 44
				e.Handled = True
			Case 34
				e.Handled = True
			Case Else
				If nonNumberEntered = True Then
					e.Handled = True
				End If
		End Select
	End Sub
	''' <summary>
	''' Enter sets nonNumberEntered after moving focus, so the KeyPress for that Enter finds the
	''' flag set and discards the character.
	''' </summary>
	Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
		nonNumberEntered = False

		Select Case e.KeyCode
			Case System.Windows.Forms.Keys.Delete
			Case System.Windows.Forms.Keys.Enter
				ComboBox6.Focus()
				nonNumberEntered = True
			Case System.Windows.Forms.Keys.Back

		End Select
	End Sub
	Private Sub TextBox13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox13.KeyPress
		Dim keyAscii As Integer = AscW(e.KeyChar)
		Select Case keyAscii
			Case 39
				e.Handled = True
			Case 44
				e.Handled = True
			Case 34
				e.Handled = True
			Case Else
				If nonNumberEntered = True Then
					e.Handled = True
				End If
		End Select
	End Sub
	''' <summary>
	''' Enter focuses Button16 when it is enabled, otherwise Save, and sets the flag so the Enter
	''' character is discarded.
	''' </summary>
	Private Sub TextBox13_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox13.KeyDown
		nonNumberEntered = False

		Select Case e.KeyCode
			Case System.Windows.Forms.Keys.Delete
			Case System.Windows.Forms.Keys.Enter
				If Button16.Enabled = False Then
					Button3.Focus()
				Else
					Button16.Focus()
				End If

				nonNumberEntered = True
			Case System.Windows.Forms.Keys.Back

		End Select
	End Sub


	''' <summary>
	''' The name box drops single quote, comma and double quote, like the address and memo boxes.
	''' </summary>
	Private Sub TextBox3_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
		Dim keyAscii As Integer = AscW(e.KeyChar)

		Select Case keyAscii
			Case 39
				e.Handled = True
			Case 44
				e.Handled = True
			Case 34
				e.Handled = True
			Case Else
				If nonNumberEntered = True Then
					e.Handled = True
				End If
		End Select
	End Sub

End Class
