<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form14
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
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.個人結果Adapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.グループ参照Adapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.ワンタッチ参照Adapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.個人結果DataSet = New WindowsApplication1.DataSet33
        Me.グループ参照DataSet = New WindowsApplication1.Form14.グループ参照DataSetType
        Me.ワンタッチ参照DataSet = New WindowsApplication1.Form14.ワンタッチ参照DataSetType
        CType(Me.個人結果DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.グループ参照DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ワンタッチ参照DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = 通知結果.mdb"
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [シリアル番号], [管理番号], [名前], [ID番号], [ランク], [所属名], [電話（優先１）], [電話（優先１）回数], " & _
            "[電話（優先１）結果], [電話（優先１）通知時刻], [電話（優先１）内外選択], [電話（優先１）予定時刻], [電話（優先２）], [電話（優先２）回数], " & _
            "[電話（優先２）結果], [電話（優先２）通知時刻], [電話（優先２）内外選択], [電話（優先２）予定時刻], [電話（優先３）], [電話（優先３）回数], " & _
            "[電話（優先３）結果], [電話（優先３）通知時刻], [電話（優先３）内外選択], [電話（優先３）予定時刻], [電話１の優先順], [電話２の優先順], " & _
            "[電話３の優先順], [着信電話], [着信電話回数], [着信電話結果], [着信電話着信時刻], [着信電話予定時刻], [ポケベル番号], " & _
            "[ポケベル番号結果], [ポケベル番号送信回数], [ポケベル番号送信時刻], [ポケベル番号内外選択], [メールアドレス１], [メールアドレス１受信結果], " & _
            "[メールアドレス１受信時刻], [メールアドレス１送信回数], [メールアドレス１送信結果], [メールアドレス１送信時刻], [メールアドレス１本文], " & _
            "[メールアドレス１本文(2)], [メールアドレス１予定時刻], [メールアドレス２], [メールアドレス２受信結果], [メールアドレス２受信時刻], " & _
            "[メールアドレス２送信回数], [メールアドレス２送信結果], [メールアドレス２送信時刻], [メールアドレス２本文], [メールアドレス２本文(2)], " & _
            "[メールアドレス２予定時刻], [最終結果], [最終結果内容], [グループ番号], [ワンタッチ番号], [個人規制（共通時）], [住所], [メモ], " & _
            "[ID] FROM [個人結果]"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        '個人結果Adapter1
        '
        Me.個人結果Adapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.個人結果Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "個人結果", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("シリアル番号", "シリアル番号"),
            New System.Data.Common.DataColumnMapping("管理番号", "管理番号"),
            New System.Data.Common.DataColumnMapping("名前", "名前"),
            New System.Data.Common.DataColumnMapping("ID番号", "ID番号"),
            New System.Data.Common.DataColumnMapping("ランク", "ランク"),
            New System.Data.Common.DataColumnMapping("所属名", "所属名"),
            New System.Data.Common.DataColumnMapping("電話（優先１）", "電話（優先１）"),
            New System.Data.Common.DataColumnMapping("電話（優先１）回数", "電話（優先１）回数"),
            New System.Data.Common.DataColumnMapping("電話（優先１）結果", "電話（優先１）結果"),
            New System.Data.Common.DataColumnMapping("電話（優先１）通知時刻", "電話（優先１）通知時刻"),
            New System.Data.Common.DataColumnMapping("電話（優先１）内外選択", "電話（優先１）内外選択"),
            New System.Data.Common.DataColumnMapping("電話（優先１）予定時刻", "電話（優先１）予定時刻"),
            New System.Data.Common.DataColumnMapping("電話（優先２）", "電話（優先２）"),
            New System.Data.Common.DataColumnMapping("電話（優先２）回数", "電話（優先２）回数"),
            New System.Data.Common.DataColumnMapping("電話（優先２）結果", "電話（優先２）結果"),
            New System.Data.Common.DataColumnMapping("電話（優先２）通知時刻", "電話（優先２）通知時刻"),
            New System.Data.Common.DataColumnMapping("電話（優先２）内外選択", "電話（優先２）内外選択"),
            New System.Data.Common.DataColumnMapping("電話（優先２）予定時刻", "電話（優先２）予定時刻"),
            New System.Data.Common.DataColumnMapping("電話（優先３）", "電話（優先３）"),
            New System.Data.Common.DataColumnMapping("電話（優先３）回数", "電話（優先３）回数"),
            New System.Data.Common.DataColumnMapping("電話（優先３）結果", "電話（優先３）結果"),
            New System.Data.Common.DataColumnMapping("電話（優先３）通知時刻", "電話（優先３）通知時刻"),
            New System.Data.Common.DataColumnMapping("電話（優先３）内外選択", "電話（優先３）内外選択"),
            New System.Data.Common.DataColumnMapping("電話（優先３）予定時刻", "電話（優先３）予定時刻"),
            New System.Data.Common.DataColumnMapping("電話１の優先順", "電話１の優先順"),
            New System.Data.Common.DataColumnMapping("電話２の優先順", "電話２の優先順"),
            New System.Data.Common.DataColumnMapping("電話３の優先順", "電話３の優先順"),
            New System.Data.Common.DataColumnMapping("着信電話", "着信電話"),
            New System.Data.Common.DataColumnMapping("着信電話回数", "着信電話回数"),
            New System.Data.Common.DataColumnMapping("着信電話結果", "着信電話結果"),
            New System.Data.Common.DataColumnMapping("着信電話着信時刻", "着信電話着信時刻"),
            New System.Data.Common.DataColumnMapping("着信電話予定時刻", "着信電話予定時刻"),
            New System.Data.Common.DataColumnMapping("ポケベル番号", "ポケベル番号"),
            New System.Data.Common.DataColumnMapping("ポケベル番号結果", "ポケベル番号結果"),
            New System.Data.Common.DataColumnMapping("ポケベル番号送信回数", "ポケベル番号送信回数"),
            New System.Data.Common.DataColumnMapping("ポケベル番号送信時刻", "ポケベル番号送信時刻"),
            New System.Data.Common.DataColumnMapping("ポケベル番号内外選択", "ポケベル番号内外選択"),
            New System.Data.Common.DataColumnMapping("メールアドレス１", "メールアドレス１"),
            New System.Data.Common.DataColumnMapping("メールアドレス１受信結果", "メールアドレス１受信結果"),
            New System.Data.Common.DataColumnMapping("メールアドレス１受信時刻", "メールアドレス１受信時刻"),
            New System.Data.Common.DataColumnMapping("メールアドレス１送信回数", "メールアドレス１送信回数"),
            New System.Data.Common.DataColumnMapping("メールアドレス１送信結果", "メールアドレス１送信結果"),
            New System.Data.Common.DataColumnMapping("メールアドレス１送信時刻", "メールアドレス１送信時刻"),
            New System.Data.Common.DataColumnMapping("メールアドレス１本文", "メールアドレス１本文"),
            New System.Data.Common.DataColumnMapping("メールアドレス１本文(2)", "メールアドレス１本文(2)"),
            New System.Data.Common.DataColumnMapping("メールアドレス１予定時刻", "メールアドレス１予定時刻"),
            New System.Data.Common.DataColumnMapping("メールアドレス２", "メールアドレス２"),
            New System.Data.Common.DataColumnMapping("メールアドレス２受信結果", "メールアドレス２受信結果"),
            New System.Data.Common.DataColumnMapping("メールアドレス２受信時刻", "メールアドレス２受信時刻"),
            New System.Data.Common.DataColumnMapping("メールアドレス２送信回数", "メールアドレス２送信回数"),
            New System.Data.Common.DataColumnMapping("メールアドレス２送信結果", "メールアドレス２送信結果"),
            New System.Data.Common.DataColumnMapping("メールアドレス２送信時刻", "メールアドレス２送信時刻"),
            New System.Data.Common.DataColumnMapping("メールアドレス２本文", "メールアドレス２本文"),
            New System.Data.Common.DataColumnMapping("メールアドレス２本文(2)", "メールアドレス２本文(2)"),
            New System.Data.Common.DataColumnMapping("メールアドレス２予定時刻", "メールアドレス２予定時刻"),
            New System.Data.Common.DataColumnMapping("最終結果", "最終結果"),
            New System.Data.Common.DataColumnMapping("最終結果内容", "最終結果内容"),
            New System.Data.Common.DataColumnMapping("グループ番号", "グループ番号"),
            New System.Data.Common.DataColumnMapping("ワンタッチ番号", "ワンタッチ番号"),
            New System.Data.Common.DataColumnMapping("個人規制（共通時）", "個人規制（共通時）"),
            New System.Data.Common.DataColumnMapping("住所", "住所"),
            New System.Data.Common.DataColumnMapping("メモ", "メモ"),
            New System.Data.Common.DataColumnMapping("ID", "ID")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT ID, [グループ番号], [設定] FROM [グループ参照] ORDER BY [グループ番号]"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'グループ参照Adapter1
        '
        Me.グループ参照Adapter1.SelectCommand = Me.OleDbSelectCommand2
        Me.グループ参照Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "グループ参照", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("グループ番号", "グループ番号"), New System.Data.Common.DataColumnMapping("設定", "設定")})})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT ID, [ワンタッチ番号], [設定] FROM [ワンタッチ参照] ORDER BY [ワンタッチ番号]"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'ワンタッチ参照Adapter1
        '
        Me.ワンタッチ参照Adapter1.SelectCommand = Me.OleDbSelectCommand3
        Me.ワンタッチ参照Adapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ワンタッチ参照", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("ワンタッチ番号", "ワンタッチ番号"), New System.Data.Common.DataColumnMapping("設定", "設定")})})
        '
        '個人結果DataSet
        '
        Me.個人結果DataSet.DataSetName = "個人結果DataSet"
        Me.個人結果DataSet.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Form14
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 736)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form14"
        Me.ShowInTaskbar = False
        Me.Text = "通知結果"
        CType(Me.個人結果DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.グループ参照DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ワンタッチ参照DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents 個人結果Adapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents グループ参照Adapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ワンタッチ参照Adapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents 個人結果DataSet As WindowsApplication1.DataSet33
    Friend WithEvents グループ参照DataSet As WindowsApplication1.Form14.グループ参照DataSetType
    Friend WithEvents ワンタッチ参照DataSet As WindowsApplication1.Form14.ワンタッチ参照DataSetType

    '''<summary>
    '''Typed DataSet of a reference table of 通知結果.mdb: ID, the group or one-touch number and 設定
    '''(how many persons of the result belong to it; 0 = none), all Integer.
    '''</summary>
    Public MustInherit Class 参照DataSetType
        Inherits System.Data.DataSet

        Protected ReadOnly table参照 As System.Data.DataTable

        Protected Sub New(ByVal table_name As String, ByVal no_column As String)
            MyBase.New(table_name & "DataSet")
            Me.Locale = New System.Globalization.CultureInfo("ja-JP")
            Me.table参照 = Me.Tables.Add(table_name)
            Me.table参照.Columns.Add("ID", GetType(Integer))
            Me.table参照.Columns.Add(no_column, GetType(Integer))
            Me.table参照.Columns.Add("設定", GetType(Integer))
        End Sub
    End Class

    '''<summary>
    '''Table グループ参照 (グループ番号, 設定).
    '''</summary>
    Public Class グループ参照DataSetType
        Inherits 参照DataSetType

        Public Sub New()
            MyBase.New("グループ参照", "グループ番号")
        End Sub

        Public ReadOnly Property グループ参照() As System.Data.DataTable
            Get
                Return Me.table参照
            End Get
        End Property
    End Class

    '''<summary>
    '''Table ワンタッチ参照 (ワンタッチ番号, 設定).
    '''</summary>
    Public Class ワンタッチ参照DataSetType
        Inherits 参照DataSetType

        Public Sub New()
            MyBase.New("ワンタッチ参照", "ワンタッチ番号")
        End Sub

        Public ReadOnly Property ワンタッチ参照() As System.Data.DataTable
            Get
                Return Me.table参照
            End Get
        End Property
    End Class

End Class
