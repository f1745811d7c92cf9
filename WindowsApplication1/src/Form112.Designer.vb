<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form112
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
        Me.個人_グループAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.個人_グループDataSet = New WindowsApplication1.DataSet25()
        CType(Me.個人_グループDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & System.Windows.Forms.Application.StartupPath & "\個人グループ.mdb"
        '
        '個人_グループAdapter
        '
        Me.個人_グループAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.個人_グループAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.個人_グループAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.個人_グループAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "個人_グループ", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("シリアル番号", "シリアル番号"), New System.Data.Common.DataColumnMapping("グループ番号", "グループ番号"), New System.Data.Common.DataColumnMapping("個人情報", "個人情報"), New System.Data.Common.DataColumnMapping("個人設定", "個人設定"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.個人_グループAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [シリアル番号], [グループ番号], [個人情報], [個人設定], [ID] FROM [個人_グループ] ORDER BY [ID]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO [個人_グループ] ([シリアル番号], [グループ番号], [個人情報], [個人設定]) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("シリアル番号", System.Data.OleDb.OleDbType.[Integer], 0, "シリアル番号"), New System.Data.OleDb.OleDbParameter("グループ番号", System.Data.OleDb.OleDbType.[Integer], 0, "グループ番号"), New System.Data.OleDb.OleDbParameter("個人情報", System.Data.OleDb.OleDbType.[Integer], 0, "個人情報"), New System.Data.OleDb.OleDbParameter("個人設定", System.Data.OleDb.OleDbType.VarWChar, 255, "個人設定")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE [個人_グループ] SET [シリアル番号] = ?, [グループ番号] = ?, [個人情報] = ?, [個人設定] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("シリアル番号", System.Data.OleDb.OleDbType.[Integer], 0, "シリアル番号"), New System.Data.OleDb.OleDbParameter("グループ番号", System.Data.OleDb.OleDbType.[Integer], 0, "グループ番号"), New System.Data.OleDb.OleDbParameter("個人情報", System.Data.OleDb.OleDbType.[Integer], 0, "個人情報"), New System.Data.OleDb.OleDbParameter("個人設定", System.Data.OleDb.OleDbType.VarWChar, 255, "個人設定"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM [個人_グループ] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        '個人_グループDataSet
        '
        Me.個人_グループDataSet.DataSetName = "個人_グループDataSet"
        Me.個人_グループDataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Form112
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Name = "Form112"
        Me.Text = "個人グループ"
        CType(Me.個人_グループDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents 個人_グループAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents 個人_グループDataSet As WindowsApplication1.DataSet25
End Class
