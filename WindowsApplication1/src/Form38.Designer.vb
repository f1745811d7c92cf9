<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form38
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
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox176 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.通知１Adapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.Tsuchi1_DataSet = New WindowsApplication1.DataSet3()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.Tsuchi1_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox21)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.CheckBox20)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ComboBox19)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBox18)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.CheckBox13)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(430, 132)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "本人確認メッセージ"
        '
        'CheckBox13
        '
        Me.CheckBox13.Location = New System.Drawing.Point(12, 20)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox13.TabIndex = 0
        Me.CheckBox13.Text = "使用する"
        '
        'Label5
        '
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(12, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 20)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "送出回数："
        '
        'ComboBox18
        '
        Me.ComboBox18.Items.AddRange(New Object() {"　１", "　２", "　３", "　４", "　５", "　６", "　７", "　８", "　９"})
        Me.ComboBox18.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox18.Location = New System.Drawing.Point(92, 48)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox18.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(152, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 20)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "回"
        '
        'Label7
        '
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(200, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 20)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "ポーズ時間："
        '
        'ComboBox19
        '
        Me.ComboBox19.Items.AddRange(New Object() {"　０", "　１", "　２", "　３", "　４", "　５", "　６", "　７", "　８", "　９", "１０"})
        Me.ComboBox19.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox19.Location = New System.Drawing.Point(284, 48)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox19.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(344, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 20)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "秒"
        '
        'CheckBox20
        '
        Me.CheckBox20.Location = New System.Drawing.Point(12, 76)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(90, 24)
        Me.CheckBox20.TabIndex = 7
        Me.CheckBox20.Text = "共通ＩＤ"
        '
        'Label9
        '
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(110, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 20)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "ＩＤ番号："
        '
        'TextBox1
        '
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox1.MaxLength = 9
        Me.TextBox1.Location = New System.Drawing.Point(180, 76)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(120, 20)
        Me.TextBox1.TabIndex = 9
        '
        'CheckBox21
        '
        Me.CheckBox21.Location = New System.Drawing.Point(12, 102)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(330, 24)
        Me.CheckBox21.TabIndex = 10
        Me.CheckBox21.Text = "ＩＤ識別未確認後の情報メッセージ送出"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox25)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.ComboBox23)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.ComboBox4)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 148)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(430, 112)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "通知方式"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(12, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "グループ単位"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(140, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "グループ均等"
        '
        'Label10
        '
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(12, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 20)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "追っかけ："
        '
        'ComboBox4
        '
        Me.ComboBox4.Items.AddRange(New Object() {"しない", "する"})
        Me.ComboBox4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox4.Location = New System.Drawing.Point(92, 50)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox4.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(200, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 20)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "順位："
        '
        'ComboBox23
        '
        Me.ComboBox23.Items.AddRange(New Object() {"登録順", "ランク順"})
        Me.ComboBox23.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox23.Location = New System.Drawing.Point(250, 50)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox23.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(12, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(140, 20)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "ワンタッチ通知方式："
        '
        'ComboBox25
        '
        Me.ComboBox25.Items.AddRange(New Object() {"追加式", "ボタン別"})
        Me.ComboBox25.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox25.Location = New System.Drawing.Point(152, 80)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox25.TabIndex = 7
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.ComboBox176)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.CheckBox19)
        Me.GroupBox3.Controls.Add(Me.CheckBox18)
        Me.GroupBox3.Controls.Add(Me.CheckBox17)
        Me.GroupBox3.Controls.Add(Me.CheckBox16)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(16, 268)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(430, 112)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "再通知"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(12, 20)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Text = "再通知する"
        '
        'Label13
        '
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(12, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 20)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "対象："
        '
        'CheckBox16
        '
        Me.CheckBox16.Location = New System.Drawing.Point(64, 48)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(64, 24)
        Me.CheckBox16.TabIndex = 2
        Me.CheckBox16.Text = "話中"
        '
        'CheckBox17
        '
        Me.CheckBox17.Location = New System.Drawing.Point(132, 48)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(64, 24)
        Me.CheckBox17.TabIndex = 3
        Me.CheckBox17.Text = "留守"
        '
        'CheckBox18
        '
        Me.CheckBox18.Location = New System.Drawing.Point(200, 48)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(64, 24)
        Me.CheckBox18.TabIndex = 4
        Me.CheckBox18.Text = "不明"
        '
        'CheckBox19
        '
        Me.CheckBox19.Location = New System.Drawing.Point(268, 48)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(70, 24)
        Me.CheckBox19.TabIndex = 5
        Me.CheckBox19.Text = "トーキ"
        '
        'Label14
        '
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(12, 82)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 20)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "回数："
        '
        'ComboBox176
        '
        Me.ComboBox176.Items.AddRange(New Object() {"　１", "　２", "　３", "　４", "　５", "　６", "　７", "　８", "　９"})
        Me.ComboBox176.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox176.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox176.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox176.Location = New System.Drawing.Point(64, 80)
        Me.ComboBox176.Name = "ComboBox176"
        Me.ComboBox176.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox176.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(124, 82)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 20)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "回"
        '
        'Label16
        '
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(200, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 20)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "間隔："
        '
        'ComboBox1
        '
        Me.ComboBox1.Items.AddRange(New Object() {"　１", "　２", "　３", "　４", "　５", "　６", "　７", "　８", "　９", "１０", "１１", "１２", "１３", "１４", "１５", "１６", "１７", "１８", "１９", "２０", "２１", "２２", "２３", "２４", "２５", "２６", "２７", "２８", "２９", "３０", "３１", "３２", "３３", "３４", "３５", "３６", "３７", "３８", "３９", "４０", "４１", "４２", "４３", "４４", "４５", "４６", "４７", "４８", "４９", "５０", "５１", "５２", "５３", "５４", "５５", "５６", "５７", "５８", "５９", "６０"})
        Me.ComboBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox1.Location = New System.Drawing.Point(250, 80)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox1.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(310, 82)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 20)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "分"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.ComboBox21)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.ComboBox20)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(16, 388)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(430, 56)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "情報メッセージ"
        '
        'Label18
        '
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(12, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 20)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "送出回数："
        '
        'ComboBox20
        '
        Me.ComboBox20.Items.AddRange(New Object() {"　１", "　２", "　３", "　４", "　５", "　６", "　７", "　８", "　９"})
        Me.ComboBox20.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox20.Location = New System.Drawing.Point(92, 22)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox20.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Location = New System.Drawing.Point(152, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 20)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "回"
        '
        'Label20
        '
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(200, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 20)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "ポーズ時間："
        '
        'ComboBox21
        '
        Me.ComboBox21.Items.AddRange(New Object() {"　０", "　１", "　２", "　３", "　４", "　５", "　６", "　７", "　８", "　９", "１０"})
        Me.ComboBox21.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox21.Location = New System.Drawing.Point(284, 22)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox21.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Location = New System.Drawing.Point(344, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 20)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "秒"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ComboBox27)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.CheckBox29)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(460, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(430, 56)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "個人別通知停止"
        '
        'CheckBox29
        '
        Me.CheckBox29.Location = New System.Drawing.Point(12, 20)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(110, 24)
        Me.CheckBox29.TabIndex = 0
        Me.CheckBox29.Text = "停止する"
        '
        'Label22
        '
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Location = New System.Drawing.Point(150, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 20)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "設定方式："
        '
        'ComboBox27
        '
        Me.ComboBox27.Items.AddRange(New Object() {"共通", "グループ単位"})
        Me.ComboBox27.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox27.Location = New System.Drawing.Point(230, 20)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox27.TabIndex = 2
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton4)
        Me.GroupBox6.Controls.Add(Me.RadioButton3)
        Me.GroupBox6.Controls.Add(Me.CheckBox22)
        Me.GroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(460, 72)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(430, 56)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "人数制限"
        '
        'CheckBox22
        '
        Me.CheckBox22.Location = New System.Drawing.Point(12, 20)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(110, 24)
        Me.CheckBox22.TabIndex = 0
        Me.CheckBox22.Text = "制限する"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(150, 20)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.Text = "グループ単位"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(280, 20)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.Text = "通知単位"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ComboBox6)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.ComboBox2)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(460, 136)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(430, 84)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "ポケベルデータ／タイムスタンプ"
        '
        'Label23
        '
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Location = New System.Drawing.Point(12, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(180, 20)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "ポケベルデータのポーズ時間："
        '
        'ComboBox2
        '
        Me.ComboBox2.Items.AddRange(New Object() {"　０", "　１", "　２", "　３", "　４", "　５", "　６", "　７", "　８", "　９", "１０"})
        Me.ComboBox2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox2.Location = New System.Drawing.Point(192, 22)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox2.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Location = New System.Drawing.Point(252, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 20)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "秒"
        '
        'Label25
        '
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Location = New System.Drawing.Point(12, 54)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(180, 20)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "タイムスタンプ："
        '
        'ComboBox6
        '
        Me.ComboBox6.Items.AddRange(New Object() {"しない", "する"})
        Me.ComboBox6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox6.Location = New System.Drawing.Point(192, 52)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox6.TabIndex = 4
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ComboBox7)
        Me.GroupBox8.Controls.Add(Me.CheckBox2)
        Me.GroupBox8.Controls.Add(Me.ComboBox3)
        Me.GroupBox8.Controls.Add(Me.CheckBox1)
        Me.GroupBox8.Controls.Add(Me.ComboBox5)
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(460, 228)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(430, 120)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "ワンタッチ録音通知用"
        '
        'Label4
        '
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(12, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "本人確認メッセージ"
        '
        'ComboBox5
        '
        Me.ComboBox5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox5.Location = New System.Drawing.Point(212, 22)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(206, 21)
        Me.ComboBox5.TabIndex = 1
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(12, 52)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(150, 24)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "ポケベルデータ："
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox3.Location = New System.Drawing.Point(166, 52)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(252, 21)
        Me.ComboBox3.TabIndex = 3
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(12, 84)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(150, 24)
        Me.CheckBox2.TabIndex = 4
        Me.CheckBox2.Text = "メールデータ："
        '
        'ComboBox7
        '
        Me.ComboBox7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox7.Location = New System.Drawing.Point(166, 84)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(252, 21)
        Me.ComboBox7.TabIndex = 5
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button10.Location = New System.Drawing.Point(520, 452)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 32)
        Me.Button10.TabIndex = 8
        Me.Button10.Text = "ヘルプ"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.PeachPuff
        Me.Button11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button11.Location = New System.Drawing.Point(610, 452)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(80, 32)
        Me.Button11.TabIndex = 9
        Me.Button11.Text = "印刷"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.Location = New System.Drawing.Point(700, 452)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(80, 32)
        Me.Button7.TabIndex = 10
        Me.Button7.Text = "設定"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(790, 452)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 32)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "戻る"
        Me.Button2.UseVisualStyleBackColor = False
        '
        '通知１Adapter1
        '
        Me.通知１Adapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.通知１Adapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.通知１Adapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.通知１Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "通知設定(1)", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ＩＤ種別", "ＩＤ種別"), New System.Data.Common.DataColumnMapping("ＩＤ未確認後の情報メッセージ送出", "ＩＤ未確認後の情報メッセージ送出"), New System.Data.Common.DataColumnMapping("タイムスタンプ", "タイムスタンプ"), New System.Data.Common.DataColumnMapping("ポケベルデータのポーズ時間", "ポケベルデータのポーズ時間"), New System.Data.Common.DataColumnMapping("ワンタッチ録音　ポケベルデータ番号", "ワンタッチ録音　ポケベルデータ番号"), New System.Data.Common.DataColumnMapping("ワンタッチ録音　ポケベル設定", "ワンタッチ録音　ポケベル設定"), New System.Data.Common.DataColumnMapping("ワンタッチ録音　メールデータ番号", "ワンタッチ録音　メールデータ番号"), New System.Data.Common.DataColumnMapping("ワンタッチ録音　メール設定", "ワンタッチ録音　メール設定"), New System.Data.Common.DataColumnMapping("ワンタッチ録音　本人確認メッセージ番号", "ワンタッチ録音　本人確認メッセージ番号"), New System.Data.Common.DataColumnMapping("再通知回数", "再通知回数"), New System.Data.Common.DataColumnMapping("再通知間隔", "再通知間隔"), New System.Data.Common.DataColumnMapping("再通知設定", "再通知設定"), New System.Data.Common.DataColumnMapping("再通知対象　トーキ", "再通知対象　トーキ"), New System.Data.Common.DataColumnMapping("再通知対象　不応答", "再通知対象　不応答"), New System.Data.Common.DataColumnMapping("再通知対象　不明", "再通知対象　不明"), New System.Data.Common.DataColumnMapping("再通知対象　話中", "再通知対象　話中"), New System.Data.Common.DataColumnMapping("人数制限", "人数制限"), New System.Data.Common.DataColumnMapping("人数制限　設定内容", "人数制限　設定内容"), New System.Data.Common.DataColumnMapping("通知後設定消去", "通知後設定消去"), New System.Data.Common.DataColumnMapping("通知設定　情報メッセージポーズ時間", "通知設定　情報メッセージポーズ時間"), New System.Data.Common.DataColumnMapping("通知設定　情報メッセージ送出回数", "通知設定　情報メッセージ送出回数"), New System.Data.Common.DataColumnMapping("通知設定　本人確認メッセージポーズ時間", "通知設定　本人確認メッセージポーズ時間"), New System.Data.Common.DataColumnMapping("通知設定　本人確認メッセージ使用", "通知設定　本人確認メッセージ使用"), New System.Data.Common.DataColumnMapping("通知設定　本人確認メッセージ送出回数", "通知設定　本人確認メッセージ送出回数"), New System.Data.Common.DataColumnMapping("通知停止", "通知停止"), New System.Data.Common.DataColumnMapping("通知停止　設定方式", "通知停止　設定方式"), New System.Data.Common.DataColumnMapping("通知方式　ワンタッチ", "通知方式　ワンタッチ"), New System.Data.Common.DataColumnMapping("通知方式　順位", "通知方式　順位"), New System.Data.Common.DataColumnMapping("通知方式　選択", "通知方式　選択"), New System.Data.Common.DataColumnMapping("通知方式　追っかけ", "通知方式　追っかけ"), New System.Data.Common.DataColumnMapping("不特定ＩＤ番号", "不特定ＩＤ番号"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.通知１Adapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [ＩＤ種別], [ＩＤ未確認後の情報メッセージ送出], [タイムスタンプ], [ポケベルデータのポーズ時間], [ワンタッチ録音　ポケベルデータ番号], [ワンタッチ録音　ポケベル設定], [ワンタッチ録音　メールデータ番号], [ワンタッチ録音　メール設定], [ワンタッチ録音　本人確認メッセージ番号], [再通知回数], [再通知間隔], [再通知設定], [再通知対象　トーキ], [再通知対象　不応答], [再通知対象　不明], [再通知対象　話中], [人数制限], [人数制限　設定内容], [通知後設定消去], [通知設定　情報メッセージポーズ時間], [通知設定　情報メッセージ送出回数], [通知設定　本人確認メッセージポーズ時間], [通知設定　本人確認メッセージ使用], [通知設定　本人確認メッセージ送出回数], [通知停止], [通知停止　設定方式], [通知方式　ワンタッチ], [通知方式　順位], [通知方式　選択], [通知方式　追っかけ], [不特定ＩＤ番号], [ID] FROM [通知設定(1)]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO [通知設定(1)] ([ＩＤ種別], [ＩＤ未確認後の情報メッセージ送出], [タイムスタンプ], [ポケベルデータのポーズ時間], [ワンタッチ録音　ポケベルデータ番号], [ワンタッチ録音　ポケベル設定], [ワンタッチ録音　メールデータ番号], [ワンタッチ録音　メール設定], [ワンタッチ録音　本人確認メッセージ番号], [再通知回数], [再通知間隔], [再通知設定], [再通知対象　トーキ], [再通知対象　不応答], [再通知対象　不明], [再通知対象　話中], [人数制限], [人数制限　設定内容], [通知後設定消去], [通知設定　情報メッセージポーズ時間], [通知設定　情報メッセージ送出回数], [通知設定　本人確認メッセージポーズ時間], [通知設定　本人確認メッセージ使用], [通知設定　本人確認メッセージ送出回数], [通知停止], [通知停止　設定方式], [通知方式　ワンタッチ], [通知方式　順位], [通知方式　選択], [通知方式　追っかけ], [不特定ＩＤ番号]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ＩＤ種別", System.Data.OleDb.OleDbType.[Integer], 0, "ＩＤ種別"), New System.Data.OleDb.OleDbParameter("ＩＤ未確認後の情報メッセージ送出", System.Data.OleDb.OleDbType.[Integer], 0, "ＩＤ未確認後の情報メッセージ送出"), New System.Data.OleDb.OleDbParameter("タイムスタンプ", System.Data.OleDb.OleDbType.[Integer], 0, "タイムスタンプ"), New System.Data.OleDb.OleDbParameter("ポケベルデータのポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, "ポケベルデータのポーズ時間"), New System.Data.OleDb.OleDbParameter("ワンタッチ録音_ポケベルデータ番号", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ録音　ポケベルデータ番号"), New System.Data.OleDb.OleDbParameter("ワンタッチ録音_ポケベル設定", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ録音　ポケベル設定"), New System.Data.OleDb.OleDbParameter("ワンタッチ録音_メールデータ番号", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ録音　メールデータ番号"), New System.Data.OleDb.OleDbParameter("ワンタッチ録音_メール設定", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ録音　メール設定"), New System.Data.OleDb.OleDbParameter("ワンタッチ録音_本人確認メッセージ番号", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ録音　本人確認メッセージ番号"), New System.Data.OleDb.OleDbParameter("再通知回数", System.Data.OleDb.OleDbType.[Integer], 0, "再通知回数"), New System.Data.OleDb.OleDbParameter("再通知間隔", System.Data.OleDb.OleDbType.[Integer], 0, "再通知間隔"), New System.Data.OleDb.OleDbParameter("再通知設定", System.Data.OleDb.OleDbType.[Integer], 0, "再通知設定"), New System.Data.OleDb.OleDbParameter("再通知対象_トーキ", System.Data.OleDb.OleDbType.[Integer], 0, "再通知対象　トーキ"), New System.Data.OleDb.OleDbParameter("再通知対象_不応答", System.Data.OleDb.OleDbType.[Integer], 0, "再通知対象　不応答"), New System.Data.OleDb.OleDbParameter("再通知対象_不明", System.Data.OleDb.OleDbType.[Integer], 0, "再通知対象　不明"), New System.Data.OleDb.OleDbParameter("再通知対象_話中", System.Data.OleDb.OleDbType.[Integer], 0, "再通知対象　話中"), New System.Data.OleDb.OleDbParameter("人数制限", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限"), New System.Data.OleDb.OleDbParameter("人数制限_設定内容", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限　設定内容"), New System.Data.OleDb.OleDbParameter("通知後設定消去", System.Data.OleDb.OleDbType.[Integer], 0, "通知後設定消去"), New System.Data.OleDb.OleDbParameter("通知設定_情報メッセージポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, "通知設定　情報メッセージポーズ時間"), New System.Data.OleDb.OleDbParameter("通知設定_情報メッセージ送出回数", System.Data.OleDb.OleDbType.[Integer], 0, "通知設定　情報メッセージ送出回数"), New System.Data.OleDb.OleDbParameter("通知設定_本人確認メッセージポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, "通知設定　本人確認メッセージポーズ時間"), New System.Data.OleDb.OleDbParameter("通知設定_本人確認メッセージ使用", System.Data.OleDb.OleDbType.[Integer], 0, "通知設定　本人確認メッセージ使用"), New System.Data.OleDb.OleDbParameter("通知設定_本人確認メッセージ送出回数", System.Data.OleDb.OleDbType.[Integer], 0, "通知設定　本人確認メッセージ送出回数"), New System.Data.OleDb.OleDbParameter("通知停止", System.Data.OleDb.OleDbType.[Integer], 0, "通知停止"), New System.Data.OleDb.OleDbParameter("通知停止_設定方式", System.Data.OleDb.OleDbType.[Integer], 0, "通知停止　設定方式"), New System.Data.OleDb.OleDbParameter("通知方式_ワンタッチ", System.Data.OleDb.OleDbType.[Integer], 0, "通知方式　ワンタッチ"), New System.Data.OleDb.OleDbParameter("通知方式_順位", System.Data.OleDb.OleDbType.[Integer], 0, "通知方式　順位"), New System.Data.OleDb.OleDbParameter("通知方式_選択", System.Data.OleDb.OleDbType.[Integer], 0, "通知方式　選択"), New System.Data.OleDb.OleDbParameter("通知方式_追っかけ", System.Data.OleDb.OleDbType.[Integer], 0, "通知方式　追っかけ"), New System.Data.OleDb.OleDbParameter("不特定ＩＤ番号", System.Data.OleDb.OleDbType.VarWChar, 255, "不特定ＩＤ番号")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE [通知設定(1)] SET [ＩＤ種別] = ?, [ＩＤ未確認後の情報メッセージ送出] = ?, [タイムスタンプ] = ?, [ポケベルデータのポーズ時間] = ?, [ワンタッチ録音　ポケベルデータ番号] = ?, [ワンタッチ録音　ポケベル設定] = ?, [ワンタッチ録音　メールデータ番号] = ?, [ワンタッチ録音　メール設定] = ?, [ワンタッチ録音　本人確認メッセージ番号] = ?, [再通知回数] = ?, [再通知間隔] = ?, [再通知設定] = ?, [再通知対象　トーキ] = ?, [再通知対象　不応答] = ?, [再通知対象　不明] = ?, [再通知対象　話中] = ?, [人数制限] = ?, [人数制限　設定内容] = ?, [通知後設定消去] = ?, [通知設定　情報メッセージポーズ時間] = ?, [通知設定　情報メッセージ送出回数] = ?, [通知設定　本人確認メッセージポーズ時間] = ?, [通知設定　本人確認メッセージ使用] = ?, [通知設定　本人確認メッセージ送出回数] = ?, [通知停止] = ?, [通知停止　設定方式] = ?, [通知方式　ワンタッチ] = ?, [通知方式　順位] = ?, [通知方式　選択] = ?, [通知方式　追っかけ] = ?, [不特定ＩＤ番号] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ＩＤ種別", System.Data.OleDb.OleDbType.[Integer], 0, "ＩＤ種別"), New System.Data.OleDb.OleDbParameter("ＩＤ未確認後の情報メッセージ送出", System.Data.OleDb.OleDbType.[Integer], 0, "ＩＤ未確認後の情報メッセージ送出"), New System.Data.OleDb.OleDbParameter("タイムスタンプ", System.Data.OleDb.OleDbType.[Integer], 0, "タイムスタンプ"), New System.Data.OleDb.OleDbParameter("ポケベルデータのポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, "ポケベルデータのポーズ時間"), New System.Data.OleDb.OleDbParameter("ワンタッチ録音_ポケベルデータ番号", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ録音　ポケベルデータ番号"), New System.Data.OleDb.OleDbParameter("ワンタッチ録音_ポケベル設定", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ録音　ポケベル設定"), New System.Data.OleDb.OleDbParameter("ワンタッチ録音_メールデータ番号", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ録音　メールデータ番号"), New System.Data.OleDb.OleDbParameter("ワンタッチ録音_メール設定", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ録音　メール設定"), New System.Data.OleDb.OleDbParameter("ワンタッチ録音_本人確認メッセージ番号", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ録音　本人確認メッセージ番号"), New System.Data.OleDb.OleDbParameter("再通知回数", System.Data.OleDb.OleDbType.[Integer], 0, "再通知回数"), New System.Data.OleDb.OleDbParameter("再通知間隔", System.Data.OleDb.OleDbType.[Integer], 0, "再通知間隔"), New System.Data.OleDb.OleDbParameter("再通知設定", System.Data.OleDb.OleDbType.[Integer], 0, "再通知設定"), New System.Data.OleDb.OleDbParameter("再通知対象_トーキ", System.Data.OleDb.OleDbType.[Integer], 0, "再通知対象　トーキ"), New System.Data.OleDb.OleDbParameter("再通知対象_不応答", System.Data.OleDb.OleDbType.[Integer], 0, "再通知対象　不応答"), New System.Data.OleDb.OleDbParameter("再通知対象_不明", System.Data.OleDb.OleDbType.[Integer], 0, "再通知対象　不明"), New System.Data.OleDb.OleDbParameter("再通知対象_話中", System.Data.OleDb.OleDbType.[Integer], 0, "再通知対象　話中"), New System.Data.OleDb.OleDbParameter("人数制限", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限"), New System.Data.OleDb.OleDbParameter("人数制限_設定内容", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限　設定内容"), New System.Data.OleDb.OleDbParameter("通知後設定消去", System.Data.OleDb.OleDbType.[Integer], 0, "通知後設定消去"), New System.Data.OleDb.OleDbParameter("通知設定_情報メッセージポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, "通知設定　情報メッセージポーズ時間"), New System.Data.OleDb.OleDbParameter("通知設定_情報メッセージ送出回数", System.Data.OleDb.OleDbType.[Integer], 0, "通知設定　情報メッセージ送出回数"), New System.Data.OleDb.OleDbParameter("通知設定_本人確認メッセージポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, "通知設定　本人確認メッセージポーズ時間"), New System.Data.OleDb.OleDbParameter("通知設定_本人確認メッセージ使用", System.Data.OleDb.OleDbType.[Integer], 0, "通知設定　本人確認メッセージ使用"), New System.Data.OleDb.OleDbParameter("通知設定_本人確認メッセージ送出回数", System.Data.OleDb.OleDbType.[Integer], 0, "通知設定　本人確認メッセージ送出回数"), New System.Data.OleDb.OleDbParameter("通知停止", System.Data.OleDb.OleDbType.[Integer], 0, "通知停止"), New System.Data.OleDb.OleDbParameter("通知停止_設定方式", System.Data.OleDb.OleDbType.[Integer], 0, "通知停止　設定方式"), New System.Data.OleDb.OleDbParameter("通知方式_ワンタッチ", System.Data.OleDb.OleDbType.[Integer], 0, "通知方式　ワンタッチ"), New System.Data.OleDb.OleDbParameter("通知方式_順位", System.Data.OleDb.OleDbType.[Integer], 0, "通知方式　順位"), New System.Data.OleDb.OleDbParameter("通知方式_選択", System.Data.OleDb.OleDbType.[Integer], 0, "通知方式　選択"), New System.Data.OleDb.OleDbParameter("通知方式_追っかけ", System.Data.OleDb.OleDbType.[Integer], 0, "通知方式　追っかけ"), New System.Data.OleDb.OleDbParameter("不特定ＩＤ番号", System.Data.OleDb.OleDbType.VarWChar, 255, "不特定ＩＤ番号"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM [通知設定(1)] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Tsuchi1_DataSet
        '
        Me.Tsuchi1_DataSet.DataSetName = "Tsuchi1_DataSet"
        Me.Tsuchi1_DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.Tsuchi1_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Form38
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(906, 512)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form38"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "通知設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.Tsuchi1_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
End Class
