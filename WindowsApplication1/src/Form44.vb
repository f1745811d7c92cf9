' Edits one machine's local settings, kept in row 0 of the ＰＣ用設定 table in an Access (Jet) file
' next to the executable. Load copies that row into check boxes, combo boxes, a line-count box and
' five color swatches. The color buttons keep their picks as Win32 color integers in shared
' variables until saving. Button7 writes every control back into the row and into matching
' variables such as kojin_pc_name, updates the database and closes the MDI parent, while Button3
' closes without updating. Pressing "1" moves focus along a fixed chain of controls, and other
' buttons open Form52, a page setup or a font dialog for printing.
Imports System.Text
Imports System.IO

''' <summary>
''' Every read and write targets Rows(0) of one table, so the table must hold at least one row
''' before any handler here runs, or Rows(0) throws.
''' </summary>
Public Class Form44

    ''' <summary>
    ''' Fills the dataset and then converts each stored value to a control state; the save in
    ''' Button7 reverses the same mapping field by field.
    ''' </summary>
    Private Sub Form44_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '------------------------------------------------------------
        ' PC用設定を読み込む
        '------------------------------------------------------------
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Application.StartupPath & "\ＰＣ用設定.mdb"
        '-----------------------------------------------------------
        ' 共通変数１も同じ値を設定する
        '------------------------------------------------------------
        Me.ＰＣ用設定Adapter1.Fill(Me.ＰＣ用設定DataSet, "ＰＣ用設定")

        '通知指定モード
        ComboBox27.SelectedIndex = CInt(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("通知指定"))

        ' Any nonzero stored value counts as on, while saving writes back exactly 1 or 0, so a
        ' stored 5 becomes 1 after the next save.
        If CInt(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("通知停止設定")) <> 0 Then
            CheckBox10.Checked = True
        Else
            CheckBox10.Checked = False
        End If

        '個人情報の表示項目
        If CInt(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報名前表示")) <> 0 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        If CInt(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報所属名表示")) <> 0 Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If
        If CInt(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報ランク表示")) <> 0 Then
            CheckBox5.Checked = True
        Else
            CheckBox5.Checked = False
        End If
        If CInt(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報ＩＤ番号表示")) <> 0 Then
            CheckBox17.Checked = True
        Else
            CheckBox17.Checked = False
        End If
        If CInt(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報電話表示")) <> 0 Then
            CheckBox6.Checked = True
        Else
            CheckBox6.Checked = False
        End If
        If CInt(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報メール表示")) <> 0 Then
            CheckBox12.Checked = True
        Else
            CheckBox12.Checked = False
        End If
        If CInt(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報ポケベル表示")) <> 0 Then
            CheckBox20.Checked = True
        Else
            CheckBox20.Checked = False
        End If
        If CInt(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報住所表示")) <> 0 Then
            CheckBox23.Checked = True
        Else
            CheckBox23.Checked = False
        End If
        If CInt(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報メモ表示")) <> 0 Then
            CheckBox24.Checked = True
        Else
            CheckBox24.Checked = False
        End If

        '並行印字
        Dim heikou_print As Integer
        ' An Integer used in an If is True when nonzero, so 並行印字 works as an on/off flag here.
        heikou_print = CInt(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("並行印字") & "")
        TextBox6.Text = CStr(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("並行印字行数")) & ""
        ' Setting Checked from code does not raise CheckBox2's Click handler, so the enabled state
        ' of TextBox6 has to be set here as well.
        If heikou_print Then
            CheckBox2.Checked = True
            TextBox6.Enabled = True
        Else
            CheckBox2.Checked = False
            TextBox6.Enabled = False
        End If

        'ワンタッチボタンの色設定
        one_touch_off_color = CInt(Val(CStr(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("ワンタッチボタンＯＦＦ"))))
        ' Each color field is read as text and parsed with Val, which takes only the leading
        ' number; text with no leading digits gives 0.
        one_touch_on_color = CInt(Val(CStr(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("ワンタッチボタンＯＮ"))))
        jouhou_off_color = CInt(Val(CStr(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("情報別ボタンＯＦＦ"))))
        jouhou_on_color = CInt(Val(CStr(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("情報別ボタンＯＮ"))))
        jouhou_rinji_color = CInt(Val(CStr(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("情報別ボタン臨時変更"))))

        ' A Win32 color integer is laid out as 0x00BBGGRR, so a stored 255 shows pure red and
        ' 16711680 shows pure blue; a 0 from an unparsable field shows black.
        TextBox2.BackColor = ColorTranslator.FromWin32(one_touch_on_color)
        TextBox1.BackColor = ColorTranslator.FromWin32(one_touch_off_color)
        TextBox4.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        TextBox3.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
        TextBox5.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)

        ' The stored index must lie within ComboBox1's item list or setting SelectedIndex throws
        ' ArgumentOutOfRangeException.
        ComboBox1.SelectedIndex = CInt(ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("メッセージ録再方式"))
        ' Starts the keyboard chain at ComboBox27, where pressing "1" advances focus.
        ComboBox27.Focus()
    End Sub

    ''' <summary>
    ''' Leaves without calling Update, so the database keeps its old values; colors already picked
    ''' stay in the shared color variables even though they are not saved.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        '--------------------------------------------
        '( 戻る )ボタン処理
        '--------------------------------------------
        ＰＣ用設定DataSet.Clear()

        OleDbConnection1.Close()
        ' Closing the MDI parent also closes this child form.
        Me.MdiParent.Close()

    End Sub

    ''' <summary>
    ''' Keeps the line-count box editable only while parallel printing is ticked.
    ''' </summary>
    Private Sub CheckBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        If CheckBox2.Checked Then 'ONなら入力可能に
            TextBox6.Enabled = True
        Else
            TextBox6.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each setting is written to the dataset row and to its variable in the same step, so the rest
    ''' of the program sees the new values without reloading the database.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        'パラメータ修正情報の退避
        Dim heikou_print As String
        '通知指定モード
        tsuchi_dsp_menu = CByte(ComboBox27.SelectedIndex)
        ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("通知指定") = tsuchi_dsp_menu

        ' Stored as exactly 1 or 0, whatever nonzero value was loaded.
        If CheckBox10.Checked Then
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("通知停止設定") = 1
            teisi_afterset_menu = 1
        Else
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("通知停止設定") = 0
            teisi_afterset_menu = 0
        End If

        '個人情報の表示項目を退避
        '名前
        If CheckBox1.Checked Then
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報名前表示") = 1
            kojin_pc_name = 1
        Else
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報名前表示") = 0
            kojin_pc_name = 0
        End If
        '所属名
        If CheckBox3.Checked Then
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報所属名表示") = 1
            kojin_pc_shozoku = 1
        Else
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報所属名表示") = 0
            kojin_pc_shozoku = 0
        End If
        'ランク
        If CheckBox5.Checked Then
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報ランク表示") = 1
            kojin_pc_rank = 1
        Else
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報ランク表示") = 0
            kojin_pc_rank = 0
        End If
        'ＩＤ番号
        If CheckBox17.Checked Then
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報ＩＤ番号表示") = 1
            kojin_pc_IDno = 1
        Else
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報ＩＤ番号表示") = 0
            kojin_pc_IDno = 0
        End If
        '電話
        If CheckBox6.Checked Then
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報電話表示") = 1
            kojin_pc_tel = 1
        Else
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報電話表示") = 0
            kojin_pc_tel = 0
        End If
        'メール
        If CheckBox12.Checked Then
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報メール表示") = 1
            kojin_pc_mail = 1
        Else
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報メール表示") = 0
            kojin_pc_mail = 0
        End If
        'ポケベル
        If CheckBox20.Checked Then
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報ポケベル表示") = 1
            kojin_pc_pokebell = 1
        Else
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報ポケベル表示") = 0
            kojin_pc_pokebell = 0
        End If
        '住所
        If CheckBox23.Checked Then
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報住所表示") = 1
            kojin_pc_adress = 1
        Else
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報住所表示") = 0
            kojin_pc_adress = 0
        End If
        'メモ
        If CheckBox24.Checked Then
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報メモ表示") = 1
            kojin_pc_memo = 1
        Else
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("個人情報メモ表示") = 0
            kojin_pc_memo = 0
        End If

        'ワンタッチボタンの色設定
        ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("ワンタッチボタンＯＦＦ") = CStr(one_touch_off_color)
        ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("ワンタッチボタンＯＮ") = CStr(one_touch_on_color)
        ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("情報別ボタンＯＦＦ") = CStr(jouhou_off_color)
        ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("情報別ボタンＯＮ") = CStr(jouhou_on_color)
        ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("情報別ボタン臨時変更") = CStr(jouhou_rinji_color)

        If CheckBox2.Checked Then
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("並行印字") = 1
        Else
            ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("並行印字") = 0
        End If
        ' Val reads the leading digits of the trimmed text, so "12" gives 12 and an empty box
        ' gives 0.
        heikou_print = Trim(TextBox6.Text)
        ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("並行印字行数") = Val(heikou_print)
        ' CByte accepts 0 to 255; a larger count throws OverflowException here, before Update
        ' runs, so nothing reaches the database.
        heikou_pc_print = CByte(Val(heikou_print))

        'メッセージの転送方法の選択
        ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0)("メッセージ録再方式") = ComboBox1.SelectedIndex
        ' Any nonzero index sets msg_housiki_sel to True, including -1 when nothing is selected;
        ' only index 0 gives False.
        If ComboBox1.SelectedIndex Then
            msg_housiki_sel = True
        Else
            msg_housiki_sel = False
        End If

        ＰＣ用設定Adapter1.Update(Me.ＰＣ用設定DataSet, "ＰＣ用設定")
        ＰＣ用設定DataSet.Clear()

        ' Update must come before Clear, because Clear discards the modified row that Update
        ' writes.
        OleDbConnection1.Close()
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Pressing "1" moves focus along ComboBox27, CheckBox10, 1, 3, 5, 17, 6, 12, 20, 23, 24 and
    ''' then Button5; the "1" is left unhandled, and every other key is swallowed so typing cannot
    ''' change a value.
    ''' </summary>
    Private Sub ComboBox27_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox27.KeyPress
        Select Case e.KeyChar
            Case "1"
                CheckBox10.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub

    ''' <summary>
    ''' ColorDialog1 is shared by all five color buttons and keeps its Color between calls, so it
    ''' opens on the last color picked from any button rather than on this swatch's color.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '----------------------------------------------------------------------
        '一覧表示のワンタッチボタンの色の設定(ON時)
        '----------------------------------------------------------------------
        With ColorDialog1
            ' On Cancel the swatch and its variable stay unchanged; focus then moves to the next
            ' button in the same order the "1" chain uses.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox2.BackColor = .Color
                ' ToWin32 drops the alpha channel, so Color.Red becomes 255; Button7 later stores
                ' this integer as text.
                one_touch_on_color = ColorTranslator.ToWin32(TextBox2.BackColor())
            End If
        End With
        Button7.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '----------------------------------------------------------------------
        '一覧表示のワンタッチボタンの色の設定(OFF時)
        '----------------------------------------------------------------------
        With ColorDialog1
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox1.BackColor = .Color
                ' Kept in one_touch_off_color until Button7 saves it to ワンタッチボタンＯＦＦ.
                one_touch_off_color = ColorTranslator.ToWin32(TextBox1.BackColor())
            End If
        End With
        Button1.Focus()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        '----------------------------------------------------------------------
        '情報別ボタンの色の設定(OFF時)
        '----------------------------------------------------------------------
        With ColorDialog1
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox4.BackColor = .Color
                ' Clicking Button5 moves focus to Button4, continuing the chain, since Button5 has
                ' no "1" handler of its own.
                jouhou_off_color = ColorTranslator.ToWin32(TextBox4.BackColor())
            End If
        End With
        Button4.Focus()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '----------------------------------------------------------------------
        '情報別ボタンの色の設定(ON時)
        '----------------------------------------------------------------------
        With ColorDialog1
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox3.BackColor = .Color
                ' Kept in jouhou_on_color until Button7 saves it to 情報別ボタンＯＮ.
                jouhou_on_color = ColorTranslator.ToWin32(TextBox3.BackColor())
            End If
        End With
        Button6.Focus()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        '----------------------------------------------------------------------
        '情報別ボタンの色の設定(臨時変更時)
        '----------------------------------------------------------------------
        With ColorDialog1
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox5.BackColor = .Color
                ' Kept in jouhou_rinji_color until Button7 saves it to 情報別ボタン臨時変更.
                jouhou_rinji_color = ColorTranslator.ToWin32(TextBox5.BackColor())
            End If
        End With
        Button2.Focus()
    End Sub

    ''' <summary>
    ''' The five swatch boxes swallow every key, so their look is changed only through the color
    ''' buttons.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress, TextBox4.KeyPress, TextBox3.KeyPress, TextBox2.KeyPress, TextBox1.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Each handler below repeats one step of the chain: "1" moves focus to the next control and
    ''' any other key is discarded.
    ''' </summary>
    Private Sub CheckBox10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox10.KeyPress
        Select Case e.KeyChar
            Case "1"
                CheckBox1.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub
    Private Sub CheckBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox1.KeyPress
        Select Case e.KeyChar
            Case "1"
                CheckBox3.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub
    Private Sub CheckBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox3.KeyPress
        Select Case e.KeyChar
            Case "1"
                CheckBox5.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub
    Private Sub CheckBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox5.KeyPress
        Select Case e.KeyChar
            Case "1"
                CheckBox17.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub
    Private Sub CheckBox17_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox17.KeyPress
        Select Case e.KeyChar
            Case "1"
                CheckBox6.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub
    Private Sub CheckBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox6.KeyPress
        Select Case e.KeyChar
            Case "1"
                CheckBox12.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub
    Private Sub CheckBox12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox12.KeyPress
        Select Case e.KeyChar
            Case "1"
                CheckBox20.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub
    Private Sub CheckBox20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox20.KeyPress
        Select Case e.KeyChar
            Case "1"
                CheckBox23.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub
    Private Sub CheckBox23_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox23.KeyPress
        Select Case e.KeyChar
            Case "1"
                CheckBox24.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub
    ''' <summary>
    ''' The last check box hands focus to Button5, the first color button.
    ''' </summary>
    Private Sub CheckBox24_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox24.KeyPress
        Select Case e.KeyChar
            Case "1"
                Button5.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub
    ''' <summary>
    ''' The button part of the chain runs Button4, Button6, Button2, Button1 and then Button7, the
    ''' save button.
    ''' </summary>
    Private Sub Button4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Button4.KeyPress
        Select Case e.KeyChar
            Case "1"
                Button6.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub
    Private Sub Button6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Button6.KeyPress
        Select Case e.KeyChar
            Case "1"
                Button2.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub
    Private Sub Button2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Button2.KeyPress
        Select Case e.KeyChar
            Case "1"
                Button1.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Pressing "1" here leaves focus on Button7, so a further Enter or Space saves.
    ''' </summary>
    Private Sub Button1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Button1.KeyPress
        Select Case e.KeyChar
            Case "1"
                Button7.Focus()
                Exit Sub
        End Select
        e.Handled = True
    End Sub

    ''' <summary>
    ''' The help file is looked up in a help folder under Application.StartupPath.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        'HELPファイルをオープンする
        f4.pdf_file_open(Application.StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")
    End Sub

    ''' <summary>
    ''' KeyDown runs before KeyPress for the same key, so nonNumberEntered already reflects this
    ''' keystroke; digits pass whatever the flag says.
    ''' </summary>
    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Backspace (8) and Delete (46) leave the flag False so editing keys pass, Enter (13) jumps to
    ''' ComboBox1, and any other key sets the flag so KeyPress drops a non-digit character; for
    ''' example "a" sets the flag and is then discarded, while "7" is kept.
    ''' </summary>
    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        nonNumberEntered = False
        Select Case e.KeyCode
            Case "8", "46"
            Case "13"
                ComboBox1.Focus()
                Exit Sub
            Case Else
                nonNumberEntered = True
        End Select
    End Sub

    ''' <summary>
    ''' print_mode and print_select_mode are set before Form52 is created so the new form sees mode
    ''' 2.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim frm52 As Form52
        print_mode = 2
        print_select_mode = 2
        frm52 = New Form52
        ' ShowDialog does not dispose the form when it closes, so Dispose is called once it
        ' returns.
        frm52.ShowDialog()
        frm52.Dispose()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' The text of this screen's print (mode 2, as Button9) is read for the page setup.
        print_mode = 2
        ' print_file_name is read only after this call runs.
        f57.txt_sakusei(print_mode)

        Dim str As String = ""
        Dim margin1 As Integer
        ' The Windows dialog reads the margins as tenths of a millimetre; Mono's converts them itself.
        Dim dlg_unit As Drawing.Printing.PrinterUnit = Drawing.Printing.PrinterUnit.TenthsOfAMillimeter
        If Type.GetType("Mono.Runtime") IsNot Nothing Then dlg_unit = Drawing.Printing.PrinterUnit.Display
        Dim javaファイル As System.IO.StreamReader

        ' The file is decoded with the system's default ANSI code page; each line is joined with
        ' CRLF, so the text ends with a trailing CRLF and an empty file gives "".
        javaファイル = New StreamReader(Application.StartupPath & "\Ars800V1\print\" & print_file_name, System.Text.Encoding.Default)

        Dim moziretu As String
        moziretu = javaファイル.ReadLine()
        While moziretu IsNot Nothing
            str = str & moziretu & vbCrLf
            moziretu = javaファイル.ReadLine()
        End While
        javaファイル.Close()
        javaファイル = Nothing

        ' A failure applying the saved page settings shows its message and leaves the handler
        ' before any margins are touched.
        Try
            f57.PageSetupDialog1.PageSettings = f57.pPrintSetting
        Catch oExcept As Exception
            Dim sResult As DialogResult = MessageBox.Show(oExcept.Message, _
                       "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If sResult = DialogResult.OK Then Exit Sub
        End Try

        ' printingPosition is reset to 0 so the next print starts at the beginning of the new
        ' text.
        printingText = str
        f57.printingPosition = 0

        f57.PageSetupDialog1.AllowMargins = True
        f57.PageSetupDialog1.AllowOrientation = True
        f57.PageSetupDialog1.AllowPaper = True
        f57.PageSetupDialog1.AllowPrinter = True

        ' PrintDocument margins are in hundredths of an inch (Display unit); for the Windows
        ' dialog they become tenths of a millimetre, so a 100 margin (one inch) becomes 254.
        margin1 = f57.PrintDocument2.DefaultPageSettings.Margins.Top
        margin1 = Drawing.Printing.PrinterUnitConvert.Convert(margin1, Drawing.Printing.PrinterUnit.Display, _
                    dlg_unit)
        f57.PageSetupDialog1.PageSettings.Margins.Top = CInt(Math.Floor(margin1))

        margin1 = f57.PrintDocument2.DefaultPageSettings.Margins.Bottom
        margin1 = Drawing.Printing.PrinterUnitConvert.Convert(margin1, Drawing.Printing.PrinterUnit.Display, _
                    dlg_unit)
        f57.PageSetupDialog1.PageSettings.Margins.Bottom = CInt(Math.Floor(margin1))

        margin1 = f57.PrintDocument2.DefaultPageSettings.Margins.Left
        margin1 = Drawing.Printing.PrinterUnitConvert.Convert(margin1, Drawing.Printing.PrinterUnit.Display, _
                    dlg_unit)
        f57.PageSetupDialog1.PageSettings.Margins.Left = CInt(Math.Floor(margin1))

        margin1 = f57.PrintDocument2.DefaultPageSettings.Margins.Right
        margin1 = Drawing.Printing.PrinterUnitConvert.Convert(margin1, Drawing.Printing.PrinterUnit.Display, _
                    dlg_unit)
        f57.PageSetupDialog1.PageSettings.Margins.Right = CInt(Math.Floor(margin1))

        Try
            ' On OK the dialog's page settings replace both the stored settings and
            ' PrintDocument2's defaults in one assignment.
            If f57.PageSetupDialog1.ShowDialog() = DialogResult.OK Then
                f57.pPrintSetting = f57.PageSetupDialog1.PageSettings
                f57.PrintDocument2.DefaultPageSettings = f57.pPrintSetting
            Else
                ' On Cancel each margin is converted back from the dialog unit to hundredths of an
                ' inch, so a 254 becomes 100 again on PrintDocument2.
                margin1 = f57.PageSetupDialog1.PageSettings.Margins.Top
                f57.PrintDocument2.DefaultPageSettings.Margins.Top = _
                    Drawing.Printing.PrinterUnitConvert.Convert(margin1, dlg_unit, _
                    Drawing.Printing.PrinterUnit.Display)

                margin1 = f57.PageSetupDialog1.PageSettings.Margins.Bottom
                f57.PrintDocument2.DefaultPageSettings.Margins.Bottom = _
                    Drawing.Printing.PrinterUnitConvert.Convert(margin1, dlg_unit, _
                    Drawing.Printing.PrinterUnit.Display)

                margin1 = f57.PageSetupDialog1.PageSettings.Margins.Left
                f57.PrintDocument2.DefaultPageSettings.Margins.Left = _
                    Drawing.Printing.PrinterUnitConvert.Convert(margin1, dlg_unit, _
                    Drawing.Printing.PrinterUnit.Display)

                margin1 = f57.PageSetupDialog1.PageSettings.Margins.Right
                f57.PrintDocument2.DefaultPageSettings.Margins.Right = _
                    Drawing.Printing.PrinterUnitConvert.Convert(margin1, dlg_unit, _
                    Drawing.Printing.PrinterUnit.Display)
            End If
        Catch oExcept As Exception
            ' Any exception while showing or applying the dialog is reported as the printer not
            ' being ready.
            Dim sResult As DialogResult = MessageBox.Show("プリンターの準備ができていません。",
                "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If sResult = DialogResult.OK Then Exit Sub
        End Try

    End Sub

    '文字の色、背景色、フォントの設定
    Private printFont As Font
    ''' <summary>
    ''' Starts the dialog from f57.TextBox1's current font and color and limits sizes to 9 to 18
    ''' points.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim myFontDialog As New FontDialog
        myFontDialog.Font = f57.TextBox1.Font
        myFontDialog.Color = f57.TextBox1.ForeColor

        myFontDialog.MaxSize = 18
        myFontDialog.MinSize = 9
        myFontDialog.FontMustExist = True
        myFontDialog.AllowVectorFonts = False
        myFontDialog.ShowColor = False
        myFontDialog.ShowEffects = False
        myFontDialog.FixedPitchOnly = False
        myFontDialog.AllowVectorFonts = True

        ' Any result other than Cancel applies the font to f57's FontDialog1, f57.TextBox1 and
        ' printFont; with ShowColor off, the color written back is the one the dialog started
        ' with.
        If myFontDialog.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then
            f57.FontDialog1.Font = myFontDialog.Font
            f57.TextBox1.Font = myFontDialog.Font
            printFont = myFontDialog.Font
            f57.TextBox1.ForeColor = myFontDialog.Color
        End If
    End Sub

    ''' <summary>
    ''' Written by TextBox6's KeyDown and read by its KeyPress for the same keystroke; it starts
    ''' False so the first key is not blocked before any KeyDown.
    ''' </summary>
    Private nonNumberEntered As Boolean = False

End Class
