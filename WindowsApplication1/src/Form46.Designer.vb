<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form46
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form46))
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.GroupBox69 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.ComboBox37 = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.ComboBox39 = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.CheckBox39 = New System.Windows.Forms.CheckBox()
        Me.ComboBox40 = New System.Windows.Forms.ComboBox()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.着信Adapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.Chakusin_DataSet = New WindowsApplication1.DataSet4()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox69.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        CType(Me.Chakusin_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button7.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.Location = New System.Drawing.Point(636, 392)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(80, 32)
        Me.Button7.TabIndex = 10
        Me.Button7.Text = "設定"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(808, 392)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 32)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "戻る"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.GroupBox69)
        Me.GroupBox25.Controls.Add(Me.GroupBox31)
        Me.GroupBox25.Controls.Add(Me.GroupBox32)
        Me.GroupBox25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox25.Location = New System.Drawing.Point(24, 32)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(864, 296)
        Me.GroupBox25.TabIndex = 1
        Me.GroupBox25.TabStop = False
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.CheckBox1)
        Me.GroupBox69.Controls.Add(Me.Label217)
        Me.GroupBox69.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox69.Location = New System.Drawing.Point(632, 144)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Size = New System.Drawing.Size(192, 64)
        Me.GroupBox69.TabIndex = 5
        Me.GroupBox69.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(80, 24)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 24)
        Me.CheckBox1.TabIndex = 9
        Me.CheckBox1.Text = "する"
        '
        'Label217
        '
        Me.Label217.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label217.Location = New System.Drawing.Point(8, 0)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(160, 16)
        Me.Label217.TabIndex = 0
        Me.Label217.Text = "ナンバーディスプレイ使用"
        Me.Label217.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label252)
        Me.GroupBox31.Controls.Add(Me.Label251)
        Me.GroupBox31.Controls.Add(Me.Label58)
        Me.GroupBox31.Controls.Add(Me.ComboBox37)
        Me.GroupBox31.Controls.Add(Me.Label59)
        Me.GroupBox31.Controls.Add(Me.ComboBox38)
        Me.GroupBox31.Controls.Add(Me.Label83)
        Me.GroupBox31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox31.Location = New System.Drawing.Point(632, 32)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(192, 96)
        Me.GroupBox31.TabIndex = 2
        Me.GroupBox31.TabStop = False
        '
        'Label252
        '
        Me.Label252.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label252.Location = New System.Drawing.Point(144, 56)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(24, 24)
        Me.Label252.TabIndex = 40
        Me.Label252.Text = "秒"
        Me.Label252.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label251
        '
        Me.Label251.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label251.Location = New System.Drawing.Point(144, 32)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(24, 24)
        Me.Label251.TabIndex = 39
        Me.Label251.Text = "回"
        Me.Label251.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.Location = New System.Drawing.Point(24, 56)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(72, 24)
        Me.Label58.TabIndex = 10
        Me.Label58.Text = "ポーズ時間："
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox37
        '
        Me.ComboBox37.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox37.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox37.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox37.Items.AddRange(New Object() {"　１", "　２", "　３", "　４", "　５", "　６", "　７", "　８", "　９"})
        Me.ComboBox37.Location = New System.Drawing.Point(96, 32)
        Me.ComboBox37.MaxDropDownItems = 10
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.Size = New System.Drawing.Size(48, 21)
        Me.ComboBox37.TabIndex = 7
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.Location = New System.Drawing.Point(24, 32)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(72, 24)
        Me.Label59.TabIndex = 6
        Me.Label59.Text = "送出回数："
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox38
        '
        Me.ComboBox38.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox38.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox38.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox38.Items.AddRange(New Object() {"　０", "　１", "　２", "　３", "　４", "　５", "　６", "　７", "　８", "　９", "１０"})
        Me.ComboBox38.Location = New System.Drawing.Point(96, 56)
        Me.ComboBox38.MaxDropDownItems = 11
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(48, 21)
        Me.ComboBox38.TabIndex = 8
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label83.Location = New System.Drawing.Point(8, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(96, 16)
        Me.Label83.TabIndex = 33
        Me.Label83.Text = "情報メッセージ"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.ComboBox39)
        Me.GroupBox32.Controls.Add(Me.Label60)
        Me.GroupBox32.Controls.Add(Me.Label61)
        Me.GroupBox32.Controls.Add(Me.CheckBox39)
        Me.GroupBox32.Controls.Add(Me.ComboBox40)
        Me.GroupBox32.Controls.Add(Me.Label249)
        Me.GroupBox32.Controls.Add(Me.Label250)
        Me.GroupBox32.Controls.Add(Me.GroupBox27)
        Me.GroupBox32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox32.Location = New System.Drawing.Point(24, 32)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(584, 240)
        Me.GroupBox32.TabIndex = 1
        Me.GroupBox32.TabStop = False
        '
        'ComboBox39
        '
        Me.ComboBox39.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox39.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox39.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox39.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox39.Items.AddRange(New Object() {"　１", "　２", "　３", "　４", "　５", "　６", "　７", "　８", "　９"})
        Me.ComboBox39.Location = New System.Drawing.Point(104, 48)
        Me.ComboBox39.MaxDropDownItems = 10
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.Size = New System.Drawing.Size(48, 21)
        Me.ComboBox39.TabIndex = 2
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(32, 72)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(72, 24)
        Me.Label60.TabIndex = 3
        Me.Label60.Text = "ポーズ時間："
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(32, 48)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(72, 24)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "送出回数："
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox39
        '
        Me.CheckBox39.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox39.Location = New System.Drawing.Point(8, -8)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(176, 32)
        Me.CheckBox39.TabIndex = 1
        Me.CheckBox39.Text = "本人確認メッセージ使用"
        '
        'ComboBox40
        '
        Me.ComboBox40.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox40.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox40.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox40.Items.AddRange(New Object() {"　０", "　１", "　２", "　３", "　４", "　５", "　６", "　７", "　８", "　９", "１０"})
        Me.ComboBox40.Location = New System.Drawing.Point(104, 72)
        Me.ComboBox40.MaxDropDownItems = 11
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(48, 21)
        Me.ComboBox40.TabIndex = 3
        '
        'Label249
        '
        Me.Label249.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label249.Location = New System.Drawing.Point(152, 48)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(24, 24)
        Me.Label249.TabIndex = 39
        Me.Label249.Text = "回"
        Me.Label249.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label250
        '
        Me.Label250.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label250.Location = New System.Drawing.Point(152, 72)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(24, 24)
        Me.Label250.TabIndex = 39
        Me.Label250.Text = "秒"
        Me.Label250.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.CheckBox32)
        Me.GroupBox27.Controls.Add(Me.CheckBox31)
        Me.GroupBox27.Controls.Add(Me.GroupBox28)
        Me.GroupBox27.Controls.Add(Me.Label80)
        Me.GroupBox27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox27.Location = New System.Drawing.Point(200, 32)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(336, 176)
        Me.GroupBox27.TabIndex = 5
        Me.GroupBox27.TabStop = False
        '
        'CheckBox32
        '
        Me.CheckBox32.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox32.Location = New System.Drawing.Point(32, 32)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox32.TabIndex = 1
        Me.CheckBox32.Text = "共通ＩＤ"
        '
        'CheckBox31
        '
        Me.CheckBox31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox31.Location = New System.Drawing.Point(32, 128)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(240, 24)
        Me.CheckBox31.TabIndex = 6
        Me.CheckBox31.Text = "ID識別未確認後の情報メッセージ送出"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Label2)
        Me.GroupBox28.Controls.Add(Me.TextBox10)
        Me.GroupBox28.Controls.Add(Me.Label55)
        Me.GroupBox28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox28.Location = New System.Drawing.Point(24, 32)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(288, 72)
        Me.GroupBox28.TabIndex = 1
        Me.GroupBox28.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(160, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 24)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "（最大桁数　９桁）"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.LightCyan
        Me.TextBox10.Enabled = False
        Me.TextBox10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(80, 32)
        Me.TextBox10.MaxLength = 9
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox10.TabIndex = 2
        Me.TextBox10.Text = "123456789"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(24, 32)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(56, 24)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "ID番号："
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.Location = New System.Drawing.Point(8, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(56, 16)
        Me.Label80.TabIndex = 33
        Me.Label80.Text = "ＩＤ種別"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(280, 352)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 72)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "電話着信・メール受信回答入力"
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(80, 30)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(48, 20)
        Me.CheckBox2.TabIndex = 11
        Me.CheckBox2.Text = "する"
        '
        'CheckBox27
        '
        Me.CheckBox27.Checked = True
        Me.CheckBox27.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox27.Location = New System.Drawing.Point(32, 24)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(152, 32)
        Me.CheckBox27.TabIndex = 0
        Me.CheckBox27.Text = "電話着信機能使用"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.ComboBox1)
        Me.GroupBox33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox33.Location = New System.Drawing.Point(24, 352)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(240, 72)
        Me.GroupBox33.TabIndex = 3
        Me.GroupBox33.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox1.Items.AddRange(New Object() {"　　なし", "　　１０分", "　　３０分", "　　１時間", "　　２時間", "　　３時間", "　　４時間", "　　５時間", "　　６時間", "　　７時間", "　　８時間", "　　９時間", "　１０時間", "　１１時間", "　１２時間", "　１３時間", "　１４時間", "　１５時間", "　１６時間", "　１７時間", "　１８時間", "　１９時間", "　２０時間", "　２１時間", "　２２時間", "　２３時間", "　２４時間", "　無制限"})
        Me.ComboBox1.Location = New System.Drawing.Point(72, 32)
        Me.ComboBox1.MaxDropDownItems = 12
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(104, 20)
        Me.ComboBox1.TabIndex = 10
        '
        'Label275
        '
        Me.Label275.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label275.Location = New System.Drawing.Point(32, 344)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(224, 32)
        Me.Label275.TabIndex = 34
        Me.Label275.Text = "電話着信・メール受信待受け時間"
        Me.Label275.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(550, 392)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 32)
        Me.Button10.TabIndex = 12
        Me.Button10.Text = "　　　ヘルプ"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.UseVisualStyleBackColor = False
        Me.Button10.Visible = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.PeachPuff
        Me.Button11.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(722, 392)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(80, 32)
        Me.Button11.TabIndex = 11
        Me.Button11.Text = "印刷"
        Me.Button11.UseVisualStyleBackColor = False
        '
        '着信Adapter1
        '
        Me.着信Adapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.着信Adapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.着信Adapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.着信Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "着信設定", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("着信設定", "着信設定"), New System.Data.Common.DataColumnMapping("着信設定　本人確認メッセージ使用", "着信設定　本人確認メッセージ使用"), New System.Data.Common.DataColumnMapping("着信設定　本人確認メッセージ送出回数", "着信設定　本人確認メッセージ送出回数"), New System.Data.Common.DataColumnMapping("着信設定　本人確認メッセージポーズ時間", "着信設定　本人確認メッセージポーズ時間"), New System.Data.Common.DataColumnMapping("着信設定　情報メッセージ送出回数", "着信設定　情報メッセージ送出回数"), New System.Data.Common.DataColumnMapping("着信設定　情報メッセージポーズ時間", "着信設定　情報メッセージポーズ時間"), New System.Data.Common.DataColumnMapping("着信　ＩＤ種別", "着信　ＩＤ種別"), New System.Data.Common.DataColumnMapping("着信　不特定ＩＤ番号設定", "着信　不特定ＩＤ番号設定"), New System.Data.Common.DataColumnMapping("着信　ＩＤ未確認後の情報メッセージ送出", "着信　ＩＤ未確認後の情報メッセージ送出"), New System.Data.Common.DataColumnMapping("着信　ＹＥＳ／ＮＯ回答", "着信　ＹＥＳ／ＮＯ回答"), New System.Data.Common.DataColumnMapping("着信　ナンバーＤ使用", "着信　ナンバーＤ使用"), New System.Data.Common.DataColumnMapping("着信待受け時間", "着信待受け時間"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.着信Adapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ナンバーＤ使用", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ナンバーＤ使用", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ナンバーＤ使用1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ナンバーＤ使用", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_不特定ＩＤ番号設定", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　不特定ＩＤ番号設定", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ＩＤ未確認後の情報メッセージ送出", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ＩＤ未確認後の情報メッセージ送出", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ＩＤ未確認後の情報メッセージ送出1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ＩＤ未確認後の情報メッセージ送出", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ＩＤ種別", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ＩＤ種別", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ＩＤ種別1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ＩＤ種別", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ＹＥＳ_ＮＯ回答", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ＹＥＳ／ＮＯ回答", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ＹＥＳ_ＮＯ回答1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ＹＥＳ／ＮＯ回答", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信待受け時間", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信待受け時間", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信待受け時間1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信待受け時間", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_情報メッセージポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　情報メッセージポーズ時間", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_情報メッセージポーズ時間1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　情報メッセージポーズ時間", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_情報メッセージ送出回数", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　情報メッセージ送出回数", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_情報メッセージ送出回数1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　情報メッセージ送出回数", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_本人確認メッセージポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　本人確認メッセージポーズ時間", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_本人確認メッセージポーズ時間1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　本人確認メッセージポーズ時間", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_本人確認メッセージ使用", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　本人確認メッセージ使用", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_本人確認メッセージ使用1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　本人確認メッセージ使用", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_本人確認メッセージ送出回数", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　本人確認メッセージ送出回数", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_本人確認メッセージ送出回数1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　本人確認メッセージ送出回数", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("着信設定", System.Data.OleDb.OleDbType.[Integer], 0, "着信設定"), _
            New System.Data.OleDb.OleDbParameter("着信設定_本人確認メッセージ使用", System.Data.OleDb.OleDbType.[Integer], 0, "着信設定　本人確認メッセージ使用"), _
            New System.Data.OleDb.OleDbParameter("着信設定_本人確認メッセージ送出回数", System.Data.OleDb.OleDbType.[Integer], 0, "着信設定　本人確認メッセージ送出回数"), _
            New System.Data.OleDb.OleDbParameter("着信設定_本人確認メッセージポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, "着信設定　本人確認メッセージポーズ時間"), _
            New System.Data.OleDb.OleDbParameter("着信設定_情報メッセージ送出回数", System.Data.OleDb.OleDbType.[Integer], 0, "着信設定　情報メッセージ送出回数"), _
            New System.Data.OleDb.OleDbParameter("着信設定_情報メッセージポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, "着信設定　情報メッセージポーズ時間"), _
            New System.Data.OleDb.OleDbParameter("着信_ＩＤ種別", System.Data.OleDb.OleDbType.[Integer], 0, "着信　ＩＤ種別"), _
            New System.Data.OleDb.OleDbParameter("着信_不特定ＩＤ番号設定", System.Data.OleDb.OleDbType.VarWChar, 20, "着信　不特定ＩＤ番号設定"), _
            New System.Data.OleDb.OleDbParameter("着信_ＩＤ未確認後の情報メッセージ送出", System.Data.OleDb.OleDbType.[Integer], 0, "着信　ＩＤ未確認後の情報メッセージ送出"), _
            New System.Data.OleDb.OleDbParameter("着信_ＹＥＳ_ＮＯ回答", System.Data.OleDb.OleDbType.[Integer], 0, "着信　ＹＥＳ／ＮＯ回答"), _
            New System.Data.OleDb.OleDbParameter("着信_ナンバーＤ使用", System.Data.OleDb.OleDbType.[Integer], 0, "着信　ナンバーＤ使用"), _
            New System.Data.OleDb.OleDbParameter("着信待受け時間", System.Data.OleDb.OleDbType.[Integer], 0, "着信待受け時間")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("着信設定", System.Data.OleDb.OleDbType.[Integer], 0, "着信設定"), _
            New System.Data.OleDb.OleDbParameter("着信設定_本人確認メッセージ使用", System.Data.OleDb.OleDbType.[Integer], 0, "着信設定　本人確認メッセージ使用"), _
            New System.Data.OleDb.OleDbParameter("着信設定_本人確認メッセージ送出回数", System.Data.OleDb.OleDbType.[Integer], 0, "着信設定　本人確認メッセージ送出回数"), _
            New System.Data.OleDb.OleDbParameter("着信設定_本人確認メッセージポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, "着信設定　本人確認メッセージポーズ時間"), _
            New System.Data.OleDb.OleDbParameter("着信設定_情報メッセージ送出回数", System.Data.OleDb.OleDbType.[Integer], 0, "着信設定　情報メッセージ送出回数"), _
            New System.Data.OleDb.OleDbParameter("着信設定_情報メッセージポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, "着信設定　情報メッセージポーズ時間"), _
            New System.Data.OleDb.OleDbParameter("着信_ＩＤ種別", System.Data.OleDb.OleDbType.[Integer], 0, "着信　ＩＤ種別"), _
            New System.Data.OleDb.OleDbParameter("着信_不特定ＩＤ番号設定", System.Data.OleDb.OleDbType.VarWChar, 20, "着信　不特定ＩＤ番号設定"), _
            New System.Data.OleDb.OleDbParameter("着信_ＩＤ未確認後の情報メッセージ送出", System.Data.OleDb.OleDbType.[Integer], 0, "着信　ＩＤ未確認後の情報メッセージ送出"), _
            New System.Data.OleDb.OleDbParameter("着信_ＹＥＳ_ＮＯ回答", System.Data.OleDb.OleDbType.[Integer], 0, "着信　ＹＥＳ／ＮＯ回答"), _
            New System.Data.OleDb.OleDbParameter("着信_ナンバーＤ使用", System.Data.OleDb.OleDbType.[Integer], 0, "着信　ナンバーＤ使用"), _
            New System.Data.OleDb.OleDbParameter("着信待受け時間", System.Data.OleDb.OleDbType.[Integer], 0, "着信待受け時間"), _
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ナンバーＤ使用", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ナンバーＤ使用", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ナンバーＤ使用1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ナンバーＤ使用", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_不特定ＩＤ番号設定", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　不特定ＩＤ番号設定", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ＩＤ未確認後の情報メッセージ送出", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ＩＤ未確認後の情報メッセージ送出", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ＩＤ未確認後の情報メッセージ送出1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ＩＤ未確認後の情報メッセージ送出", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ＩＤ種別", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ＩＤ種別", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ＩＤ種別1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ＩＤ種別", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ＹＥＳ_ＮＯ回答", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ＹＥＳ／ＮＯ回答", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信_ＹＥＳ_ＮＯ回答1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　ＹＥＳ／ＮＯ回答", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信待受け時間", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信待受け時間", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信待受け時間1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信待受け時間", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_情報メッセージポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　情報メッセージポーズ時間", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_情報メッセージポーズ時間1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　情報メッセージポーズ時間", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_情報メッセージ送出回数", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　情報メッセージ送出回数", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_情報メッセージ送出回数1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　情報メッセージ送出回数", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_本人確認メッセージポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　本人確認メッセージポーズ時間", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_本人確認メッセージポーズ時間1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　本人確認メッセージポーズ時間", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_本人確認メッセージ使用", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　本人確認メッセージ使用", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_本人確認メッセージ使用1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　本人確認メッセージ使用", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_本人確認メッセージ送出回数", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　本人確認メッセージ送出回数", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_着信設定_本人確認メッセージ送出回数1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信設定　本人確認メッセージ送出回数", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Chakusin_DataSet
        '
        Me.Chakusin_DataSet.DataSetName = "Chakusin_DataSet"
        Me.Chakusin_DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.Chakusin_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Form46
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Text = "着信設定"
        Me.ClientSize = New System.Drawing.Size(914, 447)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label275)
        Me.Controls.Add(Me.CheckBox27)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.GroupBox25)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox33)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form46"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        CType(Me.Chakusin_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox69 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents Label252 As System.Windows.Forms.Label
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents ComboBox37 As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents ComboBox38 As System.Windows.Forms.ComboBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox39 As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents CheckBox39 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox40 As System.Windows.Forms.ComboBox
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents 着信Adapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Chakusin_DataSet As WindowsApplication1.DataSet4
End Class
