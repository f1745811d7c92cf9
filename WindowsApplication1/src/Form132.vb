''' <summary>
''' Loads the rows of the ポケベル table from a Jet database beside the executable into f16's DataSet,
''' copies them into ListView2, then empties the DataSet. Button2 hides the form and sets onoff_poke
''' to 0.
''' </summary>
Public Class Form132

    Private Sub Form132_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Application.StartupPath & "\ポケベル.mdb"
        f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")

        pokt_list_set()

        ' The list is built before this point, so a later call to pokt_list_set shows nothing
        ' unless the table is filled again.
        f16.ポケベル内容_DataSet.Clear()

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        onoff_poke = 0
        Me.Visible = False
    End Sub
    Public Sub pokt_list_set()
        Dim S As String = ""
        Dim I As Integer
        ListView2.Items.Clear()
        ' Every row in the table is read.
        For I = 0 To f16.ポケベル内容_DataSet.Tables("ポケベル").Rows.Count - 1

            Dim LSTITM1 As New ListViewItem("")
            S = "   " & CStr(f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(I).Item("ポケベル番号"))
            LSTITM1.SubItems.Add(S)
            LSTITM1.SubItems.Add(f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(I).Item("ポケベル名"))
            LSTITM1.SubItems.Add(f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(I).Item("ポケベル内容"))
            If f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(I).Item("添付　発信時刻") <> 0 Then
                LSTITM1.SubItems.Add("　○")

            Else
                LSTITM1.SubItems.Add("")

            End If
            ListView2.Items.AddRange(New System.Windows.Forms.ListViewItem() {LSTITM1})

            If f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(I).Item("ポケベル内容") <> "" Then

            End If
        Next I
    End Sub
End Class
