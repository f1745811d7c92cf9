Partial Class Form37
    Inherits System.Windows.Forms.Form

    'メモ:  以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form37))
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.ComboBox101 = New System.Windows.Forms.ComboBox()
        Me.TextBox72 = New System.Windows.Forms.TextBox()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.GroupBox72 = New System.Windows.Forms.GroupBox()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.ComboBox92 = New System.Windows.Forms.ComboBox()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.GroupBox71 = New System.Windows.Forms.GroupBox()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.ComboBox106 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.ComboBox48 = New System.Windows.Forms.ComboBox()
        Me.ComboBox49 = New System.Windows.Forms.ComboBox()
        Me.ComboBox50 = New System.Windows.Forms.ComboBox()
        Me.ComboBox51 = New System.Windows.Forms.ComboBox()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.ComboBox44 = New System.Windows.Forms.ComboBox()
        Me.ComboBox45 = New System.Windows.Forms.ComboBox()
        Me.ComboBox46 = New System.Windows.Forms.ComboBox()
        Me.ComboBox47 = New System.Windows.Forms.ComboBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.GroupBox77 = New System.Windows.Forms.GroupBox()
        Me.ComboBox52 = New System.Windows.Forms.ComboBox()
        Me.ComboBox53 = New System.Windows.Forms.ComboBox()
        Me.ComboBox54 = New System.Windows.Forms.ComboBox()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.ComboBox97 = New System.Windows.Forms.ComboBox()
        Me.ComboBox98 = New System.Windows.Forms.ComboBox()
        Me.ComboBox99 = New System.Windows.Forms.ComboBox()
        Me.ComboBox100 = New System.Windows.Forms.ComboBox()
        Me.ComboBox93 = New System.Windows.Forms.ComboBox()
        Me.ComboBox94 = New System.Windows.Forms.ComboBox()
        Me.ComboBox95 = New System.Windows.Forms.ComboBox()
        Me.ComboBox96 = New System.Windows.Forms.ComboBox()
        Me.ComboBox91 = New System.Windows.Forms.ComboBox()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.GroupBox75 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.設定Adapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.Kaisen_DataSet = New WindowsApplication1.DataSet2()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox72.SuspendLayout()
        Me.GroupBox71.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox77.SuspendLayout()
        Me.GroupBox75.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Kaisen_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Label128
        Me.Label128.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label128.Location = New System.Drawing.Point(24, 208)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(88, 32)
        Me.Label128.TabIndex = 108
        Me.Label128.Text = "リモコン回線　　着信ベル回数："
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label228
        Me.Label228.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label228.Location = New System.Drawing.Point(176, 144)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(88, 24)
        Me.Label228.TabIndex = 106
        Me.Label228.Text = "（　０～９９秒）"
        Me.Label228.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label227
        Me.Label227.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label227.Location = New System.Drawing.Point(176, 96)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(88, 24)
        Me.Label227.TabIndex = 105
        Me.Label227.Text = "（　１～９９回）"
        Me.Label227.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label226
        Me.Label226.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label226.Location = New System.Drawing.Point(176, 64)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(88, 24)
        Me.Label226.TabIndex = 104
        Me.Label226.Text = "（１０～６０秒）"
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label268
        Me.Label268.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label268.Location = New System.Drawing.Point(24, 176)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(72, 24)
        Me.Label268.TabIndex = 103
        Me.Label268.Text = "トーキ判定："
        Me.Label268.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBox101
        Me.ComboBox101.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox101.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox101.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox101.ItemHeight = 13
        Me.ComboBox101.Items.AddRange(New Object() {"しない", "する"})
        Me.ComboBox101.Location = New System.Drawing.Point(120, 176)
        Me.ComboBox101.Name = "ComboBox101"
        Me.ComboBox101.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox101.TabIndex = 4
        'TextBox72
        Me.TextBox72.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TextBox72.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox72.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox72.Location = New System.Drawing.Point(120, 64)
        Me.TextBox72.MaxLength = 2
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(32, 20)
        Me.TextBox72.TabIndex = 1
        Me.TextBox72.Text = "30"
        Me.TextBox72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox70
        Me.TextBox70.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TextBox70.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox70.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox70.Location = New System.Drawing.Point(120, 144)
        Me.TextBox70.MaxLength = 2
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(32, 20)
        Me.TextBox70.TabIndex = 3
        Me.TextBox70.Text = "30"
        Me.TextBox70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox69
        Me.TextBox69.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TextBox69.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox69.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox69.Location = New System.Drawing.Point(120, 96)
        Me.TextBox69.MaxLength = 2
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(32, 20)
        Me.TextBox69.TabIndex = 2
        Me.TextBox69.Text = "4"
        Me.TextBox69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'GroupBox72
        Me.GroupBox72.Controls.Add(Me.Label219)
        Me.GroupBox72.Controls.Add(Me.Label223)
        Me.GroupBox72.Controls.Add(Me.TextBox68)
        Me.GroupBox72.Controls.Add(Me.Label224)
        Me.GroupBox72.Controls.Add(Me.ComboBox92)
        Me.GroupBox72.Controls.Add(Me.Label225)
        Me.GroupBox72.Controls.Add(Me.Label270)
        Me.GroupBox72.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox72.Location = New System.Drawing.Point(24, 416)
        Me.GroupBox72.Name = "GroupBox72"
        Me.GroupBox72.Size = New System.Drawing.Size(288, 88)
        Me.GroupBox72.TabIndex = 30
        Me.GroupBox72.TabStop = False
        'Label219
        Me.Label219.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label219.Location = New System.Drawing.Point(24, 48)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(120, 24)
        Me.Label219.TabIndex = 63
        Me.Label219.Text = "自動音声出力時間："
        Me.Label219.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label223
        Me.Label223.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label223.Location = New System.Drawing.Point(176, 48)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(16, 24)
        Me.Label223.TabIndex = 62
        Me.Label223.Text = "秒"
        Me.Label223.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TextBox68
        Me.TextBox68.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TextBox68.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox68.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox68.Location = New System.Drawing.Point(144, 48)
        Me.TextBox68.MaxLength = 2
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(32, 20)
        Me.TextBox68.TabIndex = 1
        Me.TextBox68.Text = "5"
        Me.TextBox68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label224
        Me.Label224.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label224.Location = New System.Drawing.Point(24, 24)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(96, 24)
        Me.Label224.TabIndex = 0
        Me.Label224.Text = "相手応答判定："
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBox92
        Me.ComboBox92.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox92.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox92.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox92.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox92.Items.AddRange(New Object() {" 回線リバース", " 自動音声出力", " 音声検出"})
        Me.ComboBox92.Location = New System.Drawing.Point(144, 24)
        Me.ComboBox92.Name = "ComboBox92"
        Me.ComboBox92.Size = New System.Drawing.Size(112, 21)
        Me.ComboBox92.TabIndex = 0
        'Label225
        Me.Label225.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label225.Location = New System.Drawing.Point(8, 0)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(40, 16)
        Me.Label225.TabIndex = 69
        Me.Label225.Text = "内線"
        'Label270
        Me.Label270.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label270.Location = New System.Drawing.Point(192, 48)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(88, 24)
        Me.Label270.TabIndex = 83
        Me.Label270.Text = "（　０～９９秒）"
        Me.Label270.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'GroupBox71
        Me.GroupBox71.Controls.Add(Me.TextBox67)
        Me.GroupBox71.Controls.Add(Me.Label221)
        Me.GroupBox71.Controls.Add(Me.Label220)
        Me.GroupBox71.Controls.Add(Me.Label13)
        Me.GroupBox71.Controls.Add(Me.ComboBox17)
        Me.GroupBox71.Controls.Add(Me.Label222)
        Me.GroupBox71.Controls.Add(Me.Label269)
        Me.GroupBox71.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox71.Location = New System.Drawing.Point(24, 320)
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.Size = New System.Drawing.Size(288, 88)
        Me.GroupBox71.TabIndex = 20
        Me.GroupBox71.TabStop = False
        'TextBox67
        Me.TextBox67.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TextBox67.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox67.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox67.Location = New System.Drawing.Point(144, 48)
        Me.TextBox67.MaxLength = 2
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(32, 20)
        Me.TextBox67.TabIndex = 1
        Me.TextBox67.Text = "5"
        Me.TextBox67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label221
        Me.Label221.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label221.Location = New System.Drawing.Point(24, 48)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(120, 24)
        Me.Label221.TabIndex = 63
        Me.Label221.Text = "自動音声出力時間："
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label220
        Me.Label220.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label220.Location = New System.Drawing.Point(176, 48)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(16, 24)
        Me.Label220.TabIndex = 62
        Me.Label220.Text = "秒"
        Me.Label220.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label13
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(24, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 24)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "相手応答判定："
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBox17
        Me.ComboBox17.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox17.Items.AddRange(New Object() {" 回線リバース", " 自動音声出力", " 音声検出"})
        Me.ComboBox17.Location = New System.Drawing.Point(144, 24)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(112, 21)
        Me.ComboBox17.TabIndex = 0
        'Label222
        Me.Label222.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label222.Location = New System.Drawing.Point(8, 0)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(40, 16)
        Me.Label222.TabIndex = 69
        Me.Label222.Text = "外線"
        'Label269
        Me.Label269.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label269.Location = New System.Drawing.Point(192, 48)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(88, 24)
        Me.Label269.TabIndex = 83
        Me.Label269.Text = "（　０～９９秒）"
        Me.Label269.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label22
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(152, 96)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(24, 24)
        Me.Label22.TabIndex = 100
        Me.Label22.Text = "回"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label35
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(24, 96)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(88, 24)
        Me.Label35.TabIndex = 99
        Me.Label35.Text = "着信ベル回数："
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label15
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(24, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 40)
        Me.Label15.TabIndex = 96
        Me.Label15.Text = "通知後　　　　　回線保留時間："
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label19
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(152, 144)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 24)
        Me.Label19.TabIndex = 98
        Me.Label19.Text = "秒"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label14
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(24, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 24)
        Me.Label14.TabIndex = 95
        Me.Label14.Text = "呼出時間："
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label18
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(152, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 24)
        Me.Label18.TabIndex = 97
        Me.Label18.Text = "秒"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label253
        Me.Label253.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label253.Location = New System.Drawing.Point(24, 32)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(56, 24)
        Me.Label253.TabIndex = 93
        Me.Label253.Text = "DT確認："
        Me.Label253.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBox106
        Me.ComboBox106.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox106.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox106.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox106.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox106.Items.AddRange(New Object() {" ダイヤル・トーン", " ３．５秒ポーズ"})
        Me.ComboBox106.Location = New System.Drawing.Point(120, 32)
        Me.ComboBox106.Name = "ComboBox106"
        Me.ComboBox106.Size = New System.Drawing.Size(112, 21)
        Me.ComboBox106.TabIndex = 0
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.ComboBox9)
        Me.GroupBox1.Controls.Add(Me.ComboBox10)
        Me.GroupBox1.Controls.Add(Me.ComboBox11)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label87)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBox14)
        Me.GroupBox1.Controls.Add(Me.ComboBox15)
        Me.GroupBox1.Controls.Add(Me.ComboBox16)
        Me.GroupBox1.Controls.Add(Me.ComboBox26)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.ComboBox12)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(24, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(176, 472)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        'ComboBox9
        Me.ComboBox9.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox9.Items.AddRange(New Object() {"      未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ", " リモコン"})
        Me.ComboBox9.Location = New System.Drawing.Point(72, 408)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox9.TabIndex = 11
        'ComboBox10
        Me.ComboBox10.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox10.Items.AddRange(New Object() {"      未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ", " リモコン"})
        Me.ComboBox10.Location = New System.Drawing.Point(72, 376)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox10.TabIndex = 10
        'ComboBox11
        Me.ComboBox11.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox11.Items.AddRange(New Object() {"      未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ", " リモコン"})
        Me.ComboBox11.Location = New System.Drawing.Point(72, 344)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox11.TabIndex = 9
        'ComboBox4
        Me.ComboBox4.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox4.Items.AddRange(New Object() {"      未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ", " リモコン"})
        Me.ComboBox4.Location = New System.Drawing.Point(72, 152)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox4.TabIndex = 3
        'ComboBox3
        Me.ComboBox3.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox3.Items.AddRange(New Object() {"      未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ", " リモコン"})
        Me.ComboBox3.Location = New System.Drawing.Point(72, 120)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox3.TabIndex = 2
        'ComboBox2
        Me.ComboBox2.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox2.Items.AddRange(New Object() {"      未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ", " リモコン"})
        Me.ComboBox2.Location = New System.Drawing.Point(72, 88)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox2.TabIndex = 1
        'Label4
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "回線　４："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label1
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "回線　１："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label3
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "回線　３："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBox1
        Me.ComboBox1.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox1.CausesValidation = False
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox1.Items.AddRange(New Object() {"      未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ", " リモコン"})
        Me.ComboBox1.Location = New System.Drawing.Point(72, 56)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox1.TabIndex = 0
        'Label87
        Me.Label87.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label87.Location = New System.Drawing.Point(8, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(88, 16)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "≪装置１≫"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label2
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "回線　２："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBox14
        Me.ComboBox14.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox14.Items.AddRange(New Object() {"      未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ", " リモコン"})
        Me.ComboBox14.Location = New System.Drawing.Point(72, 280)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox14.TabIndex = 7
        'ComboBox15
        Me.ComboBox15.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox15.Items.AddRange(New Object() {"      未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ", " リモコン"})
        Me.ComboBox15.Location = New System.Drawing.Point(72, 248)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox15.TabIndex = 6
        'ComboBox16
        Me.ComboBox16.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox16.Items.AddRange(New Object() {"      未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ", " リモコン"})
        Me.ComboBox16.Location = New System.Drawing.Point(72, 216)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox16.TabIndex = 5
        'ComboBox26
        Me.ComboBox26.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox26.Items.AddRange(New Object() {"      未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ", " リモコン"})
        Me.ComboBox26.Location = New System.Drawing.Point(72, 184)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox26.TabIndex = 4
        'Label5
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 280)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "回線　８："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label6
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "回線　５："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label7
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 248)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "回線　７："
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label8
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 216)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "回線　６："
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label12
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 344)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 16)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "回線１０："
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBox12
        Me.ComboBox12.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox12.Items.AddRange(New Object() {"      未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ", " リモコン"})
        Me.ComboBox12.Location = New System.Drawing.Point(72, 312)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox12.TabIndex = 8
        'Label9
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 408)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 16)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "回線１２："
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label10
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 312)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "回線　９："
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label11
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 376)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 16)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "回線１１："
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'GroupBox29
        Me.GroupBox29.Controls.Add(Me.ComboBox5)
        Me.GroupBox29.Controls.Add(Me.ComboBox6)
        Me.GroupBox29.Controls.Add(Me.ComboBox7)
        Me.GroupBox29.Controls.Add(Me.Label36)
        Me.GroupBox29.Controls.Add(Me.Label81)
        Me.GroupBox29.Controls.Add(Me.Label82)
        Me.GroupBox29.Controls.Add(Me.Label85)
        Me.GroupBox29.Controls.Add(Me.Label88)
        Me.GroupBox29.Controls.Add(Me.Label89)
        Me.GroupBox29.Controls.Add(Me.Label174)
        Me.GroupBox29.Controls.Add(Me.Label177)
        Me.GroupBox29.Controls.Add(Me.Label178)
        Me.GroupBox29.Controls.Add(Me.Label179)
        Me.GroupBox29.Controls.Add(Me.Label180)
        Me.GroupBox29.Controls.Add(Me.Label181)
        Me.GroupBox29.Controls.Add(Me.ComboBox48)
        Me.GroupBox29.Controls.Add(Me.ComboBox49)
        Me.GroupBox29.Controls.Add(Me.ComboBox50)
        Me.GroupBox29.Controls.Add(Me.ComboBox51)
        Me.GroupBox29.Controls.Add(Me.Label215)
        Me.GroupBox29.Controls.Add(Me.ComboBox44)
        Me.GroupBox29.Controls.Add(Me.ComboBox45)
        Me.GroupBox29.Controls.Add(Me.ComboBox46)
        Me.GroupBox29.Controls.Add(Me.ComboBox47)
        Me.GroupBox29.Controls.Add(Me.ComboBox8)
        Me.GroupBox29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox29.Location = New System.Drawing.Point(208, 80)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(176, 472)
        Me.GroupBox29.TabIndex = 2
        Me.GroupBox29.TabStop = False
        'ComboBox5
        Me.ComboBox5.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox5.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox5.Location = New System.Drawing.Point(72, 408)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox5.TabIndex = 11
        'ComboBox6
        Me.ComboBox6.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox6.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox6.Location = New System.Drawing.Point(72, 376)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox6.TabIndex = 10
        'ComboBox7
        Me.ComboBox7.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox7.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox7.Location = New System.Drawing.Point(72, 344)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox7.TabIndex = 9
        'Label36
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(16, 152)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 16)
        Me.Label36.TabIndex = 19
        Me.Label36.Text = "回線　４："
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label81
        Me.Label81.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.Location = New System.Drawing.Point(16, 56)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(56, 16)
        Me.Label81.TabIndex = 12
        Me.Label81.Text = "回線　１："
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label82
        Me.Label82.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.Location = New System.Drawing.Point(16, 120)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(56, 16)
        Me.Label82.TabIndex = 17
        Me.Label82.Text = "回線　３："
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label85
        Me.Label85.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(16, 88)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(56, 16)
        Me.Label85.TabIndex = 15
        Me.Label85.Text = "回線　２："
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label88
        Me.Label88.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label88.Location = New System.Drawing.Point(16, 280)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(56, 16)
        Me.Label88.TabIndex = 20
        Me.Label88.Text = "回線　８："
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label89
        Me.Label89.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label89.Location = New System.Drawing.Point(16, 184)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(56, 16)
        Me.Label89.TabIndex = 10
        Me.Label89.Text = "回線　５："
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label174
        Me.Label174.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label174.Location = New System.Drawing.Point(16, 248)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(56, 16)
        Me.Label174.TabIndex = 18
        Me.Label174.Text = "回線　７："
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label177
        Me.Label177.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label177.Location = New System.Drawing.Point(16, 216)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(56, 16)
        Me.Label177.TabIndex = 13
        Me.Label177.Text = "回線　６："
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label178
        Me.Label178.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label178.Location = New System.Drawing.Point(16, 344)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(64, 16)
        Me.Label178.TabIndex = 14
        Me.Label178.Text = "回線１０："
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label179
        Me.Label179.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label179.Location = New System.Drawing.Point(16, 408)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(64, 16)
        Me.Label179.TabIndex = 21
        Me.Label179.Text = "回線１２："
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label180
        Me.Label180.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label180.Location = New System.Drawing.Point(16, 312)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(56, 16)
        Me.Label180.TabIndex = 11
        Me.Label180.Text = "回線　９："
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label181
        Me.Label181.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label181.Location = New System.Drawing.Point(16, 376)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(64, 16)
        Me.Label181.TabIndex = 16
        Me.Label181.Text = "回線１１："
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBox48
        Me.ComboBox48.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox48.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox48.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox48.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox48.Location = New System.Drawing.Point(72, 152)
        Me.ComboBox48.Name = "ComboBox48"
        Me.ComboBox48.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox48.TabIndex = 3
        'ComboBox49
        Me.ComboBox49.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox49.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox49.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox49.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox49.Location = New System.Drawing.Point(72, 120)
        Me.ComboBox49.Name = "ComboBox49"
        Me.ComboBox49.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox49.TabIndex = 2
        'ComboBox50
        Me.ComboBox50.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox50.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox50.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox50.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox50.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox50.Location = New System.Drawing.Point(72, 88)
        Me.ComboBox50.Name = "ComboBox50"
        Me.ComboBox50.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox50.TabIndex = 1
        'ComboBox51
        Me.ComboBox51.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox51.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox51.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox51.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox51.Location = New System.Drawing.Point(72, 56)
        Me.ComboBox51.Name = "ComboBox51"
        Me.ComboBox51.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox51.TabIndex = 0
        'Label215
        Me.Label215.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label215.Location = New System.Drawing.Point(8, 0)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(88, 16)
        Me.Label215.TabIndex = 3
        Me.Label215.Text = "≪装置２≫"
        Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'ComboBox44
        Me.ComboBox44.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox44.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox44.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox44.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox44.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox44.Location = New System.Drawing.Point(72, 280)
        Me.ComboBox44.Name = "ComboBox44"
        Me.ComboBox44.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox44.TabIndex = 7
        'ComboBox45
        Me.ComboBox45.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox45.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox45.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox45.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox45.Location = New System.Drawing.Point(72, 248)
        Me.ComboBox45.Name = "ComboBox45"
        Me.ComboBox45.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox45.TabIndex = 6
        'ComboBox46
        Me.ComboBox46.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox46.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox46.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox46.Location = New System.Drawing.Point(72, 216)
        Me.ComboBox46.Name = "ComboBox46"
        Me.ComboBox46.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox46.TabIndex = 5
        'ComboBox47
        Me.ComboBox47.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox47.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox47.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox47.Location = New System.Drawing.Point(72, 184)
        Me.ComboBox47.Name = "ComboBox47"
        Me.ComboBox47.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox47.TabIndex = 4
        'ComboBox8
        Me.ComboBox8.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox8.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox8.Location = New System.Drawing.Point(72, 312)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox8.TabIndex = 8
        'GroupBox77
        Me.GroupBox77.Controls.Add(Me.ComboBox52)
        Me.GroupBox77.Controls.Add(Me.ComboBox53)
        Me.GroupBox77.Controls.Add(Me.ComboBox54)
        Me.GroupBox77.Controls.Add(Me.Label182)
        Me.GroupBox77.Controls.Add(Me.Label183)
        Me.GroupBox77.Controls.Add(Me.Label184)
        Me.GroupBox77.Controls.Add(Me.Label187)
        Me.GroupBox77.Controls.Add(Me.Label192)
        Me.GroupBox77.Controls.Add(Me.Label197)
        Me.GroupBox77.Controls.Add(Me.Label206)
        Me.GroupBox77.Controls.Add(Me.Label207)
        Me.GroupBox77.Controls.Add(Me.Label208)
        Me.GroupBox77.Controls.Add(Me.Label209)
        Me.GroupBox77.Controls.Add(Me.Label210)
        Me.GroupBox77.Controls.Add(Me.Label211)
        Me.GroupBox77.Controls.Add(Me.ComboBox97)
        Me.GroupBox77.Controls.Add(Me.ComboBox98)
        Me.GroupBox77.Controls.Add(Me.ComboBox99)
        Me.GroupBox77.Controls.Add(Me.ComboBox100)
        Me.GroupBox77.Controls.Add(Me.ComboBox93)
        Me.GroupBox77.Controls.Add(Me.ComboBox94)
        Me.GroupBox77.Controls.Add(Me.ComboBox95)
        Me.GroupBox77.Controls.Add(Me.ComboBox96)
        Me.GroupBox77.Controls.Add(Me.ComboBox91)
        Me.GroupBox77.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox77.Location = New System.Drawing.Point(392, 80)
        Me.GroupBox77.Name = "GroupBox77"
        Me.GroupBox77.Size = New System.Drawing.Size(176, 472)
        Me.GroupBox77.TabIndex = 3
        Me.GroupBox77.TabStop = False
        'ComboBox52
        Me.ComboBox52.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox52.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox52.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox52.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox52.Location = New System.Drawing.Point(72, 408)
        Me.ComboBox52.Name = "ComboBox52"
        Me.ComboBox52.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox52.TabIndex = 11
        'ComboBox53
        Me.ComboBox53.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox53.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox53.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox53.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox53.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox53.Location = New System.Drawing.Point(72, 376)
        Me.ComboBox53.Name = "ComboBox53"
        Me.ComboBox53.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox53.TabIndex = 10
        'ComboBox54
        Me.ComboBox54.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox54.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox54.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox54.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox54.Location = New System.Drawing.Point(72, 344)
        Me.ComboBox54.Name = "ComboBox54"
        Me.ComboBox54.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox54.TabIndex = 9
        'Label182
        Me.Label182.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label182.Location = New System.Drawing.Point(16, 152)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(56, 16)
        Me.Label182.TabIndex = 51
        Me.Label182.Text = "回線　４："
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label183
        Me.Label183.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label183.Location = New System.Drawing.Point(16, 56)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(56, 16)
        Me.Label183.TabIndex = 44
        Me.Label183.Text = "回線　１："
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label184
        Me.Label184.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label184.Location = New System.Drawing.Point(16, 120)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(56, 16)
        Me.Label184.TabIndex = 49
        Me.Label184.Text = "回線　３："
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label187
        Me.Label187.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label187.Location = New System.Drawing.Point(16, 88)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(56, 16)
        Me.Label187.TabIndex = 47
        Me.Label187.Text = "回線　２："
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label192
        Me.Label192.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label192.Location = New System.Drawing.Point(16, 280)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(56, 16)
        Me.Label192.TabIndex = 52
        Me.Label192.Text = "回線　８："
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label197
        Me.Label197.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label197.Location = New System.Drawing.Point(16, 184)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(56, 16)
        Me.Label197.TabIndex = 42
        Me.Label197.Text = "回線　５："
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label206
        Me.Label206.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label206.Location = New System.Drawing.Point(16, 248)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(56, 16)
        Me.Label206.TabIndex = 50
        Me.Label206.Text = "回線　７："
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label207
        Me.Label207.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label207.Location = New System.Drawing.Point(16, 216)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(56, 16)
        Me.Label207.TabIndex = 45
        Me.Label207.Text = "回線　６："
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label208
        Me.Label208.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label208.Location = New System.Drawing.Point(16, 344)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(64, 16)
        Me.Label208.TabIndex = 46
        Me.Label208.Text = "回線１０："
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label209
        Me.Label209.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label209.Location = New System.Drawing.Point(16, 408)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(64, 16)
        Me.Label209.TabIndex = 53
        Me.Label209.Text = "回線１２："
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label210
        Me.Label210.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label210.Location = New System.Drawing.Point(16, 312)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(56, 16)
        Me.Label210.TabIndex = 43
        Me.Label210.Text = "回線　９："
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label211
        Me.Label211.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label211.Location = New System.Drawing.Point(16, 376)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(64, 16)
        Me.Label211.TabIndex = 48
        Me.Label211.Text = "回線１１："
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ComboBox97
        Me.ComboBox97.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox97.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox97.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox97.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox97.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox97.Location = New System.Drawing.Point(72, 152)
        Me.ComboBox97.Name = "ComboBox97"
        Me.ComboBox97.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox97.TabIndex = 3
        'ComboBox98
        Me.ComboBox98.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox98.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox98.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox98.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox98.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox98.Location = New System.Drawing.Point(72, 120)
        Me.ComboBox98.Name = "ComboBox98"
        Me.ComboBox98.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox98.TabIndex = 2
        'ComboBox99
        Me.ComboBox99.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox99.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox99.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox99.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox99.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox99.Location = New System.Drawing.Point(72, 88)
        Me.ComboBox99.Name = "ComboBox99"
        Me.ComboBox99.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox99.TabIndex = 1
        'ComboBox100
        Me.ComboBox100.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox100.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox100.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox100.Location = New System.Drawing.Point(72, 56)
        Me.ComboBox100.Name = "ComboBox100"
        Me.ComboBox100.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox100.TabIndex = 0
        'ComboBox93
        Me.ComboBox93.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox93.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox93.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox93.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox93.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox93.Location = New System.Drawing.Point(72, 280)
        Me.ComboBox93.Name = "ComboBox93"
        Me.ComboBox93.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox93.TabIndex = 7
        'ComboBox94
        Me.ComboBox94.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox94.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox94.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox94.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox94.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox94.Location = New System.Drawing.Point(72, 248)
        Me.ComboBox94.Name = "ComboBox94"
        Me.ComboBox94.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox94.TabIndex = 6
        'ComboBox95
        Me.ComboBox95.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox95.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox95.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox95.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox95.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox95.Location = New System.Drawing.Point(72, 216)
        Me.ComboBox95.Name = "ComboBox95"
        Me.ComboBox95.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox95.TabIndex = 5
        'ComboBox96
        Me.ComboBox96.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox96.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox96.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox96.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox96.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox96.Location = New System.Drawing.Point(72, 184)
        Me.ComboBox96.Name = "ComboBox96"
        Me.ComboBox96.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox96.TabIndex = 4
        'ComboBox91
        Me.ComboBox91.BackColor = System.Drawing.Color.LightCyan
        Me.ComboBox91.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox91.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox91.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox91.Items.AddRange(New Object() {"       未", " 外線　ＤＰ", " 外線　ＰＢ", " 内線　ＤＰ", " 内線　ＰＢ", " 着信", " 着信　ＮＤ"})
        Me.ComboBox91.Location = New System.Drawing.Point(72, 312)
        Me.ComboBox91.Name = "ComboBox91"
        Me.ComboBox91.Size = New System.Drawing.Size(88, 20)
        Me.ComboBox91.TabIndex = 8
        'Label265
        Me.Label265.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label265.Location = New System.Drawing.Point(400, 80)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(88, 16)
        Me.Label265.TabIndex = 3
        Me.Label265.Text = "≪装置３≫"
        Me.Label265.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'GroupBox75
        Me.GroupBox75.Controls.Add(Me.CheckBox3)
        Me.GroupBox75.Controls.Add(Me.TextBox66)
        Me.GroupBox75.Controls.Add(Me.Label254)
        Me.GroupBox75.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox75.Location = New System.Drawing.Point(24, 256)
        Me.GroupBox75.Name = "GroupBox75"
        Me.GroupBox75.Size = New System.Drawing.Size(288, 56)
        Me.GroupBox75.TabIndex = 10
        Me.GroupBox75.TabStop = False
        'CheckBox3
        Me.CheckBox3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(8, -8)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(88, 32)
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.Text = "PBX発信"
        'TextBox66
        Me.TextBox66.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TextBox66.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox66.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox66.Location = New System.Drawing.Point(136, 22)
        Me.TextBox66.MaxLength = 4
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(56, 20)
        Me.TextBox66.TabIndex = 0
        Me.TextBox66.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label254
        Me.Label254.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label254.Location = New System.Drawing.Point(40, 16)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(96, 32)
        Me.Label254.TabIndex = 40
        Me.Label254.Text = "外線発信番号："
        Me.Label254.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label16
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(216, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(160, 24)
        Me.Label16.TabIndex = 109
        Me.Label16.Text = "回線種別選択"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.ComboBox101)
        Me.GroupBox2.Controls.Add(Me.TextBox72)
        Me.GroupBox2.Controls.Add(Me.TextBox70)
        Me.GroupBox2.Controls.Add(Me.TextBox69)
        Me.GroupBox2.Controls.Add(Me.GroupBox72)
        Me.GroupBox2.Controls.Add(Me.GroupBox75)
        Me.GroupBox2.Controls.Add(Me.GroupBox71)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label253)
        Me.GroupBox2.Controls.Add(Me.ComboBox106)
        Me.GroupBox2.Controls.Add(Me.Label128)
        Me.GroupBox2.Controls.Add(Me.Label228)
        Me.GroupBox2.Controls.Add(Me.Label227)
        Me.GroupBox2.Controls.Add(Me.Label226)
        Me.GroupBox2.Controls.Add(Me.Label268)
        Me.GroupBox2.Location = New System.Drawing.Point(584, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 520)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        'TextBox1
        Me.TextBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox1.Location = New System.Drawing.Point(120, 216)
        Me.TextBox1.MaxLength = 2
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(32, 20)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Text = "4"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label21
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(152, 216)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 24)
        Me.Label21.TabIndex = 110
        Me.Label21.Text = "回"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label20
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(176, 216)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(88, 24)
        Me.Label20.TabIndex = 109
        Me.Label20.Text = "（　１～９９回）"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button7
        Me.Button7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button7.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.Location = New System.Drawing.Point(620, 576)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(96, 28)
        Me.Button7.TabIndex = 50
        Me.Button7.Text = "設定"
        Me.Button7.UseVisualStyleBackColor = False
        'Button2
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(824, 576)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(96, 28)
        Me.Button2.TabIndex = 53
        Me.Button2.Text = "戻る"
        Me.Button2.UseVisualStyleBackColor = False
        'Label17
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(592, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 32)
        Me.Label17.TabIndex = 114
        Me.Label17.Text = "回線共通設定"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Button10
        Me.Button10.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(518, 576)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(96, 28)
        Me.Button10.TabIndex = 52
        Me.Button10.Text = "　　　ヘルプ"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.UseVisualStyleBackColor = False
        Me.Button10.Visible = False
        'Button11
        Me.Button11.BackColor = System.Drawing.Color.PeachPuff
        Me.Button11.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(722, 576)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(96, 28)
        Me.Button11.TabIndex = 51
        Me.Button11.Text = "印刷"
        Me.Button11.UseVisualStyleBackColor = False
        '設定Adapter1
        Me.設定Adapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.設定Adapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.設定Adapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.設定Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "回線設定", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ボード１", "ボード１"), New System.Data.Common.DataColumnMapping("ボード２", "ボード２"), New System.Data.Common.DataColumnMapping("ボード３", "ボード３"), New System.Data.Common.DataColumnMapping("ＤＴ確認", "ＤＴ確認"), New System.Data.Common.DataColumnMapping("ＰＢＸ発信", "ＰＢＸ発信"), New System.Data.Common.DataColumnMapping("ＰＢＸ外線番号", "ＰＢＸ外線番号"), New System.Data.Common.DataColumnMapping("外線応答判定", "外線応答判定"), New System.Data.Common.DataColumnMapping("外線時間", "外線時間"), New System.Data.Common.DataColumnMapping("内線応答判定", "内線応答判定"), New System.Data.Common.DataColumnMapping("内線時間", "内線時間"), New System.Data.Common.DataColumnMapping("呼出時間", "呼出時間"), New System.Data.Common.DataColumnMapping("着信ベル回数", "着信ベル回数"), New System.Data.Common.DataColumnMapping("回線閉塞時間", "回線閉塞時間"), New System.Data.Common.DataColumnMapping("トーキ判定", "トーキ判定"), New System.Data.Common.DataColumnMapping("リモコン着信回数", "リモコン着信回数"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.設定Adapter1.UpdateCommand = Me.OleDbUpdateCommand1
        'OleDbDeleteCommand1
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_トーキ判定", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "トーキ判定", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_トーキ判定1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "トーキ判定", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ボード１", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ボード１", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ボード２", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ボード２", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ボード３", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ボード３", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_リモコン着信回数", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "リモコン着信回数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_リモコン着信回数1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "リモコン着信回数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_内線応答判定", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "内線応答判定", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_内線応答判定1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "内線応答判定", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_内線時間", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "内線時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_内線時間1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "内線時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_呼出時間", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "呼出時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_呼出時間1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "呼出時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_回線閉塞時間", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "回線閉塞時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_回線閉塞時間1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "回線閉塞時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_外線応答判定", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "外線応答判定", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_外線応答判定1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "外線応答判定", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_外線時間", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "外線時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_外線時間1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "外線時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_着信ベル回数", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信ベル回数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_着信ベル回数1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信ベル回数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＤＴ確認", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＤＴ確認", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＤＴ確認1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＤＴ確認", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＰＢＸ外線番号", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＰＢＸ外線番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＰＢＸ発信", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＰＢＸ発信", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＰＢＸ発信1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＰＢＸ発信", System.Data.DataRowVersion.Original, Nothing)})
        'OleDbConnection1
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        'OleDbInsertCommand1
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO 回線設定([ボード１], [ボード２], [ボード３], ＤＴ確認, ＰＢＸ発信, ＰＢＸ外線番号" &
    ", 外線応答判定, 外線時間, 内線応答判定, 内線時間, 呼出時間, 着信ベル回数, 回線閉塞時間, [トーキ判定], リモコン着" &
    "信回数) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ボード１", System.Data.OleDb.OleDbType.VarWChar, 50, "ボード１"), New System.Data.OleDb.OleDbParameter("ボード２", System.Data.OleDb.OleDbType.VarWChar, 50, "ボード２"), New System.Data.OleDb.OleDbParameter("ボード３", System.Data.OleDb.OleDbType.VarWChar, 50, "ボード３"), New System.Data.OleDb.OleDbParameter("ＤＴ確認", System.Data.OleDb.OleDbType.SmallInt, 0, "ＤＴ確認"), New System.Data.OleDb.OleDbParameter("ＰＢＸ発信", System.Data.OleDb.OleDbType.SmallInt, 0, "ＰＢＸ発信"), New System.Data.OleDb.OleDbParameter("ＰＢＸ外線番号", System.Data.OleDb.OleDbType.VarWChar, 10, "ＰＢＸ外線番号"), New System.Data.OleDb.OleDbParameter("外線応答判定", System.Data.OleDb.OleDbType.SmallInt, 0, "外線応答判定"), New System.Data.OleDb.OleDbParameter("外線時間", System.Data.OleDb.OleDbType.SmallInt, 0, "外線時間"), New System.Data.OleDb.OleDbParameter("内線応答判定", System.Data.OleDb.OleDbType.SmallInt, 0, "内線応答判定"), New System.Data.OleDb.OleDbParameter("内線時間", System.Data.OleDb.OleDbType.SmallInt, 0, "内線時間"), New System.Data.OleDb.OleDbParameter("呼出時間", System.Data.OleDb.OleDbType.SmallInt, 0, "呼出時間"), New System.Data.OleDb.OleDbParameter("着信ベル回数", System.Data.OleDb.OleDbType.SmallInt, 0, "着信ベル回数"), New System.Data.OleDb.OleDbParameter("回線閉塞時間", System.Data.OleDb.OleDbType.SmallInt, 0, "回線閉塞時間"), New System.Data.OleDb.OleDbParameter("トーキ判定", System.Data.OleDb.OleDbType.SmallInt, 0, "トーキ判定"), New System.Data.OleDb.OleDbParameter("リモコン着信回数", System.Data.OleDb.OleDbType.SmallInt, 0, "リモコン着信回数")})
        'OleDbSelectCommand1
        Me.OleDbSelectCommand1.CommandText = "SELECT [ボード１], [ボード２], [ボード３], ＤＴ確認, ＰＢＸ発信, ＰＢＸ外線番号, 外線応答判定, 外線時間, 内" &
    "線応答判定, 内線時間, 呼出時間, 着信ベル回数, 回線閉塞時間, [トーキ判定], リモコン着信回数, ID FROM 回線設定"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        'OleDbUpdateCommand1
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ボード１", System.Data.OleDb.OleDbType.VarWChar, 50, "ボード１"), New System.Data.OleDb.OleDbParameter("ボード２", System.Data.OleDb.OleDbType.VarWChar, 50, "ボード２"), New System.Data.OleDb.OleDbParameter("ボード３", System.Data.OleDb.OleDbType.VarWChar, 50, "ボード３"), New System.Data.OleDb.OleDbParameter("ＤＴ確認", System.Data.OleDb.OleDbType.SmallInt, 0, "ＤＴ確認"), New System.Data.OleDb.OleDbParameter("ＰＢＸ発信", System.Data.OleDb.OleDbType.SmallInt, 0, "ＰＢＸ発信"), New System.Data.OleDb.OleDbParameter("ＰＢＸ外線番号", System.Data.OleDb.OleDbType.VarWChar, 10, "ＰＢＸ外線番号"), New System.Data.OleDb.OleDbParameter("外線応答判定", System.Data.OleDb.OleDbType.SmallInt, 0, "外線応答判定"), New System.Data.OleDb.OleDbParameter("外線時間", System.Data.OleDb.OleDbType.SmallInt, 0, "外線時間"), New System.Data.OleDb.OleDbParameter("内線応答判定", System.Data.OleDb.OleDbType.SmallInt, 0, "内線応答判定"), New System.Data.OleDb.OleDbParameter("内線時間", System.Data.OleDb.OleDbType.SmallInt, 0, "内線時間"), New System.Data.OleDb.OleDbParameter("呼出時間", System.Data.OleDb.OleDbType.SmallInt, 0, "呼出時間"), New System.Data.OleDb.OleDbParameter("着信ベル回数", System.Data.OleDb.OleDbType.SmallInt, 0, "着信ベル回数"), New System.Data.OleDb.OleDbParameter("回線閉塞時間", System.Data.OleDb.OleDbType.SmallInt, 0, "回線閉塞時間"), New System.Data.OleDb.OleDbParameter("トーキ判定", System.Data.OleDb.OleDbType.SmallInt, 0, "トーキ判定"), New System.Data.OleDb.OleDbParameter("リモコン着信回数", System.Data.OleDb.OleDbType.SmallInt, 0, "リモコン着信回数"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_トーキ判定", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "トーキ判定", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_トーキ判定1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "トーキ判定", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ボード１", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ボード１", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ボード２", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ボード２", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ボード３", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ボード３", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_リモコン着信回数", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "リモコン着信回数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_リモコン着信回数1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "リモコン着信回数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_内線応答判定", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "内線応答判定", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_内線応答判定1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "内線応答判定", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_内線時間", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "内線時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_内線時間1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "内線時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_呼出時間", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "呼出時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_呼出時間1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "呼出時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_回線閉塞時間", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "回線閉塞時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_回線閉塞時間1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "回線閉塞時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_外線応答判定", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "外線応答判定", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_外線応答判定1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "外線応答判定", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_外線時間", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "外線時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_外線時間1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "外線時間", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_着信ベル回数", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信ベル回数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_着信ベル回数1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信ベル回数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＤＴ確認", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＤＴ確認", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＤＴ確認1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＤＴ確認", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＰＢＸ外線番号", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＰＢＸ外線番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＰＢＸ発信", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＰＢＸ発信", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＰＢＸ発信1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＰＢＸ発信", System.Data.DataRowVersion.Original, Nothing)})
        'Kaisen_DataSet
        Me.Kaisen_DataSet.DataSetName = "Kaisen_DataSet"
        Me.Kaisen_DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.Kaisen_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'Form37
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Text = "回線設定"
        Me.ClientSize = New System.Drawing.Size(946, 623)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Label265)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox29)
        Me.Controls.Add(Me.GroupBox77)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form37"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox72.ResumeLayout(False)
        Me.GroupBox72.PerformLayout()
        Me.GroupBox71.ResumeLayout(False)
        Me.GroupBox71.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox77.ResumeLayout(False)
        Me.GroupBox75.ResumeLayout(False)
        Me.GroupBox75.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Kaisen_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
