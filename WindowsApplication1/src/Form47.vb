''' <summary>
''' ポケベル.mdb（ポケベル）のデータ保持用（Module1 の f16）。画面としては使わない。
''' </summary>
Partial Public Class Form47
    Inherits System.Windows.Forms.Form
End Class
