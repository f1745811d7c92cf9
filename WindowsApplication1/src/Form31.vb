Imports System.IO

''' <summary>
''' One-touch notification over the LAN (MDI child of Form17, tsuuchi_mode 13; global f7 for the
''' ワンタッチ通知.mdb table that command 30101 reads and for the notification data file). The
''' chosen one-touch numbers go to row 0 of ワンタッチ通知 (ワンタッチ設定１ the first 50, ワンタッチ設定２
''' the rest, ワンタッチ設定数), then Form125 starts the notification and Form127 monitors it, as
''' Form27 does for the manual notification. cancel_rq is 0 once started, 1 after 戻る.
''' </summary>
Public Class Form31

    ''' <summary>
    ''' Fills f42's dataset from ワンタッチ.mdb and lists only the rows whose グループ設定数 is non-zero. The
    ''' dataset is left filled because Button1_Click reads 人数制限全数 from it later.
    ''' </summary>
    Private Sub Form31_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim itm As ListViewItem
        Dim suu As Integer
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
        f42.ワンタッチ内容DataSet.Clear()
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        ListView1.Items.Clear()
        For i As Integer = 0 To f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows.Count - 1
            ' A null cell joined with "" passes Val an empty string, which gives 0, so such rows
            ' are skipped. For example, row index 4 with a count of 3 shows as "5", its name, "3".
            suu = CInt(Val(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("グループ設定数") & ""))
            If suu <> 0 Then
                itm = New ListViewItem(CStr(i + 1))
                itm.SubItems.Add(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("ワンタッチ名") & "")
                itm.SubItems.Add(CStr(suu))
                ListView1.Items.Add(itm)
            End If
        Next
        ' cancel_rq stays 1 until a notification actually starts, so any other way of closing
        ' reads as cancelled.
        cancel_rq = 1
    End Sub

    ''' <summary>
    ''' Each checked item's text is the 1-based row number set in Form31_Load, so subtracting 1
    ''' gives back the row of f42's ワンタッチ情報 table. This only works while that dataset still holds
    ''' the rows filled at load, in the same order. For example, checking "2" and "5" adds the
    ''' 人数制限全数 values of rows 1 and 4 to tsuuchi_soukensuu.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sentaku As New List(Of String)
        Dim j As DialogResult

        tsuuchi_soukensuu = 0
        For Each itm As ListViewItem In ListView1.CheckedItems
            sentaku.Add(itm.Text)
            tsuuchi_soukensuu = tsuuchi_soukensuu + CInt(Val(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(itm.Text) - 1).Item("人数制限全数") & ""))
        Next
        If sentaku.Count = 0 Then
            MessageBox.Show("ワンタッチの選択がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Form70 opens only when ninzuu_set_menu is non-zero and ninzuu_naiyou_menu is zero, and
        ' only after a non-zero total is confirmed. A non-zero cancel_rq from Form70 stops here
        ' without saving anything.
        If ninzuu_set_menu <> 0 AndAlso ninzuu_naiyou_menu = 0 Then
            If tsuuchi_soukensuu = 0 Then
                MessageBox.Show("設定人数がありません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim form_70 As New Form70
            form_70.ShowDialog() : form_70.Dispose()
            If cancel_rq Then
                cancel_rq = 1
                Exit Sub
            End If
        End If

        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ通知.mdb"
        ワンタッチ通知DataSet.Clear()
        ワンタッチ通知Adapter1.Fill(ワンタッチ通知DataSet, "ワンタッチ通知")
        ' Row 0 of ワンタッチ通知 must exist. With 73 selections, ワンタッチ設定１ gets the first 50 numbers and
        ' ワンタッチ設定２ the other 23. With 30 selections, GetRange(30, 0) makes ワンタッチ設定２ an empty
        ' string.
        With ワンタッチ通知DataSet.Tables("ワンタッチ通知").Rows(0)
            .Item("ワンタッチ設定１") = String.Join(",", sentaku.GetRange(0, Math.Min(50, sentaku.Count)).ToArray())
            .Item("ワンタッチ設定２") = String.Join(",", sentaku.GetRange(Math.Min(50, sentaku.Count), sentaku.Count - Math.Min(50, sentaku.Count)).ToArray())
            .Item("ワンタッチ設定数") = sentaku.Count
        End With
        ワンタッチ通知Adapter1.Update(ワンタッチ通知DataSet, "ワンタッチ通知")
        ワンタッチ通知DataSet.Clear()
        OleDbConnection1.Close()

        ' These counts are set before the data file is written because its second line contains
        ' them.
        tsuuchi_one_shuukei_suu = sentaku.Count
        tsuuchi_group_shuukei_suu = 0
        tsuuch_settei_file_sakusei()

        ' Both buttons stay disabled while Form125 runs. They are re-enabled only when lan_result
        ' is non-zero, because on success the form closes with its MDI parent.
        Button1.Enabled = False : Button2.Enabled = False
        Dim form_125 As New Form125
        form_125.ShowDialog()
        form_125.Dispose()
        If lan_result Then
            Button1.Enabled = True : Button2.Enabled = True
            ' Only code 7000 lets the user choose to go on. Any other non-zero code ends here with
            ' the buttons enabled.
            If lan_result = 7000 Then
                j = MessageBox.Show("連結時の転送にエラーが発生しました。通知しますか？", "注意", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If j <> DialogResult.Yes Then Exit Sub
            Else
                MessageBox.Show("通知できません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
        Dim form_127 As New Form127
        form_127.ShowDialog() : form_127.Dispose()
        cancel_rq = 0
        ' Closing the MDI parent also closes this child form.
        Me.MdiParent.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cancel_rq = 1
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Writes the notification data file tsuuchi\tsuuchi_.txt for the notification just saved: a
    ''' header line, then tsuuchi_mode, tsuuchi_soukensuu, ninzu_kensuu, the one-touch and group
    ''' counts, then the saved setting row of the mode (ワンタッチ通知, マニュアル通知内容 or 情報別通知,
    ''' all columns comma separated), then the end line. Writing it twice gives the same file.
    ''' </summary>
    Public Sub tsuuch_settei_file_sakusei()
        Dim folder As String = _Application_StartupPath & "\tsuuchi"
        Dim settei As DataRow = Nothing
        Dim ds As DataSet = Nothing
        Dim conn As System.Data.OleDb.OleDbConnection = Nothing
        ' tsuuchi_mode selects the connection, dataset and table. For a mode outside these lists,
        ' ds stays Nothing, so no setting line is written and no connection is closed.
        Select Case tsuuchi_mode
            Case 1, 6, 7, 11, 13, 15
                conn = OleDbConnection1
                conn.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ通知.mdb"
                ds = ワンタッチ通知DataSet
                ds.Clear()
                ワンタッチ通知Adapter1.Fill(ds, "ワンタッチ通知")
            Case 5, 8, 14, 16
                conn = f8.OleDbConnection1
                conn.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\マニュアル.mdb"
                ds = f8.マニュアルDataSet
                ds.Clear()
                f8.マニュアルAdapter1.Fill(ds, "マニュアル通知内容")
            Case 2, 4, 17
                conn = f11.OleDbConnection1
                conn.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別通知.mdb"
                ds = f11.情報別通知DataSet
                ds.Clear()
                f11.情報別通知Adapter1.Fill(ds, "情報別通知")
        End Select
        ' Only row 0 of the first table is written.
        If ds IsNot Nothing AndAlso ds.Tables(0).Rows.Count > 0 Then settei = ds.Tables(0).Rows(0)

        If Not Directory.Exists(folder) Then Directory.CreateDirectory(folder)
        ' Passing False overwrites any earlier file, and Encoding.Default writes in the system's
        ' ANSI code page.
        Dim sw As New StreamWriter(folder & "\tsuuchi_.txt", False, System.Text.Encoding.Default)
        sw.WriteLine("ARS-800 ,DATA_TSUUCHI," & Format(Now, "yyyy/MM/dd HH:mm:ss"))
        sw.WriteLine(tsuuchi_mode & "," & tsuuchi_soukensuu & "," & ninzu_kensuu & "," & tsuuchi_one_shuukei_suu & "," & tsuuchi_group_shuukei_suu)
        If settei IsNot Nothing Then
            Dim items As New List(Of String)
            ' Each value is joined with "", so DBNull columns become empty fields in the line.
            For Each o As Object In settei.ItemArray
                items.Add(o & "")
            Next
            sw.WriteLine(String.Join(",", items.ToArray()))
        End If
        sw.WriteLine("Fentebex Ars-800 file name : tsuuchi_.txt  end")
        sw.Close()
        ' The dataset is cleared and its connection closed only when a mode case filled it above.
        If ds IsNot Nothing Then
            ds.Clear()
            conn.Close()
        End If
    End Sub

End Class
