<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form90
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
        Me.グループ情報内容Adapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.グループ内容DataSet = New WindowsApplication1.DataSet21()
        CType(Me.グループ内容DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & System.Windows.Forms.Application.StartupPath & "\グループ設定.mdb"
        '
        'グループ情報内容Adapter1
        '
        Me.グループ情報内容Adapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.グループ情報内容Adapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.グループ情報内容Adapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.グループ情報内容Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "グループ設定", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("グループ番号", "グループ番号"), New System.Data.Common.DataColumnMapping("グループ名", "グループ名"), New System.Data.Common.DataColumnMapping("個人情報数", "個人情報数"), New System.Data.Common.DataColumnMapping("個人停止数", "個人停止数"), New System.Data.Common.DataColumnMapping("人数制限　RQ", "人数制限　RQ"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.グループ情報内容Adapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [グループ番号], [グループ名], [個人情報数], [個人停止数], [人数制限　RQ], [ID] FROM [グループ設定] ORDER BY [グループ番号]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO [グループ設定] ([グループ番号], [グループ名], [個人情報数], [個人停止数], [人数制限　RQ]) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("グループ番号", System.Data.OleDb.OleDbType.[Integer], 0, "グループ番号"), New System.Data.OleDb.OleDbParameter("グループ名", System.Data.OleDb.OleDbType.VarWChar, 255, "グループ名"), New System.Data.OleDb.OleDbParameter("個人情報数", System.Data.OleDb.OleDbType.[Integer], 0, "個人情報数"), New System.Data.OleDb.OleDbParameter("個人停止数", System.Data.OleDb.OleDbType.[Integer], 0, "個人停止数"), New System.Data.OleDb.OleDbParameter("人数制限　RQ", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限　RQ")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE [グループ設定] SET [グループ番号] = ?, [グループ名] = ?, [個人情報数] = ?, [個人停止数] = ?, [人数制限　RQ] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("グループ番号", System.Data.OleDb.OleDbType.[Integer], 0, "グループ番号"), New System.Data.OleDb.OleDbParameter("グループ名", System.Data.OleDb.OleDbType.VarWChar, 255, "グループ名"), New System.Data.OleDb.OleDbParameter("個人情報数", System.Data.OleDb.OleDbType.[Integer], 0, "個人情報数"), New System.Data.OleDb.OleDbParameter("個人停止数", System.Data.OleDb.OleDbType.[Integer], 0, "個人停止数"), New System.Data.OleDb.OleDbParameter("人数制限　RQ", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限　RQ"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM [グループ設定] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'グループ内容DataSet
        '
        Me.グループ内容DataSet.DataSetName = "グループ内容DataSet"
        Me.グループ内容DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Form90
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Name = "Form90"
        Me.Text = "グループ登録"
        CType(Me.グループ内容DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents グループ情報内容Adapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents グループ内容DataSet As WindowsApplication1.DataSet21
End Class
