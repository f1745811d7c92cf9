<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form42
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form42))
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox44 = New System.Windows.Forms.GroupBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.GroupBox45 = New System.Windows.Forms.GroupBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.GroupBox48 = New System.Windows.Forms.GroupBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.GroupBox43 = New System.Windows.Forms.GroupBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.GroupBox40 = New System.Windows.Forms.GroupBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.GroupBox39 = New System.Windows.Forms.GroupBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.リモートAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.Remote_DataSet = New WindowsApplication1.DataSet9()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        CType(Me.Remote_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button7.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.Location = New System.Drawing.Point(276, 568)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(80, 32)
        Me.Button7.TabIndex = 20
        Me.Button7.Text = "設定"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(448, 568)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 32)
        Me.Button2.TabIndex = 23
        Me.Button2.Text = "戻る"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.TextBox29)
        Me.GroupBox44.Controls.Add(Me.TextBox30)
        Me.GroupBox44.Controls.Add(Me.Label106)
        Me.GroupBox44.Controls.Add(Me.Label107)
        Me.GroupBox44.Controls.Add(Me.Label117)
        Me.GroupBox44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox44.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox44.Location = New System.Drawing.Point(288, 440)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(240, 96)
        Me.GroupBox44.TabIndex = 10
        Me.GroupBox44.TabStop = False
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox29.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox29.Location = New System.Drawing.Point(72, 32)
        Me.TextBox29.MaxLength = 6
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(64, 20)
        Me.TextBox29.TabIndex = 0
        Me.TextBox29.Text = "12345678"
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox30.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox30.Location = New System.Drawing.Point(72, 56)
        Me.TextBox30.MaxLength = 18
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(136, 20)
        Me.TextBox30.TabIndex = 1
        Me.TextBox30.Text = "123456789012345678"
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label106.Location = New System.Drawing.Point(32, 56)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(40, 24)
        Me.Label106.TabIndex = 2
        Me.Label106.Text = "名前："
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label107
        '
        Me.Label107.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label107.Location = New System.Drawing.Point(32, 32)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(40, 24)
        Me.Label107.TabIndex = 4
        Me.Label107.Text = "ID ："
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label117
        '
        Me.Label117.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label117.Location = New System.Drawing.Point(8, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(64, 16)
        Me.Label117.TabIndex = 15
        Me.Label117.Text = "Ｎｏ．１０："
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.TextBox31)
        Me.GroupBox45.Controls.Add(Me.TextBox32)
        Me.GroupBox45.Controls.Add(Me.Label109)
        Me.GroupBox45.Controls.Add(Me.Label110)
        Me.GroupBox45.Controls.Add(Me.Label114)
        Me.GroupBox45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox45.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox45.Location = New System.Drawing.Point(288, 336)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(240, 96)
        Me.GroupBox45.TabIndex = 9
        Me.GroupBox45.TabStop = False
        '
        'TextBox31
        '
        Me.TextBox31.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox31.Location = New System.Drawing.Point(72, 32)
        Me.TextBox31.MaxLength = 6
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(64, 20)
        Me.TextBox31.TabIndex = 0
        Me.TextBox31.Text = "12345678"
        '
        'TextBox32
        '
        Me.TextBox32.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox32.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox32.Location = New System.Drawing.Point(72, 56)
        Me.TextBox32.MaxLength = 18
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(136, 20)
        Me.TextBox32.TabIndex = 1
        Me.TextBox32.Text = "123456789012345678"
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label109.Location = New System.Drawing.Point(32, 56)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(40, 24)
        Me.Label109.TabIndex = 2
        Me.Label109.Text = "名前："
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label110
        '
        Me.Label110.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label110.Location = New System.Drawing.Point(32, 32)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(40, 24)
        Me.Label110.TabIndex = 4
        Me.Label110.Text = "ID ："
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label114.Location = New System.Drawing.Point(8, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(64, 16)
        Me.Label114.TabIndex = 15
        Me.Label114.Text = "Ｎｏ．　９："
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.TextBox33)
        Me.GroupBox46.Controls.Add(Me.TextBox34)
        Me.GroupBox46.Controls.Add(Me.Label112)
        Me.GroupBox46.Controls.Add(Me.Label113)
        Me.GroupBox46.Controls.Add(Me.Label111)
        Me.GroupBox46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox46.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox46.Location = New System.Drawing.Point(288, 232)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(240, 96)
        Me.GroupBox46.TabIndex = 8
        Me.GroupBox46.TabStop = False
        '
        'TextBox33
        '
        Me.TextBox33.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox33.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox33.Location = New System.Drawing.Point(72, 32)
        Me.TextBox33.MaxLength = 6
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(64, 20)
        Me.TextBox33.TabIndex = 0
        Me.TextBox33.Text = "12345678"
        '
        'TextBox34
        '
        Me.TextBox34.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox34.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox34.Location = New System.Drawing.Point(72, 56)
        Me.TextBox34.MaxLength = 18
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(136, 20)
        Me.TextBox34.TabIndex = 1
        Me.TextBox34.Text = "123456789012345678"
        '
        'Label112
        '
        Me.Label112.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label112.Location = New System.Drawing.Point(32, 56)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(40, 24)
        Me.Label112.TabIndex = 2
        Me.Label112.Text = "名前："
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label113.Location = New System.Drawing.Point(32, 32)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(40, 24)
        Me.Label113.TabIndex = 4
        Me.Label113.Text = "ID ："
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label111
        '
        Me.Label111.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label111.Location = New System.Drawing.Point(8, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(64, 16)
        Me.Label111.TabIndex = 15
        Me.Label111.Text = "Ｎｏ．　８："
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.TextBox35)
        Me.GroupBox47.Controls.Add(Me.TextBox36)
        Me.GroupBox47.Controls.Add(Me.Label115)
        Me.GroupBox47.Controls.Add(Me.Label116)
        Me.GroupBox47.Controls.Add(Me.Label108)
        Me.GroupBox47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox47.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox47.Location = New System.Drawing.Point(288, 128)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(240, 96)
        Me.GroupBox47.TabIndex = 7
        Me.GroupBox47.TabStop = False
        '
        'TextBox35
        '
        Me.TextBox35.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox35.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox35.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox35.Location = New System.Drawing.Point(72, 32)
        Me.TextBox35.MaxLength = 6
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(64, 20)
        Me.TextBox35.TabIndex = 0
        Me.TextBox35.Text = "12345678"
        '
        'TextBox36
        '
        Me.TextBox36.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox36.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox36.Location = New System.Drawing.Point(72, 56)
        Me.TextBox36.MaxLength = 18
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(136, 20)
        Me.TextBox36.TabIndex = 1
        Me.TextBox36.Text = "123456789012345678"
        '
        'Label115
        '
        Me.Label115.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label115.Location = New System.Drawing.Point(32, 56)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(40, 24)
        Me.Label115.TabIndex = 2
        Me.Label115.Text = "名前："
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label116
        '
        Me.Label116.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label116.Location = New System.Drawing.Point(32, 32)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(40, 24)
        Me.Label116.TabIndex = 4
        Me.Label116.Text = "ID ："
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label108.Location = New System.Drawing.Point(8, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(64, 16)
        Me.Label108.TabIndex = 15
        Me.Label108.Text = "Ｎｏ．　７："
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.TextBox37)
        Me.GroupBox48.Controls.Add(Me.TextBox38)
        Me.GroupBox48.Controls.Add(Me.Label118)
        Me.GroupBox48.Controls.Add(Me.Label119)
        Me.GroupBox48.Controls.Add(Me.Label105)
        Me.GroupBox48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox48.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox48.Location = New System.Drawing.Point(288, 24)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(240, 96)
        Me.GroupBox48.TabIndex = 6
        Me.GroupBox48.TabStop = False
        '
        'TextBox37
        '
        Me.TextBox37.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox37.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox37.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox37.Location = New System.Drawing.Point(72, 32)
        Me.TextBox37.MaxLength = 6
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(64, 20)
        Me.TextBox37.TabIndex = 0
        Me.TextBox37.Text = "12345678"
        '
        'TextBox38
        '
        Me.TextBox38.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox38.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox38.Location = New System.Drawing.Point(72, 56)
        Me.TextBox38.MaxLength = 18
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(136, 20)
        Me.TextBox38.TabIndex = 1
        Me.TextBox38.Text = "123456789012345678"
        '
        'Label118
        '
        Me.Label118.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label118.Location = New System.Drawing.Point(32, 56)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(40, 24)
        Me.Label118.TabIndex = 2
        Me.Label118.Text = "名前："
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label119.Location = New System.Drawing.Point(32, 32)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(40, 24)
        Me.Label119.TabIndex = 4
        Me.Label119.Text = "ID ："
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label105.Location = New System.Drawing.Point(8, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(64, 16)
        Me.Label105.TabIndex = 15
        Me.Label105.Text = "Ｎｏ．　６："
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.TextBox27)
        Me.GroupBox43.Controls.Add(Me.TextBox28)
        Me.GroupBox43.Controls.Add(Me.Label103)
        Me.GroupBox43.Controls.Add(Me.Label104)
        Me.GroupBox43.Controls.Add(Me.Label102)
        Me.GroupBox43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox43.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox43.Location = New System.Drawing.Point(24, 440)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(240, 96)
        Me.GroupBox43.TabIndex = 5
        Me.GroupBox43.TabStop = False
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox27.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox27.Location = New System.Drawing.Point(72, 32)
        Me.TextBox27.MaxLength = 6
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(64, 20)
        Me.TextBox27.TabIndex = 0
        Me.TextBox27.Text = "12345678"
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox28.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox28.Location = New System.Drawing.Point(72, 56)
        Me.TextBox28.MaxLength = 18
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(136, 20)
        Me.TextBox28.TabIndex = 1
        Me.TextBox28.Text = "123456789012345678"
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label103.Location = New System.Drawing.Point(32, 56)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(40, 24)
        Me.Label103.TabIndex = 2
        Me.Label103.Text = "名前："
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label104.Location = New System.Drawing.Point(32, 32)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(40, 24)
        Me.Label104.TabIndex = 4
        Me.Label104.Text = "ID ："
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label102.Location = New System.Drawing.Point(8, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(64, 16)
        Me.Label102.TabIndex = 15
        Me.Label102.Text = "Ｎｏ．　５："
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.TextBox25)
        Me.GroupBox42.Controls.Add(Me.TextBox26)
        Me.GroupBox42.Controls.Add(Me.Label100)
        Me.GroupBox42.Controls.Add(Me.Label101)
        Me.GroupBox42.Controls.Add(Me.Label99)
        Me.GroupBox42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox42.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox42.Location = New System.Drawing.Point(24, 336)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(240, 96)
        Me.GroupBox42.TabIndex = 4
        Me.GroupBox42.TabStop = False
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox25.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox25.Location = New System.Drawing.Point(72, 32)
        Me.TextBox25.MaxLength = 6
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(64, 20)
        Me.TextBox25.TabIndex = 0
        Me.TextBox25.Text = "12345678"
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox26.Location = New System.Drawing.Point(72, 56)
        Me.TextBox26.MaxLength = 18
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(136, 20)
        Me.TextBox26.TabIndex = 1
        Me.TextBox26.Text = "123456789012345678"
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label100.Location = New System.Drawing.Point(32, 56)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(40, 24)
        Me.Label100.TabIndex = 2
        Me.Label100.Text = "名前："
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label101.Location = New System.Drawing.Point(32, 32)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(40, 24)
        Me.Label101.TabIndex = 4
        Me.Label101.Text = "ID ："
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label99.Location = New System.Drawing.Point(8, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(64, 16)
        Me.Label99.TabIndex = 15
        Me.Label99.Text = "Ｎｏ．　４："
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.TextBox23)
        Me.GroupBox41.Controls.Add(Me.TextBox24)
        Me.GroupBox41.Controls.Add(Me.Label97)
        Me.GroupBox41.Controls.Add(Me.Label98)
        Me.GroupBox41.Controls.Add(Me.Label96)
        Me.GroupBox41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox41.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox41.Location = New System.Drawing.Point(24, 232)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(240, 96)
        Me.GroupBox41.TabIndex = 3
        Me.GroupBox41.TabStop = False
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox23.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox23.Location = New System.Drawing.Point(72, 32)
        Me.TextBox23.MaxLength = 6
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(64, 20)
        Me.TextBox23.TabIndex = 0
        Me.TextBox23.Text = "12345678"
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox24.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(72, 56)
        Me.TextBox24.MaxLength = 18
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(136, 20)
        Me.TextBox24.TabIndex = 1
        Me.TextBox24.Text = "123456789012345678"
        '
        'Label97
        '
        Me.Label97.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label97.Location = New System.Drawing.Point(32, 56)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(40, 24)
        Me.Label97.TabIndex = 2
        Me.Label97.Text = "名前："
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label98.Location = New System.Drawing.Point(32, 32)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(40, 24)
        Me.Label98.TabIndex = 4
        Me.Label98.Text = "ID ："
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label96.Location = New System.Drawing.Point(8, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(64, 16)
        Me.Label96.TabIndex = 15
        Me.Label96.Text = "Ｎｏ．　３："
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.Label93)
        Me.GroupBox40.Controls.Add(Me.TextBox21)
        Me.GroupBox40.Controls.Add(Me.TextBox22)
        Me.GroupBox40.Controls.Add(Me.Label94)
        Me.GroupBox40.Controls.Add(Me.Label95)
        Me.GroupBox40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox40.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox40.Location = New System.Drawing.Point(24, 128)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(240, 96)
        Me.GroupBox40.TabIndex = 2
        Me.GroupBox40.TabStop = False
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label93.Location = New System.Drawing.Point(8, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(64, 16)
        Me.Label93.TabIndex = 0
        Me.Label93.Text = "Ｎｏ．　２："
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox21.Location = New System.Drawing.Point(72, 32)
        Me.TextBox21.MaxLength = 6
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(64, 20)
        Me.TextBox21.TabIndex = 0
        Me.TextBox21.Text = "12345678"
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox22.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox22.Location = New System.Drawing.Point(72, 56)
        Me.TextBox22.MaxLength = 18
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(136, 20)
        Me.TextBox22.TabIndex = 1
        Me.TextBox22.Text = "（株）elraren　営業"
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.Location = New System.Drawing.Point(32, 56)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(40, 24)
        Me.Label94.TabIndex = 2
        Me.Label94.Text = "名前："
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label95.Location = New System.Drawing.Point(32, 32)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(40, 24)
        Me.Label95.TabIndex = 4
        Me.Label95.Text = "ID ："
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.TextBox19)
        Me.GroupBox39.Controls.Add(Me.TextBox20)
        Me.GroupBox39.Controls.Add(Me.Label91)
        Me.GroupBox39.Controls.Add(Me.Label92)
        Me.GroupBox39.Controls.Add(Me.Label90)
        Me.GroupBox39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox39.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox39.Location = New System.Drawing.Point(24, 24)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(240, 96)
        Me.GroupBox39.TabIndex = 1
        Me.GroupBox39.TabStop = False
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox19.Location = New System.Drawing.Point(72, 32)
        Me.TextBox19.MaxLength = 6
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(64, 20)
        Me.TextBox19.TabIndex = 0
        Me.TextBox19.Text = "10001234"
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(72, 56)
        Me.TextBox20.MaxLength = 18
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(136, 20)
        Me.TextBox20.TabIndex = 1
        Me.TextBox20.Text = "（株）elraren　開発"
        '
        'Label91
        '
        Me.Label91.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label91.Location = New System.Drawing.Point(32, 56)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(40, 24)
        Me.Label91.TabIndex = 2
        Me.Label91.Text = "名前："
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.Location = New System.Drawing.Point(32, 32)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(40, 24)
        Me.Label92.TabIndex = 4
        Me.Label92.Text = "ID ："
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.Location = New System.Drawing.Point(8, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(64, 16)
        Me.Label90.TabIndex = 0
        Me.Label90.Text = "Ｎｏ．　１："
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(190, 568)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 32)
        Me.Button10.TabIndex = 22
        Me.Button10.Text = "　　ヘルプ"
        Me.Button10.UseVisualStyleBackColor = False
        Me.Button10.Visible = False
        '
        'リモートAdapter1
        '
        Me.リモートAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.リモートAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.リモートAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.リモートAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "リモート設定", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ＩＤ", "ＩＤ"), New System.Data.Common.DataColumnMapping("ID1", "ID1"), New System.Data.Common.DataColumnMapping("リモート番号", "リモート番号"), New System.Data.Common.DataColumnMapping("名前", "名前")})})
        Me.リモートAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM リモート設定 WHERE (ID1 = ?) AND (リモート番号 = ? OR ? IS NULL AND リモート番号 IS NULL) AND (名前 = ? OR ? IS NULL AND 名前 IS NULL) AND (ＩＤ = ? OR ? IS NULL AND ＩＤ IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID1", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_リモート番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "リモート番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_リモート番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "リモート番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_名前", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "名前", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_名前1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "名前", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＩＤ", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＩＤ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＩＤ1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＩＤ", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO リモート設定(ＩＤ, リモート番号, 名前) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ＩＤ", System.Data.OleDb.OleDbType.VarWChar, 50, "ＩＤ"), New System.Data.OleDb.OleDbParameter("リモート番号", System.Data.OleDb.OleDbType.[Integer], 0, "リモート番号"), New System.Data.OleDb.OleDbParameter("名前", System.Data.OleDb.OleDbType.VarWChar, 50, "名前")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ＩＤ, ID1, リモート番号, 名前 FROM リモート設定"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE リモート設定 SET ＩＤ = ?, リモート番号 = ?, 名前 = ? WHERE (ID1 = ?) AND (リモート番号 = ? OR ? IS NULL AND リモート番号 IS NULL) AND (名前 = ? OR ? IS NULL AND 名前 IS NULL) AND (ＩＤ = ? OR ? IS NULL AND ＩＤ IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ＩＤ", System.Data.OleDb.OleDbType.VarWChar, 50, "ＩＤ"), New System.Data.OleDb.OleDbParameter("リモート番号", System.Data.OleDb.OleDbType.[Integer], 0, "リモート番号"), New System.Data.OleDb.OleDbParameter("名前", System.Data.OleDb.OleDbType.VarWChar, 50, "名前"), New System.Data.OleDb.OleDbParameter("Original_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID1", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_リモート番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "リモート番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_リモート番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "リモート番号", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_名前", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "名前", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_名前1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "名前", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＩＤ", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＩＤ", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ＩＤ1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＩＤ", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Remote_DataSet
        '
        Me.Remote_DataSet.DataSetName = "Remote_DataSet"
        Me.Remote_DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.Remote_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.PeachPuff
        Me.Button11.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(362, 568)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(80, 32)
        Me.Button11.TabIndex = 21
        Me.Button11.Text = "　印刷"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Form42
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.FromArgb(206, 226, 253)
        Me.Text = "リモコンＩＤ設定"
        Me.ClientSize = New System.Drawing.Size(554, 615)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.GroupBox44)
        Me.Controls.Add(Me.GroupBox45)
        Me.Controls.Add(Me.GroupBox46)
        Me.Controls.Add(Me.GroupBox47)
        Me.Controls.Add(Me.GroupBox48)
        Me.Controls.Add(Me.GroupBox43)
        Me.Controls.Add(Me.GroupBox42)
        Me.Controls.Add(Me.GroupBox41)
        Me.Controls.Add(Me.GroupBox40)
        Me.Controls.Add(Me.GroupBox39)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form42"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        CType(Me.Remote_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox44 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents GroupBox45 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents GroupBox46 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents GroupBox47 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents GroupBox48 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents GroupBox43 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents GroupBox42 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents GroupBox41 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents GroupBox40 As System.Windows.Forms.GroupBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents GroupBox39 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents リモートAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Remote_DataSet As WindowsApplication1.DataSet9
    Friend WithEvents Button11 As System.Windows.Forms.Button
End Class
