''' <summary>
''' 履歴 (form26 Button12): shows the history files under the rireki folder — 通知履歴
''' (heiko1/heiko.txt), メール履歴 (maillog1/maillog.txt) and 動作履歴 (arslog1/arslog.txt), the
''' older file first as Form52's history print does. Button1 prints the one shown through Form52
''' (print mode 15).
''' </summary>
Public Class Form65

    ''' <summary>
    ''' Each row pairs the older file (index 0) with the current one (index 1), so rireki_dsp shows
    ''' the older text first. The row index follows the radio button order, and the print step adds
    ''' 1 to it.
    ''' </summary>
    Private ReadOnly rireki_files()() As String = {New String() {"heiko1.txt", "heiko.txt"}, _
                                                   New String() {"maillog1.txt", "maillog.txt"}, _
                                                   New String() {"arslog1.txt", "arslog.txt"}}
    ''' <summary>
    ''' This stays -1 until a history has been shown, which makes Button1 do nothing.
    ''' </summary>
    Dim rireki_sel As Integer

    Private Sub Form65_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim radios() As RadioButton = {RadioButton1, RadioButton2, RadioButton3}
        Dim i As Integer

        rireki_sel = -1
        For i = 0 To 2
            ' A button is enabled only when at least one of its two files exists.
            radios(i).Enabled = rireki_ari(i)
        Next
        For i = 0 To 2
            If radios(i).Enabled Then
                ' Checking the first enabled button raises CheckedChanged, which loads that
                ' history. If no button is enabled, nothing is checked and rireki_sel stays -1.
                radios(i).Checked = True
                Exit For
            End If
        Next
    End Sub

    Private Function rireki_path(ByVal f As String) As String
        Return _Application_StartupPath & "\" & app_rireki_w & "\" & f
    End Function

    Private Function rireki_ari(ByVal sel As Integer) As Boolean
        Return System.IO.File.Exists(rireki_path(rireki_files(sel)(0))) Or System.IO.File.Exists(rireki_path(rireki_files(sel)(1)))
    End Function

    Private Sub rireki_dsp(ByVal sel As Integer)
        Dim sb As New System.Text.StringBuilder
        Dim f As String

        rireki_sel = sel
        For Each f In rireki_files(sel)
            ' A missing file is skipped, so a history with only one of its files shows just that
            ' one.
            If System.IO.File.Exists(rireki_path(f)) Then
                Dim sr As New System.IO.StreamReader(rireki_path(f), System.Text.Encoding.Default)
                Dim line As String = sr.ReadLine()
                While Not line Is Nothing
                    sb.Append(line & vbCrLf)
                    line = sr.ReadLine()
                End While
                sr.Close()
            End If
        Next
        TextBox1.Text = sb.ToString
        TextBox1.SelectionStart = 0
    End Sub

    ''' <summary>
    ''' This fires for a button losing its check as well as for one gaining it; the If chain loads
    ''' whichever button is checked when it runs.
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged
        If RadioButton1.Checked Then
            rireki_dsp(0)
        ElseIf RadioButton2.Checked Then
            rireki_dsp(1)
        ElseIf RadioButton3.Checked Then
            rireki_dsp(2)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If rireki_sel < 0 Then Exit Sub
        print_mode = 15
        ' This gives 1 for 通知履歴, 2 for メール履歴 and 3 for 動作履歴.
        print_select_mode = rireki_sel + 1
        Dim frm52 As New Form52
        frm52.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frm52.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
