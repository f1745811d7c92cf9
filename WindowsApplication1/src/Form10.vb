' Reads the current step's settings from Access files in the startup folder through the Jet OLEDB
' provider, shows the step values in four labels, and builds a panel of up to 50 group buttons
' plus a ListView4 summary of the groups that the selected steps refer to. The Load handler first
' writes the group field pair for jouhou2_step(0) into jouhou_2_group_field. It then clears
' ListView4 and only after that calls settei_button_ld, which reads that array back.
' settei_button_ld names or hides each button from the group table, then walks the steps and lists
' each referenced group once. Data moves between them through shared variables such as grp_select,
' the step arrays and the count totals.
Partial Public Class Form49
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One flag per group button position. settei_button_ld sets an entry to 1 when the matching
    ''' row of the group table has a nonzero 個人情報数. It sets entry n-1 back to 0 for every group
    ''' number n that a selected step refers to, so afterwards a 1 marks a group that has members
    ''' but is not referenced. Indices 0 to 49 are written, so Jouhou_Group_Max must be at least 50.
    ''' </summary>
    Dim grp_button(Jouhou_Group_Max - 1) As Integer

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' Fills the 情報別 tables, shows the current step values, empties ListView4, and then resets the
    ''' colours and sets up the group buttons.
    ''' </summary>
    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '*********************** 個人設定のDaatasetの情報をFILLする。************************************
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\情報別.mdb"
        ' Row jouhou_step - 1 is read, so jouhou_step is 1-based and must not exceed the number of
        ' rows in 情報別グループ.
        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")
        ' Each second-level step s owns a block of three columns, and its two group fields sit at
        ' zero-based item positions 3s-1 and 3s; for s = 2 that is items 5 and 6. Appending ""
        ' turns the item into text, and settei_button_ld reads an empty result as a field with no
        ' groups. Only the slot for jouhou2_step(0) is written here.
        jouhou_2_group_field(jouhou2_step(0) - 1, 0) = f9.情報別グループDataSet.Tables("情報別グループ").Rows(jouhou_step - 1).Item(3 * jouhou2_step(0) - 1) & ""
        jouhou_2_group_field(jouhou2_step(0) - 1, 1) = f9.情報別グループDataSet.Tables("情報別グループ").Rows(jouhou_step - 1).Item(3 * jouhou2_step(0)) & ""

        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        ' The 情報別設定 row is picked with the same jouhou_step - 1, so both tables must keep their
        ' steps in the same row order. The item at index jouhou2_step(0) is a comma list: "3,7"
        ' gives {"3","7"}, and an empty item gives a one-element array holding "".
        jouhou_data = CStr(f9.情報別設定DataSet.Tables("情報別設定").Rows(jouhou_step - 1).Item(jouhou2_step(0)) & "").Split(","c)


        '************************************冗長 START**********************************************
        f11.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\情報別通知.mdb"
        f11.情報別通知Adapter1.Fill(f11.情報別通知DataSet, "情報別通知")

        '************************************冗長 END**********************************************

        '****************パラメーターのINITIALIZE******************
        Label2.Text = jouhou_step
        Label11.Text = jouhou_1_name_field
        ' Label12 and Label4 show only the first entry of the step arrays, the one whose group
        ' fields were just read, although settei_button_ld also walks the later entries.
        Label12.Text = jouhou2_step(0)
        Label4.Text = jouhou_2_name_field(0)

        ' ListView4 must be emptied before settei_button_ld appends rows to it. Without this,
        ' loading the form again would list every group a second time below the old rows.
        ListView4.Items.Clear()

        ' Runs before settei_button_ld, so the colour reset comes before button_dsp_set is called
        ' for the listed groups.
        clr_dsp_color()

        '****************冗長********************START****************
        settei_button_ld()

        onoff1 = 0
        '****************冗長**************************************END****************

    End Sub


    ''' <summary>
    ''' Sets up the group buttons and the ListView4 summary in two passes over the グループ設定内容 table.
    ''' The first pass names or hides Button1 to Button50 by row position. The second pass follows
    ''' the comma lists in jouhou_2_group_field for each nonzero entry of jouhou2_step and adds one
    ''' row per distinct group. It rebuilds the shared totals jouhou_group_suu, jouhou_set_group_suu
    ''' and jouhou_ninzuu_suu, and appends to ListView4 without clearing it.
    ''' </summary>
    Sub settei_button_ld()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim wk_group3 As String
        Dim wk_group As String
        Dim wk_group2() As String
        Dim l As Integer
        Dim n As Integer
        Dim b As Integer

        '*********************グループ設定　ファイルのOPEN************************
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\グループ設定.mdb"
        ' The dataset is cleared before the Fill, so each call starts from an empty table and Rows(i)
        ' means the same row every time. The rows stay loaded for the group buttons' clicks.
        f27.グループ内容DataSet.Clear()
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定内容")

        '*****************グループ設定用button dsiplay 準備　********************
        i = 0
        ' Ends as the number of the first 50 rows whose 個人情報数 is nonzero.
        jouhou_group_suu = 0
        ' Exactly 50 rows are read, so the table must hold at least 50 rows. A shorter table makes
        ' Rows(i) throw before the second pass starts.
        While (i < 50)

            '****************DatasetからGrup名、個人情報　を取り出す**************
            b = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("個人情報数")
            ' Only zero counts as empty, so any other value, negative ones included, gives the
            ' button a name.
            If b <> 0 Then
                ' Row i is shown on button number i + 1, so row 0 is Button1 and row 49 is
                ' Button50. This branch sets only the text and leaves the button's visibility as
                ' it was.
                Select Case i
                    Case 0
                        Button1.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 1
                        Button2.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 2
                        Button3.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 3
                        Button4.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 4
                        Button5.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 5
                        Button6.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 6
                        Button7.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 7
                        Button8.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 8
                        Button9.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 9
                        Button10.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 10
                        Button11.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 11
                        Button12.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 12
                        Button13.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 13
                        Button14.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 14
                        Button15.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 15
                        Button16.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 16
                        Button17.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 17
                        Button18.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 18
                        Button19.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 19
                        Button20.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 20
                        Button21.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 21
                        Button22.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 22
                        Button23.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 23
                        Button24.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 24
                        Button25.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 25
                        Button26.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 26
                        Button27.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 27
                        Button28.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 28
                        Button29.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 29
                        Button30.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 30
                        Button31.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 31
                        Button32.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 32
                        Button33.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 33
                        Button34.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 34
                        Button35.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 35
                        Button36.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 36
                        Button37.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 37
                        Button38.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 38
                        Button39.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 39
                        Button40.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 40
                        Button41.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 41
                        Button42.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 42
                        Button43.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 43
                        Button44.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 44
                        Button45.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 45
                        Button46.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 46
                        Button47.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 47
                        Button48.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 48
                        Button49.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                    Case 49
                        Button50.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")

                End Select
                jouhou_group_suu = jouhou_group_suu + 1

                grp_button(i) = 1

            Else
                ' Each hidden button takes one label with it. The label numbers do not follow the
                ' button numbers (Button3 goes with Label16, Button26 with Label39), so check this
                ' table before moving or renaming a control.
                Select Case (i)
                    Case 0
                        Button1.Text = ""
                        Button1.Visible = False
                        Label7.Visible = False
                    Case 1
                        Button2.Text = ""
                        Button2.Visible = False
                        Label9.Visible = False
                    Case 2
                        Button3.Text = ""
                        Button3.Visible = False
                        Label16.Visible = False
                    Case 3
                        Button4.Text = ""
                        Button4.Visible = False
                        Label15.Visible = False

                    Case 4
                        Button5.Text = ""
                        Button5.Visible = False
                        Label18.Visible = False
                    Case 5
                        Button6.Text = ""
                        Button6.Visible = False
                        Label10.Visible = False
                    Case 6
                        Button7.Text = ""
                        Button7.Visible = False
                        Label13.Visible = False
                    Case 7
                        Button8.Text = ""
                        Button8.Visible = False
                        Label14.Visible = False
                    Case 8
                        Button9.Text = ""
                        Button9.Visible = False
                        Label17.Visible = False
                    Case 9
                        Button10.Text = ""
                        Button10.Visible = False
                        Label19.Visible = False
                    Case 10
                        Button11.Text = ""
                        Button11.Visible = False
                        Label20.Visible = False
                    Case 11
                        Button12.Text = ""
                        Button12.Visible = False
                        Label21.Visible = False
                    Case 12
                        Button13.Text = ""
                        Button13.Visible = False
                        Label22.Visible = False
                    Case 13
                        Button14.Text = ""
                        Button14.Visible = False
                        Label23.Visible = False
                    Case 14
                        Button15.Text = ""
                        Button15.Visible = False
                        Label24.Visible = False
                    Case 15
                        Button16.Text = ""
                        Button16.Visible = False
                        Label25.Visible = False
                    Case 16
                        Button17.Text = ""
                        Button17.Visible = False
                        Label26.Visible = False
                    Case 17
                        Button18.Text = ""
                        Button18.Visible = False
                        Label27.Visible = False
                    Case 18
                        Button19.Text = ""
                        Button19.Visible = False
                        Label28.Visible = False
                    Case 19
                        Button20.Text = ""
                        Button20.Visible = False
                        Label29.Visible = False
                    Case 20
                        Button21.Text = ""
                        Button21.Visible = False
                        Label30.Visible = False
                    Case 21
                        Button22.Text = ""
                        Button22.Visible = False
                        Label31.Visible = False
                    Case 22
                        Button23.Text = ""
                        Button23.Visible = False
                        Label32.Visible = False
                    Case 23
                        Button24.Text = ""
                        Button24.Visible = False
                        Label33.Visible = False
                    Case 24
                        Button25.Text = ""
                        Button25.Visible = False
                        Label34.Visible = False
                    Case 25
                        Button26.Text = ""
                        Button26.Visible = False
                        Label39.Visible = False
                    Case 26
                        Button27.Text = ""
                        Button27.Visible = False
                        Label38.Visible = False
                    Case 27
                        Button28.Text = ""
                        Button28.Visible = False
                        Label37.Visible = False
                    Case 28
                        Button29.Text = ""
                        Button29.Visible = False
                        Label36.Visible = False
                    Case 29
                        Button30.Text = ""
                        Button30.Visible = False
                        Label35.Visible = False
                    Case 30
                        Button31.Text = ""
                        Button31.Visible = False
                        Label40.Visible = False
                    Case 31
                        Button32.Text = ""
                        Button32.Visible = False
                        Label41.Visible = False
                    Case 32
                        Button33.Text = ""
                        Button33.Visible = False
                        Label42.Visible = False
                    Case 33
                        Button34.Text = ""
                        Button34.Visible = False
                        Label43.Visible = False
                    Case 34
                        Button35.Text = ""
                        Button35.Visible = False
                        Label44.Visible = False
                    Case 35
                        Button36.Text = ""
                        Button36.Visible = False
                        Label49.Visible = False
                    Case 36
                        Button37.Text = ""
                        Button37.Visible = False
                        Label48.Visible = False
                    Case 37
                        Button38.Text = ""
                        Button38.Visible = False
                        Label47.Visible = False
                    Case 38
                        Button39.Text = ""
                        Button39.Visible = False
                        Label46.Visible = False
                    Case 39
                        Button40.Text = ""
                        Button40.Visible = False
                        Label45.Visible = False
                    Case 40
                        Button41.Text = ""
                        Button41.Visible = False
                        Label51.Visible = False
                    Case 41
                        Button42.Text = ""
                        Button42.Visible = False
                        Label52.Visible = False
                    Case 42
                        Button43.Text = ""
                        Button43.Visible = False
                        Label53.Visible = False
                    Case 43
                        Button44.Text = ""
                        Button44.Visible = False
                        Label54.Visible = False
                    Case 44
                        Button45.Text = ""
                        Button45.Visible = False
                        Label55.Visible = False
                    Case 45
                        Button46.Text = ""
                        Button46.Visible = False
                        Label56.Visible = False
                    Case 46
                        Button47.Text = ""
                        Button47.Visible = False
                        Label57.Visible = False
                    Case 47
                        Button48.Text = ""
                        Button48.Visible = False
                        Label58.Visible = False
                    Case 48
                        Button49.Text = ""
                        Button49.Visible = False
                        Label59.Visible = False
                    Case 49
                        Button50.Text = ""
                        Button50.Visible = False
                        Label60.Visible = False

                End Select

            End If
            i = i + 1
        End While

        '************設定件数　DATA FILL****************************************

        jouhou_ninzuu_suu = 0
        ' Both totals are rebuilt only from groups that pass the grp_select check below.
        jouhou_set_group_suu = 0
        i = 0
        '**************設定件数　計算と　set group 数計算***********************

        '*****************設定したGROUP数を取外す　ＭＡＸ１０　それに対応する。******************
        While i < 10

            ' All ten entries are checked. A zero entry is skipped rather than ending the loop, so
            ' a nonzero entry after it is still processed. Step value s reads slot s - 1 of
            ' jouhou_2_group_field, so step 3 uses slot 2.
            If jouhou2_step(i) <> 0 Then


                ' j picks one of the step's two group fields, the same pair that Load reads from
                ' item positions 3s-1 and 3s.
                j = 0
                While (j < 2)


                    '********情報別設定　dataset より　名称　取り出し *******************************************
                    '********名称をListviewにfill****************************************

                    wk_group = jouhou_2_group_field(jouhou2_step(i) - 1, j)

                    ' Exit While leaves only the inner j loop. An empty first field therefore also
                    ' skips the second field of that step, and the outer loop goes on with the
                    ' next step.
                    If wk_group = "" Then
                        Exit While
                    End If
                    ' Each field is a comma list of 1-based row numbers into the group table, for
                    ' example "4,9".
                    wk_group2 = wk_group.Split(","c)

                    '********************************冗長　START****************************************
                    l = UBound(wk_group2)
                    ' UBound gives the last index, so for "4,9" l is 1 and k visits 0 and 1.
                    k = 0
                    While (k <= l)

                        '******* 情報別グループ設定の何番目の設定なのかを取り出す*********************
                        n = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(Val(wk_group2(k)) - 1).Item("グループ番号")


                        ' n comes from row Val(item) - 1, so "4" reads row 3, and text with no
                        ' leading number gives row -1 and throws. grp_select(n - 1) lets each
                        ' group appear once even when several steps or both fields name it. This
                        ' method never clears grp_select, so a flag still set from earlier also
                        ' keeps that group out of the list.
                        If grp_select(n - 1) = 0 Then
                            grp_select(n - 1) = 1
                            ' The first column is the group number after three spaces, for example
                            ' "   12".
                            wk_group3 = "   " + CType(n, String)

                            Dim lvi As New ListViewItem(wk_group3)
                            With lvi
                                .SubItems.Add(f27.グループ内容DataSet.Tables("グループ設定内容").Rows(Val(wk_group2(k)) - 1).Item("グループ名"))
                                Dim j2 As Integer
                                Dim k2 As Integer
                                ' The third column depends on both menu switches. With both
                                ' nonzero it shows limit／members, using 人数制限 RQ as the limit, or
                                ' the member count when the limit is 0: limit 5 with 12 members
                                ' gives "5／12", and limit 0 gives "12／12". In every other case it
                                ' shows the member count alone, "12".
                                If ninzuu_set_menu <> 0 Then
                                    If ninzuu_naiyou_menu <> 0 Then
                                        j2 = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(Val(wk_group2(k)) - 1).Item("人数制限　RQ")
                                        k2 = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(Val(wk_group2(k)) - 1).Item("個人情報数")
                                        If j2 <> 0 Then
                                            .SubItems.Add(CType(j2, String) + "／" + CType(k2, String))
                                        Else
                                            .SubItems.Add(CType(k2, String) + "／" + CType(k2, String))
                                        End If
                                    Else
                                        k2 = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(Val(wk_group2(k)) - 1).Item("個人情報数")
                                        .SubItems.Add(CType(k2, String))
                                    End If
                                Else
                                    k2 = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(Val(wk_group2(k)) - 1).Item("個人情報数")
                                    .SubItems.Add(CType(k2, String))
                                End If
                                ' Adds the member count and never the limit, so the total is the
                                ' same under every menu setting.
                                jouhou_ninzuu_suu = jouhou_ninzuu_suu + k2
                            End With
                            Me.ListView4.Items.AddRange(New ListViewItem() {lvi})
                            ' Counts the distinct groups added, which is the value TextBox13
                            ' shows. button_dsp_set then receives the 1-based group number and the
                            ' step value that first named the group.
                            jouhou_set_group_suu = jouhou_set_group_suu + 1

                            '*********Button の要素取出し*********
                            button_dsp_set(n, Val(jouhou2_step(i)))

                        End If

                        ' Runs for every reference, repeated ones included. The first pass set
                        ' grp_button by row position i, while this line clears it by group number
                        ' n. The two refer to the same group only when a row's グループ番号 equals its
                        ' position plus one.
                        grp_button(n - 1) = 0
                        k = k + 1
                    End While
                    '**************************冗長 END********************************************

                    j = j + 1
                End While
            End If


            i = i + 1
        End While

        ' The count column (2) is renamed unless both menus are nonzero.
        If ninzuu_set_menu <> 0 Then
            If ninzuu_naiyou_menu = 0 Then
                ListView4.Columns(2).Text = "設定人数"
            End If
        Else
            ListView4.Columns(2).Text = "設定人数"
        End If
        TextBox13.Text = CType(jouhou_set_group_suu, String)

        f27.OleDbConnection1.Close()

    End Sub

End Class
