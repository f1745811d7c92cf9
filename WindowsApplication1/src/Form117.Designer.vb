<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form117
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
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ListView1_C1 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C2 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C3 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C4 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C5 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C6 = New System.Windows.Forms.ColumnHeader()
        Me.ListView1_C7 = New System.Windows.Forms.ColumnHeader()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ListView1_C1, Me.ListView1_C2, Me.ListView1_C3, Me.ListView1_C4, Me.ListView1_C5, Me.ListView1_C6, Me.ListView1_C7})
        Me.ListView1.Location = New System.Drawing.Point(16, 16)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(888, 240)
        Me.ListView1.TabIndex = 0
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.MultiSelect = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 272)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "タイマー番号："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(112, 272)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 300)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "タイマー名："
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(112, 298)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(200, 19)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.MaxLength = 18
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 328)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 52)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.Text = "曜日指定"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(12, 22)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(50, 20)
        Me.CheckBox1.TabIndex = 6
        Me.CheckBox1.Text = "日"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(66, 22)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(50, 20)
        Me.CheckBox2.TabIndex = 7
        Me.CheckBox2.Text = "月"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(120, 22)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(50, 20)
        Me.CheckBox3.TabIndex = 8
        Me.CheckBox3.Text = "火"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(174, 22)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(50, 20)
        Me.CheckBox4.TabIndex = 9
        Me.CheckBox4.Text = "水"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(228, 22)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(50, 20)
        Me.CheckBox5.TabIndex = 10
        Me.CheckBox5.Text = "木"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(282, 22)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(50, 20)
        Me.CheckBox6.TabIndex = 11
        Me.CheckBox6.Text = "金"
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(336, 22)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(50, 20)
        Me.CheckBox7.TabIndex = 12
        Me.CheckBox7.Text = "土"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(440, 300)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 20)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "開始時刻："
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(512, 298)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(48, 20)
        Me.ComboBox1.TabIndex = 14
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(562, 300)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 20)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "時"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(584, 298)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(48, 20)
        Me.ComboBox2.TabIndex = 16
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(634, 300)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 20)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "分"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(440, 328)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 20)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "終了時刻："
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(512, 326)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(48, 20)
        Me.ComboBox3.TabIndex = 19
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(562, 328)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 20)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "時"
        '
        'ComboBox4
        '
        Me.ComboBox4.Location = New System.Drawing.Point(584, 326)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(48, 20)
        Me.ComboBox4.TabIndex = 21
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(634, 328)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 20)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "分"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(680, 296)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 32)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "設定"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(792, 296)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(96, 32)
        Me.Button3.TabIndex = 24
        Me.Button3.Text = "クリア"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 396)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 20)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "ワンタッチ："
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(112, 394)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(600, 19)
        Me.TextBox2.TabIndex = 26
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.BackColor = System.Drawing.Color.OldLace
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 424)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 20)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "設定人数："
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(112, 424)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 20)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = ""
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(728, 388)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(160, 32)
        Me.Button2.TabIndex = 29
        Me.Button2.Text = "ワンタッチ選択"
        Me.Button2.BackColor = System.Drawing.Color.PaleGoldenrod
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(576, 472)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(104, 32)
        Me.Button8.TabIndex = 30
        Me.Button8.Text = "印刷"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(688, 472)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(104, 32)
        Me.Button6.TabIndex = 31
        Me.Button6.Text = "保存"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(800, 472)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(104, 32)
        Me.Button7.TabIndex = 32
        Me.Button7.Text = "戻る"
        '
        'ListView1_C1
        '
        Me.ListView1_C1.Text = "番号"
        Me.ListView1_C1.Width = 48
        '
        'ListView1_C2
        '
        Me.ListView1_C2.Text = "タイマー名"
        Me.ListView1_C2.Width = 180
        '
        'ListView1_C3
        '
        Me.ListView1_C3.Text = "曜日"
        Me.ListView1_C3.Width = 120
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
        'ListView1_C7
        '
        Me.ListView1_C7.Text = "設定人数"
        Me.ListView1_C7.Width = 80
        '
        'Form117
        '
        Me.Text = "タイマー通知登録"
        Me.ClientSize = New System.Drawing.Size(920, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form117"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ListView1_C1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1_C7 As System.Windows.Forms.ColumnHeader
End Class
