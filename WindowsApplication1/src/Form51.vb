''' <summary>
''' Adds one-touch entries to the running one-touch notification (Form6.Button10, after 40503 has
''' put the numbers already in it into one_tuika_data / one_set_suu). Those are shown checked and
''' stay so; the ones checked in addition go out with 30601 as one_tuika_1. The device's 40501
''' (Form68.2, LAN thread) refreshes the display through tsuuchi_settei_dsp_set. Form6 switches
''' GroupBox1 on and off while the notification runs.
''' </summary>
Public Class Form51

    Private tsuuchi_chuu As New List(Of String)

    Private Sub Form51_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim itm As ListViewItem
        If f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows.Count = 0 Then
            f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
            f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        End If
        ListView1.Items.Clear()
        For i As Integer = 0 To f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows.Count - 1
            If Val(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("グループ設定数") & "") <> 0 Then
                itm = New ListViewItem(CStr(i + 1))
                itm.SubItems.Add(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("ワンタッチ名") & "")
                ListView1.Items.Add(itm)
            End If
        Next
        tsuuchi_settei_dsp_set()
    End Sub

    ''' <summary>
    ''' Shows the one-touch numbers of the running notification (one_tuika_data, one_set_suu)
    ''' checked and greyed. Safe to call from the LAN thread.
    ''' </summary>
    Public Sub tsuuchi_settei_dsp_set()
        If Me.IsHandleCreated AndAlso Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf tsuuchi_settei_dsp_set))
            Exit Sub
        End If
        tsuuchi_chuu.Clear()
        For Each s As String In (one_tuika_data(0) & "," & one_tuika_data(1)).Split(","c)
            If Val(s) <> 0 Then tsuuchi_chuu.Add(CStr(Val(s)))
        Next
        Label1.Text = "通知中のワンタッチ：" & one_set_suu & "件"
        For Each itm As ListViewItem In ListView1.Items
            If tsuuchi_chuu.Contains(itm.Text) Then
                itm.Checked = True
                itm.ForeColor = Color.Gray
            Else
                itm.ForeColor = Color.Black
            End If
        Next
    End Sub

    Private Sub ListView1_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs) Handles ListView1.ItemCheck
        If tsuuchi_chuu.Contains(ListView1.Items(e.Index).Text) Then e.NewValue = CheckState.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim tuika As New List(Of String)
        For Each itm As ListViewItem In ListView1.CheckedItems
            If Not tsuuchi_chuu.Contains(itm.Text) Then tuika.Add(itm.Text)
        Next
        If tuika.Count = 0 Then
            MessageBox.Show("追加するワンタッチの選択がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        one_tuika_1 = String.Join(",", tuika.ToArray())
        one_tuika_suu = CByte(tuika.Count)
        Me.Cursor = Cursors.WaitCursor
        lan_rqcommand = "30601"
        Do Until lan_rqcommand = 0
            lan_thread.Join(100)
        Loop
        Me.Cursor = Cursors.Default
        If lan_result <> 0 Then
            MessageBox.Show("ワンタッチを追加できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
