<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form47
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
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.ポケベル内容Adapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ポケベル内容_DataSet = New WindowsApplication1.DataSet26()
        CType(Me.ポケベル内容_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & System.Windows.Forms.Application.StartupPath & "\ポケベル.mdb"
        '
        'ポケベル内容Adapter1
        '
        Me.ポケベル内容Adapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.ポケベル内容Adapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.ポケベル内容Adapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.ポケベル内容Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ポケベル", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ポケベル番号", "ポケベル番号"), New System.Data.Common.DataColumnMapping("ポケベル名", "ポケベル名"), New System.Data.Common.DataColumnMapping("ポケベル内容", "ポケベル内容"), New System.Data.Common.DataColumnMapping("ポーズ時間", "ポーズ時間"), New System.Data.Common.DataColumnMapping("添付　発信時刻", "添付　発信時刻"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.ポケベル内容Adapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [ポケベル番号], [ポケベル名], [ポケベル内容], [ポーズ時間], [添付　発信時刻], [ID] FROM [ポケベル] ORDER BY [ポケベル番号]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO [ポケベル] ([ポケベル番号], [ポケベル名], [ポケベル内容], [ポーズ時間], [添付　発信時刻]) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ポケベル番号", System.Data.OleDb.OleDbType.[Integer], 0, "ポケベル番号"), New System.Data.OleDb.OleDbParameter("ポケベル名", System.Data.OleDb.OleDbType.VarWChar, 255, "ポケベル名"), New System.Data.OleDb.OleDbParameter("ポケベル内容", System.Data.OleDb.OleDbType.VarWChar, 255, "ポケベル内容"), New System.Data.OleDb.OleDbParameter("ポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, "ポーズ時間"), New System.Data.OleDb.OleDbParameter("添付　発信時刻", System.Data.OleDb.OleDbType.[Integer], 0, "添付　発信時刻")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE [ポケベル] SET [ポケベル番号] = ?, [ポケベル名] = ?, [ポケベル内容] = ?, [ポーズ時間] = ?, [添付　発信時刻] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ポケベル番号", System.Data.OleDb.OleDbType.[Integer], 0, "ポケベル番号"), New System.Data.OleDb.OleDbParameter("ポケベル名", System.Data.OleDb.OleDbType.VarWChar, 255, "ポケベル名"), New System.Data.OleDb.OleDbParameter("ポケベル内容", System.Data.OleDb.OleDbType.VarWChar, 255, "ポケベル内容"), New System.Data.OleDb.OleDbParameter("ポーズ時間", System.Data.OleDb.OleDbType.[Integer], 0, "ポーズ時間"), New System.Data.OleDb.OleDbParameter("添付　発信時刻", System.Data.OleDb.OleDbType.[Integer], 0, "添付　発信時刻"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM [ポケベル] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'ポケベル内容_DataSet
        '
        Me.ポケベル内容_DataSet.DataSetName = "ポケベル内容_DataSet"
        Me.ポケベル内容_DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Form47
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Name = "Form47"
        Me.Text = "ポケベルデータ登録"
        CType(Me.ポケベル内容_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ポケベル内容Adapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ポケベル内容_DataSet As WindowsApplication1.DataSet26
End Class
