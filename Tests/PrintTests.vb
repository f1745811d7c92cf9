Imports System.IO
Imports WindowsApplication1

''' <summary>
''' Joins the shared "Program" collection, so the program is started once by ProgramFixture before
''' these tests run, and these tests never overlap with the other classes that use it.
''' </summary>
<Collection("Program")>
Public Class PrintTests

    ''' <summary>
    ''' The fixture is taken only so xUnit creates it first; nothing here keeps it.
    ''' </summary>
    Public Sub New(program As ProgramFixture)
    End Sub

    ''' <summary>
    ''' Reads a file the print step wrote under Ars800V1\print in the startup folder; a missing file
    ''' makes the calling test fail with an exception.
    ''' </summary>
    Private Shared Function PrintText(name As String) As String
        Return File.ReadAllText(Path.Combine(Application.StartupPath, "Ars800V1", "print", name))
    End Function

    <Fact>
    Public Sub PrintModePicksItsBuilderAndFileWithTheStoredRows()
        Dim index As String = Path.Combine(Application.StartupPath, "Ars800V1", "kekka", "index.txt")
        ' print_select_mode is program-wide state, so it is saved here and put back in Finally for
        ' the tests that follow.
        Dim selectMode As Integer = print_select_mode
        Try
            ' Mode 1 (settings sheets), item 4: the 共通設定 section of shoki_.txt, from 設定.mdb.
            print_select_mode = 4
            ' Mode 1 with item 4 writes only one section, so the check on 回線種別選択 shows that other
            ' sections are left out.
            f57.txt_sakusei(1)
            Assert.Equal("shoki_.txt", print_file_name)
            Dim sheet As String = PrintText(print_file_name)
            Assert.Contains("【 共通設定 】", sheet)
            Assert.DoesNotContain("【 回線種別選択 】", sheet)

            ' Mode 14 (results), item 1: the result list from kekka\index.txt.
            File.WriteAllText(index, "ARS-800 ,DATA_INDEX  ,x,index.txt" & vbCrLf &
                              "1,86400,86460,,13,2,2" & vbCrLf &
                              "Fentebex Ars-800 file name : index.txt  end" & vbCrLf)
            ' Item 1 of mode 14 reads the index.txt written just above.
            print_select_mode = 1
            f57.txt_sakusei(14)
            Assert.Equal("shk_list_.txt", print_file_name)
            Dim list As String = PrintText(print_file_name)
            Assert.Contains("通知結果番号：1", list)
            ' The second field, 86400, is 24 × 3600 seconds, one day after 1970/01/01 00:00:00,
            ' which is the time shown in the list.
            Assert.Contains("1970/01/02 00:00:00", list)
            Assert.Contains("ワンタッチ通知 (LAN)", list)
        Finally
            print_select_mode = selectMode
            ' Deleting index.txt keeps the record written here out of later tests; File.Delete
            ' does nothing if the file is absent.
            File.Delete(index)
        End Try
    End Sub

    <Fact>
    Public Sub ResultListFailingOnAShortRecordLeavesItsFilesFree()
        Dim index As String = Path.Combine(Application.StartupPath, "Ars800V1", "kekka", "index.txt")
        Dim head As String = "ARS-800 ,DATA_INDEX  ,x,index.txt" & vbCrLf
        Dim selectMode As Integer = print_select_mode
        Try
            print_select_mode = 1
            File.WriteAllText(index, head & "1,86400" & vbCrLf)
            ' A record with only two fields makes txt_sakusei throw; ThrowsAny accepts any
            ' exception type.
            Assert.ThrowsAny(Of Exception)(Sub() f57.txt_sakusei(14))
            ' Rewriting index.txt and printing again only works if the failed run closed index.txt
            ' and shk_list_.txt, so the new record 2 showing up proves no handle was left open.
            File.WriteAllText(index, head & "2,86400,86460,,13,2,2" & vbCrLf)
            f57.txt_sakusei(14)
            Assert.Contains("通知結果番号：2", PrintText("shk_list_.txt"))
        Finally
            print_select_mode = selectMode
            File.Delete(index)
        End Try
    End Sub

    ''' <summary>
    ''' Mode 7 (Form117's 印刷): timer 3 entered with one-touch 2 is printed with its name, days, times and the
    ''' one-touch entry's name, from the databases alone (Form117 leaves the one-touch and group holders empty).
    ''' </summary>
    <Fact>
    Public Sub TimerPrintShowsTheEnteredTimer()
        Dim cs As String = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\"
        f41.OleDbConnection1.ConnectionString = cs & "タイマー.mdb"
        f42.OleDbConnection1.ConnectionString = cs & "ワンタッチ.mdb"
        ' Each table is cleared before Fill so rows from an earlier fill are not merged in.
        f41.タイマー内容DataSet.Clear() : f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")
        f42.ワンタッチ内容DataSet.Clear() : f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        ' Rows(2) is timer 3 and Rows(1) is one-touch 2, as the assertions below expect.
        Dim timer As DataRow = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(2)
        Dim one As DataRow = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(1)
        ' ItemArray gives copies of the values, which the Finally block writes back.
        Dim saved_timer() As Object = timer.ItemArray, saved_one() As Object = one.ItemArray
        Try
            timer("タイマー名") = "朝の点呼" : timer("ワンタッチ設定数") = 1 : timer("曜日指定") = "0,1,1,1,1,1,0"
            timer("開始時刻") = "8,30" : timer("終了時刻") = "9,0" : timer("ワンタッチ情報１") = "2"
            f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")
            one("ワンタッチ名") = "夜間連絡"
            f42.ワンタッチ情報内容Adapter1.Update(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
            ' The in-memory tables are emptied, so txt_sakusei(7) can only get these values from
            ' what Update wrote.
            f41.タイマー内容DataSet.Clear() : f42.ワンタッチ内容DataSet.Clear() : f42.ワンタッチ_グループDataSet.Clear()
            f27.グループ内容DataSet.Clear()

            f57.txt_sakusei(7)
            Assert.Equal("timer_.txt", print_file_name)
            Dim list As String = PrintText(print_file_name)
            Assert.Contains("【 タイマー番号　：　3 】", list)
            Assert.Contains("タイマー名　： 朝の点呼", list)
            Assert.Contains("月曜日　　：　指定あり", list)
            Assert.Contains("開始時刻　：　8時30分", list)
            Assert.Contains("02　名前　：　夜間連絡", list)
            ' Only the timer that has entries is printed, so timer 1 must not appear.
            Assert.DoesNotContain("タイマー番号　：　1 】", list)
        Finally
            f41.タイマー内容DataSet.Clear() : f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")
            ' Assigning the saved ItemArray marks the refilled row as modified, so the next Update
            ' writes the old values back.
            f41.タイマー内容DataSet.Tables("タイマー内容").Rows(2).ItemArray = saved_timer
            f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")
            f42.ワンタッチ内容DataSet.Clear() : f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
            f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(1).ItemArray = saved_one
            f42.ワンタッチ情報内容Adapter1.Update(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
            f41.タイマー内容DataSet.Clear() : f42.ワンタッチ内容DataSet.Clear() : f42.ワンタッチ_グループDataSet.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub CommonSettingsDialBoxesDropRefusedCharacters()
        Dim box As TextBox = f28.TextBox2
        Dim before As String = box.Text
        Try
            ' Setting Text runs the box's input filter: a comma, a double quote, a single quote
            ' and hiragana are dropped, and only the digit stays.
            For Each typed In {"1,", "1""", "1'", "1あ"}
                box.Text = typed
                Assert.Equal("1", box.Text)
            Next
            ' # and * are accepted as dial characters.
            box.Text = "1#*"
            Assert.Equal("1#*", box.Text)
        Finally
            box.Text = before
        End Try
    End Sub

End Class
