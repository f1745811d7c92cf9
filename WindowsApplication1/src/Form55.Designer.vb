<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form55
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ListView1_C1 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C2 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C3 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C4 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C5 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C6 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C7 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C8 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C9 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C10 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C11 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C12 = New System.Windows.Forms.ColumnHeader()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "登録人数："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(96, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = ""
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ListView1_C1, Me.ListView1_C2, Me.ListView1_C3, Me.ListView1_C4, Me.ListView1_C5, Me.ListView1_C6, Me.ListView1_C7, Me.ListView1_C8, Me.ListView1_C9, Me.ListView1_C10, Me.ListView1_C11, Me.ListView1_C12})
        Me.ListView1.Location = New System.Drawing.Point(16, 40)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(960, 464)
        Me.ListView1.TabIndex = 2
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(880, 516)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 32)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "戻る"
        '
        'ListView1_C1
        '
        Me.ListView1_C1.Text = "No."
        Me.ListView1_C1.Width = 48
        '
        'ListView1_C2
        '
        Me.ListView1_C2.Text = "管理番号"
        Me.ListView1_C2.Width = 80
        '
        'ListView1_C3
        '
        Me.ListView1_C3.Text = "名前"
        Me.ListView1_C3.Width = 120
        '
        'ListView1_C4
        '
        Me.ListView1_C4.Text = "所属名"
        Me.ListView1_C4.Width = 120
        '
        'ListView1_C5
        '
        Me.ListView1_C5.Text = "ランク"
        Me.ListView1_C5.Width = 48
        '
        'ListView1_C6
        '
        Me.ListView1_C6.Text = "ＩＤ番号"
        Me.ListView1_C6.Width = 72
        '
        'ListView1_C7
        '
        Me.ListView1_C7.Text = "電話番号"
        Me.ListView1_C7.Width = 110
        '
        'ListView1_C8
        '
        Me.ListView1_C8.Text = "メールアドレス"
        Me.ListView1_C8.Width = 150
        '
        'ListView1_C9
        '
        Me.ListView1_C9.Text = "ポケベル番号"
        Me.ListView1_C9.Width = 100
        '
        'ListView1_C10
        '
        Me.ListView1_C10.Text = "住所"
        Me.ListView1_C10.Width = 120
        '
        'ListView1_C11
        '
        Me.ListView1_C11.Text = "メモ"
        Me.ListView1_C11.Width = 100
        '
        'ListView1_C12
        '
        Me.ListView1_C12.Text = "停止"
        Me.ListView1_C12.Width = 48
        '
        'Form55
        '
        Me.Text = "個人情報一覧"
        Me.ClientSize = New System.Drawing.Size(992, 560)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form55"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListView1_C1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C12 As System.Windows.Forms.ColumnHeader
End Class
