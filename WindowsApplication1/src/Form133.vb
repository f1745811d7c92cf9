''' <summary>
''' Fills f17's DataSet with the メール table from a Jet database beside the executable and lists rows
''' 0 to 99 in ListView2, one line per mail. The DataSet is kept after loading. Button2 hides the
''' form and sets onoff_mail to 0.
''' </summary>
Public Class Form133

    Private Sub Form133_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Application.StartupPath & "\メール.mdb"
        f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")

        mail_list_set()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        onoff_mail = 0
        Me.Visible = False
    End Sub
    Public Sub mail_list_set()
        ListView2.Items.Clear()
        ' The range is fixed, so the table must hold at least 100 rows, and rows past index 99 are
        ' not listed.
        For I As Integer = 0 To 99
            Dim LSTITM1 As New ListViewItem("")
            Dim S As String = "   " & CStr(f17.メール内容_DataSet.Tables("メール").Rows(I).Item("メール番号"))
            LSTITM1.SubItems.Add(S)
            ' Appending "" makes the value a String before it goes into the cell.
            S = f17.メール内容_DataSet.Tables("メール").Rows(I).Item("メール名") & ""
            LSTITM1.SubItems.Add(S)
            S = f17.メール内容_DataSet.Tables("メール").Rows(I).Item("ＳＵＢＪＥＣＴ") & ""
            LSTITM1.SubItems.Add(S)
            S = f17.メール内容_DataSet.Tables("メール").Rows(I).Item("メール内容") & ""
            ' Each CR LF pair becomes the two characters \n, so "a", CR LF, "b" shows as a\nb and
            ' the three joined body fields stay on one line.
            S = Replace(S, Chr(13) & Chr(10), "\n", , , CompareMethod.Binary)
            Dim s1 As String = f17.メール内容_DataSet.Tables("メール").Rows(I).Item("メール内容２") & ""
            s1 = Replace(s1, Chr(13) & Chr(10), "\n", , , CompareMethod.Binary)
            Dim s2 As String = f17.メール内容_DataSet.Tables("メール").Rows(I).Item("メール内容３") & ""
            s2 = Replace(s2, Chr(13) & Chr(10), "\n", , , CompareMethod.Binary)

            LSTITM1.SubItems.Add(S & s1 & s2)
            If f17.メール内容_DataSet.Tables("メール").Rows(I).Item("添付　発信時刻") <> 0 Then
                LSTITM1.SubItems.Add("　○")
            Else
                LSTITM1.SubItems.Add("")
            End If

            ' A nonzero address flag gets its own circle, separate from the send-time flag.
            If f17.メール内容_DataSet.Tables("メール").Rows(I).Item("添付　メールアドレス") <> 0 Then
                LSTITM1.SubItems.Add("　 ○")
            Else
                LSTITM1.SubItems.Add("")
            End If
            ListView2.Items.AddRange(New System.Windows.Forms.ListViewItem() {LSTITM1})
        Next I
    End Sub

End Class
