''' <summary>
''' タイマー.mdb（タイマー内容）のデータ保持用（Module1 の f41）。画面としては使わない。
''' </summary>
Partial Public Class Form92
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' タイマー（行 timer_ofs）の停止人数を返す。設定人数がワンタッチ情報１・２のワンタッチの
    ''' 人数制限全数の合計（Form30.timer_all_one_kojin_keisan）なので、停止人数もそのワンタッチの
    ''' f42.one_teisi_suu の合計とする。
    ''' </summary>
    Public Function timer_teisi_suu(ByVal timer_ofs As Integer) As Integer
        Dim j, k As Integer
        Dim one_() As String

        timer_teisi_suu = 0
        For j = 0 To 1
            ' Columns 8 and 9 of the timer row hold comma-separated 1-based one-touch numbers; an
            ' empty column 8 ends the loop before column 9 is read, and "2,5" sums the counts of
            ' f42 rows 1 and 4.
            one_ = (タイマー内容DataSet.Tables("タイマー内容").Rows(timer_ofs).Item(j + 8) & "").Split(","c)
            If one_(0) = "" Then
                Exit For
            End If
            For k = 0 To UBound(one_)
                timer_teisi_suu += f42.one_teisi_suu(CInt(Val(one_(k))) - 1)
            Next
        Next
    End Function
End Class
