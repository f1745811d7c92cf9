' Edits one entry of the per-step setting arrays, chosen by jouhou2_step(0) - 1. On load it fills
' the Jet OLE DB data sets, builds six combo boxes from recorded-message text files and from the
' メール and ポケベル tables, restores the controls from the comma-separated string in
' jouhou_2_settei_field, and lists the entry's groups. Button17 writes the controls back into that
' same string and the name into jouhou_2_name_field, shows Form116 modally, then rebuilds the
' group list and re-applies the stored string. The group list reads グループ設定 rows by 1-based group
' number, so the Fill calls in Form34_Load must run before jouhou_grouplist_ld.
' jouhou_group_teisi_ld is a separate public helper that returns a group list's 個人情報数 total minus
' its grp_teisi_suu total.
Partial Public Class Form34
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' message_folder, message_file and message_time are reused for both message folders read in
    ''' Form34_Load, so afterwards they hold the second folder's values.
    ''' </summary>
    Private message_folder As String
    Private message_time As String
    Private message_file As String

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents 情報別グループDataSet As DataSet18
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox

    Private Sub Form34_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim read_str As String
        Dim read_str2 As String
        Dim read_buffz() As String
        Dim read_timez() As String
        Dim Sr As System.IO.StreamReader

        ' Index jouhou2_step(0) - 1 turns the 1-based step into an array index, so a step of 3
        ' edits element 2 of each per-step array.
        Label2.Text = jouhou_step
        Label5.Text = jouhou_1_name_field
        Label6.Text = jouhou2_step(0)
        TextBox1.Text = jouhou_2_name_field(jouhou2_step(0) - 1)

        ' Each connection string points the Jet 4.0 provider at an .mdb file in the application
        ' folder, and each Fill loads a named table that later code reads by row index.
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")

        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

        f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
        f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")

        f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
        f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")

        ' Clearing first keeps a repeated load from appending a second copy of every entry.
        ComboBox18.Items.Clear()
        ComboBox17.Items.Clear()
        ComboBox16.Items.Clear()
        ComboBox15.Items.Clear()
        ComboBox28.Items.Clear()
        ComboBox27.Items.Clear()

        message_folder = _Application_StartupPath & "\Ars800V1\message\honnin"
        message_file = "hon_name.txt"
        message_time = "hon_time.txt"
        ' Only the first line of each file is read, in the system default ANSI encoding: a
        ' comma-separated list of names and a parallel list of numbers. Try/Finally closes the
        ' reader even when the file is empty, because ReadLine then returns Nothing and Split
        ' throws.
        Sr = New System.IO.StreamReader(message_folder & "\" & message_file, System.Text.Encoding.Default)
        Try
            read_buffz = Sr.ReadLine.Split(",")
        Finally
            Sr.Close()
        End Try
        Sr = New System.IO.StreamReader(message_folder & "\" & message_time, System.Text.Encoding.Default)
        Try
            read_timez = Sr.ReadLine.Split(",")
        Finally
            Sr.Close()
        End Try

        ' A slot counts as recorded when its entry in the time list is non-zero. The string is
        ' converted implicitly for the comparison, so a non-numeric entry throws, and both lists
        ' need at least five entries. Labels are 1-based, so index 0 with the name "A" shows "  1
        ' : A".
        For i = 0 To 5 - 1
            If read_timez(i) <> 0 Then
                ComboBox18.Items.Add("  " & (i + 1) & " : " & read_buffz(i))
            Else
                ComboBox18.Items.Add("  " & (i + 1) & " : -- 未録音 --")
            End If
        Next
        ComboBox18.Height = 70
        ComboBox18.Text = ComboBox18.Items.Item(0)

        ' These are the same five slots as ComboBox18.
        For i = 0 To 5 - 1
            If read_timez(i) <> 0 Then
                ComboBox28.Items.Add("  " & (i + 1) & " : " & read_buffz(i))
            Else
                ComboBox28.Items.Add("  " & (i + 1) & " : -- 未録音 --")
            End If
        Next
        ' The extra entry sits at index 5, after the five slots. Button17 saves index + 1, so a
        ' stored 6 in field 9 means this entry.
        ComboBox28.Items.Add(" 通知ＣＨ")
        ComboBox28.Text = ComboBox28.Items.Item(5)
        ComboBox28.Height = 70

        message_folder = _Application_StartupPath & "\Ars800V1\message\jouhou"
        message_file = "jou_name.txt"
        message_time = "jou_time.txt"
        Sr = New System.IO.StreamReader(message_folder & "\" & message_file, System.Text.Encoding.Default)
        Try
            read_buffz = Sr.ReadLine.Split(",")
        Finally
            Sr.Close()
        End Try
        Sr = New System.IO.StreamReader(message_folder & "\" & message_time, System.Text.Encoding.Default)
        Try
            read_timez = Sr.ReadLine.Split(",")
        Finally
            Sr.Close()
        End Try
        ' The loop runs to 69, but only indices 0 to 67 add items, giving 68 entries, so both
        ' text-file lists need at least 68 values. One-digit numbers get two leading spaces and
        ' two-digit numbers one, so "  9 : " and " 10 : " line up.
        For i = 0 To 70 - 1
            If i < 9 Then
                If read_timez(i) <> 0 Then
                    ComboBox17.Items.Add("  " & (i + 1) & " : " & read_buffz(i))
                Else
                    ComboBox17.Items.Add("  " & (i + 1) & " : -- 未録音 --")
                End If
            Else
                If i < 68 Then
                    If read_timez(i) <> 0 Then
                        ComboBox17.Items.Add(" " & (i + 1) & " : " & read_buffz(i))
                    Else
                        ComboBox17.Items.Add(" " & (i + 1) & " : -- 未録音 --")
                    End If
                End If
            End If
        Next
        ComboBox17.Height = 280
        ComboBox17.Text = ComboBox17.Items.Item(0)

        ' These are the same 68 slots as ComboBox17, followed by the extra entry.
        For i = 0 To 70 - 1
            If i < 9 Then
                If read_timez(i) <> 0 Then
                    ComboBox27.Items.Add("  " & (i + 1) & " : " & read_buffz(i))
                Else
                    ComboBox27.Items.Add("  " & (i + 1) & " : -- 未録音 --")
                End If
            Else
                If i < 68 Then
                    If read_timez(i) <> 0 Then
                        ComboBox27.Items.Add(" " & (i + 1) & " : " & read_buffz(i))
                    Else
                        ComboBox27.Items.Add(" " & (i + 1) & " : -- 未録音 --")
                    End If
                End If
            End If
        Next
        ' Appended after the 68 slots, this entry is at index 68. Button17 stores it as 71, and
        ' the restore code treats any stored value of 69 or more as this entry.
        ComboBox27.Items.Add(" 通知ＣＨ")
        ComboBox27.Height = 280
        ComboBox27.Text = " 通知ＣＨ"

        ' Reads rows 0 to 99, so the table must hold at least 100 rows. A row counts as registered
        ' if either its name or its content is non-empty. Padding covers three digits: "  1 : ", "
        ' 10 : ", "100 : ".
        For i = 0 To 100 - 1
            read_str = f17.メール内容_DataSet.Tables("メール").Rows(i)("メール名") '名称読み出し
            read_str2 = f17.メール内容_DataSet.Tables("メール").Rows(i)("メール内容")
            If i < 9 Then
                If (read_str <> "") Or (read_str2 <> "") Then
                    ComboBox16.Items.Add("  " & (i + 1) & " : " & read_str)
                Else
                    ComboBox16.Items.Add("  " & (i + 1) & " : -- 未登録 --")
                End If
            Else
                If i < 99 Then
                    If (read_str <> "") Or (read_str2 <> "") Then
                        ComboBox16.Items.Add(" " & (i + 1) & " : " & read_str)
                    Else
                        ComboBox16.Items.Add(" " & (i + 1) & " : -- 未登録 --")
                    End If
                Else
                    If (read_str <> "") Or (read_str2 <> "") Then
                        ComboBox16.Items.Add((i + 1) & " : " & read_str)
                    Else
                        ComboBox16.Items.Add((i + 1) & " : -- 未登録 --")
                    End If
                End If
            End If
        Next
        ComboBox16.Height = 280
        ComboBox16.Text = ComboBox16.Items.Item(0)

        ' Uses the same layout and registration rule as the list above, taken from the ポケベル
        ' table's name and content columns.
        For i = 0 To 100 - 1
            read_str = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(i)("ポケベル名") '名称読み出し
            read_str2 = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(i)("ポケベル内容")
            If i < 9 Then
                If (read_str <> "") Or (read_str2 <> "") Then
                    ComboBox15.Items.Add("  " & (i + 1) & " : " & read_str)
                Else
                    ComboBox15.Items.Add("  " & (i + 1) & " : -- 未登録 --")
                End If
            Else
                If i < 99 Then
                    If (read_str <> "") Or (read_str2 <> "") Then
                        ComboBox15.Items.Add(" " & (i + 1) & " : " & read_str)
                    Else
                        ComboBox15.Items.Add(" " & (i + 1) & " : -- 未登録 --")
                    End If
                Else
                    If (read_str <> "") Or (read_str2 <> "") Then
                        ComboBox15.Items.Add((i + 1) & " : " & read_str)
                    Else
                        ComboBox15.Items.Add((i + 1) & " : -- 未登録 --")
                    End If
                End If
            End If
        Next
        ComboBox15.Height = 280
        ComboBox15.Text = ComboBox15.Items.Item(0)


        ' The settings string has at least 11 fields. Fields 0 to 3 are 1-based choices for
        ' ComboBox18, 17, 16 and 15, with 0 meaning none. Fields 4 to 6 are 0/1 flags for
        ' CheckBox3, 1 and 2. Fields 7 and 8 are empty. Field 9 is the ComboBox28 choice and field
        ' 10 the ComboBox27 choice. For example, "2,0,5,1,1,0,0,,,6,71" selects index 1 in
        ' ComboBox18, index 4 in ComboBox16 and index 0 in ComboBox15, and puts 通知ＣＨ in both
        ' channel boxes.
        read_buffz = jouhou_2_settei_field(jouhou2_step(0) - 1).Split(",")

        ' A 0 field sets no selection and only shows the first item as text. This matches what
        ' Button17 writes when a combo has SelectedIndex -1.
        If read_buffz(0) <> 0 Then
            ComboBox18.SelectedIndex = read_buffz(0) - 1
        Else
            ComboBox18.Text = ComboBox18.Items.Item(0)
        End If

        If read_buffz(1) <> 0 Then
            ComboBox17.SelectedIndex = read_buffz(1) - 1
        Else
            ComboBox17.Text = ComboBox17.Items.Item(0)
        End If

        If read_buffz(2) <> 0 Then
            ComboBox16.SelectedIndex = read_buffz(2) - 1
        Else
            ComboBox16.Text = ComboBox16.Items.Item(0)
        End If

        If read_buffz(3) <> 0 Then
            ComboBox15.SelectedIndex = read_buffz(3) - 1
        Else
            ComboBox15.Text = ComboBox15.Items.Item(0)
        End If

        ' Any non-zero flag checks the box, matching the 1 that Button17 writes for a checked box.
        If read_buffz(4) <> 0 Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If

        If read_buffz(5) <> 0 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        If read_buffz(6) <> 0 Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If

        ' The channel choices are taken from the string only when field 3 is non-zero. Otherwise
        ' ComboBox28 goes to index 5, its 通知ＣＨ entry, and ComboBox27 shows that entry's text.
        If read_buffz(3) <> 0 Then
            If t_primsg_set_menu <> 0 Then
                ComboBox28.SelectedIndex = read_buffz(9) - 1
            Else
                ComboBox28.SelectedIndex = read_buffz(9) - 1
            End If
        Else
            ComboBox28.SelectedIndex = 5
        End If

        If (read_buffz(3) <> 0) And (read_buffz(10) < 69) Then
            ComboBox27.SelectedIndex = read_buffz(10) - 1
        Else
            ComboBox27.Text = " 通知ＣＨ"
        End If
        ' Runs only after the data sets are filled, because it indexes グループ設定 rows by group
        ' number.
        jouhou_grouplist_ld() 'リストを作成

        TextBox13.Text = jouhou_set_group_suu
        TextBox1.Focus()

        ' ComboBox28 and its label are shown only when GroupBox13 is visible and c_primsg_set_menu
        ' is non-zero.
        If chakusin_set_menu = 0 Then
            GroupBox13.Visible = False
        Else
            If c_primsg_set_menu = 0 Then
                Label61.Visible = False
                ComboBox28.Visible = False
            Else
                Label61.Visible = True
                ComboBox28.Visible = True
            End If
        End If

        If t_primsg_set_menu = 0 Then
            Label112.Visible = False
            ComboBox18.Visible = False
        Else
            Label112.Visible = True
            ComboBox18.Visible = True
        End If

        ' Column 4's header becomes 設定人数 when ninzuu_set_menu is 0, or when it is on but
        ' ninzuu_naiyou_menu is 0. In both cases the list shows a single count per row.
        If ninzuu_set_menu = 0 Then
            ListView2.Columns(4).Text = "設定人数"
        Else
            If ninzuu_naiyou_menu = 0 Then
                ListView2.Columns(4).Text = "設定人数"
            End If
        End If
        ' A width of 0 hides the column that the list fills with empty text when teisi_set_menu is
        ' 0.
        If teisi_set_menu = 0 Then
            ListView2.Columns(3).Width = 0
        End If


        onoff_poke = 0
        onoff_mail = 0
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds ListView2 from up to two comma-separated lists of 1-based group numbers in
    ''' jouhou_2_group_field for the current step. An empty first list ends the scan, so the second
    ''' list is read only when the first is non-empty. It recounts jouhou_set_group_suu as the
    ''' number of rows and jouhou_ninzuu_suu as the sum of 個人情報数 over the listed groups.
    ''' </summary>
    Private Sub jouhou_grouplist_ld() 'グループリストを作成
        Dim i As Integer
        Dim i1 As Integer
        Dim it As System.Windows.Forms.ListViewItem
        Dim read_flld_buf As String
        Dim read_Str() As String
        Dim upper As Integer
        Dim group_no As Integer
        Dim ninzuu As Integer
        Dim koji As Integer

        ListView2.Items.Clear()

        i = 0
        i1 = 0
        jouhou_ninzuu_suu = 0
        jouhou_set_group_suu = 0
        Do While i < 2 'グループ2件まで
            read_flld_buf = jouhou_2_group_field(jouhou2_step(0) - 1, i)
            If read_flld_buf = "" Then
                Exit Do
            End If
            read_Str = read_flld_buf.Split(",")
            upper = UBound(read_Str)
            i1 = 0
            Do While i1 <= upper '上限以下
                ' Row numbers continue across both lists, so lists of 3 and 2 groups give rows 1
                ' to 5.
                it = New System.Windows.Forms.ListViewItem(jouhou_set_group_suu + 1) ' Itemsの作成
                ' Val of a list entry minus 1 is the row index, so the entry "4" reads the fourth
                ' row. Every entry must be a number from 1 to the table's row count.
                group_no = f27.グループ内容DataSet.Tables("グループ設定").Rows(Val(read_Str(i1)) - 1)("グループ番号")
                it.SubItems.Add(group_no)
                it.SubItems.Add(f27.グループ内容DataSet.Tables("グループ設定").Rows(Val(read_Str(i1)) - 1)("グループ名"))
                ninzuu = f27.グループ内容DataSet.Tables("グループ設定").Rows(Val(read_Str(i1)) - 1)("人数制限　RQ")
                koji = f27.グループ内容DataSet.Tables("グループ設定").Rows(Val(read_Str(i1)) - 1)("個人情報数")
                jouhou_ninzuu_suu += koji
                ' teisi_suu is assigned here. It fills the teisi column and is subtracted from the
                ' count in the last column.
                teisi_suu = f27.grp_teisi_suu(Val(read_Str(i1)) - 1)
                If teisi_set_menu <> 0 Then
                    it.SubItems.Add(teisi_suu & "人")
                Else
                    it.SubItems.Add("")
                End If
                ' With both menus on, the cell shows usable over available. Available is 個人情報数
                ' minus teisi_suu; usable is the 人数制限 limit capped at available, or available
                ' itself when the limit is 0. For 10 and 2 with limit 5 this gives "5 ／ 8"; with
                ' limit 9 or 0 it gives "8 ／ 8". The cell is empty when 個人情報数 is 0. With either
                ' menu off, the cell is just "8人".
                If (ninzuu_set_menu <> 0) And (ninzuu_naiyou_menu <> 0) Then
                    read_flld_buf = ""
                    If koji <> 0 Then
                        If ninzuu <> 0 Then
                            If ninzuu <= koji - teisi_suu Then
                                read_flld_buf = ninzuu
                            Else
                                read_flld_buf = koji - teisi_suu
                            End If
                        Else
                            read_flld_buf = koji - teisi_suu
                        End If
                        read_flld_buf = read_flld_buf & " ／ " & (koji - teisi_suu)
                    End If
                    it.SubItems.Add(read_flld_buf)
                Else
                    read_flld_buf = (koji - teisi_suu) & "人"
                    it.SubItems.Add(read_flld_buf)
                End If
                ListView2.Items.AddRange(New System.Windows.Forms.ListViewItem() {it})
                jouhou_set_group_suu += 1
                i1 = i1 + 1
            Loop
            i = i + 1
        Loop
        TextBox13.Text = jouhou_set_group_suu
        ' jouhou_ninzuu_rq receives the plain sum of 個人情報数, with nothing subtracted for teisi_suu.
        jouhou_ninzuu_rq = jouhou_ninzuu_suu
        jouhou_ninzuu_suu = jouhou_ninzuu_suu
    End Sub

    ''' <summary>
    ''' Returns the 個人情報数 total minus the grp_teisi_suu total over the groups listed in row jou - 1
    ''' of the 情報別グループ table. Each tsuu step moves three columns: tsuu 1 reads columns 2 and 3, and
    ''' tsuu 2 reads columns 5 and 6. The second column is appended only when non-empty, and every
    ''' entry must be a 1-based group number.
    ''' </summary>
    Public Function jouhou_group_teisi_ld(jou As Integer, tsuu As Integer) As Integer
        Dim read_str2 As String
        Dim teisi_str As String
        Dim read_strz() As String
        Dim koji As Integer
        Dim i1 As Integer
        Dim teisizz As Integer

        teisi_str = f9.情報別グループDataSet.Tables("情報別グループ").Rows(jou - 1).Item((tsuu - 1) * 3 + 2)
        read_str2 = f9.情報別グループDataSet.Tables("情報別グループ").Rows(jou - 1).Item((tsuu - 1) * 3 + 3)
        If read_str2 <> "" Then
            teisi_str = teisi_str & "," & read_str2
        End If
        read_strz = teisi_str.Split(",")

        i1 = 0
        koji = 0
        teisizz = 0
        ' For example, groups "1,3" with 個人情報数 of 12 and 5 and grp_teisi_suu values of 2 and 0
        ' give 17 - 2 = 15.
        For i1 = 0 To read_strz.Length - 1
            koji += f27.グループ内容DataSet.Tables("グループ設定").Rows(Val(read_strz(i1)) - 1).Item("個人情報数")
            teisizz += f27.grp_teisi_suu(Val(read_strz(i1)) - 1)
        Next
        jouhou_group_teisi_ld = koji - teisizz
    End Function

    ''' <summary>
    ''' Saves the controls into the current step's settings string in the field layout Form34_Load
    ''' reads, and shows Form116 modally. It then rebuilds the list and reloads the controls from
    ''' the stored string.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim i As Integer
        Dim i1 As Integer
        Dim read_str As String
        Dim read_strz() As String
        Dim ninzuu As Integer
        Dim koji As Integer
        Dim it As ListViewItem
        Dim objArrays() As Object

        ' SelectedIndex + 1 stores a 1-based choice, so no selection (-1) is stored as 0.
        read_str = ComboBox18.SelectedIndex + 1 & "," & _
                   ComboBox17.SelectedIndex + 1 & "," & _
                   ComboBox16.SelectedIndex + 1 & "," & _
                   ComboBox15.SelectedIndex + 1
        If CheckBox3.Checked = True Then
            read_str = read_str & ",1"
        Else
            read_str = read_str & ",0"
        End If

        If CheckBox1.Checked = True Then
            read_str = read_str & ",1"
        Else
            read_str = read_str & ",0"
        End If

        If CheckBox2.Checked = True Then
            read_str = read_str & ",1"
        Else
            read_str = read_str & ",0"
        End If
        ' Index 68 is the appended 通知ＣＨ entry and is saved as 71. The two empty fields fill
        ' positions 7 and 8, so the channel values land in fields 9 and 10. With ComboBox28 on its
        ' third entry and ComboBox27 on 通知ＣＨ, this appends ",,,3,71".
        If ComboBox27.SelectedIndex = 68 Then
            read_str = read_str & ",,," & ComboBox28.SelectedIndex + 1 & ",71"
        Else
            read_str = read_str & ",,," & ComboBox28.SelectedIndex + 1 & "," & ComboBox27.SelectedIndex + 1
        End If
        ' The settings string and the name are both written before Form116 is shown, so the arrays
        ' hold the current edits while the dialog is open.
        jouhou_2_settei_field(jouhou2_step(0) - 1) = read_str

        jouhou_2_name_field(jouhou2_step(0) - 1) = TextBox1.Text
        Dim frm116 As New Form116
        frm116.ShowDialog()
        frm116.Dispose()

        ' Repeats the list build of jouhou_grouplist_ld after the dialog closes.
        ListView2.Items.Clear() 'リストを作成
        i = 0
        i1 = 0
        jouhou_ninzuu_suu = 0
        jouhou_set_group_suu = 0
        Do While i < 2 'グループ2件まで
            read_str = jouhou_2_group_field(jouhou2_step(0) - 1, i)
            If read_str = "" Then
                Exit Do
            End If
            read_strz = read_str.Split(",")
            Dim upper As Integer
            upper = UBound(read_strz)
            i1 = 0
            Do While i1 <= upper '上限以下
                ' The first column numbers the rows continuously, as the load list does.
                it = New System.Windows.Forms.ListViewItem(jouhou_set_group_suu + 1)
                ' Row fields are taken by position from ItemArray: 0 and 1 fill the number and
                ' name columns, 2 is the count added to jouhou_ninzuu_suu, and 4 is the limit. The
                ' table's column order must keep these positions.
                objArrays = f27.グループ内容DataSet.Tables("グループ設定").Rows(Val(read_strz(i1)) - 1).ItemArray
                it.SubItems.Add(objArrays(0))
                it.SubItems.Add(objArrays(1))
                ninzuu = objArrays(4)
                koji = objArrays(2)
                jouhou_ninzuu_suu = jouhou_ninzuu_suu + koji
                ' The teisi column and the counts use whatever teisi_suu holds after this call;
                ' this method does not assign it.
                f27.grp_teisi_keisan(CInt(Val(read_strz(i1)) - 1))
                If teisi_set_menu <> 0 Then
                    it.SubItems.Add(teisi_suu & "人")
                Else
                    it.SubItems.Add("")
                End If
                ninzuu = objArrays(4)
                koji = objArrays(2)
                ' Applies the same usable-over-available rule as jouhou_grouplist_ld.
                If (ninzuu_set_menu <> 0) And (ninzuu_naiyou_menu <> 0) Then
                    read_str = ""
                    If koji <> 0 Then
                        If ninzuu <> 0 Then
                            If ninzuu <= koji - teisi_suu Then
                                read_str = ninzuu
                            Else
                                read_str = koji - teisi_suu
                            End If
                        Else
                            read_str = koji - teisi_suu
                        End If
                        read_str = read_str & " ／ " & (koji - teisi_suu)
                    End If
                    it.SubItems.Add(read_str)
                Else
                    read_str = (koji - teisi_suu) & "人"
                    it.SubItems.Add(read_str)
                End If
                ListView2.Items.AddRange(New System.Windows.Forms.ListViewItem() {it})
                jouhou_set_group_suu = jouhou_set_group_suu + 1
                i1 = i1 + 1
            Loop
            i = i + 1
        Loop
        TextBox13.Text = jouhou_set_group_suu
        ' Re-reading the stored string makes the controls show exactly what was saved. A 0 field
        ' gives SelectedIndex -1, which clears that combo.
        read_str = jouhou_2_settei_field(jouhou2_step(0) - 1) '表示
        read_strz = read_str.Split(",")

        ComboBox18.SelectedIndex = read_strz(0) - 1
        ComboBox17.SelectedIndex = read_strz(1) - 1
        ComboBox16.SelectedIndex = read_strz(2) - 1
        ComboBox15.SelectedIndex = read_strz(3) - 1

        If read_strz(4) <> 0 Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If

        If read_strz(5) <> 0 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        If read_strz(6) <> 0 Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If

        ' Here the channel boxes are restored without checking field 3. A stored 71 for ComboBox27
        ' shows the 通知ＣＨ text instead of setting an index.
        ComboBox28.SelectedIndex = read_strz(9) - 1
        If read_strz(10) < 69 Then
            ComboBox27.SelectedIndex = read_strz(10) - 1
        Else
            ComboBox27.Text = " 通知ＣＨ"
        End If
        Button34.Focus()
    End Sub

End Class
