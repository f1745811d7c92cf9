<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form27
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form27))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.マニュアルAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.マニュアルDataSet = New WindowsApplication1.DataSet27()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.マニュアルDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(912, 496)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 40)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "戻る"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.ComboBox1)
        Me.GroupBox16.Controls.Add(Me.ComboBox2)
        Me.GroupBox16.Controls.Add(Me.Label70)
        Me.GroupBox16.Controls.Add(Me.Label71)
        Me.GroupBox16.Controls.Add(Me.Label78)
        Me.GroupBox16.Location = New System.Drawing.Point(256, 288)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(376, 136)
        Me.GroupBox16.TabIndex = 2
        Me.GroupBox16.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox1.Items.AddRange(New Object() {"　　１", "　　２", "　　３", "　　４", "　　５", "　　６", "　　７", "　　８", "　　９", "　１０", "　１１", "　１２", "　１３", "　１４", "　１５", "　１６", "　１７", "　１８", "　１９", "　２０", "　２１", "　２２", "　２３", "　２４", "　２５", "　２６", "　２７", "　２８", "　２９", "　３０", "　３１", "　３２", "　３３", "　３４", "　３５", "　３６", "　３７", "　３８", "　３９", "　４０", "　４１", "　４２", "　４３", "　４４", "　４５", "　４６", "　４７", "　４８", "　４９", "　５０", "　５１", "　５２", "　５３", "　５４", "　５５", "　５６", "　５７", "　５８", "　５９", "　６０", "　６１", "　６２", "　６３", "　６４", "　６５", "　６６", "　６７", "　６８", "通知CH"})
        Me.ComboBox1.Location = New System.Drawing.Point(144, 80)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(176, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.AntiqueWhite
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox2.Items.AddRange(New Object() {"　　１", "　　２", "　　３", "　　４", "　　５", "通知CH"})
        Me.ComboBox2.Location = New System.Drawing.Point(144, 40)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(176, 21)
        Me.ComboBox2.TabIndex = 0
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.Location = New System.Drawing.Point(32, 40)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(112, 24)
        Me.Label70.TabIndex = 19
        Me.Label70.Text = "本人確認ﾒｯｾｰｼﾞ："
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.Location = New System.Drawing.Point(32, 80)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(104, 24)
        Me.Label71.TabIndex = 20
        Me.Label71.Text = "情報ﾒｯｾｰｼﾞ："
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.Location = New System.Drawing.Point(8, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(104, 16)
        Me.Label78.TabIndex = 20
        Me.Label78.Text = "着信情報設定"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button3)
        Me.GroupBox6.Controls.Add(Me.Button4)
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Controls.Add(Me.CheckBox2)
        Me.GroupBox6.Controls.Add(Me.ComboBox14)
        Me.GroupBox6.Controls.Add(Me.ComboBox13)
        Me.GroupBox6.Controls.Add(Me.ComboBox12)
        Me.GroupBox6.Controls.Add(Me.ComboBox11)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.Label77)
        Me.GroupBox6.Controls.Add(Me.CheckBox1)
        Me.GroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(256, 32)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(376, 232)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(324, 128)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(40, 22)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "詳細"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(324, 168)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(40, 22)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "詳細"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(16, 88)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(104, 24)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "情報メッセージ："
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(16, 168)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(128, 24)
        Me.CheckBox2.TabIndex = 6
        Me.CheckBox2.Text = "ポケベルデータ番号："
        '
        'ComboBox14
        '
        Me.ComboBox14.BackColor = System.Drawing.Color.Honeydew
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox14.Items.AddRange(New Object() {"　　１", "　　２", "　　３", "　　４", "　　５", "　　６", "　　７", "　　８", "　　９", "　１０", "　１１", "　１２", "　１３", "　１４", "　１５", "　１６", "　１７", "　１８", "　１９", "　２０", "　２１", "　２２", "　２３", "　２４", "　２５", "　２６", "　２７", "　２８", "　２９", "　３０", "　３１", "　３２", "　３３", "　３４", "　３５", "　３６", "　３７", "　３８", "　３９", "　４０", "　４１", "　４２", "　４３", "　４４", "　４５", "　４６", "　４７", "　４８", "　４９", "　５０", "　５１", "　５２", "　５３", "　５４", "　５５", "　５６", "　５７", "　５８", "　５９", "　６０", "　６１", "　６２", "　６３", "　６４", "　６５", "　６６", "　６７", "　６８", "　６９", "　７０", "　７１", "　７２", "　７３", "　７４", "　７５", "　７６", "　７７", "　７８", "　７９", "　８０", "　８１", "　８２", "　８３", "　８４", "　８５", "　８６", "　８７", "　８８", "　８９", "　９０", "　９１", "　９２", "　９３", "　９４", "　９５", "　９６", "　９７", "　９８", "　９９", "１００"})
        Me.ComboBox14.Location = New System.Drawing.Point(144, 168)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(176, 21)
        Me.ComboBox14.TabIndex = 7
        '
        'ComboBox13
        '
        Me.ComboBox13.BackColor = System.Drawing.Color.Honeydew
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox13.Items.AddRange(New Object() {"　　１", "　　２", "　　３", "　　４", "　　５", "　　６", "　　７", "　　８", "　　９", "　１０", "　１１", "　１２", "　１３", "　１４", "　１５", "　１６", "　１７", "　１８", "　１９", "　２０", "　２１", "　２２", "　２３", "　２４", "　２５", "　２６", "　２７", "　２８", "　２９", "　３０", "　３１", "　３２", "　３３", "　３４", "　３５", "　３６", "　３７", "　３８", "　３９", "　４０", "　４１", "　４２", "　４３", "　４４", "　４５", "　４６", "　４７", "　４８", "　４９", "　５０", "　５１", "　５２", "　５３", "　５４", "　５５", "　５６", "　５７", "　５８", "　５９", "　６０", "　６１", "　６２", "　６３", "　６４", "　６５", "　６６", "　６７", "　６８", "　６９", "　７０", "　７１", "　７２", "　７３", "　７４", "　７５", "　７６", "　７７", "　７８", "　７９", "　８０", "　８１", "　８２", "　８３", "　８４", "　８５", "　８６", "　８７", "　８８", "　８９", "　９０", "　９１", "　９２", "　９３", "　９４", "　９５", "　９６", "　９７", "　９８", "　９９", "１００"})
        Me.ComboBox13.Location = New System.Drawing.Point(144, 128)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(176, 21)
        Me.ComboBox13.TabIndex = 4
        '
        'ComboBox12
        '
        Me.ComboBox12.AllowDrop = True
        Me.ComboBox12.BackColor = System.Drawing.Color.Honeydew
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox12.Items.AddRange(New Object() {"　　１", "　　２", "　　３", "　　４", "　　５", "　　６", "　　７", "　　８", "　　９", "　１０", "　１１", "　１２", "　１３", "　１４", "　１５", "　１６", "　１７", "　１８", "　１９", "　２０", "　２１", "　２２", "　２３", "　２４", "　２５", "　２６", "　２７", "　２８", "　２９", "　３０", "　３１", "　３２", "　３３", "　３４", "　３５", "　３６", "　３７", "　３８", "　３９", "　４０", "　４１", "　４２", "　４３", "　４４", "　４５", "　４６", "　４７", "　４８", "　４９", "　５０", "　５１", "　５２", "　５３", "　５４", "　５５", "　５６", "　５７", "　５８", "　５９", "　６０", "　６１", "　６２", "　６３", "　６４", "　６５", "　６６", "　６７", "　６８"})
        Me.ComboBox12.Location = New System.Drawing.Point(144, 88)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(176, 21)
        Me.ComboBox12.TabIndex = 2
        '
        'ComboBox11
        '
        Me.ComboBox11.AllowDrop = True
        Me.ComboBox11.BackColor = System.Drawing.Color.Honeydew
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox11.Items.AddRange(New Object() {"　　１", "　　２", "　　３", "　　４", "　　５　"})
        Me.ComboBox11.Location = New System.Drawing.Point(144, 48)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(176, 21)
        Me.ComboBox11.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(32, 48)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(112, 24)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "本人確認ﾒｯｾｰｼﾞ："
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.Location = New System.Drawing.Point(8, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(104, 16)
        Me.Label77.TabIndex = 19
        Me.Label77.Text = "発信情報設定"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(16, 128)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(112, 24)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "メールデータ番号："
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader11})
        Me.ListView1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ListView1.Location = New System.Drawing.Point(16, 38)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(224, 474)
        Me.ListView1.TabIndex = 37
        Me.ListView1.TabStop = False
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Ｎｏ．"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "グループ番号"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "グループ名"
        Me.ColumnHeader3.Width = 140
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "人数制限"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 100
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(56, 520)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(136, 24)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "設定済みのグループ数："
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.LightYellow
        Me.TextBox15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox15.Location = New System.Drawing.Point(192, 520)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(48, 20)
        Me.TextBox15.TabIndex = 2
        Me.TextBox15.TabStop = False
        Me.TextBox15.Text = "120"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label109.Location = New System.Drawing.Point(16, 20)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(88, 16)
        Me.Label109.TabIndex = 19
        Me.Label109.Text = "通知グループ"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ListView2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(648, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 440)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, -8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 32)
        Me.Label2.TabIndex = 144
        Me.Label2.Text = "通知グループの選択"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListView2
        '
        Me.ListView2.BackColor = System.Drawing.Color.LightCyan
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader9})
        Me.ListView2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView2.HideSelection = False
        Me.ListView2.HoverSelection = True
        Me.ListView2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ListView2.Location = New System.Drawing.Point(16, 32)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(294, 368)
        Me.ListView2.TabIndex = 37
        Me.ListView2.TabStop = False
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "登録順序"
        Me.ColumnHeader7.Width = 70
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Ｎｏ．"
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "グループ番号"
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "グループ名"
        Me.ColumnHeader6.Width = 140
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "人数制限"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 120
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(192, 408)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "グループ数："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox1.Location = New System.Drawing.Point(264, 408)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(48, 20)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "120"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(724, 496)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 40)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "通知開始"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button63
        '
        Me.Button63.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button63.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button63.Location = New System.Drawing.Point(842, 496)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(64, 40)
        Me.Button63.TabIndex = 11
        Me.Button63.Text = "クリア"
        Me.Button63.UseVisualStyleBackColor = False
        '
        'Button64
        '
        Me.Button64.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button64.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button64.Image = CType(resources.GetObject("Button64.Image"), System.Drawing.Image)
        Me.Button64.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button64.Location = New System.Drawing.Point(654, 496)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(64, 40)
        Me.Button64.TabIndex = 12
        Me.Button64.Text = "  ヘルプ"
        Me.Button64.UseVisualStyleBackColor = False
        Me.Button64.Visible = False
        '
        'マニュアルAdapter1
        '
        Me.マニュアルAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.マニュアルAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.マニュアルAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.マニュアルAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "マニュアル通知内容", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("発信　本人確認メッセージ", "発信　本人確認メッセージ"),
            New System.Data.Common.DataColumnMapping("発信　情報メッセージ", "発信　情報メッセージ"),
            New System.Data.Common.DataColumnMapping("発信　メール番号", "発信　メール番号"),
            New System.Data.Common.DataColumnMapping("発信　ポケベル番号", "発信　ポケベル番号"),
            New System.Data.Common.DataColumnMapping("通知対象", "通知対象"),
            New System.Data.Common.DataColumnMapping("着信　本人確認メッセージ", "着信　本人確認メッセージ"),
            New System.Data.Common.DataColumnMapping("着信　情報メッセージ", "着信　情報メッセージ"),
            New System.Data.Common.DataColumnMapping("人数制限ＲＱ", "人数制限ＲＱ"),
            New System.Data.Common.DataColumnMapping("人数制限全数", "人数制限全数"),
            New System.Data.Common.DataColumnMapping("設定グループ１", "設定グループ１"),
            New System.Data.Common.DataColumnMapping("設定グループ２", "設定グループ２"),
            New System.Data.Common.DataColumnMapping("設定グループ３", "設定グループ３"),
            New System.Data.Common.DataColumnMapping("設定グループ４", "設定グループ４"),
            New System.Data.Common.DataColumnMapping("設定グループ５", "設定グループ５"),
            New System.Data.Common.DataColumnMapping("設定グループ６", "設定グループ６"),
            New System.Data.Common.DataColumnMapping("設定グループ７", "設定グループ７"),
            New System.Data.Common.DataColumnMapping("設定グループ８", "設定グループ８"),
            New System.Data.Common.DataColumnMapping("設定グループ９", "設定グループ９"),
            New System.Data.Common.DataColumnMapping("設定グループ１０", "設定グループ１０"),
            New System.Data.Common.DataColumnMapping("設定グループ１１", "設定グループ１１"),
            New System.Data.Common.DataColumnMapping("設定グループ１２", "設定グループ１２"),
            New System.Data.Common.DataColumnMapping("設定グループ１３", "設定グループ１３"),
            New System.Data.Common.DataColumnMapping("設定グループ１４", "設定グループ１４"),
            New System.Data.Common.DataColumnMapping("設定グループ１５", "設定グループ１５"),
            New System.Data.Common.DataColumnMapping("設定グループ１６", "設定グループ１６"),
            New System.Data.Common.DataColumnMapping("設定グループ１７", "設定グループ１７"),
            New System.Data.Common.DataColumnMapping("設定グループ１８", "設定グループ１８"),
            New System.Data.Common.DataColumnMapping("設定グループ１９", "設定グループ１９"),
            New System.Data.Common.DataColumnMapping("設定グループ２０", "設定グループ２０"),
            New System.Data.Common.DataColumnMapping("グループ設定数", "グループ設定数"),
            New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.マニュアルAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "グループ設定数", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_グループ設定数1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "グループ設定数", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_人数制限全数", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "人数制限全数", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_人数制限全数1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "人数制限全数", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_人数制限ＲＱ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "人数制限ＲＱ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_人数制限ＲＱ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "人数制限ＲＱ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_ポケベル番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　ポケベル番号", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_ポケベル番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　ポケベル番号", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_メール番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　メール番号", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_メール番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　メール番号", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_情報メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_本人確認メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_着信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_着信_情報メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_着信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_着信_本人確認メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１０", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１０", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１０1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１０", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１１", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１１", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１１1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１１", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１２", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１２", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１２1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１２", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１３", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１３", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１３1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１３", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１４", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１４", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１４1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１４", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１５", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１５", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１５1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１５", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１６", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１６", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１６1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１６", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１７", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１７", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１７1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１７", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１８", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１８", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１８1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１８", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１９", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１９", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１９1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１９", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ２", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ２", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ２1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ２", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ２０", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ２０", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ２０1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ２０", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ３", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ３", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ３1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ３", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ４", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ４", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ４1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ４", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ５", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ５", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ５1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ５", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ６", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ６", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ６1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ６", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ７", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ７", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ７1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ７", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ８", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ８", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ８1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ８", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ９", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ９", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ９1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ９", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_通知対象", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知対象", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_通知対象1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知対象", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("発信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "発信　本人確認メッセージ"),
            New System.Data.OleDb.OleDbParameter("発信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "発信　情報メッセージ"),
            New System.Data.OleDb.OleDbParameter("発信_メール番号", System.Data.OleDb.OleDbType.[Integer], 0, "発信　メール番号"),
            New System.Data.OleDb.OleDbParameter("発信_ポケベル番号", System.Data.OleDb.OleDbType.[Integer], 0, "発信　ポケベル番号"),
            New System.Data.OleDb.OleDbParameter("通知対象", System.Data.OleDb.OleDbType.VarWChar, 50, "通知対象"),
            New System.Data.OleDb.OleDbParameter("着信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "着信　本人確認メッセージ"),
            New System.Data.OleDb.OleDbParameter("着信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "着信　情報メッセージ"),
            New System.Data.OleDb.OleDbParameter("人数制限ＲＱ", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限ＲＱ"),
            New System.Data.OleDb.OleDbParameter("人数制限全数", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限全数"),
            New System.Data.OleDb.OleDbParameter("設定グループ１", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１"),
            New System.Data.OleDb.OleDbParameter("設定グループ２", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ２"),
            New System.Data.OleDb.OleDbParameter("設定グループ３", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ３"),
            New System.Data.OleDb.OleDbParameter("設定グループ４", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ４"),
            New System.Data.OleDb.OleDbParameter("設定グループ５", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ５"),
            New System.Data.OleDb.OleDbParameter("設定グループ６", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ６"),
            New System.Data.OleDb.OleDbParameter("設定グループ７", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ７"),
            New System.Data.OleDb.OleDbParameter("設定グループ８", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ８"),
            New System.Data.OleDb.OleDbParameter("設定グループ９", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ９"),
            New System.Data.OleDb.OleDbParameter("設定グループ１０", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１０"),
            New System.Data.OleDb.OleDbParameter("設定グループ１１", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１１"),
            New System.Data.OleDb.OleDbParameter("設定グループ１２", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１２"),
            New System.Data.OleDb.OleDbParameter("設定グループ１３", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１３"),
            New System.Data.OleDb.OleDbParameter("設定グループ１４", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１４"),
            New System.Data.OleDb.OleDbParameter("設定グループ１５", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１５"),
            New System.Data.OleDb.OleDbParameter("設定グループ１６", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１６"),
            New System.Data.OleDb.OleDbParameter("設定グループ１７", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１７"),
            New System.Data.OleDb.OleDbParameter("設定グループ１８", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１８"),
            New System.Data.OleDb.OleDbParameter("設定グループ１９", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１９"),
            New System.Data.OleDb.OleDbParameter("設定グループ２０", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ２０"),
            New System.Data.OleDb.OleDbParameter("グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "グループ設定数")})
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
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("発信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "発信　本人確認メッセージ"),
            New System.Data.OleDb.OleDbParameter("発信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "発信　情報メッセージ"),
            New System.Data.OleDb.OleDbParameter("発信_メール番号", System.Data.OleDb.OleDbType.[Integer], 0, "発信　メール番号"),
            New System.Data.OleDb.OleDbParameter("発信_ポケベル番号", System.Data.OleDb.OleDbType.[Integer], 0, "発信　ポケベル番号"),
            New System.Data.OleDb.OleDbParameter("通知対象", System.Data.OleDb.OleDbType.VarWChar, 50, "通知対象"),
            New System.Data.OleDb.OleDbParameter("着信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "着信　本人確認メッセージ"),
            New System.Data.OleDb.OleDbParameter("着信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "着信　情報メッセージ"),
            New System.Data.OleDb.OleDbParameter("人数制限ＲＱ", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限ＲＱ"),
            New System.Data.OleDb.OleDbParameter("人数制限全数", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限全数"),
            New System.Data.OleDb.OleDbParameter("設定グループ１", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１"),
            New System.Data.OleDb.OleDbParameter("設定グループ２", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ２"),
            New System.Data.OleDb.OleDbParameter("設定グループ３", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ３"),
            New System.Data.OleDb.OleDbParameter("設定グループ４", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ４"),
            New System.Data.OleDb.OleDbParameter("設定グループ５", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ５"),
            New System.Data.OleDb.OleDbParameter("設定グループ６", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ６"),
            New System.Data.OleDb.OleDbParameter("設定グループ７", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ７"),
            New System.Data.OleDb.OleDbParameter("設定グループ８", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ８"),
            New System.Data.OleDb.OleDbParameter("設定グループ９", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ９"),
            New System.Data.OleDb.OleDbParameter("設定グループ１０", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１０"),
            New System.Data.OleDb.OleDbParameter("設定グループ１１", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１１"),
            New System.Data.OleDb.OleDbParameter("設定グループ１２", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１２"),
            New System.Data.OleDb.OleDbParameter("設定グループ１３", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１３"),
            New System.Data.OleDb.OleDbParameter("設定グループ１４", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１４"),
            New System.Data.OleDb.OleDbParameter("設定グループ１５", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１５"),
            New System.Data.OleDb.OleDbParameter("設定グループ１６", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１６"),
            New System.Data.OleDb.OleDbParameter("設定グループ１７", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１７"),
            New System.Data.OleDb.OleDbParameter("設定グループ１８", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１８"),
            New System.Data.OleDb.OleDbParameter("設定グループ１９", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ１９"),
            New System.Data.OleDb.OleDbParameter("設定グループ２０", System.Data.OleDb.OleDbType.VarWChar, 255, "設定グループ２０"),
            New System.Data.OleDb.OleDbParameter("グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "グループ設定数"),
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "グループ設定数", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_グループ設定数1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "グループ設定数", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_人数制限全数", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "人数制限全数", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_人数制限全数1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "人数制限全数", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_人数制限ＲＱ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "人数制限ＲＱ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_人数制限ＲＱ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "人数制限ＲＱ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_ポケベル番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　ポケベル番号", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_ポケベル番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　ポケベル番号", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_メール番号", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　メール番号", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_メール番号1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　メール番号", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_情報メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_発信_本人確認メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_着信_情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_着信_情報メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　情報メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_着信_本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_着信_本人確認メッセージ1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "着信　本人確認メッセージ", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１０", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１０", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１０1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１０", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１１", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１１", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１１1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１１", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１２", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１２", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１２1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１２", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１３", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１３", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１３1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１３", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１４", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１４", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１４1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１４", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１５", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１５", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１５1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１５", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１６", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１６", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１６1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１６", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１７", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１７", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１７1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１７", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１８", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１８", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１８1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１８", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１９", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１９", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ１９1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ１９", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ２", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ２", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ２1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ２", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ２０", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ２０", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ２０1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ２０", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ３", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ３", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ３1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ３", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ４", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ４", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ４1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ４", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ５", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ５", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ５1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ５", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ６", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ６", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ６1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ６", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ７", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ７", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ７1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ７", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ８", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ８", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ８1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ８", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ９", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ９", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_設定グループ９1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "設定グループ９", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_通知対象", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知対象", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_通知対象1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "通知対象", System.Data.DataRowVersion.Original, Nothing)})
        '
        'マニュアルDataSet
        '
        Me.マニュアルDataSet.DataSetName = "マニュアルDataSet"
        Me.マニュアルDataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.マニュアルDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Form27
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.FromArgb(206, 226, 253)
        Me.CancelButton = Me.Button1
        Me.Text = "マニュアル通知"
        Me.ClientSize = New System.Drawing.Size(994, 551)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button64)
        Me.Controls.Add(Me.Button63)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label109)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox16)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form27"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.マニュアルDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button63 As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button64 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents マニュアルAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents マニュアルDataSet As WindowsApplication1.DataSet27
End Class
