Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Text

Partial Public Class Form68
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fixed-width text field for packets and printouts. The width is counted in code page 932
    ''' bytes, so a full-width character takes two. mode 2 is a number field (see
    ''' suuji_string_henkan); any other mode left-aligns the text, cuts it at the last whole
    ''' character that fits and pads it with half-width spaces, e.g. ("ＡＢ", 6, 1) gives "ＡＢ  ".
    ''' </summary>
    Public Function moji_string_henkan(ByVal moji As Object, ByVal keta As Integer, ByVal mode As Integer) As String
        If mode = 2 Then Return suuji_string_henkan(moji, keta, mode)
        Dim sjis As Encoding = Encoding.GetEncoding(932)
        Dim s As String = moji & ""
        Dim r As String = ""
        For Each c As Char In s
            If sjis.GetByteCount(r & c) > keta Then Exit For
            r = r & c
        Next
        Return r & Space(keta - sjis.GetByteCount(r))
    End Function

    ''' <summary>
    ''' Number field: right-aligned to keta characters, padded with "0" in mode 2 (e.g. ("7", 3, 2)
    ''' gives "007") and with spaces otherwise. A longer value is kept whole.
    ''' </summary>
    Public Function suuji_string_henkan(ByVal suuji As Object, ByVal keta As Integer, ByVal mode As Integer) As String
        Dim s As String = Trim(suuji & "")
        If mode = 2 Then
            Return s.PadLeft(keta, "0"c)
        End If
        Return s.PadLeft(keta)
    End Function

    ''' <summary>
    ''' History import after 50200: the archive unpacks into Ars800V1\rireki\rireki_a, and its .txt
    ''' files are copied up into Ars800V1\rireki, overwriting, as the file import in Form16 does.
    ''' </summary>
    Public Sub lan_rireki_inp(ByVal folder_name As String)
        Dim fl_na As String
        If Directory.Exists(folder_name) Then
            For Each fl_na In Directory.GetFiles(folder_name, "*.txt")
                fl_na = Microsoft.VisualBasic.Right(fl_na, Len(fl_na) - folder_name.Length - 1)
                File.Copy(folder_name & "\" & fl_na, _Application_StartupPath & "\Ars800V1\rireki\" & fl_na, True)
            Next
        End If
    End Sub

End Class
