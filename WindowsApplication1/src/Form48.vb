''' <summary>
''' メール.mdb（メール）のデータ保持用（Module1 の f17）。画面としては使わない。
''' </summary>
Partial Public Class Form48
    Inherits System.Windows.Forms.Form
End Class
