''' <summary>
''' Lets the user pick a destination group for the current group and edit its name, then returns the
''' choice through the shared copy_group_no_t and copy_group_name_t. Load fills the group table,
''' which the combo box reads by row index: combo index i means table row i and group number i + 1.
''' Button1 writes the shared values only after every check passes, so any other way out leaves them
''' at 0 and "".
''' </summary>
Public Class Form105

    Private nonNumberEntered As Boolean = False

    Private Sub Form105_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' The database file is expected in the application's startup folder.
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Application.StartupPath & "\グループ設定.mdb"
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定内容")

        Label1.Text = group_no_t
        Label5.Text = group_name_t
        ComboBox1.Text = ""
        TextBox1.Text = ""

        ' Reset here so that closing by Button2 or the window box reports no destination.
        copy_group_no_t = 0                           '初期値で更新
        copy_group_name_t = ""

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        If ComboBox1.Text <> "" Then
            ' Group numbers are one-based: SelectedIndex 2 means group 3, which is refused when
            ' Label1 also shows 3.
            If Val(ComboBox1.SelectedIndex + 1) <> Val(Label1.Text) Then
                ' A True result keeps the form open, with focus back in TextBox1.
                If f28.str_check(TextBox1.Text) Then
                    Dim ret As DialogResult
                    ret = MessageBox.Show("グループ名の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If ret = System.Windows.Forms.DialogResult.OK Then
                        TextBox1.Focus()
                        Exit Sub
                    End If
                End If

                copy_group_no_t = Val(ComboBox1.SelectedIndex + 1)
                copy_group_name_t = TextBox1.Text
            Else
                Dim ret As DialogResult
                ret = MessageBox.Show("転送先グループの指定に誤りがあります。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If ret = System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If
        Else
            Dim ret As DialogResult
            ret = MessageBox.Show("転送先グループの指定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If ret = System.Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
        End If

        Me.Close()

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub ComboBox1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        ' The flag set in KeyDown decides whether the character that follows is dropped.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub ComboBox1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown

        nonNumberEntered = False

        ' The string "13" converts to Keys.Enter. Enter moves focus to TextBox1, and KeyPress
        ' swallows any other key, so the combo takes no typed text.
        If e.KeyCode = "13" Then
            TextBox1.Focus()
        Else
            nonNumberEntered = True
        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Dim i As Integer
        Dim ret As DialogResult
        Dim j As Integer

        i = ComboBox1.SelectedIndex

        ' Choosing the current group again only shows a warning and leaves TextBox1 unchanged.
        If group_no_t <> i + 1 Then
            TextBox1.Text = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("グループ名")
            j = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i).Item("個人情報数")
        Else
            ret = MessageBox.Show("転送先グループの指定に誤りがあります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Private Sub TextBox1_KeyPress1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Blocks single quote, comma and double quote. The flag is normally False here because
        ' TextBox1_KeyDown resets it first.
        Select Case e.KeyChar
            Case "'"c
                e.Handled = True
            Case ","c
                e.Handled = True
            Case """"c
                e.Handled = True
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub

    Private Sub TextBox1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        nonNumberEntered = False

        ' 8 is Backspace and 46 is Delete; both pass with no extra action.
        If e.KeyCode = "8" Then

        ElseIf e.KeyCode = "46" Then

        ElseIf e.KeyCode = "13" Then
            Button1.Focus()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged

        Dim strText As TextBox
        strText = CType(sender, TextBox)

        ' Runs on every text change, including changes made in code by Load and
        ' SelectedIndexChanged.
        f2.moji_suu_limit(strText, 18)

    End Sub
End Class
