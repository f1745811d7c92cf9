''' <summary>
''' Hosts a new Form6 as an MDI child: loading this form creates one, sets this form as its parent
''' and shows it.
''' </summary>
Public Class Form127

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

    Private Sub Form127_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim f127 As New Form6
        f127.MdiParent = Me
        f127.Show()
    End Sub

End Class
