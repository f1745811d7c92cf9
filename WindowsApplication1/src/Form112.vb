''' <summary>
''' 個人グループ.mdb（個人_グループ）のデータ保持用（Module1 の f45）。画面としては使わない。
''' </summary>
Partial Public Class Form112
    Inherits System.Windows.Forms.Form
End Class
