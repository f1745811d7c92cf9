<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form40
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
        Me.メールAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.Mail_DataSet = New WindowsApplication1.DataSet7()
        CType(Me.Mail_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'メールAdapter1
        '
        Me.メールAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.メールAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.メールAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.メールAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "メール設定", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("POP3サーバー", "POP3サーバー"), New System.Data.Common.DataColumnMapping("SMTPサーバー", "SMTPサーバー"), New System.Data.Common.DataColumnMapping("SMTP使用", "SMTP使用"), New System.Data.Common.DataColumnMapping("メールアカウント", "メールアカウント"), New System.Data.Common.DataColumnMapping("メールアカウント１", "メールアカウント１"), New System.Data.Common.DataColumnMapping("メールアカウント２", "メールアカウント２"), New System.Data.Common.DataColumnMapping("メールアカウント３", "メールアカウント３"), New System.Data.Common.DataColumnMapping("メールアカウント４", "メールアカウント４"), New System.Data.Common.DataColumnMapping("メールパスワード", "メールパスワード"), New System.Data.Common.DataColumnMapping("メールパスワード１", "メールパスワード１"), New System.Data.Common.DataColumnMapping("メールパスワード２", "メールパスワード２"), New System.Data.Common.DataColumnMapping("メールパスワード３", "メールパスワード３"), New System.Data.Common.DataColumnMapping("メールパスワード４", "メールパスワード４"), New System.Data.Common.DataColumnMapping("メール受信", "メール受信"), New System.Data.Common.DataColumnMapping("メール送信", "メール送信"), New System.Data.Common.DataColumnMapping("メール送信分割", "メール送信分割"), New System.Data.Common.DataColumnMapping("再送信回数", "再送信回数"), New System.Data.Common.DataColumnMapping("最大送信件数", "最大送信件数"), New System.Data.Common.DataColumnMapping("受信間隔時間", "受信間隔時間"), New System.Data.Common.DataColumnMapping("受信方式", "受信方式"), New System.Data.Common.DataColumnMapping("送信間隔時間", "送信間隔時間"), New System.Data.Common.DataColumnMapping("送信者名", "送信者名"), New System.Data.Common.DataColumnMapping("蓄積メール削除", "蓄積メール削除"), New System.Data.Common.DataColumnMapping("電子メールアドレス", "電子メールアドレス"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.メールAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [POP3サーバー], [SMTPサーバー], [SMTP使用], [メールアカウント], [メールアカウント１], [メールアカウント２], [メールアカウント３], [メールアカウント４], [メールパスワード], [メールパスワード１], [メールパスワード２], [メールパスワード３], [メールパスワード４], [メール受信], [メール送信], [メール送信分割], [再送信回数], [最大送信件数], [受信間隔時間], [受信方式], [送信間隔時間], [送信者名], [蓄積メール削除], [電子メールアドレス], [ID] FROM [メール設定]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO [メール設定] ([POP3サーバー], [SMTPサーバー], [SMTP使用], [メールアカウント], [メールアカウント１], [メールアカウント２], [メールアカウント３], [メールアカウント４], [メールパスワード], [メールパスワード１], [メールパスワード２], [メールパスワード３], [メールパスワード４], [メール受信], [メール送信], [メール送信分割], [再送信回数], [最大送信件数], [受信間隔時間], [受信方式], [送信間隔時間], [送信者名], [蓄積メール削除], [電子メールアドレス]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("POP3サーバー", System.Data.OleDb.OleDbType.VarWChar, 255, "POP3サーバー"), New System.Data.OleDb.OleDbParameter("SMTPサーバー", System.Data.OleDb.OleDbType.VarWChar, 255, "SMTPサーバー"), New System.Data.OleDb.OleDbParameter("SMTP使用", System.Data.OleDb.OleDbType.[Integer], 0, "SMTP使用"), New System.Data.OleDb.OleDbParameter("メールアカウント", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント"), New System.Data.OleDb.OleDbParameter("メールアカウント１", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント１"), New System.Data.OleDb.OleDbParameter("メールアカウント２", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント２"), New System.Data.OleDb.OleDbParameter("メールアカウント３", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント３"), New System.Data.OleDb.OleDbParameter("メールアカウント４", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント４"), New System.Data.OleDb.OleDbParameter("メールパスワード", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード"), New System.Data.OleDb.OleDbParameter("メールパスワード１", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード１"), New System.Data.OleDb.OleDbParameter("メールパスワード２", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード２"), New System.Data.OleDb.OleDbParameter("メールパスワード３", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード３"), New System.Data.OleDb.OleDbParameter("メールパスワード４", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード４"), New System.Data.OleDb.OleDbParameter("メール受信", System.Data.OleDb.OleDbType.[Integer], 0, "メール受信"), New System.Data.OleDb.OleDbParameter("メール送信", System.Data.OleDb.OleDbType.[Integer], 0, "メール送信"), New System.Data.OleDb.OleDbParameter("メール送信分割", System.Data.OleDb.OleDbType.[Integer], 0, "メール送信分割"), New System.Data.OleDb.OleDbParameter("再送信回数", System.Data.OleDb.OleDbType.[Integer], 0, "再送信回数"), New System.Data.OleDb.OleDbParameter("最大送信件数", System.Data.OleDb.OleDbType.[Integer], 0, "最大送信件数"), New System.Data.OleDb.OleDbParameter("受信間隔時間", System.Data.OleDb.OleDbType.[Integer], 0, "受信間隔時間"), New System.Data.OleDb.OleDbParameter("受信方式", System.Data.OleDb.OleDbType.[Integer], 0, "受信方式"), New System.Data.OleDb.OleDbParameter("送信間隔時間", System.Data.OleDb.OleDbType.[Integer], 0, "送信間隔時間"), New System.Data.OleDb.OleDbParameter("送信者名", System.Data.OleDb.OleDbType.VarWChar, 255, "送信者名"), New System.Data.OleDb.OleDbParameter("蓄積メール削除", System.Data.OleDb.OleDbType.[Integer], 0, "蓄積メール削除"), New System.Data.OleDb.OleDbParameter("電子メールアドレス", System.Data.OleDb.OleDbType.VarWChar, 255, "電子メールアドレス")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE [メール設定] SET [POP3サーバー] = ?, [SMTPサーバー] = ?, [SMTP使用] = ?, [メールアカウント] = ?, [メールアカウント１] = ?, [メールアカウント２] = ?, [メールアカウント３] = ?, [メールアカウント４] = ?, [メールパスワード] = ?, [メールパスワード１] = ?, [メールパスワード２] = ?, [メールパスワード３] = ?, [メールパスワード４] = ?, [メール受信] = ?, [メール送信] = ?, [メール送信分割] = ?, [再送信回数] = ?, [最大送信件数] = ?, [受信間隔時間] = ?, [受信方式] = ?, [送信間隔時間] = ?, [送信者名] = ?, [蓄積メール削除] = ?, [電子メールアドレス] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("POP3サーバー", System.Data.OleDb.OleDbType.VarWChar, 255, "POP3サーバー"), New System.Data.OleDb.OleDbParameter("SMTPサーバー", System.Data.OleDb.OleDbType.VarWChar, 255, "SMTPサーバー"), New System.Data.OleDb.OleDbParameter("SMTP使用", System.Data.OleDb.OleDbType.[Integer], 0, "SMTP使用"), New System.Data.OleDb.OleDbParameter("メールアカウント", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント"), New System.Data.OleDb.OleDbParameter("メールアカウント１", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント１"), New System.Data.OleDb.OleDbParameter("メールアカウント２", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント２"), New System.Data.OleDb.OleDbParameter("メールアカウント３", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント３"), New System.Data.OleDb.OleDbParameter("メールアカウント４", System.Data.OleDb.OleDbType.VarWChar, 255, "メールアカウント４"), New System.Data.OleDb.OleDbParameter("メールパスワード", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード"), New System.Data.OleDb.OleDbParameter("メールパスワード１", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード１"), New System.Data.OleDb.OleDbParameter("メールパスワード２", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード２"), New System.Data.OleDb.OleDbParameter("メールパスワード３", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード３"), New System.Data.OleDb.OleDbParameter("メールパスワード４", System.Data.OleDb.OleDbType.VarWChar, 255, "メールパスワード４"), New System.Data.OleDb.OleDbParameter("メール受信", System.Data.OleDb.OleDbType.[Integer], 0, "メール受信"), New System.Data.OleDb.OleDbParameter("メール送信", System.Data.OleDb.OleDbType.[Integer], 0, "メール送信"), New System.Data.OleDb.OleDbParameter("メール送信分割", System.Data.OleDb.OleDbType.[Integer], 0, "メール送信分割"), New System.Data.OleDb.OleDbParameter("再送信回数", System.Data.OleDb.OleDbType.[Integer], 0, "再送信回数"), New System.Data.OleDb.OleDbParameter("最大送信件数", System.Data.OleDb.OleDbType.[Integer], 0, "最大送信件数"), New System.Data.OleDb.OleDbParameter("受信間隔時間", System.Data.OleDb.OleDbType.[Integer], 0, "受信間隔時間"), New System.Data.OleDb.OleDbParameter("受信方式", System.Data.OleDb.OleDbType.[Integer], 0, "受信方式"), New System.Data.OleDb.OleDbParameter("送信間隔時間", System.Data.OleDb.OleDbType.[Integer], 0, "送信間隔時間"), New System.Data.OleDb.OleDbParameter("送信者名", System.Data.OleDb.OleDbType.VarWChar, 255, "送信者名"), New System.Data.OleDb.OleDbParameter("蓄積メール削除", System.Data.OleDb.OleDbType.[Integer], 0, "蓄積メール削除"), New System.Data.OleDb.OleDbParameter("電子メールアドレス", System.Data.OleDb.OleDbType.VarWChar, 255, "電子メールアドレス"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM [メール設定] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Mail_DataSet
        '
        Me.Mail_DataSet.DataSetName = "Mail_DataSet"
        Me.Mail_DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Form40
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
        Me.Name = "Form40"
        Me.Text = "メール設定"
        CType(Me.Mail_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents メールAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Mail_DataSet As WindowsApplication1.DataSet7
End Class
