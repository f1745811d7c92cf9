<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form119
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
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ListView1_C1 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C2 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C3 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C4 = New System.Windows.Forms.ColumnHeader()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ListView2_C1 = New System.Windows.Forms.ColumnHeader()
        Me.ListView2_C2 = New System.Windows.Forms.ColumnHeader()
        Me.ListView2_C3 = New System.Windows.Forms.ColumnHeader()
        Me.ListView2_C4 = New System.Windows.Forms.ColumnHeader()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ListView3_C1 = New System.Windows.Forms.ColumnHeader()
        Me.ListView3_C2 = New System.Windows.Forms.ColumnHeader()
        Me.ListView3_C3 = New System.Windows.Forms.ColumnHeader()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "グループ一覧"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ListView1_C1, Me.ListView1_C2, Me.ListView1_C3, Me.ListView1_C4})
        Me.ListView1.Location = New System.Drawing.Point(16, 32)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(400, 480)
        Me.ListView1.TabIndex = 1
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.MultiSelect = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(432, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 20)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "グループ番号："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(528, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(432, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "グループ名："
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(528, 60)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(200, 19)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.MaxLength = 18
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(432, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 20)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "人数制限："
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(528, 88)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(60, 19)
        Me.TextBox2.TabIndex = 7
        Me.TextBox2.MaxLength = 5
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(744, 56)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 28)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "設定"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(432, 118)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 20)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "登録人数："
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(528, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = ""
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ListView2_C1, Me.ListView2_C2, Me.ListView2_C3, Me.ListView2_C4})
        Me.ListView2.Location = New System.Drawing.Point(432, 144)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(260, 360)
        Me.ListView2.TabIndex = 11
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HideSelection = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(700, 220)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 32)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "← 追加"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(700, 264)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 32)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "削除 →"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(788, 118)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "個人情報"
        '
        'ListView3
        '
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ListView3_C1, Me.ListView3_C2, Me.ListView3_C3})
        Me.ListView3.Location = New System.Drawing.Point(788, 144)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(196, 360)
        Me.ListView3.TabIndex = 15
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.HideSelection = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(432, 520)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(104, 32)
        Me.Button4.TabIndex = 16
        Me.Button4.Text = "コピー"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(656, 520)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(104, 32)
        Me.Button8.TabIndex = 17
        Me.Button8.Text = "印刷"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(768, 520)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(104, 32)
        Me.Button6.TabIndex = 18
        Me.Button6.Text = "保存"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(880, 520)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(104, 32)
        Me.Button7.TabIndex = 19
        Me.Button7.Text = "戻る"
        '
        'ListView1_C1
        '
        Me.ListView1_C1.Text = "番号"
        Me.ListView1_C1.Width = 56
        '
        'ListView1_C2
        '
        Me.ListView1_C2.Text = "グループ名"
        Me.ListView1_C2.Width = 170
        '
        'ListView1_C3
        '
        Me.ListView1_C3.Text = "人数"
        Me.ListView1_C3.Width = 70
        '
        'ListView1_C4
        '
        Me.ListView1_C4.Text = "制限"
        Me.ListView1_C4.Width = 70
        '
        'ListView2_C1
        '
        Me.ListView2_C1.Text = "No."
        Me.ListView2_C1.Width = 40
        '
        'ListView2_C2
        '
        Me.ListView2_C2.Text = "個人番号"
        Me.ListView2_C2.Width = 64
        '
        'ListView2_C3
        '
        Me.ListView2_C3.Text = "名前"
        Me.ListView2_C3.Width = 90
        '
        'ListView2_C4
        '
        Me.ListView2_C4.Text = "所属名"
        Me.ListView2_C4.Width = 90
        '
        'ListView3_C1
        '
        Me.ListView3_C1.Text = "個人番号"
        Me.ListView3_C1.Width = 60
        '
        'ListView3_C2
        '
        Me.ListView3_C2.Text = "名前"
        Me.ListView3_C2.Width = 70
        '
        'ListView3_C3
        '
        Me.ListView3_C3.Text = "所属名"
        Me.ListView3_C3.Width = 70
        '
        'Form119
        '
        Me.Text = "グループ登録"
        Me.ClientSize = New System.Drawing.Size(1000, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ListView3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form119"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ListView1_C1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView2_C1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView2_C2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView2_C3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView2_C4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView3_C1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView3_C2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView3_C3 As System.Windows.Forms.ColumnHeader
End Class
