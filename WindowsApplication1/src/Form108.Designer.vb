Partial Class Form108
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox179 As System.Windows.Forms.ComboBox
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ComboBox31 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents CheckBox55 As System.Windows.Forms.CheckBox
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox178 As System.Windows.Forms.ComboBox
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label237 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents ComboBox30 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents CheckBox54 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox177 As System.Windows.Forms.ComboBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents ComboBox29 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents CheckBox53 As System.Windows.Forms.CheckBox
    Friend WithEvents Label240 As System.Windows.Forms.Label
    Friend WithEvents Label229 As System.Windows.Forms.Label
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.CheckBox80 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.TextBox73 = New System.Windows.Forms.TextBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.CheckBox53 = New System.Windows.Forms.CheckBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ComboBox29 = New System.Windows.Forms.ComboBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.ComboBox177 = New System.Windows.Forms.ComboBox()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.CheckBox54 = New System.Windows.Forms.CheckBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.ComboBox178 = New System.Windows.Forms.ComboBox()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.CheckBox55 = New System.Windows.Forms.CheckBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ComboBox31 = New System.Windows.Forms.ComboBox()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.ComboBox179 = New System.Windows.Forms.ComboBox()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.CheckBox56 = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.ComboBox180 = New System.Windows.Forms.ComboBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.GroupBox74 = New System.Windows.Forms.GroupBox()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.ComboBox105 = New System.Windows.Forms.ComboBox()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.共通Adapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.Kyoutsu_DataSet = New WindowsApplication1.DataSet5()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox74.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Kyoutsu_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.GroupBox18)
        Me.GroupBox14.Controls.Add(Me.Label238)
        Me.GroupBox14.Controls.Add(Me.ComboBox179)
        Me.GroupBox14.Controls.Add(Me.Label147)
        Me.GroupBox14.Controls.Add(Me.ComboBox31)
        Me.GroupBox14.Controls.Add(Me.Label47)
        Me.GroupBox14.Controls.Add(Me.CheckBox55)
        Me.GroupBox14.Controls.Add(Me.Label205)
        Me.GroupBox14.Controls.Add(Me.TextBox6)
        Me.GroupBox14.Controls.Add(Me.Label45)
        Me.GroupBox14.Controls.Add(Me.TextBox7)
        Me.GroupBox14.Controls.Add(Me.Label46)
        Me.GroupBox14.Controls.Add(Me.Label239)
        Me.GroupBox14.Controls.Add(Me.GroupBox16)
        Me.GroupBox14.Controls.Add(Me.Label237)
        Me.GroupBox14.Controls.Add(Me.GroupBox15)
        Me.GroupBox14.Controls.Add(Me.Label240)
        Me.GroupBox14.Controls.Add(Me.GroupBox19)
        Me.GroupBox14.Controls.Add(Me.TextBox73)
        Me.GroupBox14.Controls.Add(Me.Label229)
        Me.GroupBox14.Controls.Add(Me.ComboBox28)
        Me.GroupBox14.Controls.Add(Me.Label38)
        Me.GroupBox14.Controls.Add(Me.Label5)
        Me.GroupBox14.Controls.Add(Me.CheckBox80)
        Me.GroupBox14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox14.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(608, 520)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        '
        'CheckBox80
        '
        Me.CheckBox80.Location = New System.Drawing.Point(16, 18)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(260, 24)
        Me.CheckBox80.TabIndex = 0
        Me.CheckBox80.Text = "回答入力（ＹＥＳ／ＮＯ判定）する"
        '
        'Label5
        '
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(290, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(300, 24)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "※通知先からのダイヤル回答を判定します"
        '
        'Label38
        '
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label38.Location = New System.Drawing.Point(16, 50)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(80, 20)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "入力桁数："
        '
        'ComboBox28
        '
        Me.ComboBox28.Items.AddRange(New Object() {"　１桁", "　２桁"})
        Me.ComboBox28.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox28.Location = New System.Drawing.Point(96, 48)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox28.TabIndex = 1
        '
        'Label229
        '
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label229.Location = New System.Drawing.Point(200, 50)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(220, 20)
        Me.Label229.TabIndex = 2
        Me.Label229.Text = "情報メッセージ繰返しダイヤル："
        '
        'TextBox73
        '
        Me.TextBox73.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox73.MaxLength = 2
        Me.TextBox73.Location = New System.Drawing.Point(420, 48)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(40, 20)
        Me.TextBox73.TabIndex = 2
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.TextBox11)
        Me.GroupBox19.Controls.Add(Me.Label4)
        Me.GroupBox19.Controls.Add(Me.TextBox10)
        Me.GroupBox19.Controls.Add(Me.Label3)
        Me.GroupBox19.Controls.Add(Me.CheckBox2)
        Me.GroupBox19.Controls.Add(Me.CheckBox33)
        Me.GroupBox19.Location = New System.Drawing.Point(16, 76)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(576, 50)
        Me.GroupBox19.TabIndex = 3
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "確認メッセージ"
        '
        'CheckBox33
        '
        Me.CheckBox33.Location = New System.Drawing.Point(12, 18)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(150, 24)
        Me.CheckBox33.TabIndex = 0
        Me.CheckBox33.Text = "回答確認メッセージ"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(164, 18)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(150, 24)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "時刻確認メッセージ"
        '
        'Label3
        '
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(320, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "確認ＹＥＳダイヤル："
        '
        'TextBox10
        '
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.MaxLength = 2
        Me.TextBox10.Location = New System.Drawing.Point(430, 18)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(36, 20)
        Me.TextBox10.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(476, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 20)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "ＮＯ："
        '
        'TextBox11
        '
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox11.MaxLength = 2
        Me.TextBox11.Location = New System.Drawing.Point(528, 18)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(36, 20)
        Me.TextBox11.TabIndex = 3
        '
        'Label240
        '
        Me.Label240.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label240.Location = New System.Drawing.Point(16, 164)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(52, 20)
        Me.Label240.TabIndex = 3
        Me.Label240.Text = "回答１"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.ComboBox177)
        Me.GroupBox15.Controls.Add(Me.Label79)
        Me.GroupBox15.Controls.Add(Me.ComboBox29)
        Me.GroupBox15.Controls.Add(Me.Label40)
        Me.GroupBox15.Controls.Add(Me.CheckBox53)
        Me.GroupBox15.Controls.Add(Me.Label202)
        Me.GroupBox15.Controls.Add(Me.TextBox3)
        Me.GroupBox15.Controls.Add(Me.Label41)
        Me.GroupBox15.Controls.Add(Me.TextBox2)
        Me.GroupBox15.Controls.Add(Me.Label39)
        Me.GroupBox15.Location = New System.Drawing.Point(70, 134)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(522, 88)
        Me.GroupBox15.TabIndex = 10
        Me.GroupBox15.TabStop = False
        '
        'Label39
        '
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label39.Location = New System.Drawing.Point(12, 18)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(92, 20)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "回答ダイヤル："
        '
        'TextBox2
        '
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2.MaxLength = 2
        Me.TextBox2.Location = New System.Drawing.Point(104, 16)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(36, 20)
        Me.TextBox2.TabIndex = 1
        '
        'Label41
        '
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label41.Location = New System.Drawing.Point(160, 18)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(60, 20)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "回答名："
        '
        'TextBox3
        '
        Me.TextBox3.MaxLength = 8
        Me.TextBox3.Location = New System.Drawing.Point(220, 16)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(130, 20)
        Me.TextBox3.TabIndex = 2
        '
        'Label202
        '
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label202.Location = New System.Drawing.Point(364, 18)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(100, 20)
        Me.Label202.TabIndex = 2
        Me.Label202.Text = "人数制限対象："
        '
        'CheckBox53
        '
        Me.CheckBox53.Location = New System.Drawing.Point(464, 16)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(50, 24)
        Me.CheckBox53.TabIndex = 0
        Me.CheckBox53.Text = "する"
        '
        'Label40
        '
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label40.Location = New System.Drawing.Point(12, 52)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(92, 20)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "メッセージ："
        '
        'ComboBox29
        '
        Me.ComboBox29.Items.AddRange(New Object() {"　固定CH", "　1CH", "　2CH", "　3CH", "　4CH", "　5CH", "　6CH"})
        Me.ComboBox29.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox29.Location = New System.Drawing.Point(104, 50)
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox29.TabIndex = 3
        '
        'Label79
        '
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label79.Location = New System.Drawing.Point(220, 52)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(70, 20)
        Me.Label79.TabIndex = 4
        Me.Label79.Text = "時刻回答："
        '
        'ComboBox177
        '
        Me.ComboBox177.Items.AddRange(New Object() {"しない", "する"})
        Me.ComboBox177.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox177.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox177.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox177.Location = New System.Drawing.Point(290, 50)
        Me.ComboBox177.Name = "ComboBox177"
        Me.ComboBox177.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox177.TabIndex = 4
        '
        'Label237
        '
        Me.Label237.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label237.Location = New System.Drawing.Point(16, 258)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(52, 20)
        Me.Label237.TabIndex = 4
        Me.Label237.Text = "回答２"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.ComboBox178)
        Me.GroupBox16.Controls.Add(Me.Label142)
        Me.GroupBox16.Controls.Add(Me.ComboBox30)
        Me.GroupBox16.Controls.Add(Me.Label44)
        Me.GroupBox16.Controls.Add(Me.CheckBox54)
        Me.GroupBox16.Controls.Add(Me.Label203)
        Me.GroupBox16.Controls.Add(Me.TextBox4)
        Me.GroupBox16.Controls.Add(Me.Label42)
        Me.GroupBox16.Controls.Add(Me.TextBox5)
        Me.GroupBox16.Controls.Add(Me.Label43)
        Me.GroupBox16.Location = New System.Drawing.Point(70, 228)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(522, 88)
        Me.GroupBox16.TabIndex = 20
        Me.GroupBox16.TabStop = False
        '
        'Label43
        '
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label43.Location = New System.Drawing.Point(12, 18)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(92, 20)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "回答ダイヤル："
        '
        'TextBox5
        '
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox5.MaxLength = 2
        Me.TextBox5.Location = New System.Drawing.Point(104, 16)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(36, 20)
        Me.TextBox5.TabIndex = 1
        '
        'Label42
        '
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label42.Location = New System.Drawing.Point(160, 18)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(60, 20)
        Me.Label42.TabIndex = 1
        Me.Label42.Text = "回答名："
        '
        'TextBox4
        '
        Me.TextBox4.MaxLength = 8
        Me.TextBox4.Location = New System.Drawing.Point(220, 16)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(130, 20)
        Me.TextBox4.TabIndex = 2
        '
        'Label203
        '
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label203.Location = New System.Drawing.Point(364, 18)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(100, 20)
        Me.Label203.TabIndex = 2
        Me.Label203.Text = "人数制限対象："
        '
        'CheckBox54
        '
        Me.CheckBox54.Location = New System.Drawing.Point(464, 16)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(50, 24)
        Me.CheckBox54.TabIndex = 0
        Me.CheckBox54.Text = "する"
        '
        'Label44
        '
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label44.Location = New System.Drawing.Point(12, 52)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(92, 20)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "メッセージ："
        '
        'ComboBox30
        '
        Me.ComboBox30.Items.AddRange(New Object() {"　固定CH", "　1CH", "　2CH", "　3CH", "　4CH", "　5CH", "　6CH"})
        Me.ComboBox30.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox30.Location = New System.Drawing.Point(104, 50)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox30.TabIndex = 3
        '
        'Label142
        '
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label142.Location = New System.Drawing.Point(220, 52)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(70, 20)
        Me.Label142.TabIndex = 4
        Me.Label142.Text = "時刻回答："
        '
        'ComboBox178
        '
        Me.ComboBox178.Items.AddRange(New Object() {"しない", "する"})
        Me.ComboBox178.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox178.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox178.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox178.Location = New System.Drawing.Point(290, 50)
        Me.ComboBox178.Name = "ComboBox178"
        Me.ComboBox178.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox178.TabIndex = 4
        '
        'Label239
        '
        Me.Label239.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label239.Location = New System.Drawing.Point(16, 352)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(52, 20)
        Me.Label239.TabIndex = 5
        Me.Label239.Text = "回答３"
        '
        'Label46
        '
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label46.Location = New System.Drawing.Point(82, 340)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(92, 20)
        Me.Label46.TabIndex = 6
        Me.Label46.Text = "回答ダイヤル："
        '
        'TextBox7
        '
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox7.MaxLength = 2
        Me.TextBox7.Location = New System.Drawing.Point(174, 338)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(36, 20)
        Me.TextBox7.TabIndex = 31
        '
        'Label45
        '
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label45.Location = New System.Drawing.Point(230, 340)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(60, 20)
        Me.Label45.TabIndex = 7
        Me.Label45.Text = "回答名："
        '
        'TextBox6
        '
        Me.TextBox6.MaxLength = 8
        Me.TextBox6.Location = New System.Drawing.Point(290, 338)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(130, 20)
        Me.TextBox6.TabIndex = 32
        '
        'Label205
        '
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label205.Location = New System.Drawing.Point(434, 340)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(100, 20)
        Me.Label205.TabIndex = 8
        Me.Label205.Text = "人数制限対象："
        '
        'CheckBox55
        '
        Me.CheckBox55.Location = New System.Drawing.Point(534, 338)
        Me.CheckBox55.Name = "CheckBox55"
        Me.CheckBox55.Size = New System.Drawing.Size(50, 24)
        Me.CheckBox55.TabIndex = 30
        Me.CheckBox55.Text = "する"
        '
        'Label47
        '
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label47.Location = New System.Drawing.Point(82, 374)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(92, 20)
        Me.Label47.TabIndex = 9
        Me.Label47.Text = "メッセージ："
        '
        'ComboBox31
        '
        Me.ComboBox31.Items.AddRange(New Object() {"　固定CH", "　1CH", "　2CH", "　3CH", "　4CH", "　5CH", "　6CH"})
        Me.ComboBox31.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox31.Location = New System.Drawing.Point(174, 372)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox31.TabIndex = 33
        '
        'Label147
        '
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label147.Location = New System.Drawing.Point(290, 374)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(70, 20)
        Me.Label147.TabIndex = 10
        Me.Label147.Text = "時刻回答："
        '
        'ComboBox179
        '
        Me.ComboBox179.Items.AddRange(New Object() {"しない", "する"})
        Me.ComboBox179.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox179.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox179.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox179.Location = New System.Drawing.Point(360, 372)
        Me.ComboBox179.Name = "ComboBox179"
        Me.ComboBox179.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox179.TabIndex = 34
        '
        'Label238
        '
        Me.Label238.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label238.Location = New System.Drawing.Point(16, 446)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(52, 20)
        Me.Label238.TabIndex = 11
        Me.Label238.Text = "回答４"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.ComboBox180)
        Me.GroupBox18.Controls.Add(Me.Label152)
        Me.GroupBox18.Controls.Add(Me.ComboBox32)
        Me.GroupBox18.Controls.Add(Me.Label50)
        Me.GroupBox18.Controls.Add(Me.CheckBox56)
        Me.GroupBox18.Controls.Add(Me.Label204)
        Me.GroupBox18.Controls.Add(Me.TextBox8)
        Me.GroupBox18.Controls.Add(Me.Label48)
        Me.GroupBox18.Controls.Add(Me.TextBox9)
        Me.GroupBox18.Controls.Add(Me.Label49)
        Me.GroupBox18.Location = New System.Drawing.Point(70, 416)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(522, 88)
        Me.GroupBox18.TabIndex = 40
        Me.GroupBox18.TabStop = False
        '
        'Label49
        '
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label49.Location = New System.Drawing.Point(12, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(92, 20)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "回答ダイヤル："
        '
        'TextBox9
        '
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox9.MaxLength = 2
        Me.TextBox9.Location = New System.Drawing.Point(104, 16)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(36, 20)
        Me.TextBox9.TabIndex = 1
        '
        'Label48
        '
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label48.Location = New System.Drawing.Point(160, 18)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(60, 20)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "回答名："
        '
        'TextBox8
        '
        Me.TextBox8.MaxLength = 8
        Me.TextBox8.Location = New System.Drawing.Point(220, 16)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(130, 20)
        Me.TextBox8.TabIndex = 2
        '
        'Label204
        '
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label204.Location = New System.Drawing.Point(364, 18)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(100, 20)
        Me.Label204.TabIndex = 2
        Me.Label204.Text = "人数制限対象："
        '
        'CheckBox56
        '
        Me.CheckBox56.Location = New System.Drawing.Point(464, 16)
        Me.CheckBox56.Name = "CheckBox56"
        Me.CheckBox56.Size = New System.Drawing.Size(50, 24)
        Me.CheckBox56.TabIndex = 0
        Me.CheckBox56.Text = "する"
        '
        'Label50
        '
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label50.Location = New System.Drawing.Point(12, 52)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(92, 20)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "メッセージ："
        '
        'ComboBox32
        '
        Me.ComboBox32.Items.AddRange(New Object() {"　固定CH", "　1CH", "　2CH", "　3CH", "　4CH", "　5CH", "　6CH"})
        Me.ComboBox32.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox32.Location = New System.Drawing.Point(104, 50)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox32.TabIndex = 3
        '
        'Label152
        '
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label152.Location = New System.Drawing.Point(220, 52)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(70, 20)
        Me.Label152.TabIndex = 4
        Me.Label152.Text = "時刻回答："
        '
        'ComboBox180
        '
        Me.ComboBox180.Items.AddRange(New Object() {"しない", "する"})
        Me.ComboBox180.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox180.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox180.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox180.Location = New System.Drawing.Point(290, 50)
        Me.ComboBox180.Name = "ComboBox180"
        Me.ComboBox180.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox180.TabIndex = 4
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.TextBox14)
        Me.GroupBox17.Controls.Add(Me.Label7)
        Me.GroupBox17.Controls.Add(Me.TextBox13)
        Me.GroupBox17.Controls.Add(Me.Label6)
        Me.GroupBox17.Controls.Add(Me.TextBox12)
        Me.GroupBox17.Controls.Add(Me.Label2)
        Me.GroupBox17.Controls.Add(Me.TextBox1)
        Me.GroupBox17.Controls.Add(Me.Label1)
        Me.GroupBox17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox17.Location = New System.Drawing.Point(636, 8)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(260, 136)
        Me.GroupBox17.TabIndex = 1
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "メール回答"
        '
        'Label1
        '
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "回答１："
        '
        'TextBox1
        '
        Me.TextBox1.MaxLength = 8
        Me.TextBox1.Location = New System.Drawing.Point(76, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(170, 20)
        Me.TextBox1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(12, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "回答２："
        '
        'TextBox12
        '
        Me.TextBox12.MaxLength = 8
        Me.TextBox12.Location = New System.Drawing.Point(76, 48)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(170, 20)
        Me.TextBox12.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(12, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 20)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "回答３："
        '
        'TextBox13
        '
        Me.TextBox13.MaxLength = 8
        Me.TextBox13.Location = New System.Drawing.Point(76, 74)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(170, 20)
        Me.TextBox13.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(12, 102)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 20)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "回答４："
        '
        'TextBox14
        '
        Me.TextBox14.MaxLength = 8
        Me.TextBox14.Location = New System.Drawing.Point(76, 100)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(170, 20)
        Me.TextBox14.TabIndex = 3
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox24)
        Me.GroupBox20.Controls.Add(Me.Label74)
        Me.GroupBox20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox20.Location = New System.Drawing.Point(636, 152)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(260, 56)
        Me.GroupBox20.TabIndex = 2
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "並行印字"
        '
        'Label74
        '
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label74.Location = New System.Drawing.Point(12, 22)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(150, 20)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "通知中の結果を印字："
        '
        'CheckBox24
        '
        Me.CheckBox24.Location = New System.Drawing.Point(170, 20)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(60, 24)
        Me.CheckBox24.TabIndex = 1
        Me.CheckBox24.Text = "する"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox23)
        Me.GroupBox21.Controls.Add(Me.Label75)
        Me.GroupBox21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox21.Location = New System.Drawing.Point(636, 216)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(260, 56)
        Me.GroupBox21.TabIndex = 3
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "通知先メッセージ録音"
        '
        'Label75
        '
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label75.Location = New System.Drawing.Point(12, 22)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(150, 20)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = "通知先の録音を行う："
        '
        'CheckBox23
        '
        Me.CheckBox23.Location = New System.Drawing.Point(170, 20)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(60, 24)
        Me.CheckBox23.TabIndex = 1
        Me.CheckBox23.Text = "する"
        '
        'GroupBox74
        '
        Me.GroupBox74.Controls.Add(Me.Label234)
        Me.GroupBox74.Controls.Add(Me.ComboBox105)
        Me.GroupBox74.Controls.Add(Me.Label236)
        Me.GroupBox74.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox74.Location = New System.Drawing.Point(636, 280)
        Me.GroupBox74.Name = "GroupBox74"
        Me.GroupBox74.Size = New System.Drawing.Size(260, 56)
        Me.GroupBox74.TabIndex = 4
        Me.GroupBox74.TabStop = False
        Me.GroupBox74.Text = "ＩＤ確認"
        '
        'Label236
        '
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label236.Location = New System.Drawing.Point(12, 22)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(110, 20)
        Me.Label236.TabIndex = 0
        Me.Label236.Text = "リトライ回数："
        '
        'ComboBox105
        '
        Me.ComboBox105.Items.AddRange(New Object() {"　１", "　２", "　３", "　４", "　５", "　６", "　７", "　８", "　９"})
        Me.ComboBox105.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox105.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox105.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox105.Location = New System.Drawing.Point(124, 20)
        Me.ComboBox105.Name = "ComboBox105"
        Me.ComboBox105.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox105.TabIndex = 1
        '
        'Label234
        '
        Me.Label234.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label234.Location = New System.Drawing.Point(188, 22)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(30, 20)
        Me.Label234.TabIndex = 2
        Me.Label234.Text = "回"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(636, 344)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 84)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "外部ブザー"
        '
        'Label8
        '
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(12, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "出力方法："
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(96, 20)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(150, 24)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.Text = "通知中出力"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(96, 48)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(150, 24)
        Me.RadioButton6.TabIndex = 2
        Me.RadioButton6.Text = "操作確認出力"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button10.Location = New System.Drawing.Point(466, 540)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 32)
        Me.Button10.TabIndex = 6
        Me.Button10.Text = "ヘルプ"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.PeachPuff
        Me.Button11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button11.Location = New System.Drawing.Point(556, 540)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(80, 32)
        Me.Button11.TabIndex = 7
        Me.Button11.Text = "印刷"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.Location = New System.Drawing.Point(646, 540)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(80, 32)
        Me.Button7.TabIndex = 8
        Me.Button7.Text = "設定"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(736, 540)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 32)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "戻る"
        Me.Button2.UseVisualStyleBackColor = False
        '
        '共通Adapter1
        '
        Me.共通Adapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.共通Adapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.共通Adapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.共通Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "共通設定", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("通知　ＹＥＳ／ＮＯ判定", "通知　ＹＥＳ／ＮＯ判定"), New System.Data.Common.DataColumnMapping("回答ダイヤル　入力桁", "回答ダイヤル　入力桁"), New System.Data.Common.DataColumnMapping("回答１　ダイヤル値", "回答１　ダイヤル値"), New System.Data.Common.DataColumnMapping("回答１　メッセージ", "回答１　メッセージ"), New System.Data.Common.DataColumnMapping("回答１　名前", "回答１　名前"), New System.Data.Common.DataColumnMapping("回答１　通知対象", "回答１　通知対象"), New System.Data.Common.DataColumnMapping("回答１　時刻回答", "回答１　時刻回答"), New System.Data.Common.DataColumnMapping("回答１　メール回答", "回答１　メール回答"), New System.Data.Common.DataColumnMapping("回答２　ダイヤル値", "回答２　ダイヤル値"), New System.Data.Common.DataColumnMapping("回答２　メッセージ", "回答２　メッセージ"), New System.Data.Common.DataColumnMapping("回答２　名前", "回答２　名前"), New System.Data.Common.DataColumnMapping("回答２　通知対象", "回答２　通知対象"), New System.Data.Common.DataColumnMapping("回答２　時刻回答", "回答２　時刻回答"), New System.Data.Common.DataColumnMapping("回答２　メール回答", "回答２　メール回答"), New System.Data.Common.DataColumnMapping("回答３　ダイヤル値", "回答３　ダイヤル値"), New System.Data.Common.DataColumnMapping("回答３　メッセージ", "回答３　メッセージ"), New System.Data.Common.DataColumnMapping("回答３　名前", "回答３　名前"), New System.Data.Common.DataColumnMapping("回答３　通知対象", "回答３　通知対象"), New System.Data.Common.DataColumnMapping("回答３　時刻回答", "回答３　時刻回答"), New System.Data.Common.DataColumnMapping("回答３　メール回答", "回答３　メール回答"), New System.Data.Common.DataColumnMapping("回答４　ダイヤル値", "回答４　ダイヤル値"), New System.Data.Common.DataColumnMapping("回答４　メッセージ", "回答４　メッセージ"), New System.Data.Common.DataColumnMapping("回答４　名前", "回答４　名前"), New System.Data.Common.DataColumnMapping("回答４　通知対象", "回答４　通知対象"), New System.Data.Common.DataColumnMapping("回答４　時刻回答", "回答４　時刻回答"), New System.Data.Common.DataColumnMapping("回答４　メール回答", "回答４　メール回答"), New System.Data.Common.DataColumnMapping("情報メッセージ繰返しダイヤル値", "情報メッセージ繰返しダイヤル値"), New System.Data.Common.DataColumnMapping("回答確認メッセージ送出", "回答確認メッセージ送出"), New System.Data.Common.DataColumnMapping("時刻確認メッセージ送出", "時刻確認メッセージ送出"), New System.Data.Common.DataColumnMapping("確認ＹＥＳダイヤル値", "確認ＹＥＳダイヤル値"), New System.Data.Common.DataColumnMapping("確認ＮＯダイヤル値", "確認ＮＯダイヤル値"), New System.Data.Common.DataColumnMapping("並行印字", "並行印字"), New System.Data.Common.DataColumnMapping("通知先メッセージ録音", "通知先メッセージ録音"), New System.Data.Common.DataColumnMapping("外部ブザー", "外部ブザー"), New System.Data.Common.DataColumnMapping("ＩＤ確認リトライ回数", "ＩＤ確認リトライ回数"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.共通Adapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [通知　ＹＥＳ／ＮＯ判定], [回答ダイヤル　入力桁], [回答１　ダイヤル値], [回答１　メッセージ], [回答１　名前], [回答１　通知対象], [回答１　時刻回答], [回答１　メール回答], [回答２　ダイヤル値], [回答２　メッセージ], [回答２　名前], [回答２　通知対象], [回答２　時刻回答], [回答２　メール回答], [回答３　ダイヤル値], [回答３　メッセージ], [回答３　名前], [回答３　通知対象], [回答３　時刻回答], [回答３　メール回答], [回答４　ダイヤル値], [回答４　メッセージ], [回答４　名前], [回答４　通知対象], [回答４　時刻回答], [回答４　メール回答], [情報メッセージ繰返しダイヤル値], [回答確認メッセージ送出], [時刻確認メッセージ送出], [確認ＹＥＳダイヤル値], [確認ＮＯダイヤル値], [並行印字], [通知先メッセージ録音], [外部ブザー], [ＩＤ確認リトライ回数], [ID] FROM [共通設定]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO [共通設定] ([通知　ＹＥＳ／ＮＯ判定], [回答ダイヤル　入力桁], [回答１　ダイヤル値], [回答１　メッセージ], [回答１　名前], [回答１　通知対象], [回答１　時刻回答], [回答１　メール回答], [回答２　ダイヤル値], [回答２　メッセージ], [回答２　名前], [回答２　通知対象], [回答２　時刻回答], [回答２　メール回答], [回答３　ダイヤル値], [回答３　メッセージ], [回答３　名前], [回答３　通知対象], [回答３　時刻回答], [回答３　メール回答], [回答４　ダイヤル値], [回答４　メッセージ], [回答４　名前], [回答４　通知対象], [回答４　時刻回答], [回答４　メール回答], [情報メッセージ繰返しダイヤル値], [回答確認メッセージ送出], [時刻確認メッセージ送出], [確認ＹＥＳダイヤル値], [確認ＮＯダイヤル値], [並行印字], [通知先メッセージ録音], [外部ブザー], [ＩＤ確認リトライ回数]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("通知_ＹＥＳ_ＮＯ判定", System.Data.OleDb.OleDbType.SmallInt, 0, "通知　ＹＥＳ／ＮＯ判定"), New System.Data.OleDb.OleDbParameter("回答ダイヤル_入力桁", System.Data.OleDb.OleDbType.[Integer], 0, "回答ダイヤル　入力桁"), New System.Data.OleDb.OleDbParameter("回答１_ダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "回答１　ダイヤル値"), New System.Data.OleDb.OleDbParameter("回答１_メッセージ", System.Data.OleDb.OleDbType.SmallInt, 0, "回答１　メッセージ"), New System.Data.OleDb.OleDbParameter("回答１_名前", System.Data.OleDb.OleDbType.VarWChar, 255, "回答１　名前"), New System.Data.OleDb.OleDbParameter("回答１_通知対象", System.Data.OleDb.OleDbType.SmallInt, 0, "回答１　通知対象"), New System.Data.OleDb.OleDbParameter("回答１_時刻回答", System.Data.OleDb.OleDbType.SmallInt, 0, "回答１　時刻回答"), New System.Data.OleDb.OleDbParameter("回答１_メール回答", System.Data.OleDb.OleDbType.VarWChar, 255, "回答１　メール回答"), New System.Data.OleDb.OleDbParameter("回答２_ダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "回答２　ダイヤル値"), New System.Data.OleDb.OleDbParameter("回答２_メッセージ", System.Data.OleDb.OleDbType.SmallInt, 0, "回答２　メッセージ"), New System.Data.OleDb.OleDbParameter("回答２_名前", System.Data.OleDb.OleDbType.VarWChar, 255, "回答２　名前"), New System.Data.OleDb.OleDbParameter("回答２_通知対象", System.Data.OleDb.OleDbType.SmallInt, 0, "回答２　通知対象"), New System.Data.OleDb.OleDbParameter("回答２_時刻回答", System.Data.OleDb.OleDbType.SmallInt, 0, "回答２　時刻回答"), New System.Data.OleDb.OleDbParameter("回答２_メール回答", System.Data.OleDb.OleDbType.VarWChar, 255, "回答２　メール回答"), New System.Data.OleDb.OleDbParameter("回答３_ダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "回答３　ダイヤル値"), New System.Data.OleDb.OleDbParameter("回答３_メッセージ", System.Data.OleDb.OleDbType.SmallInt, 0, "回答３　メッセージ"), New System.Data.OleDb.OleDbParameter("回答３_名前", System.Data.OleDb.OleDbType.VarWChar, 255, "回答３　名前"), New System.Data.OleDb.OleDbParameter("回答３_通知対象", System.Data.OleDb.OleDbType.SmallInt, 0, "回答３　通知対象"), New System.Data.OleDb.OleDbParameter("回答３_時刻回答", System.Data.OleDb.OleDbType.SmallInt, 0, "回答３　時刻回答"), New System.Data.OleDb.OleDbParameter("回答３_メール回答", System.Data.OleDb.OleDbType.VarWChar, 255, "回答３　メール回答"), New System.Data.OleDb.OleDbParameter("回答４_ダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "回答４　ダイヤル値"), New System.Data.OleDb.OleDbParameter("回答４_メッセージ", System.Data.OleDb.OleDbType.SmallInt, 0, "回答４　メッセージ"), New System.Data.OleDb.OleDbParameter("回答４_名前", System.Data.OleDb.OleDbType.VarWChar, 255, "回答４　名前"), New System.Data.OleDb.OleDbParameter("回答４_通知対象", System.Data.OleDb.OleDbType.SmallInt, 0, "回答４　通知対象"), New System.Data.OleDb.OleDbParameter("回答４_時刻回答", System.Data.OleDb.OleDbType.SmallInt, 0, "回答４　時刻回答"), New System.Data.OleDb.OleDbParameter("回答４_メール回答", System.Data.OleDb.OleDbType.VarWChar, 255, "回答４　メール回答"), New System.Data.OleDb.OleDbParameter("情報メッセージ繰返しダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "情報メッセージ繰返しダイヤル値"), New System.Data.OleDb.OleDbParameter("回答確認メッセージ送出", System.Data.OleDb.OleDbType.SmallInt, 0, "回答確認メッセージ送出"), New System.Data.OleDb.OleDbParameter("時刻確認メッセージ送出", System.Data.OleDb.OleDbType.SmallInt, 0, "時刻確認メッセージ送出"), New System.Data.OleDb.OleDbParameter("確認ＹＥＳダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "確認ＹＥＳダイヤル値"), New System.Data.OleDb.OleDbParameter("確認ＮＯダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "確認ＮＯダイヤル値"), New System.Data.OleDb.OleDbParameter("並行印字", System.Data.OleDb.OleDbType.SmallInt, 0, "並行印字"), New System.Data.OleDb.OleDbParameter("通知先メッセージ録音", System.Data.OleDb.OleDbType.SmallInt, 0, "通知先メッセージ録音"), New System.Data.OleDb.OleDbParameter("外部ブザー", System.Data.OleDb.OleDbType.[Integer], 0, "外部ブザー"), New System.Data.OleDb.OleDbParameter("ＩＤ確認リトライ回数", System.Data.OleDb.OleDbType.[Integer], 0, "ＩＤ確認リトライ回数")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE [共通設定] SET [通知　ＹＥＳ／ＮＯ判定] = ?, [回答ダイヤル　入力桁] = ?, [回答１　ダイヤル値] = ?, [回答１　メッセージ] = ?, [回答１　名前] = ?, [回答１　通知対象] = ?, [回答１　時刻回答] = ?, [回答１　メール回答] = ?, [回答２　ダイヤル値] = ?, [回答２　メッセージ] = ?, [回答２　名前] = ?, [回答２　通知対象] = ?, [回答２　時刻回答] = ?, [回答２　メール回答] = ?, [回答３　ダイヤル値] = ?, [回答３　メッセージ] = ?, [回答３　名前] = ?, [回答３　通知対象] = ?, [回答３　時刻回答] = ?, [回答３　メール回答] = ?, [回答４　ダイヤル値] = ?, [回答４　メッセージ] = ?, [回答４　名前] = ?, [回答４　通知対象] = ?, [回答４　時刻回答] = ?, [回答４　メール回答] = ?, [情報メッセージ繰返しダイヤル値] = ?, [回答確認メッセージ送出] = ?, [時刻確認メッセージ送出] = ?, [確認ＹＥＳダイヤル値] = ?, [確認ＮＯダイヤル値] = ?, [並行印字] = ?, [通知先メッセージ録音] = ?, [外部ブザー] = ?, [ＩＤ確認リトライ回数] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("通知_ＹＥＳ_ＮＯ判定", System.Data.OleDb.OleDbType.SmallInt, 0, "通知　ＹＥＳ／ＮＯ判定"), New System.Data.OleDb.OleDbParameter("回答ダイヤル_入力桁", System.Data.OleDb.OleDbType.[Integer], 0, "回答ダイヤル　入力桁"), New System.Data.OleDb.OleDbParameter("回答１_ダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "回答１　ダイヤル値"), New System.Data.OleDb.OleDbParameter("回答１_メッセージ", System.Data.OleDb.OleDbType.SmallInt, 0, "回答１　メッセージ"), New System.Data.OleDb.OleDbParameter("回答１_名前", System.Data.OleDb.OleDbType.VarWChar, 255, "回答１　名前"), New System.Data.OleDb.OleDbParameter("回答１_通知対象", System.Data.OleDb.OleDbType.SmallInt, 0, "回答１　通知対象"), New System.Data.OleDb.OleDbParameter("回答１_時刻回答", System.Data.OleDb.OleDbType.SmallInt, 0, "回答１　時刻回答"), New System.Data.OleDb.OleDbParameter("回答１_メール回答", System.Data.OleDb.OleDbType.VarWChar, 255, "回答１　メール回答"), New System.Data.OleDb.OleDbParameter("回答２_ダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "回答２　ダイヤル値"), New System.Data.OleDb.OleDbParameter("回答２_メッセージ", System.Data.OleDb.OleDbType.SmallInt, 0, "回答２　メッセージ"), New System.Data.OleDb.OleDbParameter("回答２_名前", System.Data.OleDb.OleDbType.VarWChar, 255, "回答２　名前"), New System.Data.OleDb.OleDbParameter("回答２_通知対象", System.Data.OleDb.OleDbType.SmallInt, 0, "回答２　通知対象"), New System.Data.OleDb.OleDbParameter("回答２_時刻回答", System.Data.OleDb.OleDbType.SmallInt, 0, "回答２　時刻回答"), New System.Data.OleDb.OleDbParameter("回答２_メール回答", System.Data.OleDb.OleDbType.VarWChar, 255, "回答２　メール回答"), New System.Data.OleDb.OleDbParameter("回答３_ダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "回答３　ダイヤル値"), New System.Data.OleDb.OleDbParameter("回答３_メッセージ", System.Data.OleDb.OleDbType.SmallInt, 0, "回答３　メッセージ"), New System.Data.OleDb.OleDbParameter("回答３_名前", System.Data.OleDb.OleDbType.VarWChar, 255, "回答３　名前"), New System.Data.OleDb.OleDbParameter("回答３_通知対象", System.Data.OleDb.OleDbType.SmallInt, 0, "回答３　通知対象"), New System.Data.OleDb.OleDbParameter("回答３_時刻回答", System.Data.OleDb.OleDbType.SmallInt, 0, "回答３　時刻回答"), New System.Data.OleDb.OleDbParameter("回答３_メール回答", System.Data.OleDb.OleDbType.VarWChar, 255, "回答３　メール回答"), New System.Data.OleDb.OleDbParameter("回答４_ダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "回答４　ダイヤル値"), New System.Data.OleDb.OleDbParameter("回答４_メッセージ", System.Data.OleDb.OleDbType.SmallInt, 0, "回答４　メッセージ"), New System.Data.OleDb.OleDbParameter("回答４_名前", System.Data.OleDb.OleDbType.VarWChar, 255, "回答４　名前"), New System.Data.OleDb.OleDbParameter("回答４_通知対象", System.Data.OleDb.OleDbType.SmallInt, 0, "回答４　通知対象"), New System.Data.OleDb.OleDbParameter("回答４_時刻回答", System.Data.OleDb.OleDbType.SmallInt, 0, "回答４　時刻回答"), New System.Data.OleDb.OleDbParameter("回答４_メール回答", System.Data.OleDb.OleDbType.VarWChar, 255, "回答４　メール回答"), New System.Data.OleDb.OleDbParameter("情報メッセージ繰返しダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "情報メッセージ繰返しダイヤル値"), New System.Data.OleDb.OleDbParameter("回答確認メッセージ送出", System.Data.OleDb.OleDbType.SmallInt, 0, "回答確認メッセージ送出"), New System.Data.OleDb.OleDbParameter("時刻確認メッセージ送出", System.Data.OleDb.OleDbType.SmallInt, 0, "時刻確認メッセージ送出"), New System.Data.OleDb.OleDbParameter("確認ＹＥＳダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "確認ＹＥＳダイヤル値"), New System.Data.OleDb.OleDbParameter("確認ＮＯダイヤル値", System.Data.OleDb.OleDbType.VarWChar, 255, "確認ＮＯダイヤル値"), New System.Data.OleDb.OleDbParameter("並行印字", System.Data.OleDb.OleDbType.SmallInt, 0, "並行印字"), New System.Data.OleDb.OleDbParameter("通知先メッセージ録音", System.Data.OleDb.OleDbType.SmallInt, 0, "通知先メッセージ録音"), New System.Data.OleDb.OleDbParameter("外部ブザー", System.Data.OleDb.OleDbType.[Integer], 0, "外部ブザー"), New System.Data.OleDb.OleDbParameter("ＩＤ確認リトライ回数", System.Data.OleDb.OleDbType.[Integer], 0, "ＩＤ確認リトライ回数"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM [共通設定] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Kyoutsu_DataSet
        '
        Me.Kyoutsu_DataSet.DataSetName = "Kyoutsu_DataSet"
        Me.Kyoutsu_DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.Kyoutsu_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Form108
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(914, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox74)
        Me.Controls.Add(Me.GroupBox21)
        Me.Controls.Add(Me.GroupBox20)
        Me.Controls.Add(Me.GroupBox17)
        Me.Controls.Add(Me.GroupBox14)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form108"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "共通設定"
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox74.ResumeLayout(False)
        Me.GroupBox74.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Kyoutsu_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
