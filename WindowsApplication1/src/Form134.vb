''' <summary>
''' Searches a per-person result table held by f54 and lists the matching rows in ListView3. Each
''' row shows the person's ID fields, a final result and time, results for three phones, the
''' incoming call, two mail addresses and the pager, and the group, one-touch, address and memo
''' fields. ComboBox1 sets the search category in kekka_kekka1, and its handler rebuilds ComboBox2
''' for that category. ComboBox2's handlers then fill kekka_kekka2 and kekka_string. Button3_Click
''' checks the free-text categories, sets kekka_dsp_set3 to 2 and calls kekka_kojin_dsp, which
''' builds a DataTable.Select filter from those values, fills the list, writes the hit count to
''' TextBox1 and returns the flag to 0. While the flag is nonzero, Button3_Click and
''' ComboBox2_SelectedIndexChanged return at once, so the criteria cannot change during a search.
''' </summary>
Public Class Form134
    Private Sub Form134_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs f54.kojin_list_henkou as the form loads, before the user can pick any search
        ' criterion.
        f54.kojin_list_henkou()
    End Sub

    ''' <summary>
    ''' Runs one search and rebuilds ListView3 from scratch, driven by kekka_dsp_set3: 0 returns at
    ''' once, 2 performs the search, and any other value only resets the flag to 0. kekka_kekka1
    ''' picks the category, kekka_kekka2 the sub-filter for categories 0 to 3, and kekka_string the
    ''' search value for categories 5 to 15. Every Select sorts by serial number ascending and sits
    ''' in a Try, so a filter expression that throws jumps to E_とばし with a hit count of 0.
    ''' </summary>
    Sub kekka_kojin_dsp()
        ' Row index in the display loop; after the loop it equals the number of rows shown, and
        ' each Catch sets it to 0 before jumping to E_とばし.
        Dim i As Integer
        ' Scratch integer reused for the rank, the stop flag, the final-result code, a phone's
        ' selector value and send counts in turn, so its meaning depends on the step that last
        ' wrote it.
        Dim now_time As Integer
        ' Phone slot (1, 2 or 3) whose columns feed the two final-result cells; it is declared
        ' outside the loop, so a row that matches no slot keeps the previous row's value.
        Dim data_set As Integer
        ' Holds time values counted in seconds after 1970/1/1, and later the group, one-touch and
        ' serial numbers shown in the last cells.
        Dim hairetsu_cnt As Integer
        Dim tel_cnt As Integer
        ' Scratch string for each cell's text and for raw result codes before they are converted
        ' for display.
        Dim dsp As String
        ' Scratch string for phone numbers, mail addresses and formatted timestamps.
        Dim now_date As String
        ' Scheduled time text, rebuilt by inserting a colon between its first two and last two
        ' characters.
        Dim tel_yotei As String
        ' Rows chosen by the active filter; the display loop walks them by index.
        Dim dr() As DataRow
        ' Guard for calls made while idle; the search runs only after a caller has set the flag to
        ' 2.
        If kekka_dsp_set3 = 0 Then
            Exit Sub
        End If
        Select Case kekka_dsp_set3
            Case 0 '解除時
            Case 1
                ' Value 1 acts as a cancel: the flag is cleared and the list is not redrawn.
                kekka_dsp_set3 = 0
            Case 2
                ' The list is cleared before filtering, so a Select that throws leaves an empty
                ' list instead of the previous results.
                ListView3.Items.Clear()
                ' Categories 0 and 1 share the same sub-filters. In category 1 the three
                ' priority-phone result columns are each tested and a match on any one slot keeps
                ' the row; in category 0 the single 最終結果内容 column is tested instead.
                Select Case kekka_kekka1
                    Case 0, 1
                        '最終結果
                        Select Case kekka_kekka2
                            Case 0
                                '全部の検索
                                If kekka_kekka1 <> 1 Then
                                    Try
                                        dr = f54.個人結果DataSet.個人結果.Select("シリアル番号 <> 0", "シリアル番号 ASC")
                                    Catch
                                        i = 0
                                        GoTo E_とばし
                                    End Try
                                End If
                            Case 1
                                '未通知を除く
                                If kekka_kekka1 = 1 Then
                                    Try
                                        ' In DataColumn expressions AND binds tighter than OR, so
                                        ' this reads as three clauses, one per priority phone. A
                                        ' row is kept when any slot has a nonempty number and a
                                        ' result code that is neither empty nor one of the listed
                                        ' excluded codes.
                                        dr = f54.個人結果DataSet.個人結果.Select("電話（優先１）結果 <> '' and 電話（優先１）結果 <> '0' and 電話（優先１）結果 <> '6' and 電話（優先１）結果 <> '16' and 電話（優先１）結果 <> '17' and 電話（優先１）結果 <> '18' and 電話（優先１）結果 <> '30' and 電話（優先１）<> '' or 電話（優先２）結果 <> '' and 電話（優先２）結果 <> '0' and 電話（優先２）結果 <> '6' and 電話（優先２）結果 <> '16' and 電話（優先２）結果 <> '17' and 電話（優先２）結果 <> '18' and 電話（優先２）結果 <> '30' and 電話（優先２）<> '' or 電話（優先３）結果 <> '' and 電話（優先３）結果 <> '0' and 電話（優先３）結果 <> '6' and 電話（優先３）結果 <> '16' and 電話（優先３）結果 <> '17' and 電話（優先３）結果 <> '18' and 電話（優先３）結果 <> '30' and 電話（優先３）<> '' ", "シリアル番号 ASC")
                                    Catch
                                        i = 0
                                        GoTo E_とばし
                                    End Try
                                Else
                                    Try
                                        ' Same exclusion list as the per-phone filter, applied to
                                        ' the single final-result column, with no phone-number
                                        ' test.
                                        dr = f54.個人結果DataSet.個人結果.Select("最終結果内容 <> '' and 最終結果内容 <> '0' and 最終結果内容 <> '6' and 最終結果内容 <> '16' and 最終結果内容 <> '17' and 最終結果内容 <> '18' and 最終結果内容 <> '30' ", "シリアル番号 ASC")
                                    Catch
                                        i = 0
                                        GoTo E_とばし
                                    End Try
                                End If
                            Case 2
                                '未通知、停止を除く
                                If kekka_kekka1 = 1 Then
                                    Try
                                        ' Same shape as the sub-filter 1 per-phone filter with '9'
                                        ' added to the excluded codes, so sub-filter 2 returns a
                                        ' subset of sub-filter 1.
                                        dr = f54.個人結果DataSet.個人結果.Select("電話（優先１）結果 <> '' and 電話（優先１）結果 <> '0' and 電話（優先１）結果 <> '9' and 電話（優先１）結果 <> '6' and 電話（優先１）結果 <> '16' and 電話（優先１）結果 <> '17' and 電話（優先１）結果 <> '18' and 電話（優先１）結果 <> '30'  and 電話（優先１）<> '' or 電話（優先２）結果 <> '' and 電話（優先２）結果 <> '0' and 電話（優先２）結果 <> '9' and 電話（優先２）結果 <> '6' and 電話（優先２）結果 <> '16' and 電話（優先２）結果 <> '17' and 電話（優先２）結果 <> '18' and 電話（優先２）結果 <> '30'  and 電話（優先２）<> '' or 電話（優先３）結果 <> '' and 電話（優先３）結果 <> '0' and 電話（優先３）結果 <> '9' and 電話（優先３）結果 <> '6' and 電話（優先３）結果 <> '16' and 電話（優先３）結果 <> '17' and 電話（優先３）結果 <> '18' and 電話（優先３）結果 <> '30'  and 電話（優先３）<> '' ", "シリアル番号 ASC")
                                    Catch
                                        i = 0
                                        GoTo E_とばし
                                    End Try
                                Else
                                    Try
                                        ' Final-result version of the same narrowing: the
                                        ' sub-filter 1 exclusions plus '9'.
                                        dr = f54.個人結果DataSet.個人結果.Select("最終結果内容 <> '' and 最終結果内容 <> '0' and 最終結果内容 <> '9' and 最終結果内容 <> '6' and 最終結果内容 <> '16' and 最終結果内容 <> '17' and 最終結果内容 <> '18' and 最終結果内容 <> '30' ", "シリアル番号 ASC")
                                    Catch
                                        i = 0
                                        GoTo E_とばし
                                    End Try
                                End If
                            Case 3
                                '応答のみ
                                If kekka_kekka1 = 1 Then
                                    Try
                                        ' Keeps a row when any slot's result lies in the 10 to 14
                                        ' or 138 to 142 range. The literals are quoted, so the
                                        ' comparison follows the column's data type.
                                        dr = f54.個人結果DataSet.個人結果.Select("電話（優先１）結果 >= '10' and 電話（優先１）結果 <= '14' or 電話（優先１）結果 >= '138' and 電話（優先１）結果 <= '142' or 電話（優先２）結果>= '10' and 電話（優先２）結果 <= '14' or 電話（優先２）結果 >= '138' and 電話（優先２）結果 <= '142' or 電話（優先３）結果 >= '10' and 電話（優先３）結果 <= '14' or 電話（優先３）結果 >= '138' and 電話（優先３）結果 <= '142'", "シリアル番号 ASC")
                                    Catch
                                        i = 0
                                        GoTo E_とばし
                                    End Try
                                Else
                                    Try
                                        ' The final-result version also accepts code 5 and two
                                        ' further ranges, 74 to 78 and 202 to 206. Those two
                                        ' ranges are the same ones the incoming-call sub-filter 1
                                        ' uses below.
                                        dr = f54.個人結果DataSet.個人結果.Select("最終結果内容 = '5' or 最終結果内容 >= '10' and 最終結果内容 <= '14' or 最終結果内容 >= '138' and 最終結果内容 <= '142'  or 最終結果内容 >= '74' and 最終結果内容 <= '78' or 最終結果内容 >= '202' and 最終結果内容 <= '206' ", "シリアル番号 ASC")
                                    Catch
                                        i = 0
                                        GoTo E_とばし
                                    End Try
                                End If
                            Case 4
                                '不明を表示
                                If kekka_kekka1 = 1 Then
                                    Try
                                        ' Exact codes 15, 31 or 143 in any phone slot. The
                                        ' final-result version below adds 79, 95 and 207, the
                                        ' codes the incoming-call sub-filter 2 matches.
                                        dr = f54.個人結果DataSet.個人結果.Select("電話（優先１）結果 = '15' or 電話（優先１）結果 = '31' or 電話（優先１）結果 = '143' or 電話（優先２）結果 = '15' or 電話（優先２）結果 = '31' or 電話（優先２）結果 = '143' or 電話（優先３）結果 = '15' or 電話（優先３）結果 = '31' or 電話（優先３）結果 = '143'", "シリアル番号 ASC")
                                    Catch
                                        i = 0
                                        GoTo E_とばし
                                    End Try
                                Else
                                    Try
                                        dr = f54.個人結果DataSet.個人結果.Select("最終結果内容 = '15' or 最終結果内容 = '31' or 最終結果内容 = '143'  or 最終結果内容 = '79' or 最終結果内容 = '95' or 最終結果内容 = '207' ", "シリアル番号 ASC")
                                    Catch
                                        i = 0
                                        GoTo E_とばし
                                    End Try
                                End If
                            Case 5
                                '話中・留守を表示
                                If kekka_kekka1 = 1 Then
                                    Try
                                        ' Exact codes 1 or 2 in any of the three phone result
                                        ' columns.
                                        dr = f54.個人結果DataSet.個人結果.Select("電話（優先１）結果 = '1' or 電話（優先１）結果 = '2' or 電話（優先２）結果 = '1' or 電話（優先２）結果 = '2' or 電話（優先３）結果 = '1' or 電話（優先３）結果 = '2'", "シリアル番号 ASC")
                                    Catch
                                        i = 0
                                        GoTo E_とばし
                                    End Try
                                Else
                                    Try
                                        dr = f54.個人結果DataSet.個人結果.Select("最終結果内容 = '1'  or 最終結果内容 = '2' ", "シリアル番号 ASC")
                                    Catch
                                        i = 0
                                        GoTo E_とばし
                                    End Try
                                End If
                            Case 6
                                If kekka_kekka1 = 1 Then
                                    Try
                                        ' Sub-filter 6 matches code 4, per phone slot here and on
                                        ' the final-result column in the Else branch.
                                        dr = f54.個人結果DataSet.個人結果.Select("電話（優先１）結果 = '4' or 電話（優先２）結果 = '4' or 電話（優先３）結果 = '4'", "シリアル番号 ASC")
                                    Catch
                                        i = 0
                                        GoTo E_とばし
                                    End Try
                                Else
                                    Try
                                        dr = f54.個人結果DataSet.個人結果.Select("最終結果内容 = '4'", "シリアル番号 ASC")
                                    Catch
                                        i = 0
                                        GoTo E_とばし
                                    End Try
                                End If
                        End Select
                    ' Category 2 looks only at the incoming-call columns. Its sub-filters 0 to 2
                    ' match the three entries ComboBox1_SelectedIndexChanged puts in ComboBox2.
                    Case 2
                        '着信結果
                        Select Case kekka_kekka2
                            Case 0
                                '全部の検索
                                Try
                                    ' Sub-filter 0 keeps every row with a nonzero incoming-call
                                    ' count.
                                    dr = f54.個人結果DataSet.個人結果.Select("着信電話回数 <> 0", "シリアル番号 ASC")
                                Catch
                                    i = 0
                                    GoTo E_とばし
                                End Try
                            Case 1
                                '応答のみ
                                Try
                                    dr = f54.個人結果DataSet.個人結果.Select("着信電話結果 >= '74' and 着信電話結果 <= '78' or 着信電話結果 >= '202' and 着信電話結果 <= '206'", "シリアル番号 ASC")
                                Catch
                                    i = 0
                                    GoTo E_とばし
                                End Try
                            Case 2
                                '不明のみを表示
                                Try
                                    dr = f54.個人結果DataSet.個人結果.Select("着信電話結果 = '79' or 着信電話結果 = '95' or 着信電話結果 = '207'", "シリアル番号 ASC")
                                Catch
                                    i = 0
                                    GoTo E_とばし
                                End Try
                        End Select
                    Case 3
                        Select Case kekka_kekka2
                            Case 0
                                '全部の検索
                                Try
                                    ' Category 3 sub-filter 0 keeps any row where either mail
                                    ' address has a nonempty send result.
                                    dr = f54.個人結果DataSet.個人結果.Select("メールアドレス１送信結果 <> '' or メールアドレス２送信結果 <> '' ", "シリアル番号 ASC")
                                Catch
                                    i = 0
                                    GoTo E_とばし
                                End Try
                            Case 1
                                '応答
                                Try
                                    ' Matches the 10 to 14 and 138 to 142 ranges on the receive
                                    ' result of either mail address.
                                    dr = f54.個人結果DataSet.個人結果.Select("メールアドレス１受信結果 >= '10' and メールアドレス１受信結果 <= '14' or メールアドレス１受信結果 >= '138' and メールアドレス１受信結果 <= '142' or メールアドレス２受信結果 >= '10' and  メールアドレス２受信結果 <= '14' or メールアドレス２受信結果 >= '138' and  メールアドレス２受信結果 <= '142'", "シリアル番号 ASC")
                                Catch
                                    i = 0
                                    GoTo E_とばし
                                End Try
                            Case 2
                                '不明を表示
                                Try
                                    dr = f54.個人結果DataSet.個人結果.Select("メールアドレス１受信結果 = '15' or メールアドレス１受信結果 = '31' or メールアドレス１受信結果 = '143' or メールアドレス２受信結果 = '15' or メールアドレス２受信結果 = '31' or メールアドレス２受信結果 = '143'", "シリアル番号 ASC")
                                Catch
                                    i = 0
                                    GoTo E_とばし
                                End Try
                            Case 3
                                '無応答を表示
                                Try
                                    ' Keeps rows where a mail was sent (send result nonempty) but
                                    ' its receive result is '0' or empty. Each address is checked
                                    ' separately and the two checks are joined by OR.
                                    dr = f54.個人結果DataSet.個人結果.Select("メールアドレス１送信結果 <> '' and メールアドレス１受信結果 = '0' or メールアドレス１送信結果 <> '' and メールアドレス１受信結果 = '' or メールアドレス２送信結果 <> '' and メールアドレス２受信結果 = '0' or メールアドレス２送信結果 <> '' and メールアドレス２受信結果 = '' ", "シリアル番号 ASC")
                                Catch
                                    i = 0
                                    GoTo E_とばし
                                End Try
                        End Select
                    Case 4
                        '全部の検索
                        Try
                            ' Category 4 has no sub-filter and keeps every row with a nonempty
                            ' pager result.
                            dr = f54.個人結果DataSet.個人結果.Select("ポケベル番号結果 <> ''", "シリアル番号 ASC")
                        Catch
                            i = 0
                            GoTo E_とばし
                        End Try
                    Case 5
                        'グループ設定の時
                        If kekka_string <> "" Then
                            Try
                                ' Exact match on group number. Example: picking ' 3' in ComboBox2
                                ' makes kekka_string '3', giving the filter グループ番号 = '3'.
                                dr = f54.個人結果DataSet.個人結果.Select("グループ番号 = '" & kekka_string & "'", "シリアル番号 ASC")
                            Catch
                                i = 0
                                GoTo E_とばし
                            End Try
                        End If
                    Case 6
                        'ワンタッチ設定の時
                        If kekka_string <> "" Then
                            Try
                                ' Exact match on one-touch number, built the same way as the group
                                ' filter from the numeric value of the ComboBox2 entry.
                                dr = f54.個人結果DataSet.個人結果.Select("ワンタッチ番号 = '" & kekka_string & "'", "シリアル番号 ASC")
                            Catch
                                i = 0
                                GoTo E_とばし
                            End Try
                        End If
                    Case 7
                        '管理番号の時
                        If kekka_string <> "" Then
                            Try
                                ' The value is placed between '%' marks, so LIKE matches it
                                ' anywhere in the field. A single quote inside kekka_string would
                                ' end the literal and make Select throw, which the Catch turns
                                ' into an empty list. The key filter and the check in
                                ' Button3_Click both reject such characters.
                                dr = f54.個人結果DataSet.個人結果.Select("管理番号 LIKE '%" & kekka_string & "%'", "シリアル番号 ASC")
                            Catch
                                i = 0
                                GoTo E_とばし
                            End Try
                        End If
                    Case 8
                        '名前
                        If kekka_string <> "" Then
                            Try
                                ' Substring match on the name; the value is the trimmed text from
                                ' ComboBox2, checked by Button3_Click first.
                                dr = f54.個人結果DataSet.個人結果.Select("名前 LIKE '%" & kekka_string & "%'", "シリアル番号 ASC")
                            Catch
                                i = 0
                                GoTo E_とばし
                            End Try
                        End If
                    Case 9
                        '所属名
                        If kekka_string <> "" Then
                            Try
                                dr = f54.個人結果DataSet.個人結果.Select("所属名 LIKE '%" & kekka_string & "%'", "シリアル番号 ASC")
                            Catch
                                i = 0
                                GoTo E_とばし
                            End Try
                        End If
                    Case 10
                        'ランク
                        If kekka_string <> "" Then
                            Try
                                ' Exact match on rank. ComboBox2_SelectedIndexChanged maps the '
                                ' なし' entry to '6' and entries 1 to 5 to their index, so choosing
                                ' none searches for rank 6.
                                dr = f54.個人結果DataSet.個人結果.Select("ランク = '" & kekka_string & "'", "シリアル番号 ASC")
                            Catch
                                i = 0
                                GoTo E_とばし
                            End Try
                        End If
                    Case 11
                        'ID番号
                        If kekka_string <> "" Then
                            Try
                                ' Substring match on the ID number, using the trimmed text that
                                ' Button3_Click stored.
                                dr = f54.個人結果DataSet.個人結果.Select("ID番号 LIKE '%" & kekka_string & "%'", "シリアル番号 ASC")
                            Catch
                                i = 0
                                GoTo E_とばし
                            End Try
                        End If
                    Case 12
                        '住所
                        If kekka_string <> "" Then
                            Try
                                dr = f54.個人結果DataSet.個人結果.Select("住所 LIKE '%" & kekka_string & "%'", "シリアル番号 ASC")
                            Catch
                                i = 0
                                GoTo E_とばし
                            End Try
                        End If
                    Case 13
                        '電話番号、着信時
                        If kekka_string <> "" Then
                            Try
                                ' One search string is matched as a substring against all three
                                ' priority phone numbers and the incoming number; a hit in any of
                                ' them keeps the row.
                                dr = f54.個人結果DataSet.個人結果.Select("電話（優先１） LIKE '%" & kekka_string & "%' or 電話（優先２） LIKE '%" & kekka_string & "%' or 電話（優先３） LIKE '%" & kekka_string & "%' or 着信電話  LIKE '%" & kekka_string & "%'", "シリアル番号 ASC")
                            Catch
                                i = 0
                                GoTo E_とばし
                            End Try
                        End If
                    Case 14
                        'メールアドレス
                        If kekka_string <> "" Then
                            Try
                                ' Substring match on either mail address.
                                dr = f54.個人結果DataSet.個人結果.Select("メールアドレス１ LIKE '%" & kekka_string & "%' or メールアドレス２ LIKE '%" & kekka_string & "%'", "シリアル番号 ASC")
                            Catch
                                i = 0
                                GoTo E_とばし
                            End Try
                        End If
                    Case 15
                        'ポケベル番号
                        If kekka_string <> "" Then
                            Try
                                ' Substring match on the pager number.
                                dr = f54.個人結果DataSet.個人結果.Select("ポケベル番号 LIKE '%" & kekka_string & "%'", "シリアル番号 ASC")
                            Catch
                                i = 0
                                GoTo E_とばし
                            End Try
                        End If
                End Select
                'リストビューへのデーターの取り込み
                i = 0
                ' Builds one ListViewItem per row. Its subitems are added in a fixed order that
                ' lines up with ListView3's columns, so the branches below add empty strings when
                ' there is no data to keep later cells in place.
                Do While i < dr.Length
                    '連番をリストビューにセット
                    Dim itm As New ListViewItem(i + 1)
                    '管理番号
                    dsp = dr(i).Item("管理番号") & ""
                    itm.SubItems.Add(dsp)
                    '名前
                    dsp = dr(i).Item("名前") & ""
                    itm.SubItems.Add(dsp)
                    '所属名
                    dsp = dr(i).Item("所属名") & ""
                    itm.SubItems.Add(dsp)
                    'ランク
                    now_time = dr(i).Item("ランク")
                    ' Only ranks 1 to 5 are shown; 0, 6 or any other value gives an empty cell.
                    ' Example: rank 6, which the rank search uses for none, shows blank.
                    If now_time > 0 And now_time < 6 Then
                        itm.SubItems.Add(CStr(now_time))
                    Else
                        itm.SubItems.Add("")
                    End If
                    'ID番号
                    dsp = dr(i).Item("ID番号") & ""
                    itm.SubItems.Add(dsp)
                    '最終結果、最終時刻、電話（優先１）、通知時刻（優先１）、（優先２）、通知時刻（優先２）、（優先３）、通知時刻（優先３）
                    now_time = dr(i).Item("個人規制（共通時）")
                    If now_time = 0 Then
                        dsp = dr(i).Item("最終結果")
                        If dsp <> "" Then
                            ' Val turns the stored text into the code that picks which source
                            ' fills the two final cells: 1 to 3 a phone chosen by priority order,
                            ' 4 the incoming call, 5 and 6 the first and second mail address, 7
                            ' the pager.
                            now_time = Val(dsp)
                            Select Case now_time
                                Case 0
                                    '0 未通知
                                    dsp = f54.kaitou_set(CStr(0))
                                    itm.SubItems.Add(dsp)
                                    itm.SubItems.Add("")
                                    GoTo W_とばし00
                                Case 1
                                    '電話がある(1,2,3のどれか)
                                    If dr(i).Item("電話１の優先順") = 1 Then
                                        data_set = 1
                                    ElseIf dr(i).Item("電話２の優先順") = 1 Then
                                        data_set = 2
                                    Else
                                        data_set = 3
                                    End If
                                Case 2
                                    If dr(i).Item("電話１の優先順") = 2 Then
                                        data_set = 1
                                    ElseIf dr(i).Item("電話２の優先順") = 2 Then
                                        data_set = 2
                                    Else
                                        data_set = 3
                                    End If
                                Case 3
                                    ' Unlike codes 1 and 2, code 3 has no fallback branch, so when
                                    ' no slot has order 3, data_set keeps its earlier value.
                                    If dr(i).Item("電話１の優先順") = 3 Then
                                        data_set = 1
                                    ElseIf dr(i).Item("電話２の優先順") = 3 Then
                                        data_set = 2
                                    ElseIf dr(i).Item("電話３の優先順") = 3 Then
                                        data_set = 3
                                    End If
                                Case 4
                                    '着信
                                    hairetsu_cnt = dr(i).Item("着信電話着信時刻")
                                    dsp = dr(i).Item("着信電話結果")
                                    tel_yotei = dr(i).Item("着信電話予定時刻")
                                    '着信時、最終結果
                                    dsp = f54.kaitou_set(CStr(Val(dsp)))
                                    itm.SubItems.Add(dsp)
                                    If hairetsu_cnt <> 0 Then
                                        ' Times are stored as seconds after 1970/1/1 with no
                                        ' offset added. Example: 90061 seconds gives 1970/01/02
                                        ' 1:01:01, turned into text in the current culture's
                                        ' format when assigned to the String.
                                        now_date = DateAdd(DateInterval.Second, hairetsu_cnt, CDate("1970/1/1"))
                                    Else
                                        ' A zero time is shown as spaces instead of the 1970/1/1
                                        ' date.
                                        now_date = "                   "
                                    End If
                                    '着信時、最終時刻
                                    itm.SubItems.Add(now_date)
                                    If tel_yotei <> "" Then
                                        ' Takes the first two and last two characters and joins
                                        ' them with a colon. Example: '0930' becomes '09:30'.
                                        Dim left_str As String = Microsoft.VisualBasic.Left(tel_yotei, 2)
                                        Dim right_str As String = Microsoft.VisualBasic.Right(tel_yotei, 2)
                                        tel_yotei = left_str & ":" & right_str
                                    Else
                                        tel_yotei = "     "
                                    End If
                                    GoTo W_とばし00
                                Case 5
                                    'メールの時Ｐａｒｔ１
                                    dsp = dr(i).Item("メールアドレス１受信結果")
                                    ' A nonzero receive result shows that code and the receive
                                    ' time through kaitou_set. Otherwise the send result and send
                                    ' time are shown through mail_kaitou_set. Both paths continue
                                    ' at M_とばし.
                                    If dsp <> 0 Then
                                        hairetsu_cnt = dr(i).Item("メールアドレス１受信時刻")
                                        tel_yotei = dr(i).Item("メールアドレス１予定時刻")
                                        dsp = f54.kaitou_set(CStr(Val(dsp)))
                                        GoTo M_とばし
                                    Else
                                        dsp = dr(i).Item("メールアドレス１送信結果")
                                        now_time = dr(i).Item("メールアドレス１送信回数")
                                        hairetsu_cnt = dr(i).Item("メールアドレス１送信時刻")
                                        tel_yotei = ""
                                        dsp = f54.mail_kaitou_set(CStr(Val(dsp)))
                                        GoTo M_とばし
                                    End If
                                Case 6
                                    ' Code 6 reuses the mail display for the second address by
                                    ' jumping to M2_とばし, past the phone-slot code.
                                    GoTo M2_とばし
                                Case 7
                                    'ポケベル
                                    now_time = dr(i).Item("ポケベル番号送信回数")
                                    ' A zero pager send count adds two blank cells instead of a
                                    ' result and a time.
                                    If now_time <> 0 Then
                                        dsp = dr(i).Item("ポケベル番号結果")
                                        'ポケベルの最終結果
                                        itm.SubItems.Add(f54.kaitou_set(CStr(Val(dsp))))
                                        now_time = dr(i).Item("ポケベル番号送信時刻")
                                        ' Same seconds-after-1970/1/1 conversion as the other time
                                        ' cells, applied to the pager send time.
                                        now_date = DateAdd(DateInterval.Second, now_time, CDate("1970/1/1"))
                                        itm.SubItems.Add(now_date)
                                        GoTo W_とばし00
                                    Else
                                        itm.SubItems.Add("")
                                        itm.SubItems.Add("")
                                        GoTo W_とばし00
                                    End If
                                Case Else
                                    GoTo W_とばし00
                            End Select
                            ' Copies the chosen slot's columns; the result code and notification
                            ' time feed the two final cells below.
                            If data_set = 1 Then
                                now_time = dr(i).Item("電話（優先１）内外選択")
                                now_date = dr(i).Item("電話（優先１）") & ""  '電話
                                hairetsu_cnt = dr(i).Item("電話（優先１）通知時刻") '通知時刻
                                dsp = dr(i).Item("電話（優先１）結果") '最終結果
                                tel_cnt = dr(i).Item("電話（優先１）回数") '回数
                                tel_yotei = dr(i).Item("電話（優先１）予定時刻") '予定時刻
                            ElseIf data_set = 2 Then
                                now_time = dr(i).Item("電話（優先２）内外選択")
                                now_date = dr(i).Item("電話（優先２）") & "" '電話
                                hairetsu_cnt = dr(i).Item("電話（優先２）通知時刻") '通知時刻
                                dsp = dr(i).Item("電話（優先２）結果") '最終結果
                                tel_cnt = dr(i).Item("電話（優先２）回数") '回数
                                tel_yotei = dr(i).Item("電話（優先２）予定時刻") '予定時刻
                            Else
                                now_time = dr(i).Item("電話（優先３）内外選択")
                                now_date = dr(i).Item("電話（優先３）") & "" '電話
                                hairetsu_cnt = dr(i).Item("電話（優先３）通知時刻") '通知時刻
                                dsp = dr(i).Item("電話（優先３）結果") '最終結果
                                tel_cnt = dr(i).Item("電話（優先３）回数") '回数
                                tel_yotei = dr(i).Item("電話（優先３）予定時刻") '予定時刻
                            End If
                            '電話の時、最終結果
                            dsp = f54.kaitou_set(CStr(Val(dsp)))
                            itm.SubItems.Add(dsp)
                            ' A zero notification time shows as spaces, the same rule as the
                            ' incoming-call branch.
                            If hairetsu_cnt <> 0 Then
                                now_date = DateAdd(DateInterval.Second, hairetsu_cnt, CDate("1970/1/1"))
                            Else
                                now_date = "                   "
                            End If
                            '電話の時、最終時刻
                            itm.SubItems.Add(now_date)
                            If tel_yotei <> "" Then
                                Dim left_str As String = Microsoft.VisualBasic.Left(tel_yotei, 2)
                                Dim right_str As String = Microsoft.VisualBasic.Right(tel_yotei, 2)
                                tel_yotei = left_str & ":" & right_str
                            Else
                                tel_yotei = "     "
                            End If
                            GoTo W_とばし00
' Entry point for final code 6; falls through into the shared M_とばし display with mail address 2's
' values.
M2_とばし:
                            'メールの時Ｐａｒｔ２
                            dsp = dr(i).Item("メールアドレス２受信結果")
                            ' Same receive-or-send choice as the first address, using the second
                            ' address's columns.
                            If dsp <> 0 Then
                                hairetsu_cnt = dr(i).Item("メールアドレス２受信時刻")
                                tel_yotei = dr(i).Item("メールアドレス２予定時刻")
                                dsp = f54.kaitou_set(CStr(Val(dsp)))
                            Else
                                dsp = dr(i).Item("メールアドレス２送信結果")
                                now_time = dr(i).Item("メールアドレス２送信回数")
                                hairetsu_cnt = dr(i).Item("メールアドレス２送信時刻")
                                tel_yotei = ""
                                dsp = f54.mail_kaitou_set(CStr(Val(dsp)))
                            End If
' Shared display for both mail addresses: dsp already holds the formatted result and hairetsu_cnt
' the time in seconds.
M_とばし:
                            'メールの時、最終結果
                            itm.SubItems.Add(dsp)
                            If hairetsu_cnt <> 0 Then
                                now_date = DateAdd(DateInterval.Second, hairetsu_cnt, CDate("1970/1/1"))
                            Else
                                now_date = "                   "
                            End If
                            'メールの時、最終時刻
                            itm.SubItems.Add(now_date)
                            If tel_yotei <> "" Then
                                Dim left_str As String = Microsoft.VisualBasic.Left(tel_yotei, 2)
                                Dim right_str As String = Microsoft.VisualBasic.Right(tel_yotei, 2)
                                tel_yotei = left_str & ":" & right_str
                            Else
                                tel_yotei = "     "
                            End If
                        Else
                            'データーがない時
                            dsp = f54.kaitou_set(CStr(0))
                            itm.SubItems.Add(dsp)
                            itm.SubItems.Add("")
                        End If
                    Else
                        '停止
                        itm.SubItems.Add("停止")
                        itm.SubItems.Add("")
                    End If
' From here the cells no longer depend on the final-result branch: three phone pairs, the incoming
' call, two mail pairs, the pager, then the fixed fields.
W_とばし00:
                    '電話（１）の表示
                    now_date = dr(i).Item("電話（優先１）") & ""
                    ' A phone slot with an empty number adds two blanks. Otherwise it adds its
                    ' result (blank when the result column is empty) and its notification time
                    ' (blank when 0).
                    If now_date <> "" Then
                        now_time = dr(i).Item("電話（優先１）内外選択")
                        data_set = dr(i).Item("電話１の優先順")
                        hairetsu_cnt = dr(i).Item("電話（優先１）通知時刻")
                        dsp = dr(i).Item("電話（優先１）結果")
                        tel_cnt = dr(i).Item("電話（優先１）回数")
                        tel_yotei = dr(i).Item("電話（優先１）予定時刻")
                        If now_time = 1 Then
                            now_date = f2.bar_set(now_date)
                        End If
                        If dsp <> "" Then
                            itm.SubItems.Add(f54.kaitou_set(CStr(Val(dsp))))
                        Else
                            itm.SubItems.Add("")
                        End If
                        If hairetsu_cnt <> 0 Then
                            now_date = DateAdd(DateInterval.Second, hairetsu_cnt, CDate("1970/1/1")) '通知時刻
                            itm.SubItems.Add(now_date)
                        Else
                            itm.SubItems.Add("")
                        End If
                    Else
                        '電話１がない
                        itm.SubItems.Add("")
                        itm.SubItems.Add("")
                    End If
                    '電話（２）の表示
                    now_date = dr(i).Item("電話（優先２）") & ""
                    ' Same rules as the first slot, applied to the second priority phone.
                    If now_date <> "" Then
                        data_set = dr(i).Item("電話２の優先順")
                        now_time = dr(i).Item("電話（優先２）内外選択")
                        hairetsu_cnt = dr(i).Item("電話（優先２）通知時刻")
                        dsp = dr(i).Item("電話（優先２）結果")
                        tel_cnt = dr(i).Item("電話（優先２）回数")
                        tel_yotei = dr(i).Item("電話（優先２）予定時刻")
                        If now_time = 1 Then
                            now_date = f2.bar_set(now_date)
                        End If
                        If dsp <> "" Then
                            itm.SubItems.Add(f54.kaitou_set(CStr(Val(dsp))))
                        Else
                            itm.SubItems.Add("")
                        End If
                        If hairetsu_cnt <> 0 Then
                            now_date = DateAdd(DateInterval.Second, hairetsu_cnt, CDate("1970/1/1")) '通知時刻
                            itm.SubItems.Add(now_date)
                        Else
                            itm.SubItems.Add("")
                        End If
                    Else
                        '電話２がない
                        itm.SubItems.Add("")
                        itm.SubItems.Add("")
                    End If
                    '電話（３）の表示
                    now_date = dr(i).Item("電話（優先３）") & ""
                    ' Same rules again for the third priority phone.
                    If now_date <> "" Then
                        data_set = dr(i).Item("電話３の優先順")
                        now_time = dr(i).Item("電話（優先３）内外選択")
                        hairetsu_cnt = dr(i).Item("電話（優先３）通知時刻")
                        dsp = dr(i).Item("電話（優先３）結果")
                        tel_cnt = dr(i).Item("電話（優先３）回数")
                        tel_yotei = dr(i).Item("電話（優先３）予定時刻")
                        If now_time = 1 Then
                            now_date = f2.bar_set(now_date)
                        End If
                        If dsp <> "" Then
                            itm.SubItems.Add(f54.kaitou_set(CStr(Val(dsp))))
                        Else
                            itm.SubItems.Add("")
                        End If
                        If hairetsu_cnt <> 0 Then
                            now_date = DateAdd(DateInterval.Second, hairetsu_cnt, CDate("1970/1/1")) '通知時刻
                            itm.SubItems.Add(now_date)
                        Else
                            itm.SubItems.Add("")
                        End If
                    Else
                        '電話３がない
                        itm.SubItems.Add("")
                        itm.SubItems.Add("")
                    End If
                    '着信時の表示
                    If kekka_chakusin = True Then
                        tel_cnt = dr(i).Item("着信電話回数")
                        If tel_cnt <> 0 Then
                            dsp = dr(i).Item("着信電話結果")
                            itm.SubItems.Add(f54.kaitou_set(CStr(Val(dsp)))) '電話結果
                            hairetsu_cnt = dr(i).Item("着信電話着信時刻") '通知時刻
                            now_date = DateAdd(DateInterval.Second, hairetsu_cnt, CDate("1970/1/1"))
                            itm.SubItems.Add(now_date)
                        Else
                            dsp = dr(i).Item("着信電話結果")
                            itm.SubItems.Add(f54.kaitou_set(CStr(Val(dsp)))) '電話結果
                            itm.SubItems.Add("")
                        End If
                    Else
                        '着信時ではないとき
                        itm.SubItems.Add("")
                        itm.SubItems.Add("")
                    End If
                    'メールアドレス１
                    now_date = dr(i).Item("メールアドレス１") & ""
                    ' Mail address 1: a nonzero receive time shows the receive result and time; a
                    ' zero time shows kaitou_set's text for 0 with a blank time; no address shows
                    ' two blanks.
                    If now_date <> "" Then
                        'メールアドレスがある時
                        tel_cnt = dr(i).Item("メールアドレス１受信時刻")
                        If tel_cnt <> 0 Then
                            dsp = dr(i).Item("メールアドレス１受信結果")
                            itm.SubItems.Add(f54.kaitou_set(CStr(Val(dsp)))) '電話結果
                            now_date = DateAdd(DateInterval.Second, tel_cnt, CDate("1970/1/1")) '通知時刻
                            itm.SubItems.Add(now_date)
                        Else
                            'メールを送信してない時
                            dsp = f54.kaitou_set(CStr(0))
                            itm.SubItems.Add(dsp)
                            itm.SubItems.Add("")
                        End If
                    Else
                        'メールアドレスが無い時
                        itm.SubItems.Add("")
                        itm.SubItems.Add("")
                    End If
                    'メールアドレス２
                    now_date = dr(i).Item("メールアドレス２") & ""
                    ' Same rules for mail address 2; the receive time is read a second time before
                    ' conversion.
                    If now_date <> "" Then
                        'メールアドレス２が有る時
                        tel_cnt = dr(i).Item("メールアドレス２受信時刻")
                        If tel_cnt <> 0 Then
                            dsp = dr(i).Item("メールアドレス２受信結果")
                            itm.SubItems.Add(f54.kaitou_set(CStr(Val(dsp)))) '電話結果
                            tel_cnt = dr(i).Item("メールアドレス２受信時刻")
                            now_date = DateAdd(DateInterval.Second, tel_cnt, CDate("1970/1/1"))
                            itm.SubItems.Add(now_date)
                        Else
                            'メールを送信してない時
                            dsp = f54.kaitou_set(CStr(0))
                            itm.SubItems.Add(dsp)
                            itm.SubItems.Add("")
                        End If
                    Else
                        'メールアドレス２が無い時
                        itm.SubItems.Add("")
                        itm.SubItems.Add("")
                    End If
                    now_date = dr(i).Item("ポケベル番号") & ""
                    ' Pager pair: the result is shown whenever a pager number exists, and the send
                    ' time only when it is nonzero.
                    If now_date <> "" Then
                        dsp = dr(i).Item("ポケベル番号結果")
                        itm.SubItems.Add(f54.kaitou_set(CStr(Val(dsp))))
                        hairetsu_cnt = dr(i).Item("ポケベル番号送信時刻") '通知時刻
                        If hairetsu_cnt <> 0 Then
                            now_date = DateAdd(DateInterval.Second, hairetsu_cnt, CDate("1970/1/1"))
                            itm.SubItems.Add(now_date)
                        Else
                            itm.SubItems.Add("")
                        End If
                    Else
                        'ポケベルがない時
                        itm.SubItems.Add("")
                        itm.SubItems.Add("")
                    End If
                    ' Group and one-touch numbers are read as integers and shown as plain digits.
                    hairetsu_cnt = dr(i).Item("グループ番号")
                    itm.SubItems.Add(CStr(hairetsu_cnt))
                    hairetsu_cnt = dr(i).Item("ワンタッチ番号")
                    itm.SubItems.Add(CStr(hairetsu_cnt))
                    dsp = dr(i).Item("住所") & ""
                    itm.SubItems.Add(dsp)
                    dsp = dr(i).Item("メモ") & ""
                    itm.SubItems.Add(dsp)
                    ' The serial number fills the last cell, matching the sort key of every Select
                    ' in this method.
                    hairetsu_cnt = dr(i).Item("シリアル番号")
                    itm.SubItems.Add(CStr(hairetsu_cnt))
                    ' The list was cleared before the loop, so after this append
                    ' ListView3.Items(i) is the row just added.
                    Me.ListView3.Items.AddRange(New ListViewItem() {itm})
                    '色替え
                    If (i + 1) And 1 Then
                        ListView3.Items(i).BackColor = Color.Azure
                    Else
                        ListView3.Items(i).BackColor = Color.LightCyan
                    End If
                    i = i + 1
                Loop
' Reached after the loop, with i equal to the number of rows shown, or from any Catch with i set
' to 0.
E_とばし:
                ' kekka_kensuu keeps the hit count after the method returns; TextBox1 shows the
                ' same number.
                kekka_kensuu = i
                ' A list narrower than 858 grows by 18 when there are more than 32 hits; temp_str
                ' holds the width as text and + converts it back to a number. Example: width 840
                ' with 40 hits becomes 858, and later searches leave it alone because it is no
                ' longer under 858.
                If ListView3.Width < 858 Then '１５画面
                    If kekka_kensuu > 32 Then
                        '３２件を超える時
                        Dim temp_str As String
                        temp_str = ListView3.Width
                        ListView3.Width = temp_str + 18
                    End If
                End If
                TextBox1.Text = CStr(kekka_kensuu)
                ' Clearing the flag last re-enables Button3_Click and
                ' ComboBox2_SelectedIndexChanged.
                kekka_dsp_set3 = 0
            Case Else
                kekka_dsp_set3 = 0
        End Select
    End Sub
    ''' <summary>
    ''' Checks the criterion for the active category, stores free-text input in kekka_string, then
    ''' sets kekka_dsp_set3 to 2 and runs kekka_kojin_dsp. It does nothing while a search is
    ''' running. Fixed-choice categories keep the kekka_string that ComboBox2_SelectedIndexChanged
    ''' already set; only categories outside 0 to 15 clear it.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dsp As String
        Dim result As DialogResult
        If kekka_dsp_set3 <> 0 Then
            Exit Sub
        End If
        Select Case kekka_kekka1
            ' One-touch searches are allowed only when kekka_mode is 1, 3, 6, 7 or 11. Any other
            ' mode shows an OK-only warning, which leads to the exit.
            Case 6 'ﾜﾝﾀｯﾁ
                Select Case kekka_mode
                    Case 1 '最終結果表示
                    Case 3 '着信
                    Case 6 '個人結果表示
                    Case 7 'ｸﾞﾙｰﾌﾟ別
                    Case 11
                    Case Else
                        result = MessageBox.Show("ワンタッチの選択はできません。", "注意", _
                                          MessageBoxButtons.OK, _
                                          MessageBoxIcon.Warning)
                        If result = DialogResult.OK Then
                            Exit Sub
                        End If
                End Select
            Case 7 '管理番号
                ' The text categories share one flow: trimmed empty text warns and exits; text for
                ' which f56.str_check returns nonzero warns, refocuses ComboBox2 and exits;
                ' anything else becomes kekka_string. A single quote, one of the characters the
                ' message names, would end the quoted literal in the filter string.
                dsp = Trim(ComboBox2.Text)
                If dsp <> "" Then
                    If f56.str_check(dsp) <> 0 Then
                        result = MessageBox.Show("検索できない文字があります。 ( ) ' , などは使用しないでください。", "注意", _
                                          MessageBoxButtons.OK, _
                                          MessageBoxIcon.Warning)
                        If result = DialogResult.OK Then
                            ComboBox2.Focus()
                            Exit Sub
                        End If
                    Else
                        kekka_string = dsp
                    End If
                Else
                    result = MessageBox.Show("未入力です。", "注意", _
                                          MessageBoxButtons.OK, _
                                          MessageBoxIcon.Warning)
                    If result = DialogResult.OK Then
                        Exit Sub
                    End If
                End If
            Case 8 '名前
                ' Same checks for the name category, whose key filter allows most characters.
                dsp = Trim(ComboBox2.Text)
                If dsp <> "" Then
                    If f56.str_check(dsp) <> 0 Then
                        result = MessageBox.Show("検索できない文字があります。 ( ) ' , などは使用しないでください。", "注意", _
                                          MessageBoxButtons.OK, _
                                          MessageBoxIcon.Warning)
                        If result = DialogResult.OK Then
                            ComboBox2.Focus()
                            Exit Sub
                        End If
                    Else
                        kekka_string = dsp
                    End If
                Else
                    result = MessageBox.Show("未入力です。", "注意", _
                                          MessageBoxButtons.OK, _
                                          MessageBoxIcon.Warning)
                    If result = DialogResult.OK Then
                        Exit Sub
                    End If
                End If
            Case 9, 11, 12, 13, 14, 15 '所属名、ID番号、住所、電話番号、メールアドレス、ポケベル番号
                ' Same checks for 所属名, ID, address, phone, mail and pager, all of which reach LIKE
                ' filters in kekka_kojin_dsp.
                dsp = Trim(ComboBox2.Text)
                If dsp <> "" Then
                    If f56.str_check(dsp) <> 0 Then
                        result = MessageBox.Show("検索できない文字があります。 ( ) ' , などは使用しないでください。", "注意", _
                                          MessageBoxButtons.OK, _
                                          MessageBoxIcon.Warning)
                        If result = DialogResult.OK Then
                            ComboBox2.Focus()
                            Exit Sub
                        End If
                    Else
                        kekka_string = dsp
                    End If
                Else
                    result = MessageBox.Show("未入力です。", "注意", _
                                          MessageBoxButtons.OK, _
                                          MessageBoxIcon.Warning)
                    If result = DialogResult.OK Then
                        Exit Sub
                    End If
                End If
            ' Fixed-choice categories and rank fall through with kekka_string left as it is.
            Case 0 '最終結果
            Case 1 '通知結果
            Case 2 '着信
            Case 3 'メール
            Case 4 'ﾎﾟｹﾍﾞﾙ
            Case 5 'ｸﾞﾙｰﾌﾟ別
            Case 10 'ランク
            Case Else
                kekka_string = ""
        End Select
        ' Setting the flag before the call lets kekka_kojin_dsp pass its guard; the method sets it
        ' back to 0 when it finishes.
        kekka_dsp_set3 = 2
        kekka_kojin_dsp()
    End Sub
    ''' <summary>
    ''' Switches the search category. It stores the new index in kekka_kekka1 first, then rebuilds
    ''' ComboBox2's items, width, style and input mode for that category and moves Button3 next to
    ''' it. Setting ComboBox2.SelectedIndex = 0 fires ComboBox2_SelectedIndexChanged, which then
    ''' sees the new kekka_kekka1 and sets kekka_kekka2 and kekka_string for the default choice.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim j As Integer
        Dim dsp As String
        Dim dr() As DataRow
        Dim result As DialogResult
        kekka_kekka1 = ComboBox1.SelectedIndex
        ComboBox2.Items.Clear()
        ComboBox2.Visible = True
        Select Case kekka_kekka1
            Case 0
                '最終結果
                ComboBox2.Items.Add("　全部")
                ComboBox2.Items.Add("　未通知除く")
                ComboBox2.Items.Add("　停止・未通知除く")
                ComboBox2.Items.Add("　応答")
                ComboBox2.Items.Add("　不明")
                ComboBox2.Items.Add("　話中・留守")
                ComboBox2.Items.Add("　トーキ")
                ComboBox2.Width = 184
                ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
                ComboBox2.SelectedIndex = 0
                Button3.Location = New System.Drawing.Point(392, 32)
            Case 1
                '通知結果
                ComboBox2.Items.Add("　全部")
                ComboBox2.Items.Add("　未通知除く")
                ComboBox2.Items.Add("　停止・未通知除く")
                ComboBox2.Items.Add("　応答")
                ComboBox2.Items.Add("　不明")
                ComboBox2.Items.Add("　話中・留守")
                ComboBox2.Items.Add("　トーキ")
                ComboBox2.Width = 184
                ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
                ComboBox2.SelectedIndex = 0
                Button3.Location = New System.Drawing.Point(392, 32)
            Case 2
                '着信結果
                ComboBox2.Items.Add("　全部")
                ComboBox2.Items.Add("　着信（応答）")
                ComboBox2.Items.Add("　着信（不明）")
                ComboBox2.Width = 184
                ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
                ComboBox2.SelectedIndex = 0
                Button3.Location = New System.Drawing.Point(392, 32)
            Case 3
                'メールアドレス
                ComboBox2.Items.Add("　全部")
                ComboBox2.Items.Add("　受信（応答）")
                ComboBox2.Items.Add("　受信（不明）")
                ComboBox2.Items.Add("　受信（未）")
                ComboBox2.Width = 184
                ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
                ComboBox2.SelectedIndex = 0
                Button3.Location = New System.Drawing.Point(392, 32)
            Case 4
                ' Pager has no sub-choice: ComboBox2 gets zero width and Button3 moves left to
                ' 208.
                ComboBox2.Width = 0
                ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
                Button3.Location = New System.Drawing.Point(208, 32)
            Case 5
                'グループ設定
                dr = f54.グループ参照DataSet.グループ参照.Select("設定 <> 0", "グループ番号 ASC")
                j = 0
                Do While j < dr.Length
                    dsp = dr(j).Item("グループ番号")
                    ComboBox2.Items.Add(" " & dsp)
                    j = j + 1
                Loop
                ComboBox2.SelectedIndex = 0
                ComboBox2.Width = 80
                ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
                Button3.Location = New System.Drawing.Point(288, 32)
            Case 6
                'ワンタッチ
                Select Case kekka_mode
                    Case 1 '最終結果表示
                    Case 3 '着信
                    Case 6 '個人結果表示
                    Case 7 'グループ別
                    Case 11
                    Case Else
                        GoTo W_とばし
                End Select
                ' One-touch numbers are listed the same way as groups, from the f54 one-touch
                ' table with a nonzero 設定.
                dr = f54.ワンタッチ参照DataSet.ワンタッチ参照.Select("設定 <> 0", "ワンタッチ番号 ASC")
                j = 0
                Do While j < dr.Length
                    dsp = dr(j).Item("ワンタッチ番号")
                    ComboBox2.Items.Add(" " & dsp)
                    j = j + 1
                Loop
                ComboBox2.SelectedIndex = 0
                ComboBox2.Width = 80
                ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
                Button3.Location = New System.Drawing.Point(288, 32)
                ' Exit Select skips the W_とばし block, which sits inside this Case and is reached
                ' only by the GoTo.
                Exit Select
' Hides ComboBox2 and shows a warning when one-touch is not available in the current mode.
W_とばし:
                '項目がないので選択不可能
                ComboBox2.Visible = False
                Button3.Enabled = False
                result = MessageBox.Show("ワンタッチの選択はできません。", "注意", _
                                  MessageBoxButtons.OK, _
                                  MessageBoxIcon.Warning)
                If result = DialogResult.OK Then
                    Exit Select
                End If
            Case 7
                ' Free-text categories switch ComboBox2 to Simple style so the value is typed in;
                ' the text is cleared and focus moved there. ImeMode.Disable keeps the input
                ' method off for this field.
                ComboBox2.Text = ""
                ComboBox2.Width = 104
                ComboBox2.DropDownStyle = ComboBoxStyle.Simple
                ComboBox2.ImeMode = ImeMode.Disable
                ComboBox2.Focus()
                Button3.Location = New System.Drawing.Point(312, 32)
            Case 8
                ComboBox2.Text = ""
                ComboBox2.Width = 184
                ComboBox2.DropDownStyle = ComboBoxStyle.Simple
                ' The later Hiragana assignment is the one that stays in effect.
                ComboBox2.ImeMode = ImeMode.On
                ComboBox2.ImeMode = ImeMode.Hiragana
                ComboBox2.Focus()
                Button3.Location = New System.Drawing.Point(392, 32)
            Case 9
                ComboBox2.Text = ""
                ComboBox2.Width = 104
                ComboBox2.DropDownStyle = ComboBoxStyle.Simple
                ComboBox2.ImeMode = ImeMode.On
                ComboBox2.ImeMode = ImeMode.Hiragana
                ComboBox2.Focus()
                Button3.Location = New System.Drawing.Point(312, 32)
            Case 10
                ' Index 0 (' なし') becomes rank '6' in ComboBox2_SelectedIndexChanged, and indexes
                ' 1 to 5 become '1' to '5'. The entries use full-width digits, so the index
                ' carries the value, not the text.
                ComboBox2.Items.Add(" なし")
                ComboBox2.Items.Add("　１ ")
                ComboBox2.Items.Add("　２ ")
                ComboBox2.Items.Add("　３ ")
                ComboBox2.Items.Add("　４ ")
                ComboBox2.Items.Add("　５ ")
                ComboBox2.Width = 64
                ComboBox2.SelectedIndex = 0
                ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
                Button3.Location = New System.Drawing.Point(272, 32)
            Case 11
                'ID番号
                ComboBox2.Text = ""
                ComboBox2.Width = 104
                ComboBox2.DropDownStyle = ComboBoxStyle.Simple
                ComboBox2.ImeMode = ImeMode.Disable
                ComboBox2.Focus()
                Button3.Location = New System.Drawing.Point(312, 32)
            Case 12
                '住所
                ComboBox2.Text = ""
                ' Address gets the widest box, 432, and Button3 moves to 640 beside it.
                ComboBox2.Width = 432
                ComboBox2.DropDownStyle = ComboBoxStyle.Simple
                ComboBox2.ImeMode = ImeMode.On
                ComboBox2.ImeMode = ImeMode.Hiragana
                ComboBox2.Focus()
                Button3.Location = New System.Drawing.Point(640, 32)
            Case 13
                '電話番号
                ComboBox2.Text = ""
                ComboBox2.Width = 184
                ComboBox2.DropDownStyle = ComboBoxStyle.Simple
                ComboBox2.ImeMode = ImeMode.Disable
                ComboBox2.Focus()
                Button3.Location = New System.Drawing.Point(392, 32)
            Case 14
                'メールアドレス
                ComboBox2.Text = ""
                ComboBox2.Width = 216
                ComboBox2.DropDownStyle = ComboBoxStyle.Simple
                ComboBox2.ImeMode = ImeMode.Disable
                ComboBox2.Focus()
                Button3.Location = New System.Drawing.Point(424, 32)
            Case 15
                'ポケベル番号
                ComboBox2.Text = ""
                ComboBox2.Width = 184
                ComboBox2.DropDownStyle = ComboBoxStyle.Simple
                ComboBox2.ImeMode = ImeMode.Disable
                ComboBox2.Focus()
                Button3.Location = New System.Drawing.Point(392, 32)
        End Select
        Button3.Enabled = True
    End Sub
    ''' <summary>
    ''' Filters keys typed into ComboBox2 by category. Fixed-choice categories (0 to 6 and 10) and
    ''' unknown ones suppress every key. Numeric categories accept only digits; text categories
    ''' block the double quote, single quote, comma and brackets; phone and pager also allow # * /;
    ''' mail allows every key. In each category with a key list, 8 replaces the text with
    ''' f27.bs_key_set's return value and 2 clears it.
    ''' </summary>
    Private Sub ComboBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox2.KeyPress
        Dim key As Char = e.KeyChar
        ' Typing 1 moves focus to Button3 in every category, before the per-category filtering
        ' below.
        If key = "1" Then
            Button3.Focus()
        End If
        Select Case kekka_kekka1
            Case 0 '最終結果
                e.Handled = True
            Case 1 '通知結果
                e.Handled = True
            Case 2 '着信
                e.Handled = True
            Case 3 'メール
                e.Handled = True
            Case 4 'ﾎﾟｹﾍﾞﾙ
                e.Handled = True
            Case 5 'ｸﾞﾙｰﾌﾟ別
                e.Handled = True
            Case 6 'ワンタッチ
                e.Handled = True
            Case 7 '管理番号
                Select Case e.KeyChar
                    ' Case "8" and Case "2" are tested before the "0" To "9" range, so those two
                    ' digits take their special actions and the range covers the other digits.
                    Case "8"
                        If ComboBox2.Text <> "" Then
                            ComboBox2.Text = f27.bs_key_set(ComboBox2.Text)
                        End If
                    Case "2"
                        ComboBox2.Text = ""
                    Case "0" To "9"
                    Case Else
                        e.Handled = True
                End Select
            Case 8 '名前
                Select Case e.KeyChar
                    ' The empty Case lines for ; . : ? * + = < > let those keys through, as Case
                    ' Else does for the rest; only the quote, comma and bracket cases set Handled.
                    Case Chr(&H22) '"
                        e.Handled = True
                    Case Chr(&H27) ''
                        e.Handled = True
                    Case ","
                        e.Handled = True
                    Case ";", "."
                    Case "(", ")", "[", "]"
                        e.Handled = True
                    Case ":", "?"
                    Case "*", "+"
                    Case "=", "<", ">"
                    Case "8"
                        If ComboBox2.Text <> "" Then
                            ComboBox2.Text = f27.bs_key_set(ComboBox2.Text)
                        End If
                    Case "2"
                        ComboBox2.Text = ""
                    Case Else
                End Select
            Case 9 '所属名
                Select Case e.KeyChar
                    Case Chr(&H22) '"
                        e.Handled = True
                    Case Chr(&H27) ''
                        e.Handled = True
                    Case ","
                        e.Handled = True
                    Case ";", "."
                    Case "(", ")", "[", "]"
                        e.Handled = True
                    Case ":", "?"
                    Case "*", "+"
                    Case "=", "<", ">"
                    Case "8"
                        If ComboBox2.Text <> "" Then
                            ComboBox2.Text = f27.bs_key_set(ComboBox2.Text)
                        End If
                    Case "2"
                        ComboBox2.Text = ""
                    Case Else
                End Select
            Case 10 'ランク
                ' Rank is chosen from the list, so typing is suppressed.
                e.Handled = True
            Case 11 'ID番号
                Select Case e.KeyChar
                    Case "8"
                        If ComboBox2.Text <> "" Then
                            ComboBox2.Text = f27.bs_key_set(ComboBox2.Text)
                        End If
                    Case "2"
                        ComboBox2.Text = ""
                    ' ID input works like 管理番号: digits pass, 8 and 2 act as described, and
                    ' everything else is suppressed.
                    Case "0" To "9"
                    Case Else
                        e.Handled = True
                End Select
            Case 12 '住所
                Select Case e.KeyChar
                    Case Chr(&H22) '"
                        e.Handled = True
                    Case Chr(&H27) ''
                        e.Handled = True
                    Case ","
                        e.Handled = True
                    Case ";", "."
                    Case "(", ")", "[", "]"
                        e.Handled = True
                    Case ":", "?"
                    Case "*", "+"
                    Case "=", "<", ">"
                    Case "8"
                        If ComboBox2.Text <> "" Then
                            ComboBox2.Text = f27.bs_key_set(ComboBox2.Text)
                        End If
                    Case "2"
                        ComboBox2.Text = ""
                    Case Else
                End Select
            Case 13 '電話番号
                Select Case e.KeyChar
                    Case "8"
                        If ComboBox2.Text <> "" Then
                            ComboBox2.Text = f27.bs_key_set(ComboBox2.Text)
                        End If
                    Case "2"
                        ComboBox2.Text = ""
                    Case "0" To "9"
                    ' Besides digits, # * and / are allowed in phone searches.
                    Case "#", "*", "/"
                    Case Else
                        e.Handled = True
                End Select
            Case 14 'メールアドレス
                ' Mail has no Case Else, so every key other than 2 and 8 is typed normally.
                Select Case e.KeyChar
                    Case "2"
                        ComboBox2.Text = ""
                    Case "8"
                        If ComboBox2.Text <> "" Then
                            ComboBox2.Text = f27.bs_key_set(ComboBox2.Text)
                        End If
                End Select
            Case 15 'ポケベル番号
                Select Case e.KeyChar
                    Case "8"
                        If ComboBox2.Text <> "" Then
                            ComboBox2.Text = f27.bs_key_set(ComboBox2.Text)
                        End If
                    Case "2"
                        ComboBox2.Text = ""
                    Case "0" To "9"

                    ' Pager input follows the phone rules: digits plus # * and /.
                    Case "#", "*", "/"
                    Case Else
                        e.Handled = True
                End Select
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' On each text change in a typed category, passes ComboBox2 and a per-category number to
    ''' f2.combo_moji_limit: 9 for 管理番号 and ID, 36 for name, 18 for 所属名, 128 for address and mail,
    ''' 20 for phone and pager. Fixed-choice categories call nothing.
    ''' </summary>
    Private Sub combobox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        Dim cb As Windows.Forms.ComboBox = CType(sender, Windows.Forms.ComboBox)
        Select Case kekka_kekka1
            Case 0 '最終結果
            Case 1 '通知結果
            Case 2 '着信
            Case 3 'ﾒｰﾙ
            Case 4 'ﾎﾟｹﾍﾞﾙ
            Case 5 'ｸﾞﾙｰﾌﾟ別
            Case 6 'ワンタッチ
            Case 7 '管理番号
                f2.combo_moji_limit(cb, 9)
            Case 8 '名前
                f2.combo_moji_limit(cb, 36)
            Case 9 '所属名
                f2.combo_moji_limit(cb, 18)
            Case 10 'ランク
            Case 11 'ID番号
                f2.combo_moji_limit(cb, 9)
            Case 12 '住所
                f2.combo_moji_limit(cb, 128)
            Case 13 '電話、着信電話内容
                f2.combo_moji_limit(cb, 20)
            Case 14 'メールアドレス
                f2.combo_moji_limit(cb, 128)
            Case 15 'ポケベル番号
                f2.combo_moji_limit(cb, 20)
        End Select
    End Sub

    ''' <summary>
    ''' Records the ComboBox2 choice as kekka_kekka2 and derives kekka_string, but does not search;
    ''' the search waits for Button3. It returns at once during a search and otherwise clears
    ''' ListView3 first, so a changed criterion does not leave old results on screen.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Dim int_set As Integer
        If kekka_dsp_set3 <> 0 Then
            Exit Sub
        End If
        ListView3.Items.Clear()
        kekka_kekka2 = ComboBox2.SelectedIndex
        ' For categories 0 to 3, only kekka_kekka2 matters, and kekka_string is emptied in each
        ' branch.
        Select Case kekka_kekka1
            Case 0 '最終結果
                Select Case kekka_kekka2
                    Case 0 '全部
                        kekka_string = ""
                    Case 1 '未通知
                        kekka_string = ""
                    Case 2 '停止
                        kekka_string = ""
                    Case 3 '応答
                        kekka_string = ""
                    Case 4 '不明
                        kekka_string = ""
                    Case 5 '話中
                        kekka_string = ""
                    Case 6 'トーキ
                        kekka_string = ""
                    Case Else
                        kekka_string = ""
                End Select
            Case 1 '通知結果
                Select Case kekka_kekka2
                    Case 0 '全部
                        kekka_string = ""
                    Case 1 '未通知
                        kekka_string = ""
                    Case 2 '停止
                        kekka_string = ""
                    Case 3 '応答
                        kekka_string = ""
                    Case 4 '不明
                        kekka_string = ""
                    Case 5 '話中
                        kekka_string = ""
                    Case 6 'トーキ
                        kekka_string = ""
                    Case Else
                        kekka_string = ""
                End Select
            Case 2 '着信
                Select Case kekka_kekka2
                    Case 0 '全部
                        kekka_string = ""
                    Case 1 '着信（応答）
                        kekka_string = ""
                    Case 2 '着信（不明）
                        kekka_string = ""
                    Case Else
                        kekka_string = ""
                End Select
            Case 3 'メールアドレス
                Select Case kekka_kekka2
                    Case 0 '全部
                        kekka_string = ""
                    Case 1 '応答
                        kekka_string = ""
                    Case 2 '不明
                        kekka_string = ""
                    Case 3 '未受信
                        kekka_string = ""
                    Case Else
                        kekka_string = ""
                End Select
            Case 4 'ポケベル番号
            Case 5
                ' Val reads the leading number and skips leading spaces. Example: ' 7' gives 7,
                ' stored as '7'; text with no leading number gives 0, stored as '0'.
                int_set = Val(ComboBox2.Text)
                kekka_string = CStr(int_set)
            Case 6
                int_set = Val(ComboBox2.Text)
                kekka_string = CStr(int_set)
            Case 7 '管理番号
                ' Numeric categories store CStr(Val(text)), which drops leading zeros: '007'
                ' becomes '7'. Button3_Click later overwrites kekka_string with the trimmed text
                ' for this category and for ID.
                int_set = Val(ComboBox2.Text)
                kekka_string = CStr(int_set)
            Case 8 '名前
                kekka_string = Trim(ComboBox2.Text)
            Case 9 '所属名
                kekka_string = Trim(ComboBox2.Text)
            Case 10 'ランク
                int_set = ComboBox2.SelectedIndex
                ' Index 0 is the ' なし' entry and is stored as '6'. Example: index 3 gives '3',
                ' index 0 gives '6'.
                If int_set <> 0 Then
                    kekka_string = CStr(int_set)
                Else
                    int_set = 6
                    kekka_string = CStr(int_set)
                End If
            Case 11 'ID番号
                int_set = Val(ComboBox2.Text)
                kekka_string = CStr(int_set)
            Case 12 '住所
                kekka_string = Trim(ComboBox2.Text)
            Case 13, 14 '電話番号、メールアドレス
                kekka_string = Trim(ComboBox2.Text)
            Case 15 'ポケベル番号
                kekka_string = Trim(ComboBox2.Text)
        End Select
    End Sub
    ''' <summary>
    ''' ComboBox1 accepts only the key 1, which moves focus to ComboBox2; every other key is
    ''' suppressed.
    ''' </summary>
    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        Dim key As Char = e.KeyChar
        If key = "1" Then
            ComboBox2.Focus()
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Closing path: f_kensaku_chuu and onoff are set to 0 before Me.Close, so both read 0 once the
    ''' form has closed.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        '解除時

        f_kensaku_chuu = 0 '検索中フラグ
        onoff = 0
        Me.Close()
    End Sub

End Class
