<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form41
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
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.テストAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.Test_DataSet = New WindowsApplication1.DataSet32()
        CType(Me.Test_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(608, 428)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 32)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "戻る"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(668, 404)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "テスト発信設定"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "装置"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox1.Items.AddRange(New Object() {"装置１", "装置２", "装置３"})
        Me.ComboBox1.Location = New System.Drawing.Point(56, 26)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "回線"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(60, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "発信"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(100, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "電話番号"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(248, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "時"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(300, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "分"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(360, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "日"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(404, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 16)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "月"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(448, 61)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 16)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "火"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(492, 61)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "水"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(536, 61)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 16)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "木"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(580, 61)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 16)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "金"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(624, 61)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 16)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "土"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button10.Location = New System.Drawing.Point(350, 428)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 32)
        Me.Button10.TabIndex = 1
        Me.Button10.Text = "ヘルプ"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.PeachPuff
        Me.Button11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button11.Location = New System.Drawing.Point(436, 428)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(80, 32)
        Me.Button11.TabIndex = 2
        Me.Button11.Text = "印刷"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.Location = New System.Drawing.Point(522, 428)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(80, 32)
        Me.Button7.TabIndex = 3
        Me.Button7.Text = "設定"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & System.Windows.Forms.Application.StartupPath & "\設定.mdb"
        '
        'テストAdapter1
        '
        Me.テストAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.テストAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.テストAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.テストAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "テスト発信設定", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("テスト発信使用", "テスト発信使用"), New System.Data.Common.DataColumnMapping("電話番号", "電話番号"), New System.Data.Common.DataColumnMapping("時刻（時）", "時刻（時）"), New System.Data.Common.DataColumnMapping("時刻（分）", "時刻（分）"), New System.Data.Common.DataColumnMapping("日曜日", "日曜日"), New System.Data.Common.DataColumnMapping("月曜日", "月曜日"), New System.Data.Common.DataColumnMapping("火曜日", "火曜日"), New System.Data.Common.DataColumnMapping("水曜日", "水曜日"), New System.Data.Common.DataColumnMapping("木曜日", "木曜日"), New System.Data.Common.DataColumnMapping("金曜日", "金曜日"), New System.Data.Common.DataColumnMapping("土曜日", "土曜日"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.テストAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [テスト発信使用], [電話番号], [時刻（時）], [時刻（分）], [日曜日], [月曜日], [火曜日], [水曜日], [木曜日], [金曜日], [土曜日], [ID] FROM [テスト発信設定] ORDER BY [ID]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO [テスト発信設定] ([テスト発信使用], [電話番号], [時刻（時）], [時刻（分）], [日曜日], [月曜日], [火曜日], [水曜日], [木曜日], [金曜日], [土曜日]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("テスト発信使用", System.Data.OleDb.OleDbType.[Integer], 0, "テスト発信使用"), New System.Data.OleDb.OleDbParameter("電話番号", System.Data.OleDb.OleDbType.VarWChar, 255, "電話番号"), New System.Data.OleDb.OleDbParameter("時刻（時）", System.Data.OleDb.OleDbType.VarWChar, 255, "時刻（時）"), New System.Data.OleDb.OleDbParameter("時刻（分）", System.Data.OleDb.OleDbType.VarWChar, 255, "時刻（分）"), New System.Data.OleDb.OleDbParameter("日曜日", System.Data.OleDb.OleDbType.[Integer], 0, "日曜日"), New System.Data.OleDb.OleDbParameter("月曜日", System.Data.OleDb.OleDbType.[Integer], 0, "月曜日"), New System.Data.OleDb.OleDbParameter("火曜日", System.Data.OleDb.OleDbType.[Integer], 0, "火曜日"), New System.Data.OleDb.OleDbParameter("水曜日", System.Data.OleDb.OleDbType.[Integer], 0, "水曜日"), New System.Data.OleDb.OleDbParameter("木曜日", System.Data.OleDb.OleDbType.[Integer], 0, "木曜日"), New System.Data.OleDb.OleDbParameter("金曜日", System.Data.OleDb.OleDbType.[Integer], 0, "金曜日"), New System.Data.OleDb.OleDbParameter("土曜日", System.Data.OleDb.OleDbType.[Integer], 0, "土曜日")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE [テスト発信設定] SET [テスト発信使用] = ?, [電話番号] = ?, [時刻（時）] = ?, [時刻（分）] = ?, [日曜日] = ?, [月曜日] = ?, [火曜日] = ?, [水曜日] = ?, [木曜日] = ?, [金曜日] = ?, [土曜日] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("テスト発信使用", System.Data.OleDb.OleDbType.[Integer], 0, "テスト発信使用"), New System.Data.OleDb.OleDbParameter("電話番号", System.Data.OleDb.OleDbType.VarWChar, 255, "電話番号"), New System.Data.OleDb.OleDbParameter("時刻（時）", System.Data.OleDb.OleDbType.VarWChar, 255, "時刻（時）"), New System.Data.OleDb.OleDbParameter("時刻（分）", System.Data.OleDb.OleDbType.VarWChar, 255, "時刻（分）"), New System.Data.OleDb.OleDbParameter("日曜日", System.Data.OleDb.OleDbType.[Integer], 0, "日曜日"), New System.Data.OleDb.OleDbParameter("月曜日", System.Data.OleDb.OleDbType.[Integer], 0, "月曜日"), New System.Data.OleDb.OleDbParameter("火曜日", System.Data.OleDb.OleDbType.[Integer], 0, "火曜日"), New System.Data.OleDb.OleDbParameter("水曜日", System.Data.OleDb.OleDbType.[Integer], 0, "水曜日"), New System.Data.OleDb.OleDbParameter("木曜日", System.Data.OleDb.OleDbType.[Integer], 0, "木曜日"), New System.Data.OleDb.OleDbParameter("金曜日", System.Data.OleDb.OleDbType.[Integer], 0, "金曜日"), New System.Data.OleDb.OleDbParameter("土曜日", System.Data.OleDb.OleDbType.[Integer], 0, "土曜日"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM [テスト発信設定] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Test_DataSet
        '
        Me.Test_DataSet.DataSetName = "Test_DataSet"
        Me.Test_DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Form41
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
        Me.Text = "テスト発信設定"
        Me.ClientSize = New System.Drawing.Size(700, 472)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button2)
        Me.Name = "Form41"
        CType(Me.Test_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents テストAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Test_DataSet As WindowsApplication1.DataSet32
End Class
