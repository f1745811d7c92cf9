' Toggles up to fifty groups in and out of a selection list through one click handler shared by
' fifty buttons. Each button maps to an index from 0 to 49. That index picks the same row of the
' グループ設定内容 table in f27's グループ内容DataSet, the same slot in grp_select, and one label whose color
' follows the button. Selecting appends the group's number and name to ListView4 and adds its
' 個人情報数 to jouhou_ninzuu_suu. Releasing removes that row by shifting later rows up and subtracts
' the same amount. jouhou_set_group_suu counts the listed rows and is echoed to TextBox13, so it
' has to stay equal to ListView4's item count for the release loop to index correctly.
Partial Public Class Form49
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The clicked button's Name, not its Text, decides which group is toggled, so renaming a
    ''' button in the designer changes which group it controls.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click, Button50.Click, Button49.Click, Button48.Click, Button47.Click, Button46.Click, Button45.Click, Button44.Click, Button43.Click, Button42.Click, Button41.Click, Button40.Click, Button39.Click, Button38.Click, Button37.Click, Button36.Click, Button35.Click, Button34.Click, Button33.Click, Button32.Click, Button31.Click, Button30.Click, Button29.Click, Button28.Click, Button27.Click, Button26.Click, Button25.Click, Button24.Click, Button23.Click, Button22.Click, Button21.Click, Button20.Click, Button19.Click, Button18.Click, Button17.Click, Button16.Click, Button15.Click, Button14.Click, Button13.Click, Button12.Click, Button11.Click, Button10.Click, Button9.Click, Button8.Click, Button7.Click, Button5.Click, Button4.Click, Button3.Click, Button2.Click, Button6.Click


        ' After the Select Case below, num always holds a value from 0 to 49, used both as a table
        ' row index and as a grp_select slot.
        Dim num As Integer
        Dim yobidashi As Button = CType(sender, Button)
        Dim btn_mei As String = yobidashi.Name
        ' Button1 to Button49 map to 0 to 48 by subtracting one from the number in the name.
        Select Case btn_mei
            Case "Button1"
                num = 0
            Case "Button2"
                num = 1
            Case "Button3"
                num = 2
            Case "Button4"
                num = 3
            Case "Button5"
                num = 4
            Case "Button6"
                num = 5
            Case "Button7"
                num = 6
            Case "Button8"
                num = 7
            Case "Button9"
                num = 8
            Case "Button10"
                num = 9
            Case "Button11"
                num = 10
            Case "Button12"
                num = 11
            Case "Button13"
                num = 12
            Case "Button14"
                num = 13
            Case "Button15"
                num = 14
            Case "Button16"
                num = 15
            Case "Button17"
                num = 16
            Case "Button18"
                num = 17
            Case "Button19"
                num = 18
            Case "Button20"
                num = 19
            Case "Button21"
                num = 20
            Case "Button22"
                num = 21
            Case "Button23"
                num = 22
            Case "Button24"
                num = 23
            Case "Button25"
                num = 24
            Case "Button26"
                num = 25
            Case "Button27"
                num = 26
            Case "Button28"
                num = 27
            Case "Button29"
                num = 28
            Case "Button30"
                num = 29
            Case "Button31"
                num = 30
            Case "Button32"
                num = 31
            Case "Button33"
                num = 32
            Case "Button34"
                num = 33
            Case "Button35"
                num = 34
            Case "Button36"
                num = 35
            Case "Button37"
                num = 36
            Case "Button38"
                num = 37
            Case "Button39"
                num = 38
            Case "Button40"
                num = 39
            Case "Button41"
                num = 40
            Case "Button42"
                num = 41
            Case "Button43"
                num = 42
            Case "Button44"
                num = 43
            Case "Button45"
                num = 44
            Case "Button46"
                num = 45
            Case "Button47"
                num = 46
            Case "Button48"
                num = 47
            Case "Button49"
                num = 48
            ' Button50 lands here, along with any name not listed above: a click on Button50 gives
            ' num 49, which reads row 49 of the table and colors Label60.
            Case Else
                num = 49
        End Select

        ' A nonzero grp_select entry means the group is already listed, so a second click on the
        ' same button releases it; the entry is set to 1 on selection and 0 on release.
        If grp_select(num) Then
            '解除
            Dim z As Integer
            ' f stays 0 until the matching row is found, then switches the loop from searching to
            ' shifting rows up.
            Dim f As Integer
            z = 0
            f = 0
            ' Walks the first jouhou_set_group_suu rows of ListView4, which relies on that count
            ' matching the list's actual item count.
            While (z < jouhou_set_group_suu)
                If f = 0 Then
                    ' A row matches when the numeric value of its first column equals num + 1. Val
                    ' skips the three leading spaces added on selection, so "   3" matches num 2.
                    ' A match therefore depends on the table's グループ番号 for row num being num + 1.
                    If Val(ListView4.Items.Item(z).SubItems.Item(0).Text) = num + 1 Then
                        ' The matched row is only blanked here. It is overwritten by the next row
                        ' on the following pass, or, if it is the last row, removed after the
                        ' loop.
                        ListView4.Items(z).SubItems.Item(0).Text = ""
                        ListView4.Items(z).SubItems.Item(1).Text = ""
                        f = 1
                    End If
                Else
                    ' Example: with rows A, B, C and B matching at z = 1, the pass at z = 2 copies
                    ' C into slot 1, giving A, C, C, and the trailing duplicate is then dropped.
                    ListView4.Items(z - 1).SubItems.Item(0).Text = ListView4.Items(z).SubItems.Item(0).Text
                    ListView4.Items(z - 1).SubItems.Item(1).Text = ListView4.Items(z).SubItems.Item(1).Text
                End If
                z = z + 1
            End While
            ' After the loop, z equals jouhou_set_group_suu, so this removes the last row; after
            ' the shift it holds either the blanked match or a duplicate of the row above it.
            ListView4.Items(z - 1).Remove()
            jouhou_set_group_suu = jouhou_set_group_suu - 1
            ' Subtracts the 個人情報数 read again from table row num, the same cell that was added on
            ' selection, so the running total returns to its earlier value only if that cell is
            ' unchanged since then.
            jouhou_ninzuu_suu = jouhou_ninzuu_suu - Val(f27.グループ内容DataSet.Tables("グループ設定内容").Rows(num).Item("個人情報数"))
            grp_select(num) = 0
            ' TextBox13 shows how many groups are listed after the change.
            TextBox13.Text = CStr(jouhou_set_group_suu)
            ' The button and its paired label both switch to jouhou_off_color, an integer Win32
            ' color value that ColorTranslator.FromWin32 turns into a Color.
            yobidashi.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
            ' The index-to-label mapping is not sequential: 0 goes to Label7, 1 to Label9 and 5 to
            ' Label10. The same table is repeated in the selection branch below, so both copies
            ' have to change together.
            Select Case num
                Case 0
                    Label7.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 1
                    Label9.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 2
                    Label16.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 3
                    Label15.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 4
                    Label18.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 5
                    Label10.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 6
                    Label13.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 7
                    Label14.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 8
                    Label17.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 9
                    Label19.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 10
                    Label20.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 11
                    Label21.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 12
                    Label22.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 13
                    Label23.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 14
                    Label24.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 15
                    Label25.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 16
                    Label26.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 17
                    Label27.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 18
                    Label28.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 19
                    Label29.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 20
                    Label30.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 21
                    Label31.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 22
                    Label32.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 23
                    Label33.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 24
                    Label34.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                ' Indices 25 through 29 run backwards, from Label39 down to Label35.
                Case 25
                    Label39.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 26
                    Label38.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 27
                    Label37.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 28
                    Label36.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 29
                    Label35.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 30
                    Label40.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 31
                    Label41.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 32
                    Label42.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 33
                    Label43.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 34
                    Label44.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                ' Indices 35 through 39 also run backwards, from Label49 down to Label45. Label50
                ' is not used, so index 40 starts at Label51.
                Case 35
                    Label49.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 36
                    Label48.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 37
                    Label47.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 38
                    Label46.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 39
                    Label45.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 40
                    Label51.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 41
                    Label52.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 42
                    Label53.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 43
                    Label54.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 44
                    Label55.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 45
                    Label56.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 46
                    Label57.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 47
                    Label58.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                Case 48
                    Label59.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
                ' Since num never exceeds 49, Case Else serves only index 49, which pairs with
                ' Label60.
                Case Else
                    Label60.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
            End Select

        Else
            '一時選択
            Dim row As Integer
            Dim input_suu As Integer
            Dim group_ch As String

            ' Reads the group number from row num, the same row whose 個人情報数 is later subtracted on
            ' release.
            group_ch = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(num).Item("グループ番号")
            ' Three leading spaces pad the number in the first column. The release search reads it
            ' back through Val, which ignores the padding.
            group_ch = "   " + group_ch
            Dim lvt As New ListViewItem(group_ch)
            ' The second column holds the group name; the release branch shifts this column along
            ' with the first one.
            lvt.SubItems.Add(f27.グループ内容DataSet.Tables("グループ設定内容").Rows(num).Item("グループ名"))
            row = Val(f27.グループ内容DataSet.Tables("グループ設定内容").Rows(num).Item("人数制限　RQ"))
            ' Val turns the 個人情報数 cell into a number. A cell with no leading digits gives 0 and
            ' adds nothing to jouhou_ninzuu_suu.
            input_suu = Val(f27.グループ内容DataSet.Tables("グループ設定内容").Rows(num).Item("個人情報数"))
            jouhou_ninzuu_suu = jouhou_ninzuu_suu + input_suu
            ' New groups go to the end of ListView4, so the list follows the order of clicks, not
            ' the group index. This is why the release branch searches for the row instead of
            ' indexing it by num.
            ListView4.Items.AddRange(New ListViewItem() {lvt})
            ' Incremented right after the append so the count keeps matching ListView4's item
            ' count, which the release loop depends on.
            jouhou_set_group_suu = jouhou_set_group_suu + 1
            ' Marking the slot here makes the next click on the same button take the release
            ' branch.
            grp_select(num) = 1
            TextBox13.Text = CStr(jouhou_set_group_suu)
            ' jouhou_rinji_color marks the tentative selection on both the button and its label,
            ' in contrast to jouhou_off_color used on release.
            yobidashi.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
            ' This mirrors the label table in the release branch case for case: for example, num
            ' 25 colors Label39 in both branches.
            Select Case num
                Case 0
                    Label7.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 1
                    Label9.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 2
                    Label16.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 3
                    Label15.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 4
                    Label18.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 5
                    Label10.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 6
                    Label13.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 7
                    Label14.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 8
                    Label17.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 9
                    Label19.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 10
                    Label20.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 11
                    Label21.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 12
                    Label22.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 13
                    Label23.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 14
                    Label24.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 15
                    Label25.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 16
                    Label26.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 17
                    Label27.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 18
                    Label28.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 19
                    Label29.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 20
                    Label30.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 21
                    Label31.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 22
                    Label32.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 23
                    Label33.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 24
                    Label34.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                ' As in the release branch, indices 25 through 29 pair with Label39 down to
                ' Label35 in reverse order.
                Case 25
                    Label39.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 26
                    Label38.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 27
                    Label37.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 28
                    Label36.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 29
                    Label35.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 30
                    Label40.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 31
                    Label41.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 32
                    Label42.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 33
                    Label43.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 34
                    Label44.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                ' Indices 35 through 39 map to Label49 down to Label45, and index 40 then skips to
                ' Label51.
                Case 35
                    Label49.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 36
                    Label48.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 37
                    Label47.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 38
                    Label46.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 39
                    Label45.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 40
                    Label51.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 41
                    Label52.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 42
                    Label53.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 43
                    Label54.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 44
                    Label55.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 45
                    Label56.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 46
                    Label57.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 47
                    Label58.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                Case 48
                    Label59.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
                ' Only num 49, from Button50, reaches this case, and it colors Label60 with the
                ' selection color.
                Case Else
                    Label60.BackColor = ColorTranslator.FromWin32(jouhou_rinji_color)
            End Select
        End If

    End Sub
End Class
