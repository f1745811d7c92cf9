<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form91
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
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.ワンタッチ情報内容Adapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ワンタッチ情報内容Adapter2 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.ワンタッチ内容DataSet = New WindowsApplication1.DataSet22()
        Me.ワンタッチ_グループDataSet = New WindowsApplication1.DataSet22()
        CType(Me.ワンタッチ内容DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ワンタッチ_グループDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.MintCream
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(24, 24)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(432, 480)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "番号"
        Me.ColumnHeader1.Width = 48
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ワンタッチ名"
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "グループ数"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "設定人数"
        Me.ColumnHeader4.Width = 80
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 520)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ワンタッチ名："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.SeaShell
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(120, 520)
        Me.TextBox1.MaxLength = 18
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(200, 20)
        Me.TextBox1.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(264, 560)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 32)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "グループ選択"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(376, 560)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 32)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "戻る"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & System.Windows.Forms.Application.StartupPath & "\ワンタッチ.mdb"
        '
        'ワンタッチ情報内容Adapter1
        '
        Me.ワンタッチ情報内容Adapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.ワンタッチ情報内容Adapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.ワンタッチ情報内容Adapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.ワンタッチ情報内容Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ワンタッチ情報", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ワンタッチ番号", "ワンタッチ番号"), New System.Data.Common.DataColumnMapping("ワンタッチ名", "ワンタッチ名"), New System.Data.Common.DataColumnMapping("グループ設定数", "グループ設定数"), New System.Data.Common.DataColumnMapping("発信　本人確認メッセージ", "発信　本人確認メッセージ"), New System.Data.Common.DataColumnMapping("発信　情報メッセージ", "発信　情報メッセージ"), New System.Data.Common.DataColumnMapping("発信　メール", "発信　メール"), New System.Data.Common.DataColumnMapping("発信　ポケベル", "発信　ポケベル"), New System.Data.Common.DataColumnMapping("通知対象", "通知対象"), New System.Data.Common.DataColumnMapping("着信　本人確認メッセージ", "着信　本人確認メッセージ"), New System.Data.Common.DataColumnMapping("着信　情報メッセージ", "着信　情報メッセージ"), New System.Data.Common.DataColumnMapping("人数制限RQ", "人数制限RQ"), New System.Data.Common.DataColumnMapping("人数制限全数", "人数制限全数"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.ワンタッチ情報内容Adapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [ワンタッチ番号], [ワンタッチ名], [グループ設定数], [発信　本人確認メッセージ], [発信　情報メッセージ], [発信　メール], [発信　ポケベル], [通知対象], [着信　本人確認メッセージ], [着信　情報メッセージ], [人数制限RQ], [人数制限全数], [ID] FROM [ワンタッチ情報] ORDER BY [ワンタッチ番号]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO [ワンタッチ情報] ([ワンタッチ番号], [ワンタッチ名], [グループ設定数], [発信　本人確認メッセージ], [発信　情報メッセージ], [発信　メール], [発信　ポケベル], [通知対象], [着信　本人確認メッセージ], [着信　情報メッセージ], [人数制限RQ], [人数制限全数]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ワンタッチ番号", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ番号"), New System.Data.OleDb.OleDbParameter("ワンタッチ名", System.Data.OleDb.OleDbType.VarWChar, 255, "ワンタッチ名"), New System.Data.OleDb.OleDbParameter("グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "グループ設定数"), New System.Data.OleDb.OleDbParameter("発信　本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "発信　本人確認メッセージ"), New System.Data.OleDb.OleDbParameter("発信　情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "発信　情報メッセージ"), New System.Data.OleDb.OleDbParameter("発信　メール", System.Data.OleDb.OleDbType.[Integer], 0, "発信　メール"), New System.Data.OleDb.OleDbParameter("発信　ポケベル", System.Data.OleDb.OleDbType.[Integer], 0, "発信　ポケベル"), New System.Data.OleDb.OleDbParameter("通知対象", System.Data.OleDb.OleDbType.VarWChar, 255, "通知対象"), New System.Data.OleDb.OleDbParameter("着信　本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "着信　本人確認メッセージ"), New System.Data.OleDb.OleDbParameter("着信　情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "着信　情報メッセージ"), New System.Data.OleDb.OleDbParameter("人数制限RQ", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限RQ"), New System.Data.OleDb.OleDbParameter("人数制限全数", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限全数")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE [ワンタッチ情報] SET [ワンタッチ番号] = ?, [ワンタッチ名] = ?, [グループ設定数] = ?, [発信　本人確認メッセージ] = ?, [発信　情報メッセージ] = ?, [発信　メール] = ?, [発信　ポケベル] = ?, [通知対象] = ?, [着信　本人確認メッセージ] = ?, [着信　情報メッセージ] = ?, [人数制限RQ] = ?, [人数制限全数] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ワンタッチ番号", System.Data.OleDb.OleDbType.[Integer], 0, "ワンタッチ番号"), New System.Data.OleDb.OleDbParameter("ワンタッチ名", System.Data.OleDb.OleDbType.VarWChar, 255, "ワンタッチ名"), New System.Data.OleDb.OleDbParameter("グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "グループ設定数"), New System.Data.OleDb.OleDbParameter("発信　本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "発信　本人確認メッセージ"), New System.Data.OleDb.OleDbParameter("発信　情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "発信　情報メッセージ"), New System.Data.OleDb.OleDbParameter("発信　メール", System.Data.OleDb.OleDbType.[Integer], 0, "発信　メール"), New System.Data.OleDb.OleDbParameter("発信　ポケベル", System.Data.OleDb.OleDbType.[Integer], 0, "発信　ポケベル"), New System.Data.OleDb.OleDbParameter("通知対象", System.Data.OleDb.OleDbType.VarWChar, 255, "通知対象"), New System.Data.OleDb.OleDbParameter("着信　本人確認メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "着信　本人確認メッセージ"), New System.Data.OleDb.OleDbParameter("着信　情報メッセージ", System.Data.OleDb.OleDbType.[Integer], 0, "着信　情報メッセージ"), New System.Data.OleDb.OleDbParameter("人数制限RQ", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限RQ"), New System.Data.OleDb.OleDbParameter("人数制限全数", System.Data.OleDb.OleDbType.[Integer], 0, "人数制限全数"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM [ワンタッチ情報] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'ワンタッチ情報内容Adapter2
        '
        Me.ワンタッチ情報内容Adapter2.DeleteCommand = Me.OleDbDeleteCommand2
        Me.ワンタッチ情報内容Adapter2.InsertCommand = Me.OleDbInsertCommand2
        Me.ワンタッチ情報内容Adapter2.SelectCommand = Me.OleDbSelectCommand2
        Me.ワンタッチ情報内容Adapter2.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ワンタッチ_グループ情報", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("グループ情報", "グループ情報"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.ワンタッチ情報内容Adapter2.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT [グループ情報], [ID] FROM [ワンタッチ_グループ情報] ORDER BY [ID]"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO [ワンタッチ_グループ情報] ([グループ情報]) VALUES (?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("グループ情報", System.Data.OleDb.OleDbType.VarWChar, 255, "グループ情報")})
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE [ワンタッチ_グループ情報] SET [グループ情報] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("グループ情報", System.Data.OleDb.OleDbType.VarWChar, 255, "グループ情報"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM [ワンタッチ_グループ情報] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'ワンタッチ内容DataSet
        '
        Me.ワンタッチ内容DataSet.DataSetName = "ワンタッチ内容DataSet"
        Me.ワンタッチ内容DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'ワンタッチ_グループDataSet
        '
        Me.ワンタッチ_グループDataSet.DataSetName = "ワンタッチ_グループDataSet"
        Me.ワンタッチ_グループDataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Form91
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
        Me.Text = "ワンタッチ登録"
        Me.ClientSize = New System.Drawing.Size(480, 610)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListView1)
        Me.Name = "Form91"
        CType(Me.ワンタッチ内容DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ワンタッチ_グループDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ワンタッチ情報内容Adapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ワンタッチ情報内容Adapter2 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ワンタッチ内容DataSet As WindowsApplication1.DataSet22
    Friend WithEvents ワンタッチ_グループDataSet As System.Data.DataSet
End Class
