<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form69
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ListView1_C1 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C2 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C3 = New System.Windows.Forms.ColumnHeader()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "メッセージの種類："
        '
        'ComboBox1
        '
        Me.ComboBox1.Items.AddRange(New Object() {"本人確認メッセージ", "情報メッセージ", "回答メッセージ", "ガイダンスメッセージ", "テスト発信メッセージ"})
        Me.ComboBox1.Location = New System.Drawing.Point(136, 16)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(200, 20)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(384, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "残り録音時間："
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(488, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = ""
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ListView1_C1, Me.ListView1_C2, Me.ListView1_C3})
        Me.ListView1.Location = New System.Drawing.Point(16, 48)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(608, 300)
        Me.ListView1.TabIndex = 4
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.MultiSelect = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 366)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "メッセージ名："
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(120, 364)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(240, 19)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.MaxLength = 18
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(376, 358)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 32)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "名称変更"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(16, 408)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(144, 36)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "録音（ファイル）"
        Me.Button2.BackColor = System.Drawing.Color.PaleGoldenrod
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(176, 408)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(144, 36)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "取込（本体から）"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(336, 408)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(104, 36)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "消去"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(456, 408)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(80, 36)
        Me.Button7.TabIndex = 13
        Me.Button7.Text = "再生"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(544, 408)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(80, 36)
        Me.Button8.TabIndex = 14
        Me.Button8.Text = "停止"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(408, 472)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(104, 32)
        Me.Button5.TabIndex = 11
        Me.Button5.Text = "印刷"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(520, 472)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(104, 32)
        Me.Button6.TabIndex = 12
        Me.Button6.Text = "戻る"
        '
        'ListView1_C1
        '
        Me.ListView1_C1.Text = "番号"
        Me.ListView1_C1.Width = 56
        '
        'ListView1_C2
        '
        Me.ListView1_C2.Text = "メッセージ名"
        Me.ListView1_C2.Width = 300
        '
        'ListView1_C3
        '
        Me.ListView1_C3.Text = "録音時間"
        Me.ListView1_C3.Width = 100
        '
        'Form69
        '
        Me.Text = "メッセージ録音・再生"
        Me.ClientSize = New System.Drawing.Size(640, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form69"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ListView1_C1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C3 As System.Windows.Forms.ColumnHeader
End Class
