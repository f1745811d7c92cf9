' Searches the 個人情報 table in f2.個人情報DataSet on the field chosen by kensaku_rq and fills ListView3
' with one row per match. The search text comes from kensaku_koumoku, and kojin_kensaku_sel picks
' partial (LIKE) or exact matching. The filter runs through DataTable.Select, so only rows already
' loaded in the dataset are searched. Matching rows become ListViewItems keyed by オフセット値, which
' are added in one batch and then given alternating colours. When nothing matches or the filter
' throws, a message is shown and 個人_menu_load is called.
Imports System.Data.OleDb
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the shared fields kensaku_rq, kensaku_koumoku, kojin_kensaku_sel, teisi_set_menu and
    ''' teisi_naiyou_menu, and writes TextBox1, kojin_ofset, col_select_md and listViewItemSorter.
    ''' </summary>
    Sub kojin_row_set()

        Dim r() As DataRow

        Dim i As Integer, key As Integer
        ListView3.Items.Clear()
        ' Doubling single quotes keeps the text inside the quoted filter literal, e.g. O'Hara
        ' becomes O''Hara and the partial filter reads 名前 LIKE '%O''Hara%'.
        Dim kensaku_str As String = Replace(kensaku_koumoku, "'", "''")
        ' Cases 1 to 9 each pick the column or columns to search; any exception from Select, such
        ' as a filter the expression parser rejects, jumps to the no-match message.
        Select Case kensaku_rq
            Case 1
                Try
                    ' A kojin_kensaku_sel of 0 means substring match via LIKE '%text%', and any
                    ' other value means whole-value equality; the same rule holds for every text
                    ' case below.
                    If kojin_kensaku_sel = 0 Then
                        r = f2.個人情報DataSet.個人情報.Select("管理番号 LIKE '%" + kensaku_str + "%'") 'データテーブルー検索
                    Else
                        r = f2.個人情報DataSet.個人情報.Select("管理番号 = '" + kensaku_str + "'") 'データテーブルー検索
                    End If


                Catch ex As Exception
                    GoTo djfh
                End Try

            Case 2
                Try
                    If kojin_kensaku_sel = 0 Then
                        r = f2.個人情報DataSet.個人情報.Select("名前 LIKE '%" + kensaku_str + "%'") 'データテーブルー検索

                    Else
                        r = f2.個人情報DataSet.個人情報.Select("名前 = '" + kensaku_str + "'") 'データテーブルー検索
                    End If
                Catch ex As Exception
                    GoTo djfh
                End Try
            Case 3
                Try
                    If kojin_kensaku_sel = 0 Then
                        r = f2.個人情報DataSet.個人情報.Select("所属名 LIKE '%" + kensaku_str + "%'") 'データテーブルー検索
                    Else
                        r = f2.個人情報DataSet.個人情報.Select("所属名 = '" + kensaku_str + "'") 'データテーブルー検索
                    End If
                Catch ex As Exception
                    GoTo djfh
                End Try
            Case 4
                Try
                    ' 呼出ランク is compared as a number, so the raw kensaku_koumoku goes in without
                    ' quotes or the escaped copy, and kojin_kensaku_sel has no effect here.
                    r = f2.個人情報DataSet.個人情報.Select("呼出ランク = " + kensaku_koumoku) 'データテーブルー検索
                Catch ex As Exception
                    GoTo djfh
                End Try
            Case 5
                Try
                    If kojin_kensaku_sel = 0 Then
                        r = f2.個人情報DataSet.個人情報.Select("ＩＤ（認証番号） LIKE '%" + kensaku_str + "%'") 'データテーブルー検索
                    Else
                        r = f2.個人情報DataSet.個人情報.Select("ＩＤ（認証番号） = '" + kensaku_str + "'") 'データテーブルー検索
                    End If

                Catch ex As Exception
                    GoTo djfh
                End Try
            Case 6
                Try
                    If kojin_kensaku_sel = 0 Then
                        ' A row matches if any one of the three phone columns matches.
                        r = f2.個人情報DataSet.個人情報.Select("電話番号１ LIKE '%" + kensaku_str + "%' Or 電話番号２ LIKE '%" + kensaku_str + "%' Or 電話番号３ LIKE '%" + kensaku_str + "%'")
                    Else
                        r = f2.個人情報DataSet.個人情報.Select("電話番号１ = '" + kensaku_str + "' Or 電話番号２ = '" + kensaku_str + "' Or 電話番号３ = '" + kensaku_str + "'")
                    End If
                Catch ex As Exception
                    GoTo djfh
                End Try
            Case 7
                Try
                    If kojin_kensaku_sel = 0 Then
                        ' A row matches if either mail column matches.
                        r = f2.個人情報DataSet.個人情報.Select("メールアドレス１ LIKE '%" + kensaku_str + "%' Or メールアドレス２ LIKE '%" + kensaku_str + "%'")
                    Else
                        r = f2.個人情報DataSet.個人情報.Select("メールアドレス１ = '" + kensaku_str + "' Or メールアドレス２ = '" + kensaku_str + "'")
                    End If

                Catch ex As Exception
                    GoTo djfh
                End Try
            Case 8
                Try
                    If kojin_kensaku_sel = 0 Then
                        r = f2.個人情報DataSet.個人情報.Select("ポケベル番号１ LIKE '%" + kensaku_str + "%'") 'データテーブルー検索
                    Else
                        r = f2.個人情報DataSet.個人情報.Select("ポケベル番号１ = '" + kensaku_str + "'") 'データテーブルー検索
                    End If
                Catch ex As Exception
                    GoTo djfh
                End Try
            Case 9
                Try
                    If kojin_kensaku_sel = 0 Then
                        r = f2.個人情報DataSet.個人情報.Select("住所 LIKE '%" + kensaku_str + "%'") 'データテーブルー検索
                    Else
                        r = f2.個人情報DataSet.個人情報.Select("住所 = '" + kensaku_str + "'") 'データテーブルー検索
                    End If

                Catch ex As Exception
                    GoTo djfh
                End Try
        End Select
        ' An empty result leads to the same message as a failed filter.
        If r.Length = 0 Then GoTo djfh
        ' Shows the number of matching rows.
        TextBox1.Text = r.Length
        If r.Length = 0 Then GoTo df
        kojin_ofset = 0

        ' The comparer uses Integer mode for the first two columns and descending order on column
        ' 0, which holds the オフセット値 keys.
        listViewItemSorter = New ListViewItemComparer()
        listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.Integer, ListViewItemComparer.ComparerMode.Integer}
        listViewItemSorter.Order = SortOrder.Descending
        ListView3.ListViewItemSorter = listViewItemSorter
        col_select_md = 1
        listViewItemSorter.Column = 0
        ListView3.Sort()
        Dim n As Integer
        ListView3.BeginUpdate()
        ' One array sized to the match count lets AddRange insert every row in a single call
        ' inside BeginUpdate and EndUpdate.
        Dim lvis(r.Length - 1) As ListViewItem 'ListViewItemクラスの配列

        For i = 0 To r.Length - 1
            key = r(i).Item("オフセット値")
            lvis(i) = New ListViewItem(key)
            ' Every branch below adds a fixed count of one or two sub-items, so each row always
            ' gets 25 sub-items and the columns stay aligned whatever the data.
            With lvis(i).SubItems
                Dim nn() As Object = r(i).ItemArray
                ' The first sub-item is a status column: 停止 appears only when teisi_set_menu is
                ' nonzero, teisi_naiyou_menu is 0 and nn(22) is nonzero, and it is blank
                ' otherwise.
                If teisi_set_menu = 0 Then
                    .Add("")
                ElseIf teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then
                    If Val(nn(22)) <> 0 Then
                        .Add("停止")
                    Else
                        .Add("")
                    End If
                Else
                    .Add("")
                End If
                .Add(nn(1))
                .Add(nn(2))
                .Add(nn(3))
                ' Only values 1 to 5 are shown; 0, 6 or non-numeric text (which Val turns into 0)
                ' leave the cell blank.
                If Val(nn(4)) > 0 And Val(nn(4)) < 6 Then
                    .Add(nn(4))
                Else
                    .Add("")
                End If
                .Add(nn(5))
                ' Each phone number is paired with a flag in the next field. Flag 1 shows the
                ' number through bar_set with 外線, any other flag shows it unchanged with 内線, and
                ' an empty number leaves both cells blank. The same pattern applies to
                ' nn(8)/nn(9), nn(10)/nn(11) and nn(18)/nn(19).
                If nn(6) <> "" Then
                    If Val(nn(7)) = 1 Then
                        .Add(bar_set(nn(6)))
                        .Add("外線")
                    Else
                        .Add(nn(6))
                        .Add("内線")
                    End If
                Else
                    .Add("")
                    .Add("")
                End If
                If nn(8) <> "" Then
                    If Val(nn(9)) = 1 Then
                        .Add(bar_set(nn(8)))
                        .Add("外線")
                    Else
                        .Add(nn(8))
                        .Add("内線")
                    End If
                Else
                    .Add("")
                    .Add("")
                End If
                If nn(10) <> "" Then
                    If Val(nn(11)) = 1 Then
                        .Add(bar_set(nn(10)))
                        .Add("外線")
                    Else
                        .Add(nn(10))
                        .Add("内線")
                    End If
                Else
                    .Add("")
                    .Add("")
                End If
                ' Zero or non-numeric values in nn(12) to nn(14) show as blank cells rather than
                ' 0.
                If Val(nn(12)) <> 0 Then
                    .Add(nn(12))
                Else
                    .Add("")
                End If
                If Val(nn(13)) <> 0 Then
                    .Add(nn(13))
                Else
                    .Add("")
                End If
                If Val(nn(14)) <> 0 Then
                    .Add(nn(14))
                Else
                    .Add("")
                End If
                .Add(nn(15))
                .Add(nn(16))
                ' nn(17) selects the mail label: 1 and 2 name a single field, 3 names both, and
                ' anything else is blank.
                If Val(nn(17)) = 1 Then
                    .Add("メール１")
                ElseIf Val(nn(17)) = 2 Then
                    .Add("メール２")
                ElseIf Val(nn(17)) = 3 Then
                    .Add("メール１、２")
                Else
                    .Add("")
                End If
                If nn(18) <> "" Then
                    If Val(nn(19)) = 1 Then
                        .Add(bar_set(nn(18)))
                        .Add("外線")
                    Else
                        .Add(nn(18))
                        .Add("内線")
                    End If
                Else
                    .Add("")
                    .Add("")
                End If
                ' nn(20) and nn(22) are shown as a ○ mark when nonzero.
                If Val(nn(20)) <> 0 Then
                    .Add("○")
                Else
                    .Add("")
                End If
                If Val(nn(21)) <> 0 Then
                    .Add(nn(21))
                Else
                    .Add("")
                End If
                If Val(nn(22)) <> 0 Then
                    .Add("○")
                Else
                    .Add("")
                End If
                .Add(nn(23))
                .Add(nn(24))
            End With
        Next

        ListView3.Items.AddRange(lvis)
        ListView3.EndUpdate()
        ' Colours are set by index in ListView3.Items after AddRange. For n=0, (1 And 1)=1 gives
        ' LightCyan, and for n=1, (2 And 1)=0 gives AliceBlue, so rows alternate starting with
        ' LightCyan.
        For n = 0 To r.Length - 1
            If (((n + 1) And 1) <> 0) Then
                ListView3.Items(n).BackColor = Color.LightCyan
            Else
                ListView3.Items(n).BackColor = Color.AliceBlue
            End If
        Next

        ' Exit Sub keeps the success path from falling into the message below.
        Exit Sub

' Reached on no matches or on a Select exception; ListView3 was already cleared, so the list stays
' empty.
djfh:
        Dim dd As DialogResult = MessageBox.Show("該当する個人情報はありません。", "確認", MessageBoxButtons.OK, _
        MessageBoxIcon.Information)

        ' 個人_menu_load runs only when the message returns OK.
        If dd = Windows.Forms.DialogResult.OK Then
            個人_menu_load()

        End If
' Target of the zero-length check above; it just ends the method.
df:


    End Sub

End Class
