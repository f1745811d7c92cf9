''' <summary>
''' グループ設定.mdb（グループ設定）のデータ保持用（Module1 の f27）。画面としては使わない。
''' </summary>
Partial Public Class Form90
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' グループ（行 group_numb）の停止人数を計算して teisi_suu に入れる。
    ''' 計算は Form27.grp_teisi_keisan2 と同じなので、それを使う。
    ''' </summary>
    Public Sub grp_teisi_keisan(ByVal group_numb As Integer)
        f8.grp_teisi_keisan2(group_numb)
    End Sub

    ''' <summary>
    ''' グループ（行 group_numb）の停止人数を返す（grp_teisi_keisan と同じ計算）。
    ''' </summary>
    Public Function grp_teisi_suu(ByVal group_numb As Integer) As Integer
        grp_teisi_keisan(group_numb)
        Return teisi_suu
    End Function

    ''' <summary>
    ''' ＢＳキー：文字列の最後の１文字を消した文字列を返す。
    ''' </summary>
    Public Function bs_key_set(ByVal moji As String) As String
        Return Microsoft.VisualBasic.Left(moji, Len(moji) - 1)
    End Function
End Class
