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
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.テストAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.Test_DataSet = New WindowsApplication1.DataSet32()
        CType(Me.Test_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(24, 24)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 32)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "戻る"
        Me.Button2.UseVisualStyleBackColor = False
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
        Me.ClientSize = New System.Drawing.Size(554, 80)
        Me.Controls.Add(Me.Button2)
        Me.Name = "Form41"
        Me.Text = "テスト発信設定"
        CType(Me.Test_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents テストAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Test_DataSet As WindowsApplication1.DataSet32
End Class
