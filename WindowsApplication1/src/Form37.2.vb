Partial Public Class Form37
    Inherits System.Windows.Forms.Form

    'コンボボックス〜テキストボックス等でInputしたときにEnterキーでカーソルを移動するプログラム
    Dim nonNumberEntered As Boolean

    ''' <summary>
    ''' These WithEvents fields let the Handles clauses below attach key handlers to the controls.
    ''' Every handler on the form reads or writes the one nonNumberEntered field, so each KeyPress
    ''' must come straight after the KeyDown of the same keystroke for the suppression to match the
    ''' right key.
    ''' </summary>
    Friend WithEvents ComboBox101 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox92 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox106 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' In the Enter order the combo boxes fall into six runs of four: 51 to 48, 47 to 44, 8 to 5,
    ''' 100 to 97, 96 to 93, then 91, 54, 53 and 52. Each run is passed through in that order.
    ''' </summary>
    Friend WithEvents ComboBox48 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox49 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox50 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox51 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox44 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox45 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox46 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox47 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox52 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox53 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox54 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox97 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox98 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox99 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox100 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' KeyDown runs before KeyPress for the same keystroke, so each KeyDown decides through
    ''' nonNumberEntered whether the matching KeyPress swallows the character. The flag is one field
    ''' shared by every control on the form. Each KeyDown resets it, so it describes only the most
    ''' recent key. Enter leaves it False and any other key sets it True.
    ''' </summary>
    Private Sub ComboBox9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox9.KeyDown
        ' From ComboBox9, Enter can jump to the head of any of the six runs (ComboBox51, 47, 8,
        ' 100, 96 or 91) or past all of them to ComboBox106. Which one depends on lan_mode,
        ' lan_log and the souchi_select_menu entries (1,0) to (2,2), taken in that order.
        nonNumberEntered = False
        ' 13 is the key code of Enter.
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            If lan_mode Then
                ' The souchi_select_menu flags steer the jump only when lan_mode and lan_log are
                ' both True. In every other case Enter walks all six runs in order, starting at
                ' ComboBox51.
                If lan_log Then
                    ' The first True entry wins. Example: with only (2,1) True, the tests for
                    ' (1,0), (1,1), (1,2) and (2,0) fail and focus goes to ComboBox96. With all
                    ' six False, focus skips every run and lands on ComboBox106.
                    If souchi_select_menu(1, 0) Then
                        ComboBox51.Focus()
                    ElseIf souchi_select_menu(1, 1) Then
                        ComboBox47.Focus()
                    ElseIf souchi_select_menu(1, 2) Then
                        ComboBox8.Focus()
                    ElseIf souchi_select_menu(2, 0) Then
                        ComboBox100.Focus()
                    ElseIf souchi_select_menu(2, 1) Then
                        ComboBox96.Focus()
                    ElseIf souchi_select_menu(2, 2) Then
                        ComboBox91.Focus()
                    Else
                        ComboBox106.Focus()
                    End If
                Else
                    ' Both fallbacks go to ComboBox51, so lan_log False inside LAN mode behaves
                    ' the same as lan_mode False.
                    ComboBox51.Focus()
                End If
            Else
                ComboBox51.Focus()
            End If
        Else
            ' Arrow keys also set the flag here, but they raise no KeyPress, so the flag only
            ' matters for the next character key.
            nonNumberEntered = True
        End If
    End Sub
    ''' <summary>
    ''' Every key except Enter set nonNumberEntered in KeyDown, so no typed character, Backspace
    ''' included, reaches this combo box. A choice can only be made with keys that raise no
    ''' KeyPress, such as the arrows, or with the mouse. The other combo boxes and CheckBox3 use the
    ''' same suppression.
    ''' </summary>
    Private Sub ComboBox51_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox51.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Inside a run, each KeyDown moves Enter to the next box without any test. Only the last box
    ''' of a run (48, 44, 5, 97 and 93) looks at the flags again.
    ''' </summary>
    Private Sub ComboBox51_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox51.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox50.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox50_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox50.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox50_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox50.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox49.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox49_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox49.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox49_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox49.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox48.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox48_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox48.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' ComboBox48 closes the first run, so its test starts at (1,1) and never looks at (1,0) again.
    ''' </summary>
    Private Sub ComboBox48_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox48.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった

            If lan_mode Then
                If lan_log Then
                    ' Example: with lan_mode and lan_log True and only (1,0) and (2,2) True,
                    ' ComboBox9 sends Enter to ComboBox51. After 50 and 49, this test skips the
                    ' three middle runs and sends it on to ComboBox91.
                    If souchi_select_menu(1, 1) Then
                        ComboBox47.Focus()
                    ElseIf souchi_select_menu(1, 2) Then
                        ComboBox8.Focus()
                    ElseIf souchi_select_menu(2, 0) Then
                        ComboBox100.Focus()
                    ElseIf souchi_select_menu(2, 1) Then
                        ComboBox96.Focus()
                    ElseIf souchi_select_menu(2, 2) Then
                        ComboBox91.Focus()
                    Else
                        ComboBox106.Focus()
                    End If
                Else
                    ' Without LAN logging the second run is entered directly, whatever
                    ' souchi_select_menu holds.
                    ComboBox47.Focus()
                End If
            Else
                ComboBox47.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox47_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox47.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' ComboBox47 heads the second run. 47, 46 and 45 pass Enter straight on, ending at ComboBox44.
    ''' </summary>
    Private Sub ComboBox47_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox47.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox46.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox46_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox46.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox46_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox46.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox45.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox45_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox45.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox45_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox45.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox44.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox44_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox44.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox44_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox44.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった

            If lan_mode Then
                If lan_log Then
                    ' This is the same pattern one run later. Only (1,2) onward is tested, and
                    ' when none of those four is True, focus goes to ComboBox106.
                    If souchi_select_menu(1, 2) Then
                        ComboBox8.Focus()
                    ElseIf souchi_select_menu(2, 0) Then
                        ComboBox100.Focus()
                    ElseIf souchi_select_menu(2, 1) Then
                        ComboBox96.Focus()
                    ElseIf souchi_select_menu(2, 2) Then
                        ComboBox91.Focus()
                    Else
                        ComboBox106.Focus()
                    End If
                Else
                    ComboBox8.Focus()
                End If
            Else
                ComboBox8.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox8.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' ComboBox8 heads the third run, which runs 8, 7, 6 and then 5.
    ''' </summary>
    Private Sub ComboBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox8.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox7.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox7.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox7.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox6.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox6.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox6.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox5.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox5.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox5.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった

            If lan_mode Then
                If lan_log Then
                    ' At the end of the third run only the three (2, n) entries remain. Example:
                    ' (2,0) False and (2,1) True sends focus to ComboBox96, skipping the 100 to 97
                    ' run.
                    If souchi_select_menu(2, 0) Then
                        ComboBox100.Focus()
                    ElseIf souchi_select_menu(2, 1) Then
                        ComboBox96.Focus()
                    ElseIf souchi_select_menu(2, 2) Then
                        ComboBox91.Focus()
                    Else
                        ComboBox106.Focus()
                    End If
                Else
                    ComboBox100.Focus()
                End If
            Else
                ComboBox100.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox100_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox100.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' ComboBox100 heads the fourth run: 100, 99, 98, then 97.
    ''' </summary>
    Private Sub ComboBox100_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox100.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox99.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox99_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox99.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox99_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox99.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox98.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox98_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox98.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox98_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox98.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox97.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox97_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox97.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox97_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox97.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった

            If lan_mode Then
                If lan_log Then
                    ' Only (2,1) and (2,2) remain to test here. If both are False, the last two
                    ' runs are skipped.
                    If souchi_select_menu(2, 1) Then
                        ComboBox96.Focus()
                    ElseIf souchi_select_menu(2, 2) Then
                        ComboBox91.Focus()
                    Else
                        ComboBox106.Focus()
                    End If
                Else
                    ComboBox96.Focus()
                End If
            Else
                ComboBox96.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox96_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox96.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' ComboBox96 heads the fifth run: 96, 95, 94, then 93.
    ''' </summary>
    Private Sub ComboBox96_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox96.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox95.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox95_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox95.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox95_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox95.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox94.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox94_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox94.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox94_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox94.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox93.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox93_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox93.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox93_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox93.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった

            If lan_mode Then
                If lan_log Then
                    ' Only (2,2) is left. If it is False, the sixth run is skipped and focus goes
                    ' to ComboBox106.
                    If souchi_select_menu(2, 2) Then
                        ComboBox91.Focus()
                    Else
                        ComboBox106.Focus()
                    End If
                Else
                    ComboBox91.Focus()
                End If
            Else
                ComboBox91.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox91_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox91.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' ComboBox91 heads the last run, which continues with 54, 53 and 52.
    ''' </summary>
    Private Sub ComboBox91_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox91.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox54.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox54_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox54.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox54_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox54.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox53.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox53_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox53.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox53_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox53.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox52.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox52_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox52.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' ComboBox52 joins ComboBox106 without a test. So every Enter path out of ComboBox9, whatever
    ''' the flags, ends at ComboBox106.
    ''' </summary>
    Private Sub ComboBox52_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox52.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            ComboBox106.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox106_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox106.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' From ComboBox106, Enter leaves the combo box runs and goes through TextBox72, TextBox69,
    ''' TextBox70, ComboBox101 and TextBox1, then reaches CheckBox3.
    ''' </summary>
    Private Sub ComboBox106_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox106.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            TextBox72.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox101_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox101.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' ComboBox101 is reached from TextBox70 and passes Enter on to TextBox1. Like the other combo
    ''' boxes, it drops every typed character.
    ''' </summary>
    Private Sub ComboBox101_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox101.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            TextBox1.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub TextBox72_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox72.KeyPress
        ' kazu is set only in the digit branch, where it holds the typed digit's value for the
        ' length checks below.
        Dim kazu As Integer
        Select Case e.KeyChar
            Case "0"c To "9"c
                ' Val on a digit character gives its numeric value, e.g. "7"c gives 7.
                kazu = Val(e.KeyChar)
                ' The check uses the length and value of the whole current text, not the caret
                ' position. Empty text accepts any first digit. With one character, any digit may
                ' follow unless that character is 6, and after 6 only 0 may follow: "6" then "0"
                ' gives "60", but "6" then "5" is rejected. With two characters the third digit
                ' must be 1 to 6: "12" then "0" or "7" is rejected, and "12" then "4" gives "124".
                ' Three or more characters match no case, so any further digit is accepted.
                Select Case Len(Me.TextBox72.Text)
                    Case 0
                    Case 1
                        ' A single non-digit character reads as 0 through Val, which is not 6, so
                        ' any digit may follow it.
                        If (Val(Me.TextBox72.Text) <> 6) Or (Val(Me.TextBox72.Text) = 6 And kazu = 0) Then
                        Else
                            ' Setting Handled drops the digit before it reaches the text.
                            ' nonNumberEntered is never read in this branch, so the digit rules
                            ' alone decide.
                            e.Handled = True
                        End If
                    ' The check counts only the characters already present and ignores any
                    ' selection. Example: with "60" fully selected, typing "9" is judged as a
                    ' third digit and rejected, even though it would replace the whole text.
                    Case 2
                        If (kazu <> 0 And kazu <= 6) Then
                        Else
                            e.Handled = True
                        End If
                End Select
            ' Backspace arrives here as a character. It passes because KeyDown left
            ' nonNumberEntered False for Keys.Back.
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves on to TextBox69 without looking at the text, so a short value such as "6", or an
    ''' empty box, is left as it is.
    ''' </summary>
    Private Sub TextBox72_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox72.KeyDown
        nonNumberEntered = False
        Select Case e.KeyCode
            Case Keys.Enter
                '押されたキーがEnterキーだった
                TextBox69.Focus()
            ' Delete and Backspace keep nonNumberEntered False so the Backspace character passes
            ' KeyPress. Delete raises no KeyPress at all.
            Case Keys.Delete
            Case Keys.Back
            ' Any other key sets the flag, digit keys included. Digits are judged by the rules in
            ' KeyPress before the flag is read.
            Case Else
                nonNumberEntered = True
        End Select
    End Sub
    ''' <summary>
    ''' TextBox69, TextBox1, TextBox70, TextBox67 and TextBox68 share this filter. Digits always
    ''' pass, Backspace passes because its KeyDown kept the flag False, and letters, punctuation and
    ''' space are dropped. Example: typing "4", "a" and then Backspace leaves the box empty.
    ''' </summary>
    Private Sub TextBox69_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox69.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c
            ' Anything that is not a digit is dropped, unless its KeyDown was Enter, Delete or
            ' Backspace.
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter goes to TextBox70 without checking the text. Delete and Back keep the flag False just
    ''' as in TextBox72.
    ''' </summary>
    Private Sub TextBox69_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox69.KeyDown
        nonNumberEntered = False
        Select Case e.KeyCode
            Case Keys.Enter
                '押されたキーがEnterキーだった
                TextBox70.Focus()
            Case Keys.Delete
            Case Keys.Back
            Case Else
                nonNumberEntered = True
        End Select
    End Sub
    ''' <summary>
    ''' TextBox1 follows ComboBox101 in the Enter order and applies the plain digit filter, with no
    ''' length rules like those in TextBox72.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves to CheckBox3, whose own KeyDown then chooses between TextBox66 and ComboBox17.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        nonNumberEntered = False
        Select Case e.KeyCode
            Case Keys.Enter
                '押されたキーがEnterキーだった

                CheckBox3.Focus()

            Case Keys.Delete
            Case Keys.Back
            Case Else
                nonNumberEntered = True
        End Select
    End Sub
    Private Sub TextBox70_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox70.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' TextBox70 is reached from TextBox69 and hands Enter to ComboBox101.
    ''' </summary>
    Private Sub TextBox70_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox70.KeyDown
        nonNumberEntered = False
        Select Case e.KeyCode
            Case Keys.Enter
                '押されたキーがEnterキーだった
                ComboBox101.Focus()
            Case Keys.Delete
            Case Keys.Back
            Case Else
                nonNumberEntered = True
        End Select
    End Sub
    ''' <summary>
    ''' TextBox67 gets focus through the Enter chain only when ComboBox17 has index 1 selected. Its
    ''' Enter rejoins the chain at ComboBox92.
    ''' </summary>
    Private Sub TextBox67_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox67.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub
    Private Sub TextBox67_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox67.KeyDown
        nonNumberEntered = False
        Select Case e.KeyCode
            Case Keys.Enter
                '押されたキーがEnterキーだった
                ComboBox92.Focus()
            Case Keys.Delete
            Case Keys.Back
            Case Else
                nonNumberEntered = True
        End Select
    End Sub
    ''' <summary>
    ''' TextBox68 gets focus through the Enter chain only when ComboBox92 has index 1 selected. Its
    ''' Enter ends at Button7, the same place ComboBox92 goes otherwise.
    ''' </summary>
    Private Sub TextBox68_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox68.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub
    Private Sub TextBox68_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox68.KeyDown
        nonNumberEntered = False
        Select Case e.KeyCode
            Case Keys.Enter
                '押されたキーがEnterキーだった
                Button7.Focus()
            Case Keys.Delete
            Case Keys.Back
            Case Else
                nonNumberEntered = True
        End Select
    End Sub
    ''' <summary>
    ''' The Click handler keeps three things in step: the check state, TextBox66's Enabled state and
    ''' the stored ＰＢＸ発信 value.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        If Me.CheckBox3.Checked = True Then
            Me.TextBox66.Enabled = True
            ' Rows(0) requires the 回線設定 table to hold at least one row, otherwise this throws. The
            ' column gets 1 when the box is checked and 0 when it is not, and TextBox66 is enabled
            ' only while it is checked. Click also fires when Space toggles the box, so toggling
            ' by keyboard saves the flag too.
            Me.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＰＢＸ発信") = 1
        Else
            ' Disabling TextBox66 leaves its text as it is. Only the stored flag changes, to 0.
            Me.TextBox66.Enabled = False
            Me.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＰＢＸ発信") = 0
        End If
    End Sub
    Private Sub CheckBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox3.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter follows the check state. When checked, focus goes to TextBox66, which Click has
    ''' enabled. When unchecked, TextBox66 is skipped and focus goes to ComboBox17. TextBox66's own
    ''' Enter also leads to ComboBox17, so both branches meet there.
    ''' </summary>
    Private Sub CheckBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox3.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった
            If CheckBox3.Checked Then
                TextBox66.Focus()
            Else
                ComboBox17.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox17_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox17.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' SelectedIndex is zero-based, so 1 is the second item. No selection (-1), index 0 or any
    ''' higher index goes to ComboBox92. Example: index 0 skips TextBox67, while index 1 visits it
    ''' first.
    ''' </summary>
    Private Sub ComboBox17_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox17.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった

            If Me.ComboBox17.SelectedIndex = 1 Then
                TextBox67.Focus()
            Else
                ComboBox92.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox92_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox92.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' This is the same test as ComboBox17. Index 1 goes through TextBox68, and any other value, -1
    ''' included, goes straight to Button7. Both routes end at Button7.
    ''' </summary>
    Private Sub ComboBox92_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox92.KeyDown
        nonNumberEntered = False
        If e.KeyCode = 13 Then
            '押されたキーがEnterキーだった

            If Me.ComboBox92.SelectedIndex = 1 Then
                TextBox68.Focus()
            Else
                Button7.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub
    ''' <summary>
    ''' TextBox66 accepts digits, # and *, and Backspace through the flag. Letters and every other
    ''' symbol are dropped.
    ''' </summary>
    Private Sub TextBox66_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox66.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c
            ' # and * match before the flag is read, so they pass even though the Shift key or a
            ' non-digit key that produced them set nonNumberEntered.
            Case "#"c
            Case "*"c
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter returns to ComboBox17, so after TextBox66 the chain continues exactly as it does when
    ''' CheckBox3 is unchecked.
    ''' </summary>
    Private Sub TextBox66_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox66.KeyDown
        nonNumberEntered = False
        Select Case e.KeyCode
            Case Keys.Enter
                '押されたキーがEnterキーだった

                ComboBox17.Focus()

            ' As in the other text boxes, Delete and Back keep the flag False so that Backspace
            ' can still edit the dial string.
            Case Keys.Delete
            Case Keys.Back
            Case Else
                nonNumberEntered = True
        End Select
    End Sub
End Class
