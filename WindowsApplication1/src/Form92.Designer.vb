<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form92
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
        Me.タイマー情報内容Adapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.タイマー内容DataSet = New WindowsApplication1.DataSet23()
        CType(Me.タイマー内容DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & System.Windows.Forms.Application.StartupPath & "\タイマー.mdb"
        '
        'タイマー情報内容Adapter1
        '
        Me.タイマー情報内容Adapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.タイマー情報内容Adapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.タイマー情報内容Adapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.タイマー情報内容Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "タイマー内容", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("タイマー番号", "タイマー番号"), New System.Data.Common.DataColumnMapping("タイマー名", "タイマー名"), New System.Data.Common.DataColumnMapping("ワンタッチ設定数", "ワンタッチ設定数"), New System.Data.Common.DataColumnMapping("曜日指定", "曜日指定"), New System.Data.Common.DataColumnMapping("開始時刻", "開始時刻"), New System.Data.Common.DataColumnMapping("終了時刻", "終了時刻"), New System.Data.Common.DataColumnMapping("人数制限　RQ", "人数制限　RQ"), New System.Data.Common.DataColumnMapping("設定人数", "設定人数"), New System.Data.Common.DataColumnMapping("ワンタッチ情報１", "ワンタッチ情報１"), New System.Data.Common.DataColumnMapping("ワンタッチ情報２", "ワンタッチ情報２"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.タイマー情報内容Adapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [タイマー番号], [タイマー名], [ワンタッチ設定数], [曜日指定], [開始時刻], [終了時刻], [人数制限　RQ], [設定人数], [ワンタッチ情報１], [ワンタッチ情報２], [ID] FROM [タイマー内容] ORDER BY [タイマー番号]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO [タイマー内容] ([タイマー番号], [タイマー名], [ワンタッチ設定数], [曜日指定], [開始時刻], [終了時刻], [人数制限　RQ], [設定人数], [ワンタッチ情報１], [ワンタッチ情報２]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("タイマー番号", System.Data.OleDb.OleDbType.[Integer], 0, "タイマー番号"), New System.Data.OleDb.OleDbParameter("タイマー名", System.Data.OleDb.OleDbType.VarWChar, 255, "タイマー名"), New System.Data.OleDb.OleDbParameter("ワンタッチ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ設定数"), New System.Data.OleDb.OleDbParameter("曜日指定", System.Data.OleDb.OleDbType.VarWChar, 255, "曜日指定"), New System.Data.OleDb.OleDbParameter("開始時刻", System.Data.OleDb.OleDbType.VarWChar, 255, "開始時刻"), New System.Data.OleDb.OleDbParameter("終了時刻", System.Data.OleDb.OleDbType.VarWChar, 255, "終了時刻"), New System.Data.OleDb.OleDbParameter("人数制限　RQ", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限　RQ"), New System.Data.OleDb.OleDbParameter("設定人数", System.Data.OleDb.OleDbType.[Integer], 0, "設定人数"), New System.Data.OleDb.OleDbParameter("ワンタッチ情報１", System.Data.OleDb.OleDbType.VarWChar, 255, "ワンタッチ情報１"), New System.Data.OleDb.OleDbParameter("ワンタッチ情報２", System.Data.OleDb.OleDbType.VarWChar, 255, "ワンタッチ情報２")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE [タイマー内容] SET [タイマー番号] = ?, [タイマー名] = ?, [ワンタッチ設定数] = ?, [曜日指定] = ?, [開始時刻] = ?, [終了時刻] = ?, [人数制限　RQ] = ?, [設定人数] = ?, [ワンタッチ情報１] = ?, [ワンタッチ情報２] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("タイマー番号", System.Data.OleDb.OleDbType.[Integer], 0, "タイマー番号"), New System.Data.OleDb.OleDbParameter("タイマー名", System.Data.OleDb.OleDbType.VarWChar, 255, "タイマー名"), New System.Data.OleDb.OleDbParameter("ワンタッチ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ設定数"), New System.Data.OleDb.OleDbParameter("曜日指定", System.Data.OleDb.OleDbType.VarWChar, 255, "曜日指定"), New System.Data.OleDb.OleDbParameter("開始時刻", System.Data.OleDb.OleDbType.VarWChar, 255, "開始時刻"), New System.Data.OleDb.OleDbParameter("終了時刻", System.Data.OleDb.OleDbType.VarWChar, 255, "終了時刻"), New System.Data.OleDb.OleDbParameter("人数制限　RQ", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限　RQ"), New System.Data.OleDb.OleDbParameter("設定人数", System.Data.OleDb.OleDbType.[Integer], 0, "設定人数"), New System.Data.OleDb.OleDbParameter("ワンタッチ情報１", System.Data.OleDb.OleDbType.VarWChar, 255, "ワンタッチ情報１"), New System.Data.OleDb.OleDbParameter("ワンタッチ情報２", System.Data.OleDb.OleDbType.VarWChar, 255, "ワンタッチ情報２"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM [タイマー内容] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'タイマー内容DataSet
        '
        Me.タイマー内容DataSet.DataSetName = "タイマー内容DataSet"
        Me.タイマー内容DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Form92
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Name = "Form92"
        Me.Text = "タイマー通知登録"
        CType(Me.タイマー内容DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents タイマー情報内容Adapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents タイマー内容DataSet As WindowsApplication1.DataSet23
End Class
