' Edits eleven on/off choices, held in exp_sel_item(0) through exp_sel_item(10), plus a two-way
' choice held in exp_sel_menu. Load copies these values into checkboxes and radio buttons. Button7
' copies the controls back, and Button3 sets cancel_rq to 1 and closes the form; Load resets
' cancel_rq to 0. Each checkbox and radio button has a KeyDown/KeyPress pair that shares the
' nonNumberEntered flag: Enter moves focus along a fixed chain ending at Button7, and any other
' key is swallowed in KeyPress. The checkbox order in the focus chain matches the index order used
' by Load and Button7.
Imports System
Imports System.IO.Ports
Imports System.Math
Public Class Form95
    ''' <summary>
    ''' Each KeyDown handler sets this flag, and the KeyPress handler that follows for the same key
    ''' reads it. True means the key was not Enter and its KeyPress must be discarded.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False

    ''' <summary>
    ''' Marks the dialog as cancelled before closing. Values already saved by Button7 stay in
    ''' exp_sel_item and exp_sel_menu, because closing does not undo them.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        cancel_rq = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the controls from the stored choices on each load, so reopening shows what Button7
    ''' last saved. CheckBox1, 3, 5, 17, 23, 24, 6, 12, 20, 2 and 4 map to exp_sel_item(0) through
    ''' (10). Button7 uses the same mapping in reverse, so changing one side means changing the
    ''' other.
    ''' </summary>
    Private Sub Form95_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If exp_sel_item(0) = False Then
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If
        If exp_sel_item(1) = False Then
            CheckBox3.Checked = False
        Else
            CheckBox3.Checked = True
        End If
        If exp_sel_item(2) = False Then
            CheckBox5.Checked = False
        Else
            CheckBox5.Checked = True
        End If
        If exp_sel_item(3) = False Then
            CheckBox17.Checked = False
        Else
            CheckBox17.Checked = True
        End If
        If exp_sel_item(4) = False Then
            CheckBox23.Checked = False
        Else
            CheckBox23.Checked = True
        End If
        If exp_sel_item(5) = False Then
            CheckBox24.Checked = False
        Else
            CheckBox24.Checked = True
        End If
        If exp_sel_item(6) = False Then
            CheckBox6.Checked = False
        Else
            CheckBox6.Checked = True
        End If
        If exp_sel_item(7) = False Then
            CheckBox12.Checked = False
        Else
            CheckBox12.Checked = True
        End If
        If exp_sel_item(8) = False Then
            CheckBox20.Checked = False
        Else
            CheckBox20.Checked = True
        End If
        If exp_sel_item(9) = False Then
            CheckBox2.Checked = False
        Else
            CheckBox2.Checked = True
        End If
        If exp_sel_item(10) = False Then
            CheckBox4.Checked = False
        Else
            CheckBox4.Checked = True
        End If

        ' When exp_sel_menu is False, RadioButton1 is selected and both group boxes are disabled;
        ' when it is True, RadioButton2 is selected and both are enabled. The radio Click handlers
        ' apply the same pairing.
        If exp_sel_menu = False Then
            RadioButton1.Checked = True
            RadioButton2.Checked = False
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
        Else
            RadioButton1.Checked = False
            RadioButton2.Checked = True
            GroupBox1.Enabled = True
            GroupBox2.Enabled = True

        End If
        ' Cleared on every load so that a 1 left by an earlier Button3 does not carry over.
        ' Afterwards cancel_rq is 1 only if Button3 closed this instance.
        cancel_rq = 0
    End Sub
    ''' <summary>
    ''' Sets both radio buttons explicitly, then disables GroupBox1 and GroupBox2, giving the same
    ''' state Load shows for exp_sel_menu False.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        RadioButton1.Checked = True
        RadioButton2.Checked = False
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
    End Sub

    ''' <summary>
    ''' Mirror of RadioButton1_Click: selects RadioButton2 and enables both group boxes, which is
    ''' the state Button7 saves as exp_sel_menu True.
    ''' </summary>
    Private Sub RadioButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        RadioButton1.Checked = False
        RadioButton2.Checked = True
        GroupBox1.Enabled = True
        GroupBox2.Enabled = True

    End Sub

    ''' <summary>
    ''' Runs after RadioButton1_KeyDown for the same key. When that handler has flagged a non-Enter
    ''' key, marking the event handled stops the character from being processed further.
    ''' </summary>
    Private Sub RadioButton1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RadioButton1.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
            Return
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus straight to Button7 and skips the checkboxes, which matches RadioButton1
    ''' leaving the group boxes disabled. Every other key sets the flag so the following KeyPress is
    ''' discarded.
    ''' </summary>
    Private Sub RadioButton1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
       Handles RadioButton1.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False

        ' The string "13" is converted to the number 13 for comparison with the Keys value, and 13
        ' is Keys.Enter, so only the Enter key takes this branch.
        If e.KeyCode = "13" Then
            Button7.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    'ラジオボタン 結果を１行にして出力する
    Private Sub RadioButton2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RadioButton2.KeyPress
        ' Same rule as RadioButton1_KeyPress, using the flag just set by RadioButton2_KeyDown.
        If nonNumberEntered = True Then
            e.Handled = True
            Return
        End If
    End Sub

    ''' <summary>
    ''' Unlike RadioButton1, Enter here moves focus into the checkbox chain at CheckBox1, since
    ''' RadioButton2 is the choice that enables the group boxes.
    ''' </summary>
    Private Sub RadioButton2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
       Handles RadioButton2.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False

        If e.KeyCode = "13" Then
            CheckBox1.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' Saves the control states back into the stored choices. The form stays open, and cancel_rq
    ''' keeps the 0 set by Load. Checkbox values are saved whichever radio button is selected, so
    ''' disabling the group boxes does not clear them.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If CheckBox1.Checked = False Then
            exp_sel_item(0) = False
        Else
            exp_sel_item(0) = True
        End If

        If CheckBox3.Checked = False Then
            exp_sel_item(1) = False
        Else
            exp_sel_item(1) = True
        End If

        If CheckBox5.Checked = False Then
            exp_sel_item(2) = False
        Else
            exp_sel_item(2) = True
        End If

        If CheckBox17.Checked = False Then
            exp_sel_item(3) = False
        Else
            exp_sel_item(3) = True
        End If

        If CheckBox23.Checked = False Then
            exp_sel_item(4) = False
        Else
            exp_sel_item(4) = True
        End If

        If CheckBox24.Checked = False Then
            exp_sel_item(5) = False
        Else
            exp_sel_item(5) = True
        End If

        If CheckBox6.Checked = False Then
            exp_sel_item(6) = False
        Else
            exp_sel_item(6) = True
        End If

        If CheckBox12.Checked = False Then
            exp_sel_item(7) = False
        Else
            exp_sel_item(7) = True
        End If

        If CheckBox20.Checked = False Then
            exp_sel_item(8) = False
        Else
            exp_sel_item(8) = True
        End If

        If CheckBox2.Checked = False Then
            exp_sel_item(9) = False
        Else
            exp_sel_item(9) = True
        End If

        If CheckBox4.Checked = False Then
            exp_sel_item(10) = False
        Else
            exp_sel_item(10) = True
        End If
        ' Example: with RadioButton2 selected, RadioButton1.Checked is False, so exp_sel_menu
        ' becomes True. The next Load then selects RadioButton2 and enables both group boxes
        ' again.
        If RadioButton1.Checked = True Then
            exp_sel_menu = False
        Else
            exp_sel_menu = True
        End If

    End Sub

    ''' <summary>
    ''' All the checkbox KeyPress handlers follow one pattern: they discard the key whenever the
    ''' matching KeyDown has flagged it as not Enter.
    ''' </summary>
    Private Sub CheckBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox1.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
            Return
        End If
    End Sub

    ''' <summary>
    ''' Each checkbox KeyDown clears the flag, then on Enter focuses the next control in the chain
    ''' CheckBox1, 3, 5, 17, 23, 24, 6, 12, 20, 2, 4, Button7. Inserting or reordering a checkbox
    ''' means updating the previous handler's focus target.
    ''' </summary>
    Private Sub CheckBox1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
       Handles CheckBox1.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False

        If e.KeyCode = "13" Then
            CheckBox3.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox3.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
            Return
        End If
    End Sub

    Private Sub CheckBox3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
       Handles CheckBox3.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False

        If e.KeyCode = "13" Then
            CheckBox5.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox5.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
            Return
        End If
    End Sub

    Private Sub CheckBox5_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
       Handles CheckBox5.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False

        If e.KeyCode = "13" Then
            CheckBox17.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox17_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox17.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
            Return
        End If
    End Sub

    Private Sub CheckBox17_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
       Handles CheckBox17.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False

        If e.KeyCode = "13" Then
            CheckBox23.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox23_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox23.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
            Return
        End If
    End Sub

    Private Sub CheckBox23_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
       Handles CheckBox23.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False

        ' CheckBox23 is index 4 and CheckBox24 is index 5, so the chain follows the stored index
        ' order rather than the numbers in the control names.
        If e.KeyCode = "13" Then
            CheckBox24.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox24.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
            Return
        End If
    End Sub

    Private Sub CheckBox24_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
       Handles CheckBox24.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False

        If e.KeyCode = "13" Then
            CheckBox6.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox6.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
            Return
        End If
    End Sub

    Private Sub CheckBox6_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
       Handles CheckBox6.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False

        If e.KeyCode = "13" Then
            CheckBox12.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox12.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
            Return
        End If
    End Sub

    Private Sub CheckBox12_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
       Handles CheckBox12.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False

        If e.KeyCode = "13" Then
            CheckBox20.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox20.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
            Return
        End If
    End Sub

    Private Sub CheckBox20_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
       Handles CheckBox20.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False

        ' CheckBox20 (index 8) is followed by CheckBox2 (index 9), again following index order.
        If e.KeyCode = "13" Then
            CheckBox2.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox2.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
            Return
        End If
    End Sub

    Private Sub CheckBox2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
       Handles CheckBox2.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False

        If e.KeyCode = "13" Then
            CheckBox4.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox4.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
            Return
        End If
    End Sub

    ''' <summary>
    ''' Last link of the chain: Enter on CheckBox4 moves focus to Button7, where a further Enter
    ''' clicks it and saves the choices.
    ''' </summary>
    Private Sub CheckBox4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
       Handles CheckBox4.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False

        If e.KeyCode = "13" Then
            Button7.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
End Class
