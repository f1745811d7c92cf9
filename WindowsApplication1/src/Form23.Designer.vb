<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form23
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 272)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "本体側の設定"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(24, 32)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(176, 44)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "回線設定"
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(24, 88)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(176, 44)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "通知設定"
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(24, 144)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(176, 44)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "着信設定"
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(24, 200)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(176, 44)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "共通設定"
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(216, 32)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(176, 44)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "パスワード設定"
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(216, 88)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(176, 44)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "メール設定"
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(216, 144)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(176, 44)
        Me.Button7.TabIndex = 7
        Me.Button7.Text = "テスト発信設定"
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(216, 200)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(176, 44)
        Me.Button8.TabIndex = 8
        Me.Button8.Text = "リモコンＩＤ設定"
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Location = New System.Drawing.Point(452, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(212, 272)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.Text = "ＰＣ側の設定"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(18, 32)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(176, 44)
        Me.Button9.TabIndex = 10
        Me.Button9.Text = "システム設定"
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(18, 88)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(176, 44)
        Me.Button10.TabIndex = 11
        Me.Button10.Text = "ＬＡＮ接続設定"
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(560, 308)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(104, 36)
        Me.Button11.TabIndex = 12
        Me.Button11.Text = "戻る"
        '
        'Form23
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(680, 388)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button11)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form23"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "初期設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
End Class
