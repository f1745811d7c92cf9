' Edits the line settings held in the first row of the 回線設定 table. On load it fills a DataSet from
' 設定.mdb, splits three comma-separated board strings across twelve combo boxes each, and copies
' the other columns into text boxes, a check box and combo boxes. The *_store methods reverse this
' into the same DataSet row, with kaisen_data_henkan_st undoing the kaisen_data_henkan_ld mapping
' used when loading. Each board's boxes form three groups of four, and in LAN mode a group is
' disabled when its souchi_select_menu entry is zero. KeyDown and KeyPress handlers share
' nonNumberEntered, so typed characters are swallowed and Enter moves focus along the boxes,
' skipping disabled groups.
Partial Public Class Form37
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of steps matters here. The connection string must be set before Fill, and Fill
    ''' must run before the load methods. Every load method reads Rows(0) of 回線設定, so an empty table
    ''' makes them fail at once.
    ''' </summary>
    Private Sub Form37_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '*** 2021/04/05 START
        'C:\Program Files\共通\DB\設定.mdbは常に存在すると仮定して固定パスとしていたが
        '現状そのようでなくユーザーがアクセス可能な場所にセットアップされる場合がある。
        'ーーーーーー この部分の処理統一のため、このコードで使われていたすべてのパス指定はカレントフォルダ前提の変数を参照する形に集約===>
        '_Application_StartupPath
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        '*** 2021/04/05 E N D
        設定Adapter1.Fill(Kaisen_DataSet, "回線設定")
        ' The board loads both fill the boxes and disable groups. They run before focus is chosen
        ' below, so the focus target is a box whose enabled state has already been set.
        board1_kaisen_load()
        board2_kaisen_load()
        board3_kaisen_load()
        kaisen2_load()

        ' Initial focus goes to the first box of the first enabled group, scanned from board 1 to
        ' 3 and group 0 to 2, using the same souchi_select_menu tests that disable groups. For
        ' example, with (0,0)=0 and (0,1)=1, focus lands on ComboBox26. If every entry is zero it
        ' falls back to ComboBox106. With lan_mode or lan_log zero nothing is disabled, so
        ' ComboBox1 is used.
        If lan_mode <> 0 Then
            If lan_log <> 0 Then
                If souchi_select_menu(0, 0) <> 0 Then
                    ComboBox1.Focus()
                ElseIf souchi_select_menu(0, 1) <> 0 Then
                    ComboBox26.Focus()
                ElseIf souchi_select_menu(0, 2) <> 0 Then
                    ComboBox12.Focus()
                ElseIf souchi_select_menu(1, 0) <> 0 Then
                    ComboBox51.Focus()
                ElseIf souchi_select_menu(1, 1) <> 0 Then
                    ComboBox47.Focus()
                ElseIf souchi_select_menu(1, 2) <> 0 Then
                    ComboBox8.Focus()
                ElseIf souchi_select_menu(2, 0) <> 0 Then
                    ComboBox100.Focus()
                ElseIf souchi_select_menu(2, 1) <> 0 Then
                    ComboBox96.Focus()
                ElseIf souchi_select_menu(2, 2) <> 0 Then
                    ComboBox91.Focus()
                Else
                    ComboBox106.Focus()
                End If

            Else
                ComboBox1.Focus()

            End If
        Else
            ComboBox1.Focus()

        End If
    End Sub

    '===============================( 外線応答／内線応答 / トーキ / DT確認 / 内線・外線ベル音 ) ===================================
    Function kaisen_data_henkan_st(ByVal ld_data As Integer) As Integer
        ' Turns a combo index back into the stored code and exactly inverts kaisen_data_henkan_ld.
        ' Index 3 becomes 7, and indexes 4 to 7 become 3 to 6. Any other value passes through
        ' unchanged, including -1 for no selection; for example, index 2 is stored as 2.
        Select Case ld_data
            Case 3
                Return 7
            Case 4
                Return 3
            Case 5
                Return 4
            Case 6
                Return 5
            Case 7
                Return 6
            Case Else
                Return ld_data
        End Select
    End Function
    ''' <summary>
    ''' Turns a stored code into the combo index that displays it. Code 7 shows in position 3, and
    ''' codes 3 to 6 shift to positions 4 to 7. Round trips hold: stored 7 gives index 3, which st
    ''' maps back to 7; stored 5 gives index 6, which maps back to 5. The two functions must change
    ''' together, or values will drift on every save.
    ''' </summary>
    Function kaisen_data_henkan_ld(ByVal ld_data As Integer) As Integer
        Select Case ld_data
            Case 7
                Return 3
            Case 3
                Return 4
            Case 4
                Return 5
            Case 5
                Return 6
            Case 6
                Return 7
            Case Else
                Return ld_data
        End Select
    End Function
    ''' <summary>
    ''' Splits ボード１ at commas and assigns the twelve fields in order to three groups of four boxes;
    ''' board1_kaisen_store writes them in the same order. Each string field is converted implicitly
    ''' to Integer for kaisen_data_henkan_ld. A non-numeric field throws, as does a string with
    ''' fewer than twelve fields. So does a mapped value beyond a box's item count.
    ''' </summary>
    Private Sub board1_kaisen_load()
        Dim ld_data() As String
        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード１").Split(","c)
        ComboBox1.SelectedIndex = kaisen_data_henkan_ld(ld_data(0))
        ComboBox2.SelectedIndex = kaisen_data_henkan_ld(ld_data(1))
        ComboBox3.SelectedIndex = kaisen_data_henkan_ld(ld_data(2))
        ComboBox4.SelectedIndex = kaisen_data_henkan_ld(ld_data(3))
        ComboBox26.SelectedIndex = kaisen_data_henkan_ld(ld_data(4))
        ComboBox16.SelectedIndex = kaisen_data_henkan_ld(ld_data(5))
        ComboBox15.SelectedIndex = kaisen_data_henkan_ld(ld_data(6))
        ComboBox14.SelectedIndex = kaisen_data_henkan_ld(ld_data(7))
        ComboBox12.SelectedIndex = kaisen_data_henkan_ld(ld_data(8))
        ComboBox11.SelectedIndex = kaisen_data_henkan_ld(ld_data(9))
        ComboBox10.SelectedIndex = kaisen_data_henkan_ld(ld_data(10))
        ComboBox9.SelectedIndex = kaisen_data_henkan_ld(ld_data(11))
        ' Disabling only happens when lan_mode and lan_log are both nonzero, and
        ' souchi_select_menu(0, n) equal to zero disables group n. The values were loaded first,
        ' so disabled boxes still show their setting and are still written back by
        ' board1_kaisen_store.
        If lan_mode <> 0 And lan_log <> 0 Then
            If souchi_select_menu(0, 0) = 0 Then
                ComboBox1.Enabled = False
                ComboBox2.Enabled = False
                ComboBox3.Enabled = False
                ComboBox4.Enabled = False
            End If
            If souchi_select_menu(0, 1) = 0 Then
                ComboBox26.Enabled = False
                ComboBox16.Enabled = False
                ComboBox15.Enabled = False
                ComboBox14.Enabled = False
            End If
            If souchi_select_menu(0, 2) = 0 Then
                ComboBox12.Enabled = False
                ComboBox11.Enabled = False
                ComboBox10.Enabled = False
                ComboBox9.Enabled = False
            End If


        End If


    End Sub
    ''' <summary>
    ''' Same layout as board1_kaisen_load but for ボード２, with groups starting at ComboBox51,
    ''' ComboBox47 and ComboBox8. The field order must match board2_kaisen_store.
    ''' </summary>
    Private Sub board2_kaisen_load()
        Dim ld_data() As String
        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード２").Split(","c)
        ComboBox51.SelectedIndex = kaisen_data_henkan_ld(ld_data(0))
        ComboBox50.SelectedIndex = kaisen_data_henkan_ld(ld_data(1))
        ComboBox49.SelectedIndex = kaisen_data_henkan_ld(ld_data(2))
        ComboBox48.SelectedIndex = kaisen_data_henkan_ld(ld_data(3))
        ComboBox47.SelectedIndex = kaisen_data_henkan_ld(ld_data(4))
        ComboBox46.SelectedIndex = kaisen_data_henkan_ld(ld_data(5))
        ComboBox45.SelectedIndex = kaisen_data_henkan_ld(ld_data(6))
        ComboBox44.SelectedIndex = kaisen_data_henkan_ld(ld_data(7))
        ComboBox8.SelectedIndex = kaisen_data_henkan_ld(ld_data(8))
        ComboBox7.SelectedIndex = kaisen_data_henkan_ld(ld_data(9))
        ComboBox6.SelectedIndex = kaisen_data_henkan_ld(ld_data(10))
        ComboBox5.SelectedIndex = kaisen_data_henkan_ld(ld_data(11))

        '1:表示、０かせんかくし

        If lan_mode <> 0 And lan_log <> 0 Then
            ' Row 1 of souchi_select_menu controls this board's three groups, in the same way row
            ' 0 controls board 1.
            If souchi_select_menu(1, 0) = 0 Then
                ComboBox51.Enabled = False
                ComboBox50.Enabled = False
                ComboBox49.Enabled = False
                ComboBox48.Enabled = False
            End If
            If souchi_select_menu(1, 1) = 0 Then
                ComboBox47.Enabled = False
                ComboBox46.Enabled = False
                ComboBox45.Enabled = False
                ComboBox44.Enabled = False
            End If
            If souchi_select_menu(1, 2) = 0 Then
                ComboBox8.Enabled = False
                ComboBox7.Enabled = False
                ComboBox6.Enabled = False
                ComboBox5.Enabled = False
            End If


        End If




    End Sub

    ''' <summary>
    ''' Same layout for ボード３, with groups starting at ComboBox100, ComboBox96 and ComboBox91. The
    ''' field order must match board3_kaisen_store.
    ''' </summary>
    Private Sub board3_kaisen_load()
        Dim ld_data() As String
        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード３").Split(","c)
        ComboBox100.SelectedIndex = kaisen_data_henkan_ld(ld_data(0))
        ComboBox99.SelectedIndex = kaisen_data_henkan_ld(ld_data(1))
        ComboBox98.SelectedIndex = kaisen_data_henkan_ld(ld_data(2))
        ComboBox97.SelectedIndex = kaisen_data_henkan_ld(ld_data(3))
        ComboBox96.SelectedIndex = kaisen_data_henkan_ld(ld_data(4))
        ComboBox95.SelectedIndex = kaisen_data_henkan_ld(ld_data(5))
        ComboBox94.SelectedIndex = kaisen_data_henkan_ld(ld_data(6))
        ComboBox93.SelectedIndex = kaisen_data_henkan_ld(ld_data(7))
        ComboBox91.SelectedIndex = kaisen_data_henkan_ld(ld_data(8))
        ComboBox54.SelectedIndex = kaisen_data_henkan_ld(ld_data(9))
        ComboBox53.SelectedIndex = kaisen_data_henkan_ld(ld_data(10))
        ComboBox52.SelectedIndex = kaisen_data_henkan_ld(ld_data(11))

        '1:表示、０かせんかくし

        If lan_mode <> 0 And lan_log <> 0 Then
            ' Row 2 of souchi_select_menu governs board 3. These are also the last entries checked
            ' by the Enter focus chain before it falls back to ComboBox106.
            If souchi_select_menu(2, 0) = 0 Then
                ComboBox100.Enabled = False
                ComboBox99.Enabled = False
                ComboBox98.Enabled = False
                ComboBox97.Enabled = False
            End If
            If souchi_select_menu(2, 1) = 0 Then
                ComboBox96.Enabled = False
                ComboBox95.Enabled = False
                ComboBox94.Enabled = False
                ComboBox93.Enabled = False
            End If
            If souchi_select_menu(2, 2) = 0 Then
                ComboBox91.Enabled = False
                ComboBox54.Enabled = False
                ComboBox53.Enabled = False
                ComboBox52.Enabled = False
            End If


        End If





    End Sub
    ''' <summary>
    ''' Rebuilds the ボード１ string in the field order board1_kaisen_load reads, passing each
    ''' SelectedIndex through kaisen_data_henkan_st. For example, indexes 0, 3 and 4 begin the
    ''' string as "0,7,3". Only the in-memory DataSet row changes; nothing here writes to the
    ''' database.
    ''' </summary>
    Private Sub board1_kaisen_store()
        Dim st_data As String
        ' The first value is assigned without a leading comma, so the result has exactly eleven
        ' commas and splits back into twelve fields. The Integer result is converted to String
        ' implicitly.
        st_data = kaisen_data_henkan_st(ComboBox1.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox2.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox3.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox4.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox26.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox16.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox15.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox14.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox12.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox11.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox10.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox9.SelectedIndex)
        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード１") = st_data

    End Sub
    ''' <summary>
    ''' Mirror of board2_kaisen_load. Reordering either list would shift every setting into the
    ''' wrong box on the next load.
    ''' </summary>
    Private Sub board2_kaisen_store()
        Dim st_data As String
        st_data = kaisen_data_henkan_st(ComboBox51.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox50.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox49.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox48.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox47.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox46.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox45.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox44.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox8.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox7.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox6.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox5.SelectedIndex)
        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード２") = st_data

    End Sub
    ''' <summary>
    ''' Mirror of board3_kaisen_load for ボード３. A box with no selection stores -1, because the
    ''' mapping passes it through.
    ''' </summary>
    Private Sub board3_kaisen_store()
        Dim st_data As String
        st_data = kaisen_data_henkan_st(ComboBox100.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox99.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox98.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox97.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox96.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox95.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox94.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox93.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox91.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox54.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox53.SelectedIndex)
        st_data = st_data & "," & kaisen_data_henkan_st(ComboBox52.SelectedIndex)
        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード３") = st_data

    End Sub

    ''' <summary>
    ''' Copies the single-value columns of row 0 into controls. Each one passes through the Integer
    ''' ld_data, so these columns must hold numbers and not null. The combo-box columns are used
    ''' directly as SelectedIndex, without the board mapping.
    ''' </summary>
    Public Sub kaisen2_load()

        Dim ld_data As Integer

        '記録データを取得する

        TextBox66.Text = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＰＢＸ外線番号")
        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＰＢＸ発信")

        ' ＰＢＸ発信 works as a flag. Any nonzero value checks CheckBox3 and enables TextBox66 for the
        ' number; zero unchecks it and disables the box.
        If ld_data <> 0 Then
            CheckBox3.Checked = True
            TextBox66.Enabled = True
        Else
            CheckBox3.Checked = False
            TextBox66.Enabled = False
        End If

        'ＤＴ確認

        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＤＴ確認")
        ' ＤＴ確認 is the list index itself, so a stored value outside ComboBox106's items throws when
        ' assigned.
        ComboBox106.SelectedIndex = ld_data

        ' The numeric columns are shown as plain text. kaisen2_store parses them back with Val.
        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("呼出時間")
        TextBox72.Text = ld_data
        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("着信ベル回数")
        TextBox69.Text = ld_data
        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("回線閉塞時間")
        TextBox70.Text = ld_data
        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("トーキ判定")
        ComboBox101.SelectedIndex = ld_data

        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("外線応答判定")
        ComboBox17.SelectedIndex = ld_data

        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("外線時間")
        TextBox67.Text = ld_data
        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("内線応答判定")
        ComboBox92.SelectedIndex = ld_data


        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("内線時間")
        TextBox68.Text = ld_data


        ld_data = Kaisen_DataSet.Tables("回線設定").Rows(0).Item("リモコン着信回数")
        TextBox1.Text = ld_data

    End Sub

    ''' <summary>
    ''' Writes the controls back into the same columns kaisen2_load reads. Text boxes go through
    ''' Val, which reads leading digits and gives 0 for text that is not numeric; for example, "15s"
    ''' stores 15 and "" stores 0. Combo boxes store their SelectedIndex unchanged.
    ''' </summary>
    Public Sub kaisen2_store()

        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＰＢＸ外線番号") = TextBox66.Text

        ' The check box is saved as 1 or 0, which kaisen2_load's nonzero test reads back to the
        ' same state.
        If CheckBox3.Checked = True Then
            Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＰＢＸ発信") = 1

        Else
            Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＰＢＸ発信") = 0
        End If

        'ＤＴ確認

        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＤＴ確認") = ComboBox106.SelectedIndex
        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("呼出時間") = Val(TextBox72.Text)
        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("着信ベル回数") = Val(TextBox69.Text)
        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("回線閉塞時間") = Val(TextBox70.Text)
        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("トーキ判定") = ComboBox101.SelectedIndex

        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("外線応答判定") = ComboBox17.SelectedIndex

        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("外線時間") = Val(TextBox67.Text)

        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("内線応答判定") = ComboBox92.SelectedIndex

        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("内線時間") = Val(TextBox68.Text)

        Kaisen_DataSet.Tables("回線設定").Rows(0).Item("リモコン着信回数") = Val(TextBox1.Text)
    End Sub

    ''' <summary>
    ''' For a single keystroke, KeyPress fires after KeyDown. When the KeyDown handler has set
    ''' nonNumberEntered for a key other than Enter, the character is marked handled and never
    ''' reaches the box.
    ''' </summary>
    Private Sub ComboBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox1.KeyPress
        If nonNumberEntered Then
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Resets the shared flag first, so a leftover True from an earlier key cannot block this one.
    ''' KeyCode is compared numerically with 13, the value of Keys.Enter. Enter moves focus to
    ''' ComboBox2; any other key sets the flag so the matching KeyPress is suppressed.
    ''' </summary>
    Private Sub ComboBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox1.KeyDown

        nonNumberEntered = False

        If e.KeyCode = "13" Then
            ComboBox2.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' Same suppression as ComboBox1, driven by the flag that ComboBox2_KeyDown has just set.
    ''' </summary>
    Private Sub ComboBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox2.KeyPress
        If nonNumberEntered Then
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Enter steps to ComboBox3. Boxes in one group share one enable rule, so moving within a group
    ''' needs no check.
    ''' </summary>
    Private Sub ComboBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox2.KeyDown

        nonNumberEntered = False

        If e.KeyCode = "13" Then
            ComboBox3.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox3.KeyPress
        If nonNumberEntered Then
            e.Handled = True

        End If

    End Sub


    ''' <summary>
    ''' Enter steps to ComboBox4, the last box of board 1's first group.
    ''' </summary>
    Private Sub ComboBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox3.KeyDown

        nonNumberEntered = False

        If e.KeyCode = "13" Then
            ComboBox4.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox4.KeyPress
        If nonNumberEntered Then
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Enter on the last box of board 1's first group jumps to the first box of the next enabled
    ''' group. It scans (0,1) through (2,2) and falls back to ComboBox106. Outside the LAN case
    ''' nothing is disabled, so ComboBox26 is always next.
    ''' </summary>
    Private Sub ComboBox4_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox4.KeyDown

        nonNumberEntered = False

        If e.KeyCode = "13" Then
            If lan_mode <> 0 Then
                If lan_log <> 0 Then
                    If souchi_select_menu(0, 1) <> 0 Then
                        ComboBox26.Focus()
                    ElseIf souchi_select_menu(0, 2) <> 0 Then
                        ComboBox12.Focus()
                    ElseIf souchi_select_menu(1, 0) <> 0 Then
                        ComboBox51.Focus()
                    ElseIf souchi_select_menu(1, 1) <> 0 Then
                        ComboBox47.Focus()
                    ElseIf souchi_select_menu(1, 2) <> 0 Then
                        ComboBox8.Focus()
                    ElseIf souchi_select_menu(2, 0) <> 0 Then
                        ComboBox100.Focus()
                    ElseIf souchi_select_menu(2, 1) <> 0 Then
                        ComboBox96.Focus()
                    ElseIf souchi_select_menu(2, 2) <> 0 Then
                        ComboBox91.Focus()
                    Else
                        ComboBox106.Focus()
                    End If

                Else
                    ComboBox26.Focus()

                End If
            Else
                ComboBox26.Focus()

            End If

        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' Swallows the character when the flag is set, so the box cannot be typed into.
    ''' </summary>
    Private Sub ComboBox26_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox26.KeyPress
        If nonNumberEntered Then
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' First box of board 1's second group. Enter continues to ComboBox16.
    ''' </summary>
    Private Sub ComboBox26_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox26.KeyDown

        nonNumberEntered = False

        If e.KeyCode = "13" Then
            ComboBox16.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub


    Private Sub ComboBox16_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox16.KeyPress
        If nonNumberEntered Then
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Enter moves on to ComboBox15 within the same group.
    ''' </summary>
    Private Sub ComboBox16_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox16.KeyDown

        nonNumberEntered = False

        If e.KeyCode = "13" Then
            ComboBox15.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox15_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox15.KeyPress
        If nonNumberEntered Then
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Enter moves to ComboBox14, the group's last box.
    ''' </summary>
    Private Sub ComboBox15_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox15.KeyDown

        nonNumberEntered = False

        If e.KeyCode = "13" Then
            ComboBox14.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox14.KeyPress
        If nonNumberEntered Then
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' End of board 1's second group. The scan starts at (0,2), so an enabled third group gets
    ''' ComboBox12; otherwise focus goes on through boards 2 and 3, then to ComboBox106. Outside the
    ''' LAN case ComboBox12 is next.
    ''' </summary>
    Private Sub ComboBox14_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox14.KeyDown

        nonNumberEntered = False

        If e.KeyCode = "13" Then
            If lan_mode <> 0 Then
                If lan_log <> 0 Then
                    If souchi_select_menu(0, 2) <> 0 Then
                        ComboBox12.Focus()
                    ElseIf souchi_select_menu(1, 0) <> 0 Then
                        ComboBox51.Focus()
                    ElseIf souchi_select_menu(1, 1) <> 0 Then
                        ComboBox47.Focus()
                    ElseIf souchi_select_menu(1, 2) <> 0 Then
                        ComboBox8.Focus()
                    ElseIf souchi_select_menu(2, 0) <> 0 Then
                        ComboBox100.Focus()
                    ElseIf souchi_select_menu(2, 1) <> 0 Then
                        ComboBox96.Focus()
                    ElseIf souchi_select_menu(2, 2) <> 0 Then
                        ComboBox91.Focus()
                    Else
                        ComboBox106.Focus()
                    End If

                Else
                    ComboBox12.Focus()

                End If
            Else
                ComboBox12.Focus()

            End If

        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' Blocks typed characters in the first box of board 1's third group.
    ''' </summary>
    Private Sub ComboBox12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox12.KeyPress
        If nonNumberEntered Then
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Enter moves to ComboBox11.
    ''' </summary>
    Private Sub ComboBox12_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox12.KeyDown

        nonNumberEntered = False

        If e.KeyCode = "13" Then
            ComboBox11.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox11.KeyPress
        If nonNumberEntered Then
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Enter moves to ComboBox10.
    ''' </summary>
    Private Sub ComboBox11_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox11.KeyDown

        nonNumberEntered = False

        If e.KeyCode = "13" Then
            ComboBox10.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox10.KeyPress
        If nonNumberEntered Then
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Enter moves to ComboBox9, the last box of board 1's third group.
    ''' </summary>
    Private Sub ComboBox10_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox10.KeyDown

        nonNumberEntered = False

        If e.KeyCode = "13" Then
            ComboBox9.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' Discards the character whenever nonNumberEntered is True, using the value last set by
    ''' whichever KeyDown handler ran.
    ''' </summary>
    Private Sub ComboBox9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox9.KeyPress
        If nonNumberEntered Then
            e.Handled = True

        End If

    End Sub


End Class
