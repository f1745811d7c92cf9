' Holds part of a form that closes out file headers, blocks the system close command, and lists
' the worker-thread operations it can request. A numeric file code selects one of ten fixed text
' file names, and the finished header goes into the shared Module1.header. Window messages pass to
' the base form except the close command. An enum numbers the label, progress bar, combo box and
' file-stage operations, and a one-integer delegate carries one such id.
Partial Friend Class Form54
    Inherits System.Windows.Forms.Form

#Region "Windowsフォーム デザイナーで生成されたコード "

    ''' <summary>
    ''' Builds the end-of-file header from a fixed prefix, the chosen file name and a trailing "
    ''' end". For example, code 2 stores the prefix plus "kojin_a.txt  end".
    ''' </summary>
    Public Sub header_end_table_set(ByVal code As Integer)
        Dim str As String

        str = "Fentebex Ars-800 file name : "
        Select Case code
            Case 1
                str = str & "shoki_a.txt"
            Case 2
                str = str & "kojin_a.txt"
            Case 3
                str = str & "group_a.txt"
            Case 4
                str = str & "kogrp_a.txt"
            Case 5
                str = str & "touch_a.txt"
            Case 6
                str = str & "timer_a.txt"
            Case 7
                str = str & "jouho_a.txt"
            Case 8
                str = str & "ongen_a.txt"
            Case 9
                str = str & "pbell_a.txt"
            Case 10
                str = str & "mails_a.txt"
            Case Else
                ' Any code outside 1–10 returns here, so Module1.header keeps whatever value it
                ' had before.
                Exit Sub
        End Select
        Module1.header = str & "  end"
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' &H112 is WM_SYSCOMMAND and &HF060 is SC_CLOSE. Dropping that message means the title-bar
        ' close button and Alt+F4 cannot close the form, while every other message still reaches
        ' the base handler.
        If m.Msg = &H112 And m.WParam.ToInt32 = &HF060 Then
        Else
            MyBase.WndProc(m)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Members count up from 0 without gaps, so MAX is 41, the number of operations listed above
    ''' it.
    ''' </summary>
    Private Enum THREAD_OPERATE_ID
        LABEL4_TEXT = 0
        LABEL6_TEXT
        LABEL10_TEXT
        PROGRESSBAR1_VALUE_PLUS10
        PROGRESSBAR2_VALUE_PLUS1
        PROGRESSBAR2_VALUE_PLUS10
        PROGRESSBAR2_START
        PROGRESSBAR3_VALUE
        PROGRESSBAR3_VALUE_PLUS1
        PROGRESSBAR4_VALUE
        PROGRESSBAR5_VALUE_PLUS1
        PROGRESSBAR6_VALUE_PLUS1
        PROGRESSBAR7_VALUE_PLUS1

        COMBOBOX1_ITEMS_CLEAR
        COMBOBOX1_ITEMS_ADD
        COMBOBOX1_ITEMS_COUNT_READ
        COMBOBOX1_ITEMS_READ

        COMBOBOX2_ITEMS_CLEAR
        COMBOBOX2_ITEMS_ADD
        COMBOBOX2_ITEMS_COUNT_READ
        COMBOBOX2_ITEMS_READ

        FILE_SHOKI_START
        FILE_ORG_SHOKI_START
        FILE_SHOKI_END
        FILE_TSUCHSAKI_START
        FILE_TSUCHSAKI_END
        FILE_TSUCH_MSG_START
        FILE_TSUCH_MSG_END
        FILE_TSUCH_RIREKI_START
        FILE_TSUCH_RIREKI_END
        FILE_ORG_TSUCH_RIREKI_END
        FILE_ORG_DOUSA_RIREKI_END
        FILE_CSV_TSUCH_KEKKA_START
        FILE_EXL_TSUCH_KEKKA_START
        FILE_TSUCH_KEKKA_END
        FILE_ORG_TSUCH_KEKKA_END
        FILE_ORG_TSUCH_TSTKEKKA_END
        FILE_TSUCH_POK_START
        FILE_TSUCH_POK_END
        FILE_TSUCH_MAIL_START
        FILE_TSUCH_MAIL_END
        MAX
    End Enum

    Public Delegate Sub thread_form_delegate(ByVal thread_id As Integer)

End Class
