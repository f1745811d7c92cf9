Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Highlights one choice: its button and its paired label both take the "selected" colour.
    ''' Other pairs keep their colour, so earlier highlights stay lit until clr_dsp_color runs.
    ''' Valid b_no values are 1 to 50.
    ''' </summary>
    Public Sub button_dsp_set(b_no As Integer, tsu As Integer)
        ' There is no Case Else, so a b_no of 0, a negative value or anything above 50 changes
        ' nothing and raises no error.
        Select Case b_no
            Case 1
                ' FromWin32 reads the integer as a Win32 COLORREF laid out 0x00BBGGRR. For
                ' example, &H0000FF gives pure red and &HFF0000 gives pure blue.
                Me.Button1.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                ' Label numbers do not follow choice numbers, so each case names its label
                ' directly. This table must match the off-colour list in clr_dsp_color pair for
                ' pair, or a reset will leave a label highlighted.
                Me.Label7.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 2
                Me.Button2.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label9.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            ' The order breaks here: choice 3 pairs with Label16 and choice 4 with Label15.
            Case 3
                Me.Button3.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label16.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 4
                Me.Button4.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label15.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 5
                Me.Button5.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label18.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            ' Choice 6 pairs with Label10, which is outside the run of numbers used for its
            ' neighbours.
            Case 6
                Me.Button6.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label10.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 7
                Me.Button7.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label13.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 8
                Me.Button8.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label14.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 9
                Me.Button9.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label17.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 10
                Me.Button10.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label19.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 11
                Me.Button11.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label20.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 12
                Me.Button12.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label21.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 13
                Me.Button13.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label22.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 14
                Me.Button14.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label23.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 15
                Me.Button15.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label24.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 16
                Me.Button16.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label25.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 17
                Me.Button17.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label26.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 18
                Me.Button18.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label27.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 19
                Me.Button19.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label28.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 20
                Me.Button20.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label29.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 21
                Me.Button21.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label30.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 22
                Me.Button22.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label31.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 23
                Me.Button23.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label32.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 24
                Me.Button24.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label33.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 25
                Me.Button25.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label34.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            ' Choices 26 to 30 map to labels in descending order, Label39 down to Label35.
            Case 26
                Me.Button26.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label39.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 27
                Me.Button27.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label38.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 28
                Me.Button28.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label37.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 29
                Me.Button29.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label36.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 30
                Me.Button30.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label35.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 31
                Me.Button31.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label40.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 32
                Me.Button32.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label41.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 33
                Me.Button33.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label42.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 34
                Me.Button34.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label43.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 35
                Me.Button35.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label44.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            ' Choices 36 to 40 also map in descending order, Label49 down to Label45.
            Case 36
                Me.Button36.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label49.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 37
                Me.Button37.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label48.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 38
                Me.Button38.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label47.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 39
                Me.Button39.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label46.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 40
                Me.Button40.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label45.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            ' From choice 41 on, the label number is the choice number plus 10: 41 to Label51,
            ' through 50 to Label60. No choice uses Label50.
            Case 41
                Me.Button41.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label51.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 42
                Me.Button42.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label52.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 43
                Me.Button43.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label53.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 44
                Me.Button44.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label54.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 45
                Me.Button45.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label55.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 46
                Me.Button46.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label56.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 47
                Me.Button47.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label57.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 48
                Me.Button48.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label58.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 49
                Me.Button49.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label59.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 50
                Me.Button50.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Me.Label60.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
        End Select

    End Sub

    ''' <summary>
    ''' Cancel button handler. It sets the cancellation flag and then closes the window.
    ''' </summary>
    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click
        ' The flag is set before Close. Close raises FormClosing and FormClosed at once, so the
        ' flag already reads 1 inside those events and when the caller gets control back.
        cancel_rq = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets all 50 button and label pairs to the "not selected" colour. It changes colours only;
    ''' grp_select, the group count and the list are left as they are.
    ''' </summary>
    Public Sub clr_dsp_color()
        ' The button-to-label pairs here must be the same as in button_dsp_set. A pair left out
        ' here would stay highlighted after a reset.
        Me.Button1.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label7.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button2.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label9.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button3.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label16.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button4.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label15.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button5.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label18.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button6.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label10.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button7.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label13.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button8.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label14.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button9.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label17.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button10.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label19.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button11.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label20.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button12.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label21.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button13.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label22.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button14.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label23.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button15.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label24.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button16.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label25.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button17.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label26.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button18.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label27.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button19.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label28.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button20.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label29.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button21.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label30.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button22.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label31.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button23.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label32.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button24.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label33.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button25.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label34.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button26.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label39.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button27.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label38.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button28.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label37.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button29.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label36.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button30.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label35.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button31.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label40.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button32.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label41.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button33.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label42.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button34.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label43.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button35.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label44.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button36.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label49.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button37.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label48.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button38.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label47.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button39.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label46.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button40.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label45.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button41.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label51.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button42.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label52.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button43.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label53.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button44.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label54.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button45.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label55.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button46.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label56.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button47.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label57.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button48.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label58.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button49.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label59.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Button50.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
        Me.Label60.BackColor = ColorTranslator.FromWin32(jouhou_off_color)
    End Sub

    ''' <summary>
    ''' Reset handler. It clears the group list, the selections and the count, repaints every pair
    ''' in the off colour and then reloads the buttons.
    ''' </summary>
    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click
        ' Removing the ListView rows first means the list is already empty before any colour or
        ' reload step runs.
        ListView4.Items.Clear()
        ' Array.Clear sets every element to 0 and keeps the array length. grp_select must already
        ' be allocated here: on Nothing, Array.Clear throws ArgumentNullException, and the steps
        ' after it never run.
        Array.Clear(grp_select, 0, grp_select.Length)
        ' The count goes back to zero together with the selections, so the two never disagree
        ' after a reset.
        jouhou_set_group_suu = 0
        ' The text box shows the count just stored, which is "0" here. It is read from the
        ' variable rather than typed as a literal, so the text stays in step with the count.
        TextBox13.Text = CStr(jouhou_set_group_suu)
        ' Colours are cleared before settei_button_ld runs. Whatever colour that call sets is
        ' therefore not painted over by the off colour afterwards.
        clr_dsp_color()
        settei_button_ld()
    End Sub
End Class
