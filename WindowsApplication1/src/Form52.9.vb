Imports System.IO
Imports System.Text
Imports System.Drawing.Printing

Partial Public Class Form52
    Inherits Form

    ''' <summary>
    ''' Page settings used for printing. Form44 sets them on f57 through PageSetupDialog1, and every
    ''' print takes them from f57.
    ''' </summary>
    Friend pPrintSetting As New PageSettings()

    ''' <summary>
    ''' Character position in printingText where the next page starts.
    ''' </summary>
    Friend printingPosition As Integer

    ''' <summary>
    ''' Offers the items of the screen that opened the dialog (print_mode) and preselects the one it
    ''' asked for (print_select_mode). With no items to choose, the whole text is printed.
    ''' </summary>
    Private Sub Form52_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox2.Items.Clear()
        Select Case print_mode
            Case 1
                ComboBox2.Items.AddRange(New Object() {"回線設定", "通知設定", "着信設定", "共通設定", "メール設定", "パスワード設定", "テスト発信設定", "リモコンＩＤ設定"})
            Case 2
                ComboBox2.Items.AddRange(New Object() {"ＬＡＮ設定", "システム設定", "ＰＣパスワード設定"})
            Case 14
                ComboBox2.Items.AddRange(New Object() {"通知結果", "テスト結果"})
        End Select

        TextBox1.Font = f57.FontDialog1.Font
        If ComboBox2.Items.Count = 0 Then
            RadioButton1.Checked = True
            RadioButton2.Enabled = False
            ComboBox2.Enabled = False
            print_select_mode = 0
        ElseIf print_mode = 14 Then
            ' Results come one kind at a time: the kind that exists is chosen first.
            RadioButton1.Enabled = False
            RadioButton2.Checked = True
            If dsp_kekka_set = 0 Then
                ComboBox2.SelectedIndex = 0
            Else
                ComboBox2.SelectedIndex = 1
            End If
            koumoku_select_set()
        Else
            RadioButton2.Checked = True
            If print_select_mode >= 1 And print_select_mode <= ComboBox2.Items.Count Then
                ComboBox2.SelectedIndex = print_select_mode - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the print text of print_mode under Ars800V1\print and sets print_file_name to it.
    ''' Mode 18 (Form89) has written its file itself.
    ''' </summary>
    Public Sub txt_sakusei(ByVal mode As Integer)
        Select Case mode
            Case 1
                shoki_txt()
                print_file_name = "shoki_.txt"
            Case 2
                pc_shoki_txt()
                print_file_name = "pc_shoki_.txt"
            Case 3
                kojin_txt()
            Case 4
                group_txt()
                print_file_name = "group_.txt"
            Case 5
                group_kojin_txt()
                print_file_name = "kogrp_.txt"
            Case 6
                onetouch_txt()
                print_file_name = "touch_.txt"
            Case 7
                timer_txt()
                print_file_name = "timer_.txt"
            Case 8
                jouhou_txt()
                print_file_name = "jouho_.txt"
            Case 9
                message_txt()
                print_file_name = "messg_.txt"
            Case 10
                pokebell_txt()
                print_file_name = "pbell_.txt"
            Case 11
                mail_txt()
                print_file_name = "mails_.txt"
            Case 12
                shuukei_shuukei_txt()
            Case 13
                shuukei_kojin_txt()
            Case 14
                If print_select_mode = 2 Then
                    test_kekka_txt()
                    print_file_name = "tst_k_.txt"
                Else
                    shuukei_list_txt()
                    print_file_name = "shk_list_.txt"
                End If
            Case 15
                rireki_txt()
            Case 18
                print_file_name = "mail_hyou_.txt"
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim path As String

        txt_sakusei(print_mode)
        path = _Application_StartupPath & "\Ars800V1\print\" & print_file_name
        If Not File.Exists(path) Then
            MessageBox.Show("印刷するデータがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        printingText = File.ReadAllText(path, Encoding.Default)
        printingPosition = 0
        printFont = f57.FontDialog1.Font
        Try
            PrintDocument2.DefaultPageSettings = f57.pPrintSetting
            PrintDocument2.Print()
        Catch ex As Exception
            MessageBox.Show("プリンターの準備ができていません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Draws the lines of printingText from printingPosition down the page with printFont, and
    ''' asks for another page while text is left. Mono's printer graphics draw text as if Display
    ''' units were points (100/72 too far and too large), so there each page is scaled by 72/100
    ''' (set, not added: the same Graphics serves every page).
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument2.PrintPage
        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
        Dim h As Single = printFont.GetHeight(e.Graphics)
        Dim y As Single = e.MarginBounds.Top
        Dim p As Integer = printingPosition
        Dim n As Integer

        Do While p < printingText.Length AndAlso y + h <= e.MarginBounds.Bottom
            n = printingText.IndexOf(vbLf, p)
            If n < 0 Then n = printingText.Length
            e.Graphics.DrawString(printingText.Substring(p, n - p).TrimEnd(ChrW(13)), printFont, Brushes.Black, e.MarginBounds.Left, y)
            y += h
            p = n + 1
        Loop
        printingPosition = p
        e.HasMorePages = p < printingText.Length
    End Sub

    ''' <summary>
    ''' Prepares printing during a notification (並行印字): the font and page settings chosen for
    ''' printing, and an empty text.
    ''' </summary>
    Public Sub prt_inji_ready()
        printFont = FontDialog1.Font
        PrintDocument2.DefaultPageSettings = pPrintSetting
        printingText = ""
        printingPosition = 0
        print_end_rq = 0
    End Sub

    ''' <summary>
    ''' Prints the lines gathered during a notification as one job; mode 1 is the last call of the
    ''' notification. Returns 0 when printed, 1 when the printer was not ready (the caller keeps the
    ''' text and sends it again with the next lines).
    ''' </summary>
    Public Function heikou_print(ByVal text As String, ByVal mode As Integer) As Integer
        printingText = text
        printingPosition = 0
        print_end_rq = CByte(mode)
        Try
            PrintDocument2.Print()
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

End Class
