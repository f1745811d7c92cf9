''' <summary>
''' 設定.mdb（テスト発信設定、装置１～３×回線１２の３６行）のデータ保持用（Module1 の f15）と、
''' Form63 の子画面「テスト発信設定」。
''' </summary>
Partial Public Class Form41
    Inherits System.Windows.Forms.Form

    ''' <summary>表示中の装置（0～2）。-1 はまだ何も表示していない。</summary>
    Private souchi As Integer = -1
    ''' <summary>回線１～１２の入力欄（行 i は回線 i + 1）。曜日は 0 が日曜日、6 が土曜日。</summary>
    Private use_chk(11) As CheckBox
    ''' <summary>
    ''' Row i of tel_txt, hour_cmb and min_cmb is the same line as row i of use_chk, so one index
    ''' addresses a whole line.
    ''' </summary>
    Private tel_txt(11) As TextBox
    Private hour_cmb(11) As ComboBox
    Private min_cmb(11) As ComboBox
    Private day_chk(11, 6) As CheckBox
    ''' <summary>
    ''' youbi doubles as the weekday column names read and written in test_load and test_store, so
    ''' its order must match the second index of day_chk.
    ''' </summary>
    Private ReadOnly youbi() As String = {"日曜日", "月曜日", "火曜日", "水曜日", "木曜日", "金曜日", "土曜日"}

    ''' <summary>
    ''' 回線１２行分の入力欄は、フォームの拡大縮小（Load の前）に含まれるようにここで作る。
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' This must come after InitializeComponent, because every row is added to GroupBox1, which
        ' that call creates.
        gyou_sakusei()
    End Sub

    Private Sub gyou_sakusei()
        Dim i, d, y As Integer
        Dim lb As Label

        For i = 0 To 11
            y = 80 + 26 * i
            lb = New Label : lb.Text = "回線" & (i + 1) : lb.Location = New Point(12, y + 5) : lb.Size = New Size(48, 16)
            use_chk(i) = New CheckBox : use_chk(i).Location = New Point(68, y) : use_chk(i).Size = New Size(24, 24)
            tel_txt(i) = New TextBox : tel_txt(i).Location = New Point(100, y + 2) : tel_txt(i).Size = New Size(140, 20)
            tel_txt(i).MaxLength = 20 : tel_txt(i).BackColor = Color.LightCyan : tel_txt(i).ImeMode = ImeMode.Disable
            ' The items run from 0 upward, so SelectedIndex equals the hour (0–23) or minute
            ' (0–59); test_load and test_store rely on that.
            hour_cmb(i) = jikan_combo(248, y, 23)
            min_cmb(i) = jikan_combo(300, y, 59)
            GroupBox1.Controls.Add(lb)
            GroupBox1.Controls.AddRange(New Control() {use_chk(i), tel_txt(i), hour_cmb(i), min_cmb(i)})
            AddHandler tel_txt(i).KeyPress, AddressOf tel_KeyPress
            AddHandler tel_txt(i).TextChanged, AddressOf tel_TextChanged
            For d = 0 To 6
                ' Weekday columns sit 44 pixels apart, so Sunday (d = 0) is at x = 360 and
                ' Saturday (d = 6) at x = 624.
                day_chk(i, d) = New CheckBox : day_chk(i, d).Location = New Point(360 + 44 * d, y) : day_chk(i, d).Size = New Size(24, 24)
                GroupBox1.Controls.Add(day_chk(i, d))
            Next
        Next
        'Enter で次の項目へ（タブ順は作った順）
        For Each c As Control In GroupBox1.Controls
            If Not TypeOf c Is Label Then
                ' TabIndex follows the order the controls were added: per line the use box, the
                ' number, hour, minute, then Sunday to Saturday.
                c.TabIndex = GroupBox1.Controls.GetChildIndex(c)
                AddHandler c.KeyDown, AddressOf koumoku_KeyDown
            End If
        Next
    End Sub

    ''' <summary>
    ''' テスト発信設定（36 行）を読み込んで装置１を表示する。
    ''' </summary>
    Private Sub Form41_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set before Fill opens the file.
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        テストAdapter1.Fill(Test_DataSet, "テスト発信設定")
        ' The change of selection raises ComboBox1_SelectedIndexChanged, which shows device 1;
        ' since souchi is still -1, nothing is stored first.
        ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' DropDownList allows only the listed values, so a selection is always an index from 0 to max.
    ''' </summary>
    Private Function jikan_combo(ByVal x As Integer, ByVal y As Integer, ByVal max As Integer) As ComboBox
        Dim cb As New ComboBox
        Dim n As Integer

        cb.DropDownStyle = ComboBoxStyle.DropDownList : cb.BackColor = Color.LightGoldenrodYellow
        cb.Location = New Point(x, y + 2) : cb.Size = New Size(48, 21)
        For n = 0 To max
            cb.Items.Add(CStr(n))
        Next
        Return cb
    End Function

    ''' <summary>
    ''' 装置の切り替え：表示中の装置の入力を DataSet に戻し、選んだ装置の１２行を表示する。
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The screen is stored before souchi changes, so edits go to the device they were typed
        ' for.
        If souchi >= 0 Then test_store(souchi)
        souchi = ComboBox1.SelectedIndex
        test_load(souchi)
    End Sub

    ''' <summary>
    ''' 装置 dev（0～2）の行 dev*12～dev*12+11 を表示する。時・分は範囲外なら 0。
    ''' </summary>
    Sub test_load(ByVal dev As Integer)
        Dim i, d, w As Integer

        For i = 0 To 11
            With Test_DataSet.Tables("テスト発信設定").Rows(dev * 12 + i)
                ' Appending "" turns DBNull into an empty string, which Val reads as 0, so a
                ' missing value is unchecked.
                use_chk(i).Checked = Val(.Item("テスト発信使用") & "") <> 0
                tel_txt(i).Text = .Item("電話番号") & ""
                w = CInt(Val(.Item("時刻（時）") & ""))
                hour_cmb(i).SelectedIndex = If(w < 0 Or w > 23, 0, w)
                w = CInt(Val(.Item("時刻（分）") & ""))
                min_cmb(i).SelectedIndex = If(w < 0 Or w > 59, 0, w)
                For d = 0 To 6
                    day_chk(i, d).Checked = Val(.Item(youbi(d)) & "") <> 0
                Next
            End With
        Next
    End Sub

    ''' <summary>
    ''' 表示中の１２行を装置 dev の行に書く（test_load の逆）。
    ''' </summary>
    Sub test_store(ByVal dev As Integer)
        Dim i, d As Integer

        For i = 0 To 11
            With Test_DataSet.Tables("テスト発信設定").Rows(dev * 12 + i)
                ' Flags are written as 1 or 0 so that Val(...) <> 0 in test_load reads them back
                ' unchanged.
                .Item("テスト発信使用") = If(use_chk(i).Checked, 1, 0)
                .Item("電話番号") = tel_txt(i).Text
                .Item("時刻（時）") = CStr(hour_cmb(i).SelectedIndex)
                .Item("時刻（分）") = CStr(min_cmb(i).SelectedIndex)
                For d = 0 To 6
                    .Item(youbi(d)) = If(day_chk(i, d).Checked, 1, 0)
                Next
            End With
        Next
    End Sub

    ''' <summary>
    ''' 設定：３装置分の電話番号をチェックし、テスト発信設定を格納して閉じる。
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim i As Integer

        ' The screen is stored first so the check below sees the shown device's edits; the other
        ' devices were stored on switching.
        test_store(souchi)
        For i = 0 To 35
            '数字 / # * のみ
            If f2.mojisuu_str_chk(Test_DataSet.Tables("テスト発信設定").Rows(i).Item("電話番号") & "") <> 0 Then
                ' Switching the selection stores the screen and loads that device, so the focused
                ' box shows the bad number.
                ComboBox1.SelectedIndex = i \ 12
                MessageBox.Show("装置" & (i \ 12 + 1) & "　回線" & (i Mod 12 + 1) & "　電話番号の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                tel_txt(i Mod 12).Focus()
                Exit Sub
            End If
        Next

        ' These flags are set only after every number has passed the check.
        settei_henkou = 1
        If lan_mode <> 0 Then
            If lan_log <> 0 Then
                app_koumoku_sel_rq(2) = 1
            End If
        End If

        テストAdapter1.Update(Test_DataSet, "テスト発信設定")
        ' Clear after Update leaves the table empty, so the next Fill does not add rows to old
        ' ones.
        Test_DataSet.Clear()
        OleDbConnection1.Close()
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' 戻る：格納せずに閉じる。
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Without Update the edits are dropped, and Clear lets the next Load fill fresh rows.
        Test_DataSet.Clear()
        OleDbConnection1.Close()
        Me.MdiParent.Close()
    End Sub

    Private Sub koumoku_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' With wrap on, Enter in the last control moves to the first.
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' 電話番号：数字と / # * 、Backspace 以外は受け付けない。
    ''' </summary>
    Private Sub tel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Select Case e.KeyChar
            ' The empty Case lets these keys through. Pasted text does not pass through KeyPress,
            ' but Button7_Click checks every stored number before saving.
            Case "0"c To "9"c, "/"c, "#"c, "*"c, ControlChars.Back
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub tel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        f2.moji_chk(CType(sender, TextBox))
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")
    End Sub

    ''' <summary>
    ''' 設定表印刷（テスト発信設定）。印刷は格納済みの内容。
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim f52 As Form52
        ' Both modes are set before Form52 is created; ShowDialog blocks until it closes, then it
        ' is disposed.
        print_mode = 1
        print_select_mode = 7
        f52 = New Form52
        f52.ShowDialog()
        f52.Dispose()
    End Sub
End Class
