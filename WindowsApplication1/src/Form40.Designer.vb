<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form40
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
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.メールAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.Mail_DataSet = New WindowsApplication1.DataSet7()
        CType(Me.Mail_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(688, 532)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 32)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "戻る"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBox8)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TextBox9)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(374, 504)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "メール送信"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ＰＯＰ３サーバー"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox1.Location = New System.Drawing.Point(150, 26)
        Me.TextBox1.MaxLength = 255
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(210, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "ＳＭＴＰサーバー"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2.Location = New System.Drawing.Point(150, 54)
        Me.TextBox2.MaxLength = 255
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(210, 20)
        Me.TextBox2.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "メールアカウント"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox3.Location = New System.Drawing.Point(150, 82)
        Me.TextBox3.MaxLength = 255
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(210, 20)
        Me.TextBox3.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "メールパスワード"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox4.Location = New System.Drawing.Point(150, 110)
        Me.TextBox4.MaxLength = 255
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(210, 20)
        Me.TextBox4.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "電子メールアドレス"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox5.Location = New System.Drawing.Point(150, 138)
        Me.TextBox5.MaxLength = 255
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(210, 20)
        Me.TextBox5.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 169)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "送信者名"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox6.Location = New System.Drawing.Point(150, 166)
        Me.TextBox6.MaxLength = 255
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(210, 20)
        Me.TextBox6.TabIndex = 11
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(12, 192)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(300, 24)
        Me.CheckBox1.TabIndex = 12
        Me.CheckBox1.Text = "メール送信する"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 225)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 16)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "再送信回数（０：しない）"
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox7.Location = New System.Drawing.Point(150, 222)
        Me.TextBox7.MaxLength = 2
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(48, 20)
        Me.TextBox7.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 253)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 16)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "送信ウェイト（０．１秒）"
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox8.Location = New System.Drawing.Point(150, 250)
        Me.TextBox8.MaxLength = 3
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(48, 20)
        Me.TextBox8.TabIndex = 16
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(12, 276)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(356, 24)
        Me.CheckBox2.TabIndex = 17
        Me.CheckBox2.Text = "「ＰＯＰ before ＳＭＴＰ」認証を使用する"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(12, 304)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(300, 24)
        Me.CheckBox3.TabIndex = 18
        Me.CheckBox3.Text = "メール送信を分割する"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 337)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "最大送信件数（件）"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox1.Items.AddRange(New Object() {"３０", "５０", "１００", "１５０", "２００", "２５０", "３００", "３５０", "４００", "４５０", "５００"})
        Me.ComboBox1.Location = New System.Drawing.Point(150, 334)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox1.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 365)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 16)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "送信間隔時間（分）"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox9.Location = New System.Drawing.Point(150, 362)
        Me.TextBox9.MaxLength = 3
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(48, 20)
        Me.TextBox9.TabIndex = 22
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.TextBox10)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.TextBox11)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.TextBox12)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.TextBox13)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.TextBox14)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.TextBox15)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.TextBox16)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.TextBox17)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.TextBox18)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(394, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(374, 260)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "メール受信"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(12, 24)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(300, 24)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Text = "メール受信する"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 57)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "受信方式"
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox2.Items.AddRange(New Object() {"返信本文入力方式", "回答別アドレス方式"})
        Me.ComboBox2.Location = New System.Drawing.Point(114, 54)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox2.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(12, 85)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 16)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "回答１アカウント"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(114, 82)
        Me.TextBox10.MaxLength = 255
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(106, 20)
        Me.TextBox10.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(226, 85)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 16)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "パスワード"
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox11.Location = New System.Drawing.Point(288, 82)
        Me.TextBox11.MaxLength = 255
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(76, 20)
        Me.TextBox11.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(12, 113)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 16)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "回答２アカウント"
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox12.Location = New System.Drawing.Point(114, 110)
        Me.TextBox12.MaxLength = 255
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(106, 20)
        Me.TextBox12.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(226, 113)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 16)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "パスワード"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox13.Location = New System.Drawing.Point(288, 110)
        Me.TextBox13.MaxLength = 255
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(76, 20)
        Me.TextBox13.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(12, 141)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 16)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "回答３アカウント"
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox14.Location = New System.Drawing.Point(114, 138)
        Me.TextBox14.MaxLength = 255
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(106, 20)
        Me.TextBox14.TabIndex = 12
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(226, 141)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 16)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "パスワード"
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox15.Location = New System.Drawing.Point(288, 138)
        Me.TextBox15.MaxLength = 255
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(76, 20)
        Me.TextBox15.TabIndex = 14
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(12, 169)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 16)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "回答４アカウント"
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox16.Location = New System.Drawing.Point(114, 166)
        Me.TextBox16.MaxLength = 255
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(106, 20)
        Me.TextBox16.TabIndex = 16
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(226, 169)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 16)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "パスワード"
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox17.Location = New System.Drawing.Point(288, 166)
        Me.TextBox17.MaxLength = 255
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(76, 20)
        Me.TextBox17.TabIndex = 18
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(12, 192)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(300, 24)
        Me.CheckBox5.TabIndex = 19
        Me.CheckBox5.Text = "蓄積メール削除する"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(12, 225)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 16)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "受信間隔時間（分）"
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox18.Location = New System.Drawing.Point(114, 222)
        Me.TextBox18.MaxLength = 3
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(48, 20)
        Me.TextBox18.TabIndex = 21
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox6)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.ComboBox3)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.ComboBox4)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.TextBox19)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.TextBox20)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.TextBox21)
        Me.GroupBox3.Controls.Add(Me.CheckBox7)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.TextBox22)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(394, 284)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(374, 232)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ＳＭＴＰ認証・ポート"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(12, 24)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(300, 24)
        Me.CheckBox6.TabIndex = 0
        Me.CheckBox6.Text = "ＳＭＴＰ認証する"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(12, 57)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 16)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "認証の種類"
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox3.Items.AddRange(New Object() {"LOGIN", "PLAIN", "CRAM_MD5"})
        Me.ComboBox3.Location = New System.Drawing.Point(114, 54)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox3.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(12, 85)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 16)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "認証アカウント"
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox4.Items.AddRange(New Object() {"POP3 と同じ", "SMTP"})
        Me.ComboBox4.Location = New System.Drawing.Point(114, 82)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox4.TabIndex = 4
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(12, 113)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 16)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "アカウント"
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox19.Location = New System.Drawing.Point(114, 110)
        Me.TextBox19.MaxLength = 255
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(106, 20)
        Me.TextBox19.TabIndex = 6
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(226, 113)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 16)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "パスワード"
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox20.Location = New System.Drawing.Point(288, 110)
        Me.TextBox20.MaxLength = 255
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(76, 20)
        Me.TextBox20.TabIndex = 8
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(12, 141)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 16)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "ＳＭＴＰポート"
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox21.Location = New System.Drawing.Point(114, 138)
        Me.TextBox21.MaxLength = 5
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(56, 20)
        Me.TextBox21.TabIndex = 10
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(12, 164)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(300, 24)
        Me.CheckBox7.TabIndex = 11
        Me.CheckBox7.Text = "ＰＯＰ３　ＡＰＯＰ認証する"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(12, 197)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 16)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "ＰＯＰ３ポート"
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox22.Location = New System.Drawing.Point(114, 194)
        Me.TextBox22.MaxLength = 5
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(56, 20)
        Me.TextBox22.TabIndex = 13
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button10.Location = New System.Drawing.Point(430, 532)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 32)
        Me.Button10.TabIndex = 3
        Me.Button10.Text = "ヘルプ"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.PeachPuff
        Me.Button11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button11.Location = New System.Drawing.Point(516, 532)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(80, 32)
        Me.Button11.TabIndex = 4
        Me.Button11.Text = "印刷"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.Location = New System.Drawing.Point(602, 532)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(80, 32)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = "設定"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & System.Windows.Forms.Application.StartupPath & "\設定.mdb"
        '
        'メールAdapter1
        '
        Me.メールAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.メールAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.メールAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.メールAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "メール設定", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("POP3サーバー", "POP3サーバー"), New System.Data.Common.DataColumnMapping("SMTPサーバー", "SMTPサーバー"), New System.Data.Common.DataColumnMapping("SMTP使用", "SMTP使用"), New System.Data.Common.DataColumnMapping("メールアカウント", "メールアカウント"), New System.Data.Common.DataColumnMapping("メールアカウント１", "メールアカウント１"), New System.Data.Common.DataColumnMapping("メールアカウント２", "メールアカウント２"), New System.Data.Common.DataColumnMapping("メールアカウント３", "メールアカウント３"), New System.Data.Common.DataColumnMapping("メールアカウント４", "メールアカウント４"), New System.Data.Common.DataColumnMapping("メールパスワード", "メールパスワード"), New System.Data.Common.DataColumnMapping("メールパスワード１", "メールパスワード１"), New System.Data.Common.DataColumnMapping("メールパスワード２", "メールパスワード２"), New System.Data.Common.DataColumnMapping("メールパスワード３", "メールパスワード３"), New System.Data.Common.DataColumnMapping("メールパスワード４", "メールパスワード４"), New System.Data.Common.DataColumnMapping("メール受信", "メール受信"), New System.Data.Common.DataColumnMapping("メール送信", "メール送信"), New System.Data.Common.DataColumnMapping("メール送信分割", "メール送信分割"), New System.Data.Common.DataColumnMapping("再送信回数", "再送信回数"), New System.Data.Common.DataColumnMapping("最大送信件数", "最大送信件数"), New System.Data.Common.DataColumnMapping("受信間隔時間", "受信間隔時間"), New System.Data.Common.DataColumnMapping("受信方式", "受信方式"), New System.Data.Common.DataColumnMapping("送信間隔時間", "送信間隔時間"), New System.Data.Common.DataColumnMapping("送信者名", "送信者名"), New System.Data.Common.DataColumnMapping("蓄積メール削除", "蓄積メール削除"), New System.Data.Common.DataColumnMapping("電子メールアドレス", "電子メールアドレス"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.メールAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [POP3サーバー], [SMTPサーバー], [SMTP使用], [メールアカウント], [メールアカウント１], [メールアカウント２], [メールアカウント３], [メールアカウント４], [メールパスワード], [メールパスワード１], [メールパスワード２], [メールパスワード３], [メールパスワード４], [メール受信], [メール送信], [メール送信分割], [再送信回数], [最大送信件数], [受信間隔時間], [受信方式], [送信間隔時間], [送信者名], [蓄積メール削除], [電子メールアドレス], [ID] FROM [メール設定]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO [メール設定] ([POP3サーバー], [SMTPサーバー], [SMTP使用], [メールアカウント], [メールアカウント１], [メールアカウント２], [メールアカウント３], [メールアカウント４], [メールパスワード], [メールパスワード１], [メールパスワード２], [メールパスワード３], [メールパスワード４], [メール受信], [メール送信], [メール送信分割], [再送信回数], [最大送信件数], [受信間隔時間], [受信方式], [送信間隔時間], [送信者名], [蓄積メール削除], [電子メールアドレス]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("POP3サーバー", System.Data.OleDb.OleDbType.VarWChar, 255, "POP3サーバー"), New System.Data.OleDb.OleDbParameter("SMTPサーバー", System.Data.OleDb.OleDbType.VarWChar, 255, "SMTPサーバー"), New System.Data.OleDb.OleDbParameter("SMTP使用", System.Data.OleDb.OleDbType.[Integer], 0, "SMTP使用"), New System.Data.OleDb.OleDbParameter("メールアカウント", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント"), New System.Data.OleDb.OleDbParameter("メールアカウント１", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント１"), New System.Data.OleDb.OleDbParameter("メールアカウント２", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント２"), New System.Data.OleDb.OleDbParameter("メールアカウント３", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント３"), New System.Data.OleDb.OleDbParameter("メールアカウント４", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント４"), New System.Data.OleDb.OleDbParameter("メールパスワード", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード"), New System.Data.OleDb.OleDbParameter("メールパスワード１", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード１"), New System.Data.OleDb.OleDbParameter("メールパスワード２", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード２"), New System.Data.OleDb.OleDbParameter("メールパスワード３", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード３"), New System.Data.OleDb.OleDbParameter("メールパスワード４", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード４"), New System.Data.OleDb.OleDbParameter("メール受信", System.Data.OleDb.OleDbType.[Integer], 0, "メール受信"), New System.Data.OleDb.OleDbParameter("メール送信", System.Data.OleDb.OleDbType.[Integer], 0, "メール送信"), New System.Data.OleDb.OleDbParameter("メール送信分割", System.Data.OleDb.OleDbType.[Integer], 0, "メール送信分割"), New System.Data.OleDb.OleDbParameter("再送信回数", System.Data.OleDb.OleDbType.[Integer], 0, "再送信回数"), New System.Data.OleDb.OleDbParameter("最大送信件数", System.Data.OleDb.OleDbType.[Integer], 0, "最大送信件数"), New System.Data.OleDb.OleDbParameter("受信間隔時間", System.Data.OleDb.OleDbType.[Integer], 0, "受信間隔時間"), New System.Data.OleDb.OleDbParameter("受信方式", System.Data.OleDb.OleDbType.[Integer], 0, "受信方式"), New System.Data.OleDb.OleDbParameter("送信間隔時間", System.Data.OleDb.OleDbType.[Integer], 0, "送信間隔時間"), New System.Data.OleDb.OleDbParameter("送信者名", System.Data.OleDb.OleDbType.VarWChar, 255, "送信者名"), New System.Data.OleDb.OleDbParameter("蓄積メール削除", System.Data.OleDb.OleDbType.[Integer], 0, "蓄積メール削除"), New System.Data.OleDb.OleDbParameter("電子メールアドレス", System.Data.OleDb.OleDbType.VarWChar, 255, "電子メールアドレス")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE [メール設定] SET [POP3サーバー] = ?, [SMTPサーバー] = ?, [SMTP使用] = ?, [メールアカウント] = ?, [メールアカウント１] = ?, [メールアカウント２] = ?, [メールアカウント３] = ?, [メールアカウント４] = ?, [メールパスワード] = ?, [メールパスワード１] = ?, [メールパスワード２] = ?, [メールパスワード３] = ?, [メールパスワード４] = ?, [メール受信] = ?, [メール送信] = ?, [メール送信分割] = ?, [再送信回数] = ?, [最大送信件数] = ?, [受信間隔時間] = ?, [受信方式] = ?, [送信間隔時間] = ?, [送信者名] = ?, [蓄積メール削除] = ?, [電子メールアドレス] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("POP3サーバー", System.Data.OleDb.OleDbType.VarWChar, 255, "POP3サーバー"), New System.Data.OleDb.OleDbParameter("SMTPサーバー", System.Data.OleDb.OleDbType.VarWChar, 255, "SMTPサーバー"), New System.Data.OleDb.OleDbParameter("SMTP使用", System.Data.OleDb.OleDbType.[Integer], 0, "SMTP使用"), New System.Data.OleDb.OleDbParameter("メールアカウント", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント"), New System.Data.OleDb.OleDbParameter("メールアカウント１", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント１"), New System.Data.OleDb.OleDbParameter("メールアカウント２", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント２"), New System.Data.OleDb.OleDbParameter("メールアカウント３", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント３"), New System.Data.OleDb.OleDbParameter("メールアカウント４", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント４"), New System.Data.OleDb.OleDbParameter("メールパスワード", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード"), New System.Data.OleDb.OleDbParameter("メールパスワード１", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード１"), New System.Data.OleDb.OleDbParameter("メールパスワード２", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード２"), New System.Data.OleDb.OleDbParameter("メールパスワード３", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード３"), New System.Data.OleDb.OleDbParameter("メールパスワード４", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード４"), New System.Data.OleDb.OleDbParameter("メール受信", System.Data.OleDb.OleDbType.[Integer], 0, "メール受信"), New System.Data.OleDb.OleDbParameter("メール送信", System.Data.OleDb.OleDbType.[Integer], 0, "メール送信"), New System.Data.OleDb.OleDbParameter("メール送信分割", System.Data.OleDb.OleDbType.[Integer], 0, "メール送信分割"), New System.Data.OleDb.OleDbParameter("再送信回数", System.Data.OleDb.OleDbType.[Integer], 0, "再送信回数"), New System.Data.OleDb.OleDbParameter("最大送信件数", System.Data.OleDb.OleDbType.[Integer], 0, "最大送信件数"), New System.Data.OleDb.OleDbParameter("受信間隔時間", System.Data.OleDb.OleDbType.[Integer], 0, "受信間隔時間"), New System.Data.OleDb.OleDbParameter("受信方式", System.Data.OleDb.OleDbType.[Integer], 0, "受信方式"), New System.Data.OleDb.OleDbParameter("送信間隔時間", System.Data.OleDb.OleDbType.[Integer], 0, "送信間隔時間"), New System.Data.OleDb.OleDbParameter("送信者名", System.Data.OleDb.OleDbType.VarWChar, 255, "送信者名"), New System.Data.OleDb.OleDbParameter("蓄積メール削除", System.Data.OleDb.OleDbType.[Integer], 0, "蓄積メール削除"), New System.Data.OleDb.OleDbParameter("電子メールアドレス", System.Data.OleDb.OleDbType.VarWChar, 255, "電子メールアドレス"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM [メール設定] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Mail_DataSet
        '
        Me.Mail_DataSet.DataSetName = "Mail_DataSet"
        Me.Mail_DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Form40
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.CancelButton = Me.Button2
        Me.Text = "メール設定"
        Me.ClientSize = New System.Drawing.Size(780, 576)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button2)
        Me.Name = "Form40"
        CType(Me.Mail_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents メールAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Mail_DataSet As WindowsApplication1.DataSet7
End Class
