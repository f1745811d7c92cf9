<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form34
    Inherits System.Windows.Forms.Form

    '見出し、名称、ボタン
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 24)
        Me.Label1.Text = "情報番号："
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(112, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 24)
        Me.Label2.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(160, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 24)
        Me.Label3.Text = "情報名："
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(240, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(400, 24)
        Me.Label5.Text = ""
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.MaxLength = 18
        Me.TextBox1.Location = New System.Drawing.Point(432, 48)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(240, 22)
        Me.TextBox1.TabIndex = 0
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button28.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button28.Location = New System.Drawing.Point(520, 432)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(80, 32)
        Me.Button28.TabIndex = 7
        Me.Button28.Text = "ヘルプ"
        Me.Button28.UseVisualStyleBackColor = False
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.Color.LightPink
        Me.Button35.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button35.Location = New System.Drawing.Point(610, 432)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(80, 32)
        Me.Button35.TabIndex = 5
        Me.Button35.Text = "リセット"
        Me.Button35.UseVisualStyleBackColor = False
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button34.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button34.Location = New System.Drawing.Point(700, 432)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(80, 32)
        Me.Button34.TabIndex = 4
        Me.Button34.Text = "設定"
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGray
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(790, 432)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 32)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "戻る"
        Me.Button1.UseVisualStyleBackColor = False
    End Sub

    '情報別.mdb のアダプター
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        '情報別設定Adapter1
        '
        Me.情報別設定Adapter1.DeleteCommand = Me.OleDbDeleteCommand8
        Me.情報別設定Adapter1.InsertCommand = Me.OleDbInsertCommand8
        Me.情報別設定Adapter1.SelectCommand = Me.OleDbSelectCommand10
        Me.情報別設定Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "情報別設定", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("通知先１設定", "通知先１設定"), New System.Data.Common.DataColumnMapping("通知先２設定", "通知先２設定"), New System.Data.Common.DataColumnMapping("通知先３設定", "通知先３設定"), New System.Data.Common.DataColumnMapping("通知先４設定", "通知先４設定"), New System.Data.Common.DataColumnMapping("通知先５設定", "通知先５設定"), New System.Data.Common.DataColumnMapping("通知先６設定", "通知先６設定"), New System.Data.Common.DataColumnMapping("通知先７設定", "通知先７設定"), New System.Data.Common.DataColumnMapping("通知先８設定", "通知先８設定"), New System.Data.Common.DataColumnMapping("通知先９設定", "通知先９設定"), New System.Data.Common.DataColumnMapping("通知先１０設定", "通知先１０設定"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.情報別設定Adapter1.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT [通知先１設定], [通知先２設定], [通知先３設定], [通知先４設定], [通知先５設定], [通知先６設定], [通知先７設定], [通知先８設定], [通知先９設定], [通知先１０設定], [ID] FROM [情報別設定]"
        Me.OleDbSelectCommand10.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO [情報別設定] ([通知先１設定], [通知先２設定], [通知先３設定], [通知先４設定], [通知先５設定], [通知先６設定], [通知先７設定], [通知先８設定], [通知先９設定], [通知先１０設定]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand8.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("通知先１設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１設定"), New System.Data.OleDb.OleDbParameter("通知先２設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先２設定"), New System.Data.OleDb.OleDbParameter("通知先３設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先３設定"), New System.Data.OleDb.OleDbParameter("通知先４設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先４設定"), New System.Data.OleDb.OleDbParameter("通知先５設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先５設定"), New System.Data.OleDb.OleDbParameter("通知先６設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先６設定"), New System.Data.OleDb.OleDbParameter("通知先７設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先７設定"), New System.Data.OleDb.OleDbParameter("通知先８設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先８設定"), New System.Data.OleDb.OleDbParameter("通知先９設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先９設定"), New System.Data.OleDb.OleDbParameter("通知先１０設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１０設定")})
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = "UPDATE [情報別設定] SET [通知先１設定] = ?, [通知先２設定] = ?, [通知先３設定] = ?, [通知先４設定] = ?, [通知先５設定] = ?, [通知先６設定] = ?, [通知先７設定] = ?, [通知先８設定] = ?, [通知先９設定] = ?, [通知先１０設定] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand8.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("通知先１設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１設定"), New System.Data.OleDb.OleDbParameter("通知先２設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先２設定"), New System.Data.OleDb.OleDbParameter("通知先３設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先３設定"), New System.Data.OleDb.OleDbParameter("通知先４設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先４設定"), New System.Data.OleDb.OleDbParameter("通知先５設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先５設定"), New System.Data.OleDb.OleDbParameter("通知先６設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先６設定"), New System.Data.OleDb.OleDbParameter("通知先７設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先７設定"), New System.Data.OleDb.OleDbParameter("通知先８設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先８設定"), New System.Data.OleDb.OleDbParameter("通知先９設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先９設定"), New System.Data.OleDb.OleDbParameter("通知先１０設定", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１０設定"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM [情報別設定] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand8.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        '情報別グループAdapter1
        '
        Me.情報別グループAdapter1.DeleteCommand = Me.OleDbDeleteCommand9
        Me.情報別グループAdapter1.InsertCommand = Me.OleDbInsertCommand9
        Me.情報別グループAdapter1.SelectCommand = Me.OleDbSelectCommand11
        Me.情報別グループAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "情報別グループ", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("シリアル番号", "シリアル番号"), New System.Data.Common.DataColumnMapping("通知先１　グループ設定数", "通知先１　グループ設定数"), New System.Data.Common.DataColumnMapping("通知先１　フィールド１", "通知先１　フィールド１"), New System.Data.Common.DataColumnMapping("通知先１　フィールド２", "通知先１　フィールド２"), New System.Data.Common.DataColumnMapping("通知先２　グループ設定数", "通知先２　グループ設定数"), New System.Data.Common.DataColumnMapping("通知先２　フィールド１", "通知先２　フィールド１"), New System.Data.Common.DataColumnMapping("通知先２　フィールド２", "通知先２　フィールド２"), New System.Data.Common.DataColumnMapping("通知先３　グループ設定数", "通知先３　グループ設定数"), New System.Data.Common.DataColumnMapping("通知先３　フィールド１", "通知先３　フィールド１"), New System.Data.Common.DataColumnMapping("通知先３　フィールド２", "通知先３　フィールド２"), New System.Data.Common.DataColumnMapping("通知先４　グループ設定数", "通知先４　グループ設定数"), New System.Data.Common.DataColumnMapping("通知先４　フィールド１", "通知先４　フィールド１"), New System.Data.Common.DataColumnMapping("通知先４　フィールド２", "通知先４　フィールド２"), New System.Data.Common.DataColumnMapping("通知先５　グループ設定数", "通知先５　グループ設定数"), New System.Data.Common.DataColumnMapping("通知先５　フィールド１", "通知先５　フィールド１"), New System.Data.Common.DataColumnMapping("通知先５　フィールド２", "通知先５　フィールド２"), New System.Data.Common.DataColumnMapping("通知先６　グループ設定数", "通知先６　グループ設定数"), New System.Data.Common.DataColumnMapping("通知先６　フィールド１", "通知先６　フィールド１"), New System.Data.Common.DataColumnMapping("通知先６　フィールド２", "通知先６　フィールド２"), New System.Data.Common.DataColumnMapping("通知先７　グループ設定数", "通知先７　グループ設定数"), New System.Data.Common.DataColumnMapping("通知先７　フィールド１", "通知先７　フィールド１"), New System.Data.Common.DataColumnMapping("通知先７　フィールド２", "通知先７　フィールド２"), New System.Data.Common.DataColumnMapping("通知先８　グループ設定数", "通知先８　グループ設定数"), New System.Data.Common.DataColumnMapping("通知先８　フィールド１", "通知先８　フィールド１"), New System.Data.Common.DataColumnMapping("通知先８　フィールド２", "通知先８　フィールド２"), New System.Data.Common.DataColumnMapping("通知先９　グループ設定数", "通知先９　グループ設定数"), New System.Data.Common.DataColumnMapping("通知先９　フィールド１", "通知先９　フィールド１"), New System.Data.Common.DataColumnMapping("通知先９　フィールド２", "通知先９　フィールド２"), New System.Data.Common.DataColumnMapping("通知先１０　グループ設定数", "通知先１０　グループ設定数"), New System.Data.Common.DataColumnMapping("通知先１０　フィールド１", "通知先１０　フィールド１"), New System.Data.Common.DataColumnMapping("通知先１０　フィールド２", "通知先１０　フィールド２"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.情報別グループAdapter1.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = "SELECT [シリアル番号], [通知先１　グループ設定数], [通知先１　フィールド１], [通知先１　フィールド２], [通知先２　グループ設定数], [通知先２　フィールド１], [通知先２　フィールド２], [通知先３　グループ設定数], [通知先３　フィールド１], [通知先３　フィールド２], [通知先４　グループ設定数], [通知先４　フィールド１], [通知先４　フィールド２], [通知先５　グループ設定数], [通知先５　フィールド１], [通知先５　フィールド２], [通知先６　グループ設定数], [通知先６　フィールド１], [通知先６　フィールド２], [通知先７　グループ設定数], [通知先７　フィールド１], [通知先７　フィールド２], [通知先８　グループ設定数], [通知先８　フィールド１], [通知先８　フィールド２], [通知先９　グループ設定数], [通知先９　フィールド１], [通知先９　フィールド２], [通知先１０　グループ設定数], [通知先１０　フィールド１], [通知先１０　フィールド２], [ID] FROM [情報別グループ]"
        Me.OleDbSelectCommand11.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = "INSERT INTO [情報別グループ] ([シリアル番号], [通知先１　グループ設定数], [通知先１　フィールド１], [通知先１　フィールド２], [通知先２　グループ設定数], [通知先２　フィールド１], [通知先２　フィールド２], [通知先３　グループ設定数], [通知先３　フィールド１], [通知先３　フィールド２], [通知先４　グループ設定数], [通知先４　フィールド１], [通知先４　フィールド２], [通知先５　グループ設定数], [通知先５　フィールド１], [通知先５　フィールド２], [通知先６　グループ設定数], [通知先６　フィールド１], [通知先６　フィールド２], [通知先７　グループ設定数], [通知先７　フィールド１], [通知先７　フィールド２], [通知先８　グループ設定数], [通知先８　フィールド１], [通知先８　フィールド２], [通知先９　グループ設定数], [通知先９　フィールド１], [通知先９　フィールド２], [通知先１０　グループ設定数], [通知先１０　フィールド１], [通知先１０　フィールド２]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand9.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("シリアル番号", System.Data.OleDb.OleDbType.VarWChar, 255, "シリアル番号"), New System.Data.OleDb.OleDbParameter("通知先１_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先１　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先１_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先１_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先２_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先２　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先２_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先２　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先２_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先２　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先３_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先３　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先３_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先３　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先３_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先３　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先４_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先４　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先４_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先４　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先４_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先４　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先５_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先５　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先５_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先５　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先５_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先５　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先６_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先６　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先６_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先６　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先６_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先６　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先７_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先７　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先７_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先７　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先７_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先７　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先８_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先８　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先８_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先８　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先８_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先８　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先９_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先９　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先９_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先９　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先９_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先９　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先１０_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先１０　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先１０_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１０　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先１０_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１０　フィールド２")})
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = "UPDATE [情報別グループ] SET [シリアル番号] = ?, [通知先１　グループ設定数] = ?, [通知先１　フィールド１] = ?, [通知先１　フィールド２] = ?, [通知先２　グループ設定数] = ?, [通知先２　フィールド１] = ?, [通知先２　フィールド２] = ?, [通知先３　グループ設定数] = ?, [通知先３　フィールド１] = ?, [通知先３　フィールド２] = ?, [通知先４　グループ設定数] = ?, [通知先４　フィールド１] = ?, [通知先４　フィールド２] = ?, [通知先５　グループ設定数] = ?, [通知先５　フィールド１] = ?, [通知先５　フィールド２] = ?, [通知先６　グループ設定数] = ?, [通知先６　フィールド１] = ?, [通知先６　フィールド２] = ?, [通知先７　グループ設定数] = ?, [通知先７　フィールド１] = ?, [通知先７　フィールド２] = ?, [通知先８　グループ設定数] = ?, [通知先８　フィールド１] = ?, [通知先８　フィールド２] = ?, [通知先９　グループ設定数] = ?, [通知先９　フィールド１] = ?, [通知先９　フィールド２] = ?, [通知先１０　グループ設定数] = ?, [通知先１０　フィールド１] = ?, [通知先１０　フィールド２] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand9.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("シリアル番号", System.Data.OleDb.OleDbType.VarWChar, 255, "シリアル番号"), New System.Data.OleDb.OleDbParameter("通知先１_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先１　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先１_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先１_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先２_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先２　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先２_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先２　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先２_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先２　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先３_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先３　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先３_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先３　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先３_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先３　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先４_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先４　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先４_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先４　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先４_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先４　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先５_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先５　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先５_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先５　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先５_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先５　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先６_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先６　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先６_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先６　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先６_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先６　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先７_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先７　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先７_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先７　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先７_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先７　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先８_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先８　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先８_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先８　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先８_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先８　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先９_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先９　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先９_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先９　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先９_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先９　フィールド２"), New System.Data.OleDb.OleDbParameter("通知先１０_グループ設定数", System.Data.OleDb.OleDbType.[Integer], 0, "通知先１０　グループ設定数"), New System.Data.OleDb.OleDbParameter("通知先１０_フィールド１", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１０　フィールド１"), New System.Data.OleDb.OleDbParameter("通知先１０_フィールド２", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１０　フィールド２"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM [情報別グループ] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand9.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        '情報別名Adapter1
        '
        Me.情報別名Adapter1.DeleteCommand = Me.OleDbDeleteCommand7
        Me.情報別名Adapter1.InsertCommand = Me.OleDbInsertCommand7
        Me.情報別名Adapter1.SelectCommand = Me.OleDbSelectCommand9
        Me.情報別名Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "情報別名", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("情報名", "情報名"), New System.Data.Common.DataColumnMapping("通知先１名", "通知先１名"), New System.Data.Common.DataColumnMapping("通知先２名", "通知先２名"), New System.Data.Common.DataColumnMapping("通知先３名", "通知先３名"), New System.Data.Common.DataColumnMapping("通知先４名", "通知先４名"), New System.Data.Common.DataColumnMapping("通知先５名", "通知先５名"), New System.Data.Common.DataColumnMapping("通知先６名", "通知先６名"), New System.Data.Common.DataColumnMapping("通知先７名", "通知先７名"), New System.Data.Common.DataColumnMapping("通知先８名", "通知先８名"), New System.Data.Common.DataColumnMapping("通知先９名", "通知先９名"), New System.Data.Common.DataColumnMapping("通知先１０名", "通知先１０名"), New System.Data.Common.DataColumnMapping("ID", "ID")})})
        Me.情報別名Adapter1.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT [情報名], [通知先１名], [通知先２名], [通知先３名], [通知先４名], [通知先５名], [通知先６名], [通知先７名], [通知先８名], [通知先９名], [通知先１０名], [ID] FROM [情報別名]"
        Me.OleDbSelectCommand9.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO [情報別名] ([情報名], [通知先１名], [通知先２名], [通知先３名], [通知先４名], [通知先５名], [通知先６名], [通知先７名], [通知先８名], [通知先９名], [通知先１０名]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("情報名", System.Data.OleDb.OleDbType.VarWChar, 255, "情報名"), New System.Data.OleDb.OleDbParameter("通知先１名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１名"), New System.Data.OleDb.OleDbParameter("通知先２名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先２名"), New System.Data.OleDb.OleDbParameter("通知先３名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先３名"), New System.Data.OleDb.OleDbParameter("通知先４名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先４名"), New System.Data.OleDb.OleDbParameter("通知先５名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先５名"), New System.Data.OleDb.OleDbParameter("通知先６名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先６名"), New System.Data.OleDb.OleDbParameter("通知先７名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先７名"), New System.Data.OleDb.OleDbParameter("通知先８名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先８名"), New System.Data.OleDb.OleDbParameter("通知先９名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先９名"), New System.Data.OleDb.OleDbParameter("通知先１０名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１０名")})
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = "UPDATE [情報別名] SET [情報名] = ?, [通知先１名] = ?, [通知先２名] = ?, [通知先３名] = ?, [通知先４名] = ?, [通知先５名] = ?, [通知先６名] = ?, [通知先７名] = ?, [通知先８名] = ?, [通知先９名] = ?, [通知先１０名] = ? WHERE ([ID] = ?)"
        Me.OleDbUpdateCommand7.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("情報名", System.Data.OleDb.OleDbType.VarWChar, 255, "情報名"), New System.Data.OleDb.OleDbParameter("通知先１名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１名"), New System.Data.OleDb.OleDbParameter("通知先２名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先２名"), New System.Data.OleDb.OleDbParameter("通知先３名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先３名"), New System.Data.OleDb.OleDbParameter("通知先４名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先４名"), New System.Data.OleDb.OleDbParameter("通知先５名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先５名"), New System.Data.OleDb.OleDbParameter("通知先６名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先６名"), New System.Data.OleDb.OleDbParameter("通知先７名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先７名"), New System.Data.OleDb.OleDbParameter("通知先８名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先８名"), New System.Data.OleDb.OleDbParameter("通知先９名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先９名"), New System.Data.OleDb.OleDbParameter("通知先１０名", System.Data.OleDb.OleDbType.VarWChar, 255, "通知先１０名"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM [情報別名] WHERE ([ID] = ?)"
        Me.OleDbDeleteCommand7.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
    End Sub

    'データセット
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        '情報別設定DataSet
        '
        Me.情報別設定DataSet.DataSetName = "情報別設定DataSet"
        Me.情報別設定DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.情報別設定DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '情報別グループDataSet
        '
        Me.情報別グループDataSet.DataSetName = "情報別グループDataSet"
        Me.情報別グループDataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.情報別グループDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '情報別名DataSet
        '
        Me.情報別名DataSet.DataSetName = "情報別名DataSet"
        Me.情報別名DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.情報別名DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    End Sub

    'フォーム
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'Form34
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(896, 496)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form34"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "情報別通知先設定"
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        CType(Me.情報別設定DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.情報別グループDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.情報別名DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
End Class
