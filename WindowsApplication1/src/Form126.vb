''' <summary>
''' Hosts a new Form3 as an MDI child: loading this form creates one, sets this form as its parent
''' and shows it.
''' </summary>
Public Class Form126

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

    Private Sub Form126_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim f126 As New Form3
        f126.MdiParent = Me
        f126.Show()
    End Sub

End Class
