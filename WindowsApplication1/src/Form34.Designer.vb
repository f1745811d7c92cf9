Partial Class Form34
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form34))
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button17 = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.情報別設定Adapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.情報別設定DataSet = New WindowsApplication1.DataSet17()
        Me.情報別グループAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.情報別グループDataSet = New WindowsApplication1.DataSet18()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.情報別名Adapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.情報別名DataSet = New WindowsApplication1.DataSet16()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.情報別設定DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.情報別グループDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.情報別名DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(376, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 24)
        Me.Label8.TabIndex = 117
        Me.Label8.Text = "名称："
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(328, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 24)
        Me.Label6.TabIndex = 116
        Me.Label6.Text = "11"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(272, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 24)
        Me.Label4.TabIndex = 114
        Me.Label4.Text = "通知先"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Controls.Add(Me.TextBox13)
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.GroupBox9.Controls.Add(Me.ListView2)
        Me.GroupBox9.Controls.Add(Me.Button17)
        Me.GroupBox9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(432, 104)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(440, 312)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(272, 284)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(96, 16)
        Me.Label50.TabIndex = 70
        Me.Label50.Text = "グループ数："
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.OldLace
        Me.TextBox13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox13.Location = New System.Drawing.Point(368, 280)
        Me.TextBox13.MaxLength = 5
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(48, 20)
        Me.TextBox13.TabIndex = 69
        Me.TextBox13.TabStop = False
        Me.TextBox13.Text = "1234"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, -8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 32)
        Me.Label13.TabIndex = 141
        Me.Label13.Text = "設定済みのグループ一覧"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListView2
        '
        Me.ListView2.BackColor = System.Drawing.Color.LightCyan
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader1, Me.ColumnHeader15})
        Me.ListView2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HideSelection = False
        Me.ListView2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ListView2.Location = New System.Drawing.Point(24, 64)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(392, 206)
        Me.ListView2.TabIndex = 331
        Me.ListView2.TabStop = False
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "登録順序"
        Me.ColumnHeader4.Width = 64
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "グループ"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 64
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "グループ名"
        Me.ColumnHeader3.Width = 160
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "停止人数"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "人数制限"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 100
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.RosyBrown
        Me.Button17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button17.Location = New System.Drawing.Point(24, 24)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(104, 32)
        Me.Button17.TabIndex = 1
        Me.Button17.Text = "グループ選択"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.ComboBox15)
        Me.GroupBox10.Controls.Add(Me.ComboBox18)
        Me.GroupBox10.Controls.Add(Me.Button2)
        Me.GroupBox10.Controls.Add(Me.Button3)
        Me.GroupBox10.Controls.Add(Me.ComboBox16)
        Me.GroupBox10.Controls.Add(Me.ComboBox17)
        Me.GroupBox10.Controls.Add(Me.Label112)
        Me.GroupBox10.Controls.Add(Me.Label95)
        Me.GroupBox10.Controls.Add(Me.CheckBox2)
        Me.GroupBox10.Controls.Add(Me.CheckBox1)
        Me.GroupBox10.Controls.Add(Me.CheckBox3)
        Me.GroupBox10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(24, 104)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(392, 176)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        '
        'ComboBox15
        '
        Me.ComboBox15.BackColor = System.Drawing.Color.LavenderBlush
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox15.Items.AddRange(New Object() {"　　１", "　　２", "　　３", "　　４", "　　５", "　　６", "　　７", "　　８", "　　９", "　１０", "　１１", "　１２", "　１３", "　１４", "　１５", "　１６", "　１７", "　１８", "　１９", "　２０", "　２１", "　２２", "　２３", "　２４", "　２５", "　２６", "　２７", "　２８", "　２９", "　３０", "　３１", "　３２", "　３３", "　３４", "　３５", "　３６", "　３７", "　３８", "　３９", "　４０", "　４１", "　４２", "　４３", "　４４", "　４５", "　４６", "　４７", "　４８", "　４９", "　５０", "　５１", "　５２", "　５３", "　５４", "　５５", "　５６", "　５７", "　５８", "　５９", "　６０", "　６１", "　６２", "　６３", "　６４", "　６５", "　６６", "　６７", "　６８", "　６９", "　７０", "　７１", "　７２", "　７３", "　７４", "　７５", "　７６", "　７７", "　７８", "　７９", "　８０", "　８１", "　８２", "　８３", "　８４", "　８５", "　８６", "　８７", "　８８", "　８９", "　９０", "　９１", "　９２", "　９３", "　９４", "　９５", "　９６", "　９７", "　９８", "　９９", "１００"})
        Me.ComboBox15.Location = New System.Drawing.Point(152, 120)
        Me.ComboBox15.MaxDropDownItems = 10
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(176, 20)
        Me.ComboBox15.TabIndex = 7
        '
        'ComboBox18
        '
        Me.ComboBox18.BackColor = System.Drawing.Color.LavenderBlush
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox18.Items.AddRange(New Object() {"　　１", "　　２", "　　３", "　　４", "　　５"})
        Me.ComboBox18.Location = New System.Drawing.Point(152, 48)
        Me.ComboBox18.MaxDropDownItems = 10
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(176, 20)
        Me.ComboBox18.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(336, 96)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 22)
        Me.Button2.TabIndex = 89
        Me.Button2.Text = "詳細"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(336, 120)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(40, 22)
        Me.Button3.TabIndex = 90
        Me.Button3.Text = "詳細"
        '
        'ComboBox16
        '
        Me.ComboBox16.BackColor = System.Drawing.Color.LavenderBlush
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox16.Items.AddRange(New Object() {"　　１", "　　２", "　　３", "　　４", "　　５", "　　６", "　　７", "　　８", "　　９", "　１０", "　１１", "　１２", "　１３", "　１４", "　１５", "　１６", "　１７", "　１８", "　１９", "　２０", "　２１", "　２２", "　２３", "　２４", "　２５", "　２６", "　２７", "　２８", "　２９", "　３０", "　３１", "　３２", "　３３", "　３４", "　３５", "　３６", "　３７", "　３８", "　３９", "　４０", "　４１", "　４２", "　４３", "　４４", "　４５", "　４６", "　４７", "　４８", "　４９", "　５０", "　５１", "　５２", "　５３", "　５４", "　５５", "　５６", "　５７", "　５８", "　５９", "　６０", "　６１", "　６２", "　６３", "　６４", "　６５", "　６６", "　６７", "　６８", "　６９", "　７０", "　７１", "　７２", "　７３", "　７４", "　７５", "　７６", "　７７", "　７８", "　７９", "　８０", "　８１", "　８２", "　８３", "　８４", "　８５", "　８６", "　８７", "　８８", "　８９", "　９０", "　９１", "　９２", "　９３", "　９４", "　９５", "　９６", "　９７", "　９８", "　９９", "１００"})
        Me.ComboBox16.Location = New System.Drawing.Point(152, 96)
        Me.ComboBox16.MaxDropDownItems = 10
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(176, 20)
        Me.ComboBox16.TabIndex = 5
        '
        'ComboBox17
        '
        Me.ComboBox17.BackColor = System.Drawing.Color.LavenderBlush
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox17.Items.AddRange(New Object() {"　　１", "　　２", "　　３", "　　４", "　　５", "　　６", "　　７", "　　８", "　　９", "　１０", "　１１", "　１２", "　１３", "　１４", "　１５", "　１６", "　１７", "　１８", "　１９", "　２０", "　２１", "　２２", "　２３", "　２４", "　２５", "　２６", "　２７", "　２８", "　２９", "　３０", "　３１", "　３２", "　３３", "　３４", "　３５", "　３６", "　３７", "　３８", "　３９", "　４０", "　４１", "　４２", "　４３", "　４４", "　４５", "　４６", "　４７", "　４８", "　４９", "　５０", "　５１", "　５２", "　５３", "　５４", "　５５", "　５６", "　５７", "　５８", "　５９", "　６０", "　６１", "　６２", "　６３", "　６４", "　６５", "　６６", "　６７", "　６８"})
        Me.ComboBox17.Location = New System.Drawing.Point(152, 72)
        Me.ComboBox17.MaxDropDownItems = 10
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(176, 20)
        Me.ComboBox17.TabIndex = 3
        '
        'Label112
        '
        Me.Label112.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label112.Location = New System.Drawing.Point(40, 48)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(116, 24)
        Me.Label112.TabIndex = 0
        Me.Label112.Text = "本人確認ﾒｯｾｰｼﾞ："
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label95.Location = New System.Drawing.Point(8, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(72, 16)
        Me.Label95.TabIndex = 39
        Me.Label95.Text = "通知情報"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(24, 120)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(128, 24)
        Me.CheckBox2.TabIndex = 6
        Me.CheckBox2.Text = "ポケベルデータ番号："
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(24, 96)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(112, 24)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "メールデータ番号："
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(24, 72)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(103, 24)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "情報メッセージ："
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.ComboBox28)
        Me.GroupBox13.Controls.Add(Me.ComboBox27)
        Me.GroupBox13.Controls.Add(Me.Label61)
        Me.GroupBox13.Controls.Add(Me.Label62)
        Me.GroupBox13.Controls.Add(Me.Label94)
        Me.GroupBox13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(24, 296)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(392, 120)
        Me.GroupBox13.TabIndex = 3
        Me.GroupBox13.TabStop = False
        '
        'ComboBox28
        '
        Me.ComboBox28.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox28.Items.AddRange(New Object() {"　　１", "　　２", "　　３", "　　４", "　　５", " 通知ＣＨ"})
        Me.ComboBox28.Location = New System.Drawing.Point(160, 40)
        Me.ComboBox28.MaxDropDownItems = 10
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(176, 20)
        Me.ComboBox28.TabIndex = 1
        '
        'ComboBox27
        '
        Me.ComboBox27.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox27.Items.AddRange(New Object() {"　　１", "　　２", "　　３", "　　４", "　　５", "　　６", "　　７", "　　８", "　　９", "　１０", "　１１", "　１２", "　１３", "　１４", "　１５", "　１６", "　１７", "　１８", "　１９", "　２０", "　２１", "　２２", "　２３", "　２４", "　２５", "　２６", "　２７", "　２８", "　２９", "　３０", "　３１", "　３２", "　３３", "　３４", "　３５", "　３６", "　３７", "　３８", "　３９", "　４０", "　４１", "　４２", "　４３", "　４４", "　４５", "　４６", "　４７", "　４８", "　４９", "　５０", "　５１", "　５２", "　５３", "　５４", "　５５", "　５６", "　５７", "　５８", "　５９", "　６０", "　６１", "　６２", "　６３", "　６４", "　６５", "　６６", "　６７", "　６８", " 通知ＣＨ"})
        Me.ComboBox27.Location = New System.Drawing.Point(160, 64)
        Me.ComboBox27.MaxDropDownItems = 10
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(176, 20)
        Me.ComboBox27.TabIndex = 2
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(48, 40)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(112, 24)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "本人確認ﾒｯｾｰｼﾞ："
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.Location = New System.Drawing.Point(48, 64)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(88, 24)
        Me.Label62.TabIndex = 4
        Me.Label62.Text = "情報ﾒｯｾｰｼﾞ："
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.Location = New System.Drawing.Point(8, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(72, 16)
        Me.Label94.TabIndex = 38
        Me.Label94.Text = "着信情報"
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
