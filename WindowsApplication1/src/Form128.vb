''' <summary>
''' Hosts a new Form32 as an MDI child: loading this form creates one, sets this form as its parent
''' and shows it.
''' </summary>
Public Class Form128

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

    Private Sub Form128_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim f128 As New Form32
        f128.MdiParent = Me
        f128.Show()
    End Sub

End Class
