''' <summary>
''' Wait message without a control box, so the user cannot close it.
''' </summary>
Public Class Form86

    Public Sub New()
        MyBase.New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
