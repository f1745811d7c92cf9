Imports System.IO

''' <summary>
''' Helper holder (global f26), never shown: the recording control whose format the WAV headers
''' use, the forbidden-character check for names and the recording-capacity update.
''' </summary>
Public Class Form4

    ''' <summary>
    ''' Counts the characters not allowed in names: ' ( ) , as Form104.str_check counts them, and
    ''' half-width kana (U+FF61 to U+FF9F), which the callers' messages also forbid. 0 means none.
    ''' </summary>
    Public Function str_check(ByVal ss As String) As Integer
        Dim cnt As Integer = f56.str_check(ss)
        For Each c As Char In ss & ""
            If c >= ChrW(&HFF61) AndAlso c <= ChrW(&HFF9F) Then cnt = cnt + 1
        Next
        Return cnt
    End Function

    ''' <summary>
    ''' Recomputes the remaining recording time in message\rectime.txt ("capacity,remaining", in
    ''' seconds) after message files were imported: the remaining time is the capacity less the
    ''' seconds listed in every *_time.txt, and not below 0. The capacity is kept.
    ''' </summary>
    Public Sub zanryou_()
        Dim folder As String = _Application_StartupPath & "\Ars800V1\message\"
        Dim time_files() As String = {"honnin\hon_time.txt", "jouhou\jou_time.txt", "kaitou\kai_time.txt", _
                                      "gaidance\gad_time.txt", "test\tst_time.txt", "onerec\one_time.txt"}
        Dim total As Integer = 0
        Dim a_line As String
        For Each fn As String In time_files
            If File.Exists(folder & fn) Then
                Dim sr As New StreamReader(folder & fn, System.Text.Encoding.Default)
                a_line = sr.ReadLine()
                sr.Close()
                If a_line IsNot Nothing Then
                    For Each s As String In a_line.Split(","c)
                        total = total + CInt(Val(s))
                    Next
                End If
            End If
        Next
        If Not File.Exists(folder & "rectime.txt") Then Exit Sub
        Dim rd As New StreamReader(folder & "rectime.txt", System.Text.Encoding.Default)
        a_line = rd.ReadLine() & ""
        rd.Close()
        Dim capacity As Integer = CInt(Val(a_line.Split(","c)(0)))
        Dim zan As Integer = capacity - total
        If zan < 0 Then zan = 0
        Dim sw As New StreamWriter(folder & "rectime.txt", False, System.Text.Encoding.Default)
        sw.WriteLine(CStr(capacity) & "," & CStr(zan))
        sw.Close()
    End Sub

End Class
