<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form32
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "待機中のタイマー："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(152, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = ""
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ListView1_C1, Me.ListView1_C2, Me.ListView1_C3, Me.ListView1_C4, Me.ListView1_C5, Me.ListView1_C6})
        Me.ListView1.Location = New System.Drawing.Point(16, 40)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(688, 300)
        Me.ListView1.TabIndex = 2
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.MultiSelect = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 360)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 44)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "タイマー通知開始"
        Me.Button1.BackColor = System.Drawing.Color.PaleGoldenrod
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(184, 360)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 44)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "タイマー通知終了"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(600, 364)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(104, 36)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "戻る"
        '
        'ListView1_C1
        '
        Me.ListView1_C1.Text = "番号"
        Me.ListView1_C1.Width = 48
        '
        'ListView1_C2
        '
        Me.ListView1_C2.Text = "タイマー名"
        Me.ListView1_C2.Width = 190
        '
        'ListView1_C3
        '
        Me.ListView1_C3.Text = "曜日"
        Me.ListView1_C3.Width = 130
        '
        'ListView1_C4
        '
        Me.ListView1_C4.Text = "開始時刻"
        Me.ListView1_C4.Width = 80
        '
        'ListView1_C5
        '
        Me.ListView1_C5.Text = "終了時刻"
        Me.ListView1_C5.Width = 80
        '
        'ListView1_C6
        '
        Me.ListView1_C6.Text = "ワンタッチ数"
        Me.ListView1_C6.Width = 90
        '
        'Form32
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(720, 452)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form32"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "タイマー通知"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ListView1_C1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C6 As System.Windows.Forms.ColumnHeader
End Class
