<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form49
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form49))
        Me.Button51 = New System.Windows.Forms.Button
        Me.Button52 = New System.Windows.Forms.Button
        Me.Button53 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ListView4 = New System.Windows.Forms.ListView
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label50 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button30 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button38 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button43 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button46 = New System.Windows.Forms.Button
        Me.Button31 = New System.Windows.Forms.Button
        Me.Button32 = New System.Windows.Forms.Button
        Me.Button33 = New System.Windows.Forms.Button
        Me.Button50 = New System.Windows.Forms.Button
        Me.Button34 = New System.Windows.Forms.Button
        Me.Button35 = New System.Windows.Forms.Button
        Me.Button36 = New System.Windows.Forms.Button
        Me.Button37 = New System.Windows.Forms.Button
        Me.Button39 = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.Button40 = New System.Windows.Forms.Button
        Me.Button41 = New System.Windows.Forms.Button
        Me.Button42 = New System.Windows.Forms.Button
        Me.Button44 = New System.Windows.Forms.Button
        Me.Button45 = New System.Windows.Forms.Button
        Me.Button47 = New System.Windows.Forms.Button
        Me.Button48 = New System.Windows.Forms.Button
        Me.Button49 = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.情報別通知Adapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.情報別通知DataSet = New WindowsApplication1.DataSet28
        CType(Me.情報別通知DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button51
        '
        Me.Button51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button51.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button51.Location = New System.Drawing.Point(664, 600)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(120, 40)
        Me.Button51.TabIndex = 50
        Me.Button51.Text = "通知開始"
        Me.Button51.UseVisualStyleBackColor = False
        '
        'Button52
        '
        Me.Button52.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button52.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button52.Location = New System.Drawing.Point(792, 600)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(72, 40)
        Me.Button52.TabIndex = 51
        Me.Button52.Text = "クリア"
        Me.Button52.UseVisualStyleBackColor = False
        '
        'Button53
        '
        Me.Button53.BackColor = System.Drawing.Color.LightGray
        Me.Button53.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button53.Location = New System.Drawing.Point(872, 600)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(72, 40)
        Me.Button53.TabIndex = 52
        Me.Button53.Text = "戻る"
        Me.Button53.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(536, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 32)
        Me.Label1.TabIndex = 338
        Me.Label1.Text = "名称："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(496, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 32)
        Me.Label2.TabIndex = 337
        Me.Label2.Text = "１"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(424, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 32)
        Me.Label3.TabIndex = 336
        Me.Label3.Text = "情報"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(592, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 32)
        Me.Label11.TabIndex = 334
        Me.Label11.Text = "123456789012345678"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.UseMnemonic = False
        '
        'ListView4
        '
        Me.ListView4.AutoArrange = False
        Me.ListView4.BackColor = System.Drawing.Color.LightYellow
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.ColumnHeader20, Me.ColumnHeader3})
        Me.ListView4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListView4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView4.FullRowSelect = True
        Me.ListView4.GridLines = True
        Me.ListView4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ListView4.Location = New System.Drawing.Point(16, 56)
        Me.ListView4.MultiSelect = False
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(208, 528)
        Me.ListView4.TabIndex = 349
        Me.ListView4.TabStop = False
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "グループ"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader18.Width = 55
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "名前"
        Me.ColumnHeader20.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "人数制限"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 110
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(80, 592)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(96, 24)
        Me.Label50.TabIndex = 351
        Me.Label50.Text = "グループ数："
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.OldLace
        Me.TextBox13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(176, 592)
        Me.TextBox13.MaxLength = 5
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(48, 20)
        Me.TextBox13.TabIndex = 350
        Me.TextBox13.TabStop = False
        Me.TextBox13.Text = "1234"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 24)
        Me.Label5.TabIndex = 352
        Me.Label5.Text = "設定済みのグループ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(240, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(704, 536)
        Me.GroupBox1.TabIndex = 403
        Me.GroupBox1.TabStop = False
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.SystemColors.Control
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button30.Location = New System.Drawing.Point(800, 328)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(128, 40)
        Me.Button30.TabIndex = 29
        Me.Button30.Text = "グループ番号　名前"
        Me.Button30.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button30.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.SystemColors.Control
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button11.Location = New System.Drawing.Point(256, 184)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(128, 40)
        Me.Button11.TabIndex = 10
        Me.Button11.Text = "グループ番号　名前"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.SystemColors.Control
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button12.Location = New System.Drawing.Point(392, 184)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(128, 40)
        Me.Button12.TabIndex = 11
        Me.Button12.Text = "グループ番号　名前"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.SystemColors.Control
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button13.Location = New System.Drawing.Point(528, 184)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(128, 40)
        Me.Button13.TabIndex = 12
        Me.Button13.Text = "グループ番号　名前"
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.SystemColors.Control
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button14.Location = New System.Drawing.Point(664, 184)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(128, 40)
        Me.Button14.TabIndex = 13
        Me.Button14.Text = "グループ番号　名前"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.SystemColors.Control
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button15.Location = New System.Drawing.Point(800, 184)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(128, 40)
        Me.Button15.TabIndex = 14
        Me.Button15.Text = "グループ番号　名前"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.SystemColors.Control
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button16.Location = New System.Drawing.Point(256, 232)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(128, 40)
        Me.Button16.TabIndex = 15
        Me.Button16.Text = "グループ番号　名前"
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button38
        '
        Me.Button38.BackColor = System.Drawing.SystemColors.Control
        Me.Button38.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button38.Location = New System.Drawing.Point(528, 424)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(128, 40)
        Me.Button38.TabIndex = 37
        Me.Button38.Text = "グループ番号　名前"
        Me.Button38.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button38.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.SystemColors.Control
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button19.Location = New System.Drawing.Point(664, 232)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(128, 40)
        Me.Button19.TabIndex = 18
        Me.Button19.Text = "グループ番号　名前"
        Me.Button19.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.SystemColors.Control
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button20.Location = New System.Drawing.Point(800, 232)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(128, 40)
        Me.Button20.TabIndex = 19
        Me.Button20.Text = "グループ番号　名前"
        Me.Button20.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.SystemColors.Control
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button21.Location = New System.Drawing.Point(256, 280)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(128, 40)
        Me.Button21.TabIndex = 20
        Me.Button21.Text = "グループ番号　名前"
        Me.Button21.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.Location = New System.Drawing.Point(496, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 10)
        Me.Label9.TabIndex = 354
        Me.Label9.Text = "2"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.SystemColors.Control
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button25.Location = New System.Drawing.Point(800, 280)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(128, 40)
        Me.Button25.TabIndex = 24
        Me.Button25.Text = "グループ番号　名前"
        Me.Button25.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button43
        '
        Me.Button43.BackColor = System.Drawing.SystemColors.Control
        Me.Button43.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button43.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button43.Location = New System.Drawing.Point(528, 472)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(128, 40)
        Me.Button43.TabIndex = 42
        Me.Button43.Text = "グループ番号　名前"
        Me.Button43.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button43.UseVisualStyleBackColor = False
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.SystemColors.Control
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button28.Location = New System.Drawing.Point(528, 328)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(128, 40)
        Me.Button28.TabIndex = 27
        Me.Button28.Text = "グループ番号　名前"
        Me.Button28.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button28.UseVisualStyleBackColor = False
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.SystemColors.Control
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button29.Location = New System.Drawing.Point(664, 328)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(128, 40)
        Me.Button29.TabIndex = 28
        Me.Button29.Text = "グループ番号　名前"
        Me.Button29.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button29.UseVisualStyleBackColor = False
        '
        'Button46
        '
        Me.Button46.BackColor = System.Drawing.SystemColors.Control
        Me.Button46.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button46.Location = New System.Drawing.Point(256, 520)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(128, 40)
        Me.Button46.TabIndex = 45
        Me.Button46.Text = "グループ番号　名前"
        Me.Button46.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button46.UseVisualStyleBackColor = False
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.SystemColors.Control
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button31.Location = New System.Drawing.Point(256, 376)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(128, 40)
        Me.Button31.TabIndex = 30
        Me.Button31.Text = "グループ番号　名前"
        Me.Button31.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button31.UseVisualStyleBackColor = False
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.SystemColors.Control
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button32.Location = New System.Drawing.Point(392, 376)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(128, 40)
        Me.Button32.TabIndex = 31
        Me.Button32.Text = "グループ番号　名前"
        Me.Button32.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button32.UseVisualStyleBackColor = False
        '
        'Button33
        '
        Me.Button33.BackColor = System.Drawing.SystemColors.Control
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button33.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button33.Location = New System.Drawing.Point(528, 376)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(128, 40)
        Me.Button33.TabIndex = 32
        Me.Button33.Text = "グループ番号　名前"
        Me.Button33.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button33.UseVisualStyleBackColor = False
        '
        'Button50
        '
        Me.Button50.BackColor = System.Drawing.SystemColors.Control
        Me.Button50.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button50.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button50.Location = New System.Drawing.Point(800, 520)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(128, 40)
        Me.Button50.TabIndex = 49
        Me.Button50.Text = "グループ番号　名前"
        Me.Button50.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button50.UseVisualStyleBackColor = False
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.SystemColors.Control
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button34.Location = New System.Drawing.Point(664, 376)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(128, 40)
        Me.Button34.TabIndex = 33
        Me.Button34.Text = "グループ番号　名前"
        Me.Button34.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.SystemColors.Control
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button35.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button35.Location = New System.Drawing.Point(800, 376)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(128, 40)
        Me.Button35.TabIndex = 34
        Me.Button35.Text = "グループ番号　名前"
        Me.Button35.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button35.UseVisualStyleBackColor = False
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.SystemColors.Control
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button36.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button36.Location = New System.Drawing.Point(256, 424)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(128, 40)
        Me.Button36.TabIndex = 35
        Me.Button36.Text = "グループ番号　名前"
        Me.Button36.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.SystemColors.Control
        Me.Button37.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button37.Location = New System.Drawing.Point(392, 424)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(128, 40)
        Me.Button37.TabIndex = 36
        Me.Button37.Text = "グループ番号　名前"
        Me.Button37.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button37.UseVisualStyleBackColor = False
        '
        'Button39
        '
        Me.Button39.BackColor = System.Drawing.SystemColors.Control
        Me.Button39.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button39.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button39.Location = New System.Drawing.Point(664, 424)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(128, 40)
        Me.Button39.TabIndex = 38
        Me.Button39.Text = "グループ番号　名前"
        Me.Button39.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button39.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(760, 240)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 10)
        Me.Label28.TabIndex = 371
        Me.Label28.Text = "19"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button40
        '
        Me.Button40.BackColor = System.Drawing.SystemColors.Control
        Me.Button40.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button40.Location = New System.Drawing.Point(800, 424)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(128, 40)
        Me.Button40.TabIndex = 39
        Me.Button40.Text = "グループ番号　名前"
        Me.Button40.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button40.UseVisualStyleBackColor = False
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.SystemColors.Control
        Me.Button41.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button41.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button41.Location = New System.Drawing.Point(256, 472)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(128, 40)
        Me.Button41.TabIndex = 40
        Me.Button41.Text = "グループ番号　名前"
        Me.Button41.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button41.UseVisualStyleBackColor = False
        '
        'Button42
        '
        Me.Button42.BackColor = System.Drawing.SystemColors.Control
        Me.Button42.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button42.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button42.Location = New System.Drawing.Point(392, 472)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(128, 40)
        Me.Button42.TabIndex = 41
        Me.Button42.Text = "グループ番号　名前"
        Me.Button42.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button42.UseVisualStyleBackColor = False
        '
        'Button44
        '
        Me.Button44.BackColor = System.Drawing.SystemColors.Control
        Me.Button44.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button44.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button44.Location = New System.Drawing.Point(664, 472)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(128, 40)
        Me.Button44.TabIndex = 43
        Me.Button44.Text = "グループ番号　名前"
        Me.Button44.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button44.UseVisualStyleBackColor = False
        '
        'Button45
        '
        Me.Button45.BackColor = System.Drawing.SystemColors.Control
        Me.Button45.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button45.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button45.Location = New System.Drawing.Point(800, 472)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(128, 40)
        Me.Button45.TabIndex = 44
        Me.Button45.Text = "グループ番号　名前"
        Me.Button45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button45.UseVisualStyleBackColor = False
        '
        'Button47
        '
        Me.Button47.BackColor = System.Drawing.SystemColors.Control
        Me.Button47.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button47.Location = New System.Drawing.Point(392, 520)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(128, 40)
        Me.Button47.TabIndex = 46
        Me.Button47.Text = "グループ番号　名前"
        Me.Button47.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button47.UseVisualStyleBackColor = False
        '
        'Button48
        '
        Me.Button48.BackColor = System.Drawing.SystemColors.Control
        Me.Button48.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button48.Location = New System.Drawing.Point(528, 520)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(128, 40)
        Me.Button48.TabIndex = 47
        Me.Button48.Text = "グループ番号　名前"
        Me.Button48.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button48.UseVisualStyleBackColor = False
        '
        'Button49
        '
        Me.Button49.BackColor = System.Drawing.SystemColors.Control
        Me.Button49.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button49.Location = New System.Drawing.Point(664, 520)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(128, 40)
        Me.Button49.TabIndex = 48
        Me.Button49.Text = "グループ番号　名前"
        Me.Button49.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button49.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label23.Location = New System.Drawing.Point(760, 192)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 10)
        Me.Label23.TabIndex = 366
        Me.Label23.Text = "14"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(352, 240)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 10)
        Me.Label25.TabIndex = 368
        Me.Label25.Text = "16"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(624, 240)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(24, 10)
        Me.Label27.TabIndex = 370
        Me.Label27.Text = "18"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label41.Location = New System.Drawing.Point(488, 384)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(24, 10)
        Me.Label41.TabIndex = 384
        Me.Label41.Text = "32"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label42.Location = New System.Drawing.Point(624, 384)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(24, 10)
        Me.Label42.TabIndex = 385
        Me.Label42.Text = "33"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label13.Location = New System.Drawing.Point(504, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(8, 10)
        Me.Label13.TabIndex = 356
        Me.Label13.Text = "7"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label14.Location = New System.Drawing.Point(632, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 10)
        Me.Label14.TabIndex = 357
        Me.Label14.Text = "8"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label17.Location = New System.Drawing.Point(776, 144)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(8, 10)
        Me.Label17.TabIndex = 360
        Me.Label17.Text = "9"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label24.Location = New System.Drawing.Point(896, 192)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 10)
        Me.Label24.TabIndex = 367
        Me.Label24.Text = "15"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label39.Location = New System.Drawing.Point(352, 336)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(24, 10)
        Me.Label39.TabIndex = 382
        Me.Label39.Text = "26"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(488, 240)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 10)
        Me.Label26.TabIndex = 369
        Me.Label26.Text = "17"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.Location = New System.Drawing.Point(368, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(8, 8)
        Me.Label7.TabIndex = 353
        Me.Label7.Text = "1"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Location = New System.Drawing.Point(368, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(8, 10)
        Me.Label10.TabIndex = 355
        Me.Label10.Text = "6"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label30.Location = New System.Drawing.Point(352, 288)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(24, 10)
        Me.Label30.TabIndex = 373
        Me.Label30.Text = "21"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label31.Location = New System.Drawing.Point(488, 288)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(24, 10)
        Me.Label31.TabIndex = 374
        Me.Label31.Text = "22"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label15.Location = New System.Drawing.Point(768, 96)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 10)
        Me.Label15.TabIndex = 358
        Me.Label15.Text = "4"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label32.Location = New System.Drawing.Point(624, 288)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(24, 10)
        Me.Label32.TabIndex = 375
        Me.Label32.Text = "23"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label16.Location = New System.Drawing.Point(632, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 10)
        Me.Label16.TabIndex = 359
        Me.Label16.Text = "3"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label18.Location = New System.Drawing.Point(904, 96)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 10)
        Me.Label18.TabIndex = 361
        Me.Label18.Text = "5"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label19.Location = New System.Drawing.Point(896, 144)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 10)
        Me.Label19.TabIndex = 362
        Me.Label19.Text = "10"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label20.Location = New System.Drawing.Point(352, 192)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 10)
        Me.Label20.TabIndex = 363
        Me.Label20.Text = "11"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label21.Location = New System.Drawing.Point(488, 192)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 10)
        Me.Label21.TabIndex = 364
        Me.Label21.Text = "12"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label22.Location = New System.Drawing.Point(624, 192)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(24, 10)
        Me.Label22.TabIndex = 365
        Me.Label22.Text = "13"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label40.Location = New System.Drawing.Point(352, 384)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(24, 10)
        Me.Label40.TabIndex = 383
        Me.Label40.Text = "31"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.SystemColors.Control
        Me.Label58.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label58.Location = New System.Drawing.Point(624, 528)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 10)
        Me.Label58.TabIndex = 400
        Me.Label58.Text = "48"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.SystemColors.Control
        Me.Label43.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label43.Location = New System.Drawing.Point(760, 384)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(24, 10)
        Me.Label43.TabIndex = 386
        Me.Label43.Text = "34"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(896, 240)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 10)
        Me.Label29.TabIndex = 372
        Me.Label29.Text = "20"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label45.Location = New System.Drawing.Point(896, 432)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(24, 10)
        Me.Label45.TabIndex = 388
        Me.Label45.Text = "40"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label46.Location = New System.Drawing.Point(760, 432)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(24, 10)
        Me.Label46.TabIndex = 389
        Me.Label46.Text = "39"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label47.Location = New System.Drawing.Point(624, 432)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(24, 10)
        Me.Label47.TabIndex = 390
        Me.Label47.Text = "38"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label33.Location = New System.Drawing.Point(760, 288)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(24, 10)
        Me.Label33.TabIndex = 376
        Me.Label33.Text = "24"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label34.Location = New System.Drawing.Point(896, 288)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(24, 10)
        Me.Label34.TabIndex = 377
        Me.Label34.Text = "25"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label35.Location = New System.Drawing.Point(896, 336)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(24, 10)
        Me.Label35.TabIndex = 378
        Me.Label35.Text = "30"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label36.Location = New System.Drawing.Point(760, 336)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(24, 10)
        Me.Label36.TabIndex = 379
        Me.Label36.Text = "29"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label37.Location = New System.Drawing.Point(624, 336)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(24, 10)
        Me.Label37.TabIndex = 380
        Me.Label37.Text = "28"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.SystemColors.Control
        Me.Label38.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label38.Location = New System.Drawing.Point(488, 336)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(24, 10)
        Me.Label38.TabIndex = 381
        Me.Label38.Text = "27"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.SystemColors.Control
        Me.Label55.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label55.Location = New System.Drawing.Point(896, 480)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(24, 10)
        Me.Label55.TabIndex = 397
        Me.Label55.Text = "45"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.SystemColors.Control
        Me.Label56.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label56.Location = New System.Drawing.Point(352, 528)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(24, 10)
        Me.Label56.TabIndex = 398
        Me.Label56.Text = "46"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.SystemColors.Control
        Me.Label57.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label57.Location = New System.Drawing.Point(488, 528)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(24, 10)
        Me.Label57.TabIndex = 399
        Me.Label57.Text = "47"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.SystemColors.Control
        Me.Label59.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label59.Location = New System.Drawing.Point(760, 528)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(24, 10)
        Me.Label59.TabIndex = 401
        Me.Label59.Text = "49"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label44.Location = New System.Drawing.Point(896, 384)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(24, 10)
        Me.Label44.TabIndex = 387
        Me.Label44.Text = "35"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.SystemColors.Control
        Me.Label60.Location = New System.Drawing.Point(896, 528)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(24, 10)
        Me.Label60.TabIndex = 402
        Me.Label60.Text = "50"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label48.Location = New System.Drawing.Point(488, 432)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(24, 10)
        Me.Label48.TabIndex = 391
        Me.Label48.Text = "37"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.SystemColors.Control
        Me.Label49.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label49.Location = New System.Drawing.Point(352, 432)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(24, 10)
        Me.Label49.TabIndex = 392
        Me.Label49.Text = "36"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label51.Location = New System.Drawing.Point(352, 480)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(24, 10)
        Me.Label51.TabIndex = 393
        Me.Label51.Text = "41"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label52.Location = New System.Drawing.Point(488, 480)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(24, 10)
        Me.Label52.TabIndex = 394
        Me.Label52.Text = "42"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label53.Location = New System.Drawing.Point(624, 480)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(24, 10)
        Me.Label53.TabIndex = 395
        Me.Label53.Text = "43"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.SystemColors.Control
        Me.Label54.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label54.Location = New System.Drawing.Point(760, 480)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(24, 10)
        Me.Label54.TabIndex = 396
        Me.Label54.Text = "44"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.Location = New System.Drawing.Point(392, 136)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(128, 40)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "グループ番号　名前"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.SystemColors.Control
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button8.Location = New System.Drawing.Point(528, 136)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(128, 40)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "グループ番号　名前"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button10.Location = New System.Drawing.Point(800, 136)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(128, 40)
        Me.Button10.TabIndex = 9
        Me.Button10.Text = "グループ番号　名前"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(392, 88)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(128, 40)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "グループ番号　名前"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button5.Location = New System.Drawing.Point(800, 88)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(128, 40)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "グループ番号　名前"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button6.Location = New System.Drawing.Point(256, 136)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(128, 40)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "グループ番号　名前"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.SystemColors.Control
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button24.Location = New System.Drawing.Point(664, 280)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(128, 40)
        Me.Button24.TabIndex = 23
        Me.Button24.Text = "グループ番号　名前"
        Me.Button24.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.SystemColors.Control
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button23.Location = New System.Drawing.Point(528, 280)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(128, 40)
        Me.Button23.TabIndex = 22
        Me.Button23.Text = "グループ番号　名前"
        Me.Button23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(256, 88)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 40)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "123456789012345678"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.SystemColors.Control
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button17.Location = New System.Drawing.Point(392, 232)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(128, 40)
        Me.Button17.TabIndex = 16
        Me.Button17.Text = "グループ番号　名前"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.SystemColors.Control
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button18.Location = New System.Drawing.Point(528, 232)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(128, 40)
        Me.Button18.TabIndex = 17
        Me.Button18.Text = "グループ番号　名前"
        Me.Button18.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Location = New System.Drawing.Point(528, 88)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(128, 40)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "グループ番号　名前"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button4.Location = New System.Drawing.Point(664, 88)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(128, 40)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "グループ番号　名前"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.SystemColors.Control
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button22.Location = New System.Drawing.Point(392, 280)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(128, 40)
        Me.Button22.TabIndex = 21
        Me.Button22.Text = "グループ番号　名前"
        Me.Button22.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.SystemColors.Control
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button26.Location = New System.Drawing.Point(256, 328)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(128, 40)
        Me.Button26.TabIndex = 25
        Me.Button26.Text = "グループ番号　名前"
        Me.Button26.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.SystemColors.Control
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button27.Location = New System.Drawing.Point(392, 328)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(128, 40)
        Me.Button27.TabIndex = 26
        Me.Button27.Text = "グループ番号　名前"
        Me.Button27.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button27.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button9.Location = New System.Drawing.Point(664, 136)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(128, 40)
        Me.Button9.TabIndex = 8
        Me.Button9.Text = "グループ番号　名前"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(592, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 32)
        Me.Label4.TabIndex = 457
        Me.Label4.Text = "123456789012345678"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.UseMnemonic = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(424, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 32)
        Me.Label6.TabIndex = 458
        Me.Label6.Text = "通知先"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(536, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 32)
        Me.Label8.TabIndex = 460
        Me.Label8.Text = "名称："
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(496, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 32)
        Me.Label12.TabIndex = 459
        Me.Label12.Text = "１"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '情報別通知Adapter1
        '
        Me.情報別通知Adapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.情報別通知Adapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.情報別通知Adapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.情報別通知Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "情報別通知", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("情報番号", "情報番号"), New System.Data.Common.DataColumnMapping("情報名", "情報名"), New System.Data.Common.DataColumnMapping("通知先番号", "通知先番号"), New System.Data.Common.DataColumnMapping("通知先名", "通知先名"), New System.Data.Common.DataColumnMapping("発信　本人確認メッセージ", "発信　本人確認メッセージ"), New System.Data.Common.DataColumnMapping("発信　情報メッセージ", "発信　情報メッセージ"), New System.Data.Common.DataColumnMapping("発信　メール番号", "発信　メール番号"), New System.Data.Common.DataColumnMapping("発信　ポケベル番号", "発信　ポケベル番号"), New System.Data.Common.DataColumnMapping("通知対象", "通知対象"), New System.Data.Common.DataColumnMapping("人数制限　ＲＱ", "人数制限　ＲＱ"), New System.Data.Common.DataColumnMapping("全人数", "全人数"), New System.Data.Common.DataColumnMapping("着信　本人確認メッセージ", "着信　本人確認メッセージ"), New System.Data.Common.DataColumnMapping("着信　情報メッセージ", "着信　情報メッセージ"), New System.Data.Common.DataColumnMapping("グループ設定１", "グループ設定１"), New System.Data.Common.DataColumnMapping("グループ設定２", "グループ設定２"), New System.Data.Common.DataColumnMapping("グループ設定数", "グループ設定数"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.情報別通知Adapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "グループ設定数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_グループ設定数1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "グループ設定数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_グループ設定１", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "グループ設定１", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_グループ設定２", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "グループ設定２", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_人数制限_ＲＱ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "人数制限　ＲＱ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_人数制限_ＲＱ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "人数制限　ＲＱ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_全人数", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "全人数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_全人数1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "全人数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_情報名", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "情報名", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_情報番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "情報番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_情報番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "情報番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_ポケベル番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　ポケベル番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_ポケベル番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　ポケベル番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_メール番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　メール番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_メール番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　メール番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_情報メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_本人確認メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_着信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_着信_情報メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_着信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_着信_本人確認メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_通知先名", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知先名", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_通知先番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知先番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_通知先番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知先番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_通知対象", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知対象", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_通知対象1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知対象", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("情報番号", System.Data.OleDb.OleDbType.[Integer], 0, "情報番号"), New System.Data.OleDb.OleDbParameter("情報名", System.Data.OleDb.OleDbType.VarWChar, 50, "情報名"), New System.Data.OleDb.OleDbParameter("通知先番号", System.Data.OleDb.OleDbType.[Integer], 0, "通知先番号"), New System.Data.OleDb.OleDbParameter("通知先名", System.Data.OleDb.OleDbType.VarWChar, 50, "通知先名"), New System.Data.OleDb.OleDbParameter("発信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "発信　本人確認メッセージ"), New System.Data.OleDb.OleDbParameter("発信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "発信　情報メッセージ"), New System.Data.OleDb.OleDbParameter("発信_メール番号", System.Data.OleDb.OleDbType.[Integer], 0, "発信　メール番号"), New System.Data.OleDb.OleDbParameter("発信_ポケベル番号", System.Data.OleDb.OleDbType.[Integer], 0, "発信　ポケベル番号"), New System.Data.OleDb.OleDbParameter("通知対象", System.Data.OleDb.OleDbType.VarWChar, 50, "通知対象"), New System.Data.OleDb.OleDbParameter("人数制限_ＲＱ", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限　ＲＱ"), New System.Data.OleDb.OleDbParameter("全人数", System.Data.OleDb.OleDbType.[Integer], 0, "全人数"), New System.Data.OleDb.OleDbParameter("着信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "着信　本人確認メッセージ"), New System.Data.OleDb.OleDbParameter("着信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "着信　情報メッセージ"), New System.Data.OleDb.OleDbParameter("グループ設定１", System.Data.OleDb.OleDbType.VarWChar, 255, "グループ設定１"), New System.Data.OleDb.OleDbParameter("グループ設定２", System.Data.OleDb.OleDbType.VarWChar, 255, "グループ設定２"), New System.Data.OleDb.OleDbParameter("グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "グループ設定数")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT 情報番号, 情報名, 通知先番号, 通知先名, [発信　本人確認メッセージ], [発信　情報メッセージ], [発信　メール番号], [発信　ポケベル番号], 通知対象, [人数制限　ＲＱ], 全人数, [着信　本人確認メッセージ], [着信　情報メッセージ], [グループ設定１], [グループ設定２], [グループ設定数], ID FROM 情報別通知"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("情報番号", System.Data.OleDb.OleDbType.[Integer], 0, "情報番号"), New System.Data.OleDb.OleDbParameter("情報名", System.Data.OleDb.OleDbType.VarWChar, 50, "情報名"), New System.Data.OleDb.OleDbParameter("通知先番号", System.Data.OleDb.OleDbType.[Integer], 0, "通知先番号"), New System.Data.OleDb.OleDbParameter("通知先名", System.Data.OleDb.OleDbType.VarWChar, 50, "通知先名"), New System.Data.OleDb.OleDbParameter("発信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "発信　本人確認メッセージ"), New System.Data.OleDb.OleDbParameter("発信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "発信　情報メッセージ"), New System.Data.OleDb.OleDbParameter("発信_メール番号", System.Data.OleDb.OleDbType.[Integer], 0, "発信　メール番号"), New System.Data.OleDb.OleDbParameter("発信_ポケベル番号", System.Data.OleDb.OleDbType.[Integer], 0, "発信　ポケベル番号"), New System.Data.OleDb.OleDbParameter("通知対象", System.Data.OleDb.OleDbType.VarWChar, 50, "通知対象"), New System.Data.OleDb.OleDbParameter("人数制限_ＲＱ", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限　ＲＱ"), New System.Data.OleDb.OleDbParameter("全人数", System.Data.OleDb.OleDbType.[Integer], 0, "全人数"), New System.Data.OleDb.OleDbParameter("着信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "着信　本人確認メッセージ"), New System.Data.OleDb.OleDbParameter("着信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "着信　情報メッセージ"), New System.Data.OleDb.OleDbParameter("グループ設定１", System.Data.OleDb.OleDbType.VarWChar, 255, "グループ設定１"), New System.Data.OleDb.OleDbParameter("グループ設定２", System.Data.OleDb.OleDbType.VarWChar, 255, "グループ設定２"), New System.Data.OleDb.OleDbParameter("グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "グループ設定数"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "グループ設定数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_グループ設定数1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "グループ設定数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_グループ設定１", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "グループ設定１", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_グループ設定２", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "グループ設定２", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_人数制限_ＲＱ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "人数制限　ＲＱ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_人数制限_ＲＱ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "人数制限　ＲＱ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_全人数", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "全人数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_全人数1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "全人数", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_情報名", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "情報名", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_情報番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "情報番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_情報番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "情報番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_ポケベル番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　ポケベル番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_ポケベル番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　ポケベル番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_メール番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　メール番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_メール番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　メール番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_情報メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_発信_本人確認メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_着信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_着信_情報メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_着信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_着信_本人確認メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_通知先名", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知先名", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_通知先番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知先番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_通知先番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知先番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_通知対象", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知対象", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_通知対象1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知対象", System.Data.DataRowVersion.Original, Nothing)})
        '
        '情報別通知DataSet
        '
        Me.情報別通知DataSet.DataSetName = "情報別通知DataSet"
        Me.情報別通知DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.情報別通知DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Form49
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Text = "情報別通知　＜グループ選択＞"
        Me.ClientSize = New System.Drawing.Size(962, 655)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.ListView4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button53)
        Me.Controls.Add(Me.Button52)
        Me.Controls.Add(Me.Button51)
        Me.Controls.Add(Me.Button50)
        Me.Controls.Add(Me.Button49)
        Me.Controls.Add(Me.Button48)
        Me.Controls.Add(Me.Button47)
        Me.Controls.Add(Me.Button46)
        Me.Controls.Add(Me.Button45)
        Me.Controls.Add(Me.Button44)
        Me.Controls.Add(Me.Button43)
        Me.Controls.Add(Me.Button42)
        Me.Controls.Add(Me.Button41)
        Me.Controls.Add(Me.Button40)
        Me.Controls.Add(Me.Button39)
        Me.Controls.Add(Me.Button38)
        Me.Controls.Add(Me.Button37)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form49"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.情報別通知DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
End Class
