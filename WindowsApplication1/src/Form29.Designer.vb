<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form29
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.PCﾊﾟｽﾜｰﾄﾞAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.PCﾊﾟｽﾜｰﾄﾞDataSet = New WindowsApplication1.DataSet12
        CType(Me.PCﾊﾟｽﾜｰﾄﾞDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(312, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "パスワードを入力してください。"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox1.Location = New System.Drawing.Point(24, 52)
        Me.TextBox1.MaxLength = 20
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox1.Size = New System.Drawing.Size(312, 22)
        Me.TextBox1.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(112, 92)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 32)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "ＯＫ"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(232, 92)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(104, 32)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "キャンセル"
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = PC2004_00.ars"
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, [LAN接続], [operate_LAN接続], [operate_ファイル管理], [operate_結果], [operate_終了], [operate_初期設定], " & _
            "[operate_通知], [operate_通知先登録], [operate_通知内容], [system_LAN接続], [system_ファイル管理], [system_結果], [system_終了], " & _
            "[system_初期設定], [system_通知], [system_通知先登録], [system_通知内容], [オペレータパスワード], [システムパスワード], [ファイル管理], " & _
            "[マスターパスワード], [結果], [終了], [初期設定], [通知], [通知先登録], [通知内容] FROM [PCﾊﾟｽﾜｰﾄﾞ]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'PCﾊﾟｽﾜｰﾄﾞAdapter1
        '
        Me.PCﾊﾟｽﾜｰﾄﾞAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.PCﾊﾟｽﾜｰﾄﾞAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PCﾊﾟｽﾜｰﾄﾞ", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("ID", "ID"),
            New System.Data.Common.DataColumnMapping("LAN接続", "LAN接続"),
            New System.Data.Common.DataColumnMapping("operate_LAN接続", "operate_LAN接続"),
            New System.Data.Common.DataColumnMapping("operate_ファイル管理", "operate_ファイル管理"),
            New System.Data.Common.DataColumnMapping("operate_結果", "operate_結果"),
            New System.Data.Common.DataColumnMapping("operate_終了", "operate_終了"),
            New System.Data.Common.DataColumnMapping("operate_初期設定", "operate_初期設定"),
            New System.Data.Common.DataColumnMapping("operate_通知", "operate_通知"),
            New System.Data.Common.DataColumnMapping("operate_通知先登録", "operate_通知先登録"),
            New System.Data.Common.DataColumnMapping("operate_通知内容", "operate_通知内容"),
            New System.Data.Common.DataColumnMapping("system_LAN接続", "system_LAN接続"),
            New System.Data.Common.DataColumnMapping("system_ファイル管理", "system_ファイル管理"),
            New System.Data.Common.DataColumnMapping("system_結果", "system_結果"),
            New System.Data.Common.DataColumnMapping("system_終了", "system_終了"),
            New System.Data.Common.DataColumnMapping("system_初期設定", "system_初期設定"),
            New System.Data.Common.DataColumnMapping("system_通知", "system_通知"),
            New System.Data.Common.DataColumnMapping("system_通知先登録", "system_通知先登録"),
            New System.Data.Common.DataColumnMapping("system_通知内容", "system_通知内容"),
            New System.Data.Common.DataColumnMapping("オペレータパスワード", "オペレータパスワード"),
            New System.Data.Common.DataColumnMapping("システムパスワード", "システムパスワード"),
            New System.Data.Common.DataColumnMapping("ファイル管理", "ファイル管理"),
            New System.Data.Common.DataColumnMapping("マスターパスワード", "マスターパスワード"),
            New System.Data.Common.DataColumnMapping("結果", "結果"),
            New System.Data.Common.DataColumnMapping("終了", "終了"),
            New System.Data.Common.DataColumnMapping("初期設定", "初期設定"),
            New System.Data.Common.DataColumnMapping("通知", "通知"),
            New System.Data.Common.DataColumnMapping("通知先登録", "通知先登録"),
            New System.Data.Common.DataColumnMapping("通知内容", "通知内容")})})
        '
        'PCﾊﾟｽﾜｰﾄﾞDataSet
        '
        Me.PCﾊﾟｽﾜｰﾄﾞDataSet.DataSetName = "PCﾊﾟｽﾜｰﾄﾞDataSet"
        Me.PCﾊﾟｽﾜｰﾄﾞDataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Form29
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.Button2
        Me.Text = "パスワード入力"
        Me.ClientSize = New System.Drawing.Size(360, 144)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form29"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PCﾊﾟｽﾜｰﾄﾞDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents PCﾊﾟｽﾜｰﾄﾞAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents PCﾊﾟｽﾜｰﾄﾞDataSet As WindowsApplication1.DataSet12

End Class
