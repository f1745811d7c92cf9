' Clears the group choices on Form49 and returns its grid of buttons and labels to the unselected
' colour. Button52_Click drives the reset. It empties ListView4, zeroes every mark in grp_select,
' resets jouhou_set_group_suu and TextBox13, then calls clr_dsp_color and finally
' settei_button_ld. clr_dsp_color changes only BackColor, painting Button1 through Button50 and
' one Label beside each with jouhou_off_color. Because the list, the mark array and the counter
' are reset together in one handler, none of them is left holding an earlier choice after a clear.
Partial Public Class Form49
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the chosen groups, one Integer per group number minus one. A 1 marks a group already
    ''' added to ListView4, so a group named in several steps or fields is listed and counted once.
    ''' A clear zeroes its entries without resizing it.
    ''' </summary>
    Dim grp_select(Jouhou_Group_Max - 1) As Integer

    ''' <summary>
    ''' Declared Friend and WithEvents, so event handlers in the class can be bound to it with
    ''' Handles. The clear handler only empties its Text and leaves every other property of the box
    ''' as it was.
    ''' </summary>
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Paints 50 Button and Label pairs with jouhou_off_color, one BackColor assignment per
    ''' control, and changes nothing else, so text, enabled state and other properties set earlier
    ''' stay as they are. Each call reads jouhou_off_color afresh, so a change to that value shows
    ''' on the next call. The method is Public, so other code can reset the colours without clearing
    ''' ListView4 or grp_select.
    ''' </summary>
    Public Sub clr_dsp_color()

        ' ColorTranslator.FromWin32 reads the integer as a Win32 COLORREF with red in the low
        ' byte, so &H0000FF gives pure red and &HFF0000 gives pure blue, and the resulting Color
        ' is fully opaque. Each Button line is followed by the Label painted with it: Button1 with
        ' Label7, then Button2 with Label9.
        Button1.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label7.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button2.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label9.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button3.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label16.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button4.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label15.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button5.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label18.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button6.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label10.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button7.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label13.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button8.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label14.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button9.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label17.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button10.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label19.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button11.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label20.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button12.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label21.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button13.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label22.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button14.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label23.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button15.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label24.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button16.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label25.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button17.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label26.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button18.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label27.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button19.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label28.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button20.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label29.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button21.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label30.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button22.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label31.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button23.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label32.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button24.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label33.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button25.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label34.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        ' From Button26 to Button30 the paired labels run downward, Label39 to Label35, so label
        ' numbers do not follow button numbers. Anyone adding or moving a pair should check the
        ' label name here rather than count.
        Button26.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label39.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button27.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label38.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button28.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label37.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button29.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label36.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button30.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label35.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button31.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label40.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button32.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label41.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button33.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label42.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button34.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label43.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button35.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label44.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        ' The same reversed run appears for Button36 to Button40, which are paired with Label49
        ' down to Label45.
        Button36.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label49.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button37.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label48.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button38.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label47.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button39.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label46.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button40.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label45.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        ' From Button41 on, the labels rise again: Label51 through Label60 go with Button41
        ' through Button50.
        Button41.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label51.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button42.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label52.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button43.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label53.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button44.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label54.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button45.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label55.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button46.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label56.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button47.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label57.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button48.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label58.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button49.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label59.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Button50.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)
        Label60.BackColor = System.Drawing.ColorTranslator.FromWin32(jouhou_off_color)

    End Sub

    ''' <summary>
    ''' Click handler for Button52 that returns the form to a state with no group chosen. The steps
    ''' keep a fixed order. The data is cleared first, then the colours are reset, and
    ''' settei_button_ld runs last.
    ''' </summary>
    Private Sub Button52_Click(sender As System.Object, e As System.EventArgs) Handles Button52.Click
        'クリアボタン
        ListView4.Items.Clear()
        ' Array.Clear sets every element of grp_select to 0 but keeps the array's length.
        Array.Clear(grp_select, 0, grp_select.Length)
        ' Set to 0 in the same handler that empties ListView4 and grp_select, so the counter and
        ' the list both start again from nothing chosen.
        jouhou_set_group_suu = 0
        ' Cleared by assigning an empty string. This handler is the only code in the file that
        ' writes to TextBox13.
        TextBox13.Text = ""

        ' Runs before settei_button_ld. If the colours were reset after that call instead, any
        ' BackColor that settei_button_ld gives these buttons or labels would be overwritten with
        ' jouhou_off_color.
        clr_dsp_color()
        ' Called last, after the list, the marks, the counter, the text box and the colours are
        ' all reset, so it sees the cleared state of every one of them.
        settei_button_ld()

    End Sub

End Class
