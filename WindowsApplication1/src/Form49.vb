' Highlights numbered button/label pairs, converts between destination slot numbers 1 to 10 and
' their numbered key strings, looks up a destination's display name for the current step, and
' shuts down the MDI parent on cancel. tsuuch_str and tsuuch_no_ld are inverses for 1 through 10.
' tsuuch_name_str uses the same numbering to pick a column in a table held by f9, and the shared
' jouhou_step value picks the row. The highlight color comes from the shared jouhou_on_color
' value, and the cancel handler sets the shared cancel_rq flag before clearing f27's data. Option
' Strict Off is what lets DataRow values, typed Object, be assigned straight into String
' variables.
Option Strict Off
Imports System.Data.OleDb
Imports JpnKanaConvHelper.KanaConv

Partial Public Class Form49
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Button and Label below is declared WithEvents so that Handles clauses can bind to it.
    ''' Button1 through Button50 each pair with one Label that button_dsp_set recolors alongside the
    ''' button. The label numbers do not follow the button numbers, so check the Select Case there
    ''' before assuming a pairing.
    ''' </summary>
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    ''' <summary>
    ''' None of the code in this form opens or closes this connection; the cancel handler works on
    ''' f27's connection instead.
    ''' </summary>
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection

    ''' <summary>
    ''' Marks slot b_no as active by painting its button and paired label with the jouhou_on_color
    ''' value. Only b_no values 1 to 50 match a case, so 0, negatives or anything above 50 change
    ''' nothing. Nothing here returns an earlier highlighted slot to its normal color, so highlights
    ''' build up until other code resets them.
    ''' </summary>
    Sub button_dsp_set(ByVal b_no As Integer, ByVal tsu As Integer)
        Select Case b_no
            Case 1
                ' FromWin32 reads the integer as a Win32 COLORREF laid out as 0x00BBGGRR. A
                ' jouhou_on_color of 255 (0x0000FF) gives pure red and 16711680 (0xFF0000) gives
                ' pure blue, the reverse of what the same hex digits mean as an ARGB value.
                Button1.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label7.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 2
                Button2.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label9.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 3
                Button3.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label16.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 4
                Button4.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label15.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 5
                Button5.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label18.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 6
                Button6.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label10.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 7
                Button7.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label13.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 8
                Button8.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label14.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 9
                Button9.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label17.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            ' From slot 10 through 25 each label number is the button number plus 9; for example,
            ' slot 14 lights Button14 and Label23. Slots 1 to 9 follow no rule and must be read
            ' case by case.
            Case 10
                Button10.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label19.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 11
                Button11.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label20.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 12
                Button12.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label21.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 13
                Button13.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label22.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 14
                Button14.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label23.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 15
                Button15.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label24.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 16
                Button16.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label25.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 17
                Button17.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label26.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 18
                Button18.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label27.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 19
                Button19.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label28.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 20
                Button20.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label29.BackColor = ColorTranslator.FromWin32(jouhou_on_color)

            Case 21
                Button21.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label30.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 22
                Button22.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label31.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 23
                Button23.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label32.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 24
                Button24.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label33.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 25
                Button25.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label34.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            ' From 26 to 40 the labels run in blocks of five. Buttons 26 to 30 pair with Label39
            ' down to Label35, 31 to 35 with Label40 up to Label44, and 36 to 40 with Label49 down
            ' to Label45, so any new slot has to be mapped here by hand.
            Case 26
                Button26.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label39.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 27
                Button27.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label38.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 28
                Button28.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label37.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 29
                Button29.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label36.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 30
                Button30.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label35.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 31
                Button31.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label40.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 32
                Button32.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label41.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 33
                Button33.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label42.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 34
                Button34.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label43.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 35
                Button35.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label44.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 36
                Button36.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label49.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 37
                Button37.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label48.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 38
                Button38.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label47.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 39
                Button39.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label46.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
            Case 40
                Button40.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label45.BackColor = ColorTranslator.FromWin32(jouhou_on_color)

            ' Buttons 41 to 50 skip Label50 and pair with Label51 through Label60 in order.
            Case 41
                Button41.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label51.BackColor = ColorTranslator.FromWin32(jouhou_on_color)

            Case 42
                Button42.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label52.BackColor = ColorTranslator.FromWin32(jouhou_on_color)

            Case 43
                Button43.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label53.BackColor = ColorTranslator.FromWin32(jouhou_on_color)

            Case 44
                Button44.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label54.BackColor = ColorTranslator.FromWin32(jouhou_on_color)

            Case 45
                Button45.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label55.BackColor = ColorTranslator.FromWin32(jouhou_on_color)

            Case 46
                Button46.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label56.BackColor = ColorTranslator.FromWin32(jouhou_on_color)

            Case 47
                Button47.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label57.BackColor = ColorTranslator.FromWin32(jouhou_on_color)

            Case 48
                Button48.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label58.BackColor = ColorTranslator.FromWin32(jouhou_on_color)

            Case 49
                Button49.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label59.BackColor = ColorTranslator.FromWin32(jouhou_on_color)

            Case 50
                Button50.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
                Label60.BackColor = ColorTranslator.FromWin32(jouhou_on_color)
        End Select
    End Sub

    ''' <summary>
    ''' Turns a slot number into its destination key string, written with full-width digits, in the
    ''' form tsuuch_no_ld reads back. Values 1 to 9 map one to one. Every other value, including 0,
    ''' negatives and 11, falls to the Case Else string for 10, so tsuuch_str(0) and tsuuch_str(10)
    ''' return the same key.
    ''' </summary>
    Function tsuuch_str(ByVal stepno As Integer) As String
        Dim tmp_str As String
        Select Case stepno
            Case 1
                tmp_str = "通知先１"
            Case 2
                tmp_str = "通知先２"
            Case 3
                tmp_str = "通知先３"
            Case 4
                tmp_str = "通知先４"
            Case 5
                tmp_str = "通知先５"
            Case 6
                tmp_str = "通知先６"
            Case 7
                tmp_str = "通知先７"
            Case 8
                tmp_str = "通知先８"
            Case 9
                tmp_str = "通知先９"
            ' There is no Case 10 because Case Else already produces the key for 10.
            Case Else
                tmp_str = "通知先１０"
        End Select
        Return (tmp_str)
    End Function
    ''' <summary>
    ''' Reads the display name for destination stepno from the 情報別名 table in f9's dataset, picking
    ''' the column by number and the row by the shared jouhou_step. jouhou_step is treated as
    ''' 1-based, so step 1 reads Rows(0), and a jouhou_step of 0 or past the row count makes Rows
    ''' throw. As in tsuuch_str, any stepno outside 1 to 9 reads the column for destination 10.
    ''' </summary>
    Function tsuuch_name_str(ByVal stepno As Integer) As String
        Dim tmp_str As String
        Select Case stepno
            Case 1
                ' The cell comes back as Object. The implicit String conversion allowed by Option
                ' Strict Off throws InvalidCastException if the cell holds DBNull, so each name
                ' column read here needs a value in the current row.
                tmp_str = f9.情報別名DataSet.Tables("情報別名").Rows(jouhou_step - 1)("通知先１名")
            Case 2
                tmp_str = f9.情報別名DataSet.Tables("情報別名").Rows(jouhou_step - 1)("通知先２名")
            Case 3
                tmp_str = f9.情報別名DataSet.Tables("情報別名").Rows(jouhou_step - 1)("通知先３名")
            Case 4
                tmp_str = f9.情報別名DataSet.Tables("情報別名").Rows(jouhou_step - 1)("通知先４名")
            Case 5
                tmp_str = f9.情報別名DataSet.Tables("情報別名").Rows(jouhou_step - 1)("通知先５名")
            Case 6
                tmp_str = f9.情報別名DataSet.Tables("情報別名").Rows(jouhou_step - 1)("通知先６名")
            Case 7
                tmp_str = f9.情報別名DataSet.Tables("情報別名").Rows(jouhou_step - 1)("通知先７名")
            Case 8
                tmp_str = f9.情報別名DataSet.Tables("情報別名").Rows(jouhou_step - 1)("通知先８名")
            Case 9
                tmp_str = f9.情報別名DataSet.Tables("情報別名").Rows(jouhou_step - 1)("通知先９名")
            Case Else
                tmp_str = f9.情報別名DataSet.Tables("情報別名").Rows(jouhou_step - 1)("通知先１０名")
        End Select
        Return (tmp_str)
    End Function
    ''' <summary>
    ''' Inverse of tsuuch_str: returns the slot number for a key string, so
    ''' tsuuch_no_ld(tsuuch_str(n)) gives n for n from 1 to 10. An empty string, Nothing, or any
    ''' text not listed lands in Case Else and returns 10, just like the key for 10 itself. Callers
    ''' therefore cannot tell an unknown key from destination 10.
    ''' </summary>
    Function tsuuch_no_ld(ByVal step_name As String) As Integer
        Dim tmp_no As Integer
        Select Case step_name
            Case "通知先１"
                tmp_no = 1

            Case "通知先２"
                tmp_no = 2

            Case "通知先３"
                tmp_no = 3

            Case "通知先４"
                tmp_no = 4

            Case "通知先５"
                tmp_no = 5

            Case "通知先６"
                tmp_no = 6

            Case "通知先７"
                tmp_no = 7

            Case "通知先８"
                tmp_no = 8

            Case "通知先９"
                tmp_no = 9

            ' The key for destination 10 reaches this branch as well, which is why it has no Case
            ' of its own.
            Case Else
                tmp_no = 10

        End Select
        Return (tmp_no)
    End Function


    ''' <summary>
    ''' Cancels the screen in three steps. It sets the shared cancel_rq flag, releases f27's
    ''' connection and group data, then closes the MDI parent. In Windows Forms, closing the parent
    ''' also closes its child forms, this one included.
    ''' </summary>
    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        ' Set before any cleanup, so the flag already reads 1 by the time the parent starts
        ' closing.
        cancel_rq = 1
        ' Both cleanup calls share one Try with an empty Catch. A failure in Close skips the
        ' Clear, but it never stops the parent from being closed.
        Try
            ' This acts on f27's connection, not this form's OleDbConnection1. Calling Close on an
            ' OleDbConnection that is already closed does not throw.
            f27.OleDbConnection1.Close()
            f27.グループ内容DataSet.Clear()
        Catch ex As Exception

        End Try

        Me.MdiParent.Close()
    End Sub


End Class
