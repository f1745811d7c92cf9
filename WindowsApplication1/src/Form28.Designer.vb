<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form28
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "通知の種類を選択してください。"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(40, 48)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 44)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "マニュアル通知"
        Me.Button1.BackColor = System.Drawing.Color.PaleGoldenrod
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(200, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(320, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "グループを選択して通知します"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(40, 104)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(144, 44)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "ワンタッチ通知"
        Me.Button2.BackColor = System.Drawing.Color.PaleGoldenrod
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(200, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(320, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "ワンタッチに割り付けたグループに通知します"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(40, 160)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(144, 44)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "情報別通知"
        Me.Button3.BackColor = System.Drawing.Color.PaleGoldenrod
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(200, 172)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(320, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "情報別ボタンに割り付けた通知先に通知します"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(40, 216)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(144, 44)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "タイマー通知"
        Me.Button4.BackColor = System.Drawing.Color.PaleGoldenrod
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(200, 228)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(320, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "登録したタイマーで通知します"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(432, 292)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(104, 36)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "戻る"
        '
        'Form28
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(560, 372)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form28"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "通知　＜通知種別選択＞"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
