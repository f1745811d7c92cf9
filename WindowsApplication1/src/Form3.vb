' Loads three Jet databases (group settings, person-group links and personal information) into
' datasets held by f27, f45 and f2, fills a combo box from a text file of affiliations, and lists
' every personal record in ListView3. Form3_Load sets the connection strings and fills the
' datasets, then reads or creates shozoku_.txt. It uses teisi_set_menu and teisi_naiyou_menu to
' decide whether the stop column and CheckBox1 are shown, then calls 個人_menu_load and attaches a
' ListViewItemComparer. 個人_menu_load refills f2's dataset from scratch, updates the shared count
' kojin_suu, and rebuilds the list rows with formatted phone, mail and flag columns. The
' visibility rule in Form3_Load must match the rule 個人_menu_load uses to fill the stop column.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Text

Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    Dim kojin_ofset As Integer '個人情報の構造体の長さを設定
    Dim kojin_tel_suu As Integer
    Dim folder_name As String '所属subフォルダファイル
    Dim _flag As Integer '所属追加中に立てるフラグ
    Dim err_flag As Integer '個人登録数0時1にするフラグ
    Dim kojn_kensaku_md As Integer '個人検索メニュー遷移時に立てるフラグ
    Dim col_select_md As Integer '何列目でソートしているのかカウント
    ''' <summary>
    ''' Comparer attached to ListView3 at the end of Form3_Load; its ColumnModes array has two
    ''' Integer entries.
    ''' </summary>
    Private listViewItemSorter As ListViewItemComparer
    Dim kojin_a As Integer '登録・上書きする個人情報のオフセット値（１から）
    Dim kojin_settei_jouhou(5) As Integer '電話１～３、メール１・２、ポケベルの使用（保存後）
    Dim kojin_settei_jouhou_before(5) As Integer '同上（保存前）

    ''' <summary>
    ''' The datasets must be filled before kojin_suu is read, because the count comes from the
    ''' filled 個人情報 table.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        kojin_ofset = 0
        kojin = 0 '起動時に初期表示個人ウインドウへの対応
        kojin_tel_suu = 0
        _flag = 0

        ' Each connection string is built from _Application_StartupPath on every load, so the .mdb
        ' files are looked for beside the executable; the fills go into datasets owned by the
        ' other forms, not by Form3.
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"  'グループ設定
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")

        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"  '  個人情報
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

        ' Row count of the 個人情報 table as seen through this form's binding context; zero sets
        ' err_flag and disables Button4.
        kojin_suu = Me.BindingContext.Item(f2.個人情報DataSet, "個人情報").Count

        err_flag = 0
        If kojin_suu = 0 Then
            err_flag = 1
            Button4.Enabled = False
        End If

        ' The combo is cleared first so that loading the form again does not duplicate the
        ' entries.
        ComboBox6.Items.Clear() '個人・所属

        folder_name = _Application_StartupPath & "\Ars800V1\shozoku_.txt"
        If System.IO.File.Exists(folder_name) = True Then

            Dim objReader As New System.IO.StreamReader(folder_name, System.Text.Encoding.Default)
            Dim sLine As String = ""
            Dim kaisuu As Integer = 0
            ' One combo entry per line; kaisuu is checked after the Add, so at most 2001 lines are
            ' read, e.g. the 2001st line is added, kaisuu becomes 2001 and the loop exits.
            Do
                sLine = objReader.ReadLine()
                If sLine Is Nothing Then
                    Exit Do
                Else
                    ComboBox6.Items.Add(sLine)
                End If
                kaisuu = kaisuu + 1
                If kaisuu > 2000 Then
                    Exit Do
                End If
            Loop
            objReader.Close()

        Else

            ' A missing file is created empty (overwrite mode, default encoding) so that later
            ' reads find it; the combo then stays empty.
            Dim objWriter As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\shozoku_.txt", False, System.Text.Encoding.Default)

            objWriter.Close()

        End If

        個人_1list_clr()
        ' Subitem 23 receives the record(22) ○ marker in 個人_menu_load; a width of 0 keeps that
        ' column hidden.
        ListView3.Columns(23).Width = 0

        ' CheckBox1 is shown only when teisi_set_menu is nonzero and teisi_naiyou_menu is zero,
        ' e.g. set=1 and naiyou=0 shows it, while set=1 and naiyou=2 hides it.
        If teisi_set_menu = 0 Or (teisi_set_menu <> 0 And teisi_naiyou_menu <> 0) Then
            CheckBox1.Visible = False
        Else
            CheckBox1.Visible = True
        End If

        ' Column 1 follows the same rule: it keeps its width only in the mode where 個人_menu_load
        ' writes 停止 markers into it.
        If teisi_set_menu = 0 Then
            ListView3.Columns(1).Width = 0
        ElseIf Not (teisi_set_menu <> 0 And teisi_naiyou_menu = 0) Then
            ListView3.Columns(1).Width = 0
        End If

        kojin_list_henkou()

        個人_menu_load()

        TextBox2.Focus()
        Button3.Enabled = False
        onoff = 0

        ' Built-in sorting is turned off, so order comes only from the comparer, and col_select_md
        ' starts at column 1.
        ListView3.Sorting = SortOrder.None
        ' ListViewItemComparerを作成する
        listViewItemSorter = New ListViewItemComparer()
        ' ソートの型を選択可能にする
        listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.Integer, ListViewItemComparer.ComparerMode.Integer}
        col_select_md = 1
        ' ListViewItemSorterにセットする
        ListView3.ListViewItemSorter = listViewItemSorter
        kojn_kensaku_md = 0
    End Sub

    ''' <summary>
    ''' Clearing the dataset before Fill means rows removed from the file disappear from the list;
    ''' kojin_suu, which is shared outside this form, is reset to the new row count and shown in
    ''' TextBox1.
    ''' </summary>
    Public Sub 個人_menu_load()
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"  '  個人情報
        f2.個人情報DataSet.Clear()
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
        kojin_suu = f2.個人情報DataSet.個人情報.Count
        TextBox1.Text = CStr(kojin_suu)

        ListView3.Items.Clear()
        If kojin_suu <> 0 Then
            Dim i As Integer
            Dim record As Object()
            ' Items are built into an array sized to exactly kojin_suu and added in one AddRange
            ' between BeginUpdate and EndUpdate; the zero-row case is skipped because the array
            ' would have no valid size.
            Dim listViewItem(kojin_suu - 1) As ListViewItem
            ListView3.BeginUpdate() '自動描画を停止する

            For i = 0 To kojin_suu - 1
                record = f2.個人情報DataSet.個人情報.Rows(i).ItemArray

                ' The first column is the 1-based position in the dataset, not a database key, so
                ' row 0 shows 1.
                listViewItem(i) = New ListViewItem(CStr(i + 1))

                With listViewItem(i).SubItems

                    ' Subitem 1 shows 停止 only when record(22) is nonzero in the mode where
                    ' teisi_set_menu is set and teisi_naiyou_menu is zero; in every other case it
                    ' is blank.
                    If teisi_set_menu = 0 Then
                        .Add("")
                    ElseIf teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then
                        If Val(record(22)) = 0 Then
                            .Add("")
                        Else
                            .Add("停止")
                        End If
                    Else
                        .Add("")
                    End If

                    .Add(record(1))
                    .Add(record(2))

                    .Add(record(3))

                    ' record(4) is shown only for values 1 to 5; 0, 6 or non-numeric text give a
                    ' blank, because Val returns 0 for text.
                    If Val(record(4)) > 0 And Val(record(4)) < 6 Then
                        .Add(record(4))
                    Else
                        .Add("")
                    End If

                    .Add(record(5))

                    ' Each phone pair (6/7, 8/9, 10/11 and 18/19) adds two subitems. When the flag
                    ' is 1, the number goes through bar_set and is labelled 外線; otherwise it is
                    ' shown as stored and labelled 内線. An empty number adds two blanks so that
                    ' later columns stay aligned.
                    If record(6) <> "" Then
                        If Val(record(7)) = 1 Then
                            .Add(bar_set(record(6)))
                            .Add("外線")
                        Else
                            .Add(record(6))
                            .Add("内線")
                        End If
                    Else
                        .Add("")
                        .Add("")
                    End If

                    If record(8) <> "" Then
                        If Val(record(9)) = 1 Then
                            .Add(bar_set(record(8)))
                            .Add("外線")
                        Else
                            .Add(record(8))
                            .Add("内線")
                        End If
                    Else
                        .Add("")
                        .Add("")
                    End If

                    If record(10) <> "" Then
                        If Val(record(11)) = 1 Then
                            .Add(bar_set(record(10)))
                            .Add("外線")
                        Else
                            .Add(record(10))
                            .Add("内線")
                        End If
                    Else
                        .Add("")
                        .Add("")
                    End If

                    ' Fields 12 to 14 are shown blank when Val gives 0, instead of showing 0.
                    If Val(record(12)) <> 0 Then
                        .Add(record(12))
                    Else
                        .Add("")
                    End If

                    If Val(record(13)) <> 0 Then
                        .Add(record(13))
                    Else
                        .Add("")
                    End If

                    If Val(record(14)) <> 0 Then
                        .Add(record(14))
                    Else
                        .Add("")
                    End If

                    .Add(record(15))

                    .Add(record(16))

                    ' record(17) is a mail selection code: 1, 2, or 3 for both; any other value is
                    ' blank.
                    If Val(record(17)) = 1 Then
                        .Add("メール１")
                    ElseIf Val(record(17)) = 2 Then
                        .Add("メール２")
                    ElseIf Val(record(17)) = 3 Then
                        .Add("メール１、２")
                    Else
                        .Add("")
                    End If

                    If record(18) <> "" Then
                        If Val(record(19)) = 1 Then
                            .Add(bar_set(record(18)))
                            .Add("外線")
                        Else
                            .Add(record(18))
                            .Add("内線")
                        End If
                    Else
                        .Add("")
                        .Add("")
                    End If

                    ' Flags 20 and 22 display as ○ when nonzero; the record(22) column is the one
                    ' hidden in Form3_Load.
                    If Val(record(20)) <> 0 Then
                        .Add("○")
                    Else
                        .Add("")
                    End If

                    If Val(record(21)) <> 0 Then
                        .Add(record(21))
                    Else
                        .Add("")
                    End If

                    If Val(record(22)) <> 0 Then
                        .Add("○")
                    Else
                        .Add("")
                    End If

                    .Add(record(23))

                    .Add(record(24))

                End With
            Next
            Me.ListView3.Items.AddRange(listViewItem)
            For i = 0 To kojin_suu - 1 Step 1
                ' With Option Strict Off, i + 1 And 1 is a bitwise test of the 1-based row number,
                ' so odd rows (i = 0, 2, …) get LightCyan and even rows get AliceBlue.
                If i + 1 And 1 Then
                    ListView3.Items(i).BackColor = Color.LightCyan
                Else
                    ListView3.Items(i).BackColor = Color.AliceBlue
                End If
            Next
            ListView3.EndUpdate() '自動描画を再開する
            ' When the list is narrower than 928 and holds more than 13 rows, it is widened by 18;
            ' the check runs on every call, so repeated calls on a narrow list widen it again each
            ' time.
            If ListView3.Width < 928 Then
                If kojin_suu > 13 Then
                    ListView3.Width = ListView3.Width + 18
                End If
            End If
        End If

    End Sub

End Class
