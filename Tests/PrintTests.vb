Imports System.IO
Imports WindowsApplication1

<Collection("Program")>
Public Class PrintTests

    Public Sub New(program As ProgramFixture)
    End Sub

    Private Shared Function PrintText(name As String) As String
        Return File.ReadAllText(Path.Combine(Application.StartupPath, "Ars800V1", "print", name))
    End Function

    <Fact>
    Public Sub PrintModePicksItsBuilderAndFileWithTheStoredRows()
        Dim index As String = Path.Combine(Application.StartupPath, "Ars800V1", "kekka", "index.txt")
        Dim selectMode As Integer = print_select_mode
        Try
            ' Mode 1 (settings sheets), item 4: the 共通設定 section of shoki_.txt, from 設定.mdb.
            print_select_mode = 4
            f57.txt_sakusei(1)
            Assert.Equal("shoki_.txt", print_file_name)
            Dim sheet As String = PrintText(print_file_name)
            Assert.Contains("【 共通設定 】", sheet)
            Assert.DoesNotContain("【 回線種別選択 】", sheet)

            ' Mode 14 (results), item 1: the result list from kekka\index.txt.
            File.WriteAllText(index, "ARS-800 ,DATA_INDEX  ,x,index.txt" & vbCrLf &
                              "1,86400,86460,,13,2,2" & vbCrLf &
                              "Fentebex Ars-800 file name : index.txt  end" & vbCrLf)
            print_select_mode = 1
            f57.txt_sakusei(14)
            Assert.Equal("shk_list_.txt", print_file_name)
            Dim list As String = PrintText(print_file_name)
            Assert.Contains("通知結果番号：1", list)
            Assert.Contains("1970/01/02 00:00:00", list)
            Assert.Contains("ワンタッチ通知 (LAN)", list)
        Finally
            print_select_mode = selectMode
            File.Delete(index)
        End Try
    End Sub

    <Fact>
    Public Sub CommonSettingsDialBoxesDropRefusedCharacters()
        Dim box As TextBox = f28.TextBox2
        Dim before As String = box.Text
        Try
            For Each typed In {"1,", "1""", "1'", "1あ"}
                box.Text = typed
                Assert.Equal("1", box.Text)
            Next
            box.Text = "1#*"
            Assert.Equal("1#*", box.Text)
        Finally
            box.Text = before
        End Try
    End Sub

End Class
