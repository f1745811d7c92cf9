<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form48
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
        Me.メール内容Adapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.メール内容_DataSet = New WindowsApplication1.DataSet31()
        CType(Me.メール内容_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & System.Windows.Forms.Application.StartupPath & "\メール.mdb"
        '
        'メール内容Adapter1
        '
        Me.メール内容Adapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.メール内容Adapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.メール内容Adapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.メール内容Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "メール", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("メール番号", "メール番号"), New System.Data.Common.DataColumnMapping("メール名", "メール名"), New System.Data.Common.DataColumnMapping("ＳＵＢＪＥＣＴ", "ＳＵＢＪＥＣＴ"), New System.Data.Common.DataColumnMapping("メール内容", "メール内容"), New System.Data.Common.DataColumnMapping("メール内容２", "メール内容２"), New System.Data.Common.DataColumnMapping("メール内容３", "メール内容３"), New System.Data.Common.DataColumnMapping("添付　メールアドレス", "添付　メールアドレス"), New System.Data.Common.DataColumnMapping("添付　ＵＲＬ", "添付　ＵＲＬ"), New System.Data.Common.DataColumnMapping("添付　発信時刻", "添付　発信時刻"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.メール内容Adapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [メール番号], [メール名], [ＳＵＢＪＥＣＴ], [メール内容], [メール内容２], [メール内容３], [添付　メールアドレス], [添付　ＵＲＬ], [添付　発信時刻], [ID] FROM [メール] ORDER BY [メール番号]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO [メール] ([メール番号], [メール名], [ＳＵＢＪＥＣＴ], [メール内容], [メール内容２], [メール内容３], [添付　メールアドレス], [添付　ＵＲＬ], [添付　発信時刻]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("メール番号", System.Data.OleDb.OleDbType.[Integer], 0, "メール番号"), New System.Data.OleDb.OleDbParameter("メール名", System.Data.OleDb.OleDbType.VarWChar, 255, "メール名"), New System.Data.OleDb.OleDbParameter("ＳＵＢＪＥＣＴ", System.Data.OleDb.OleDbType.VarWChar, 255, "ＳＵＢＪＥＣＴ"), New System.Data.OleDb.OleDbParameter("メール内容", System.Data.OleDb.OleDbType.VarWChar, 255, "メール内容"), New System.Data.OleDb.OleDbParameter("メール内容２", System.Data.OleDb.OleDbType.VarWChar, 255, "メール内容２"), New System.Data.OleDb.OleDbParameter("メール内容３", System.Data.OleDb.OleDbType.VarWChar, 255, "メール内容３"), New System.Data.OleDb.OleDbParameter("添付　メールアドレス", System.Data.OleDb.OleDbType.[Integer], 0, "添付　メールアドレス"), New System.Data.OleDb.OleDbParameter("添付　ＵＲＬ", System.Data.OleDb.OleDbType.[Integer], 0, "添付　ＵＲＬ"), New System.Data.OleDb.OleDbParameter("添付　発信時刻", System.Data.OleDb.OleDbType.[Integer], 0, "添付　発信時刻")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE [メール] SET [メール番号] = ?, [メール名] = ?, [ＳＵＢＪＥＣＴ] = ?, [メール内容] = ?, [メール内容２] = ?, [メール内容３] = ?, [添付　メールアドレス] = ?, [添付　ＵＲＬ] = ?, [添付　発信時刻] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("メール番号", System.Data.OleDb.OleDbType.[Integer], 0, "メール番号"), New System.Data.OleDb.OleDbParameter("メール名", System.Data.OleDb.OleDbType.VarWChar, 255, "メール名"), New System.Data.OleDb.OleDbParameter("ＳＵＢＪＥＣＴ", System.Data.OleDb.OleDbType.VarWChar, 255, "ＳＵＢＪＥＣＴ"), New System.Data.OleDb.OleDbParameter("メール内容", System.Data.OleDb.OleDbType.VarWChar, 255, "メール内容"), New System.Data.OleDb.OleDbParameter("メール内容２", System.Data.OleDb.OleDbType.VarWChar, 255, "メール内容２"), New System.Data.OleDb.OleDbParameter("メール内容３", System.Data.OleDb.OleDbType.VarWChar, 255, "メール内容３"), New System.Data.OleDb.OleDbParameter("添付　メールアドレス", System.Data.OleDb.OleDbType.[Integer], 0, "添付　メールアドレス"), New System.Data.OleDb.OleDbParameter("添付　ＵＲＬ", System.Data.OleDb.OleDbType.[Integer], 0, "添付　ＵＲＬ"), New System.Data.OleDb.OleDbParameter("添付　発信時刻", System.Data.OleDb.OleDbType.[Integer], 0, "添付　発信時刻"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM [メール] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'メール内容_DataSet
        '
        Me.メール内容_DataSet.DataSetName = "メール内容_DataSet"
        Me.メール内容_DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Form48
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Name = "Form48"
        Me.Text = "メールデータ登録"
        CType(Me.メール内容_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents メール内容Adapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents メール内容_DataSet As WindowsApplication1.DataSet31
End Class
