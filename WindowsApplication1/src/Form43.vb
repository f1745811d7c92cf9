' A dialog that reads and writes the array app_koumoku_sel_rq and the flag cancel_rq, both
' declared outside this class. On load, element 0 selects one of two label sets and decides
' whether CheckBox4 and CheckBox5 are shown. Button1 writes the radio choice into element 1 and
' each checkbox into elements 2 to 7 as 1 or 0. Button2 instead sets cancel_rq to 1.
Option Strict Off
Option Explicit On

Public Class Form43


    Private Sub Form43_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If app_koumoku_sel_rq(0) <> 0 Then
            RadioButton1.Text = "ＰＣへファイルを保存"
            RadioButton2.Text = "ＡＲＳへファイルを保存"
            CheckBox4.Visible = False
            CheckBox5.Visible = False
            Me.Text = "保存"
        Else
            RadioButton1.Text = "ＰＣからファイルを開く"
            RadioButton2.Text = "ＡＲＳからファイルを開く"
            CheckBox4.Visible = True
            CheckBox5.Visible = True
            Me.Text = "開く"
        End If
        ' This is reset on every load, so cancel_rq is 1 after this showing only if Button2 closed
        ' the dialog.
        cancel_rq = 0
        RadioButton1.Checked = True
        RadioButton2.Checked = False
        CheckBox1.Checked = True
        CheckBox6.Checked = True
        CheckBox2.Checked = True
        ' The checkboxes start locked because RadioButton1 starts checked. CheckBox3, 4 and 5 keep
        ' whatever Checked state they had before.
        CheckBox1.Enabled = False
        CheckBox6.Enabled = False
        CheckBox2.Enabled = False
        CheckBox3.Enabled = False
        CheckBox4.Enabled = False
        CheckBox5.Enabled = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        cancel_rq = 1
        Me.Close()
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If RadioButton1.Checked Then
            ' Element 1 is 0 for RadioButton1 and 1 for RadioButton2.
            app_koumoku_sel_rq(1) = 0
        Else
            app_koumoku_sel_rq(1) = 1
        End If
        ' Disabled boxes still report Checked, so choosing RadioButton1 without changes yields 1
        ' in elements 2, 3 and 4 from the load defaults.
        If CheckBox1.Checked Then
            app_koumoku_sel_rq(2) = 1
        Else
            app_koumoku_sel_rq(2) = 0
        End If
        If CheckBox6.Checked Then
            app_koumoku_sel_rq(3) = 1
        Else
            app_koumoku_sel_rq(3) = 0
        End If
        If CheckBox2.Checked Then
            app_koumoku_sel_rq(4) = 1
        Else
            app_koumoku_sel_rq(4) = 0
        End If
        If CheckBox3.Checked Then
            app_koumoku_sel_rq(5) = 1
        Else
            app_koumoku_sel_rq(5) = 0
        End If
        ' These are written even when the boxes are hidden because element 0 is nonzero.
        If CheckBox4.Checked Then
            app_koumoku_sel_rq(6) = 1
        Else
            app_koumoku_sel_rq(6) = 0
        End If
        If CheckBox5.Checked Then
            app_koumoku_sel_rq(7) = 1
        Else
            app_koumoku_sel_rq(7) = 0
        End If
        ' Closing here leaves cancel_rq at the 0 set on load.
        Me.Close()
    End Sub

    Private Sub RadioButton2_Click(sender As Object, e As EventArgs) Handles RadioButton2.Click
        If RadioButton2.Checked Then
            CheckBox1.Enabled = True
            CheckBox6.Enabled = True
            CheckBox2.Enabled = True
            CheckBox3.Enabled = True
            CheckBox4.Enabled = True
            CheckBox5.Enabled = True
        End If
    End Sub

    Private Sub RadioButton1_Click(sender As Object, e As EventArgs) Handles RadioButton1.Click
        ' This undoes RadioButton2_Click and locks the boxes again, keeping their current Checked
        ' values.
        If RadioButton1.Checked Then
            CheckBox1.Enabled = False
            CheckBox6.Enabled = False
            CheckBox2.Enabled = False
            CheckBox3.Enabled = False
            CheckBox4.Enabled = False
            CheckBox5.Enabled = False
        End If
    End Sub
End Class
