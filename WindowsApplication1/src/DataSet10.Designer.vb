Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet10
    Inherits Global.System.Data.DataSet

    Private table通知中個人結果 As 通知中個人結果DataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property 通知中個人結果() As 通知中個人結果DataTable
        Get
            Return Me.table通知中個人結果
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet10"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet10.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.table通知中個人結果 = New 通知中個人結果DataTable()
        MyBase.Tables.Add(Me.table通知中個人結果)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (通知結果.mdb table 通知中個人結果).
    '''</summary>
    Public Class 通知中個人結果DataTable
        Inherits Global.System.Data.TypedTableBase(Of 通知中個人結果Row)

        Private columnシリアル番号 As Global.System.Data.DataColumn

        Private column個人登録番号 As Global.System.Data.DataColumn

        Private column管理番号 As Global.System.Data.DataColumn

        Private columnID番号 As Global.System.Data.DataColumn

        Private column名前 As Global.System.Data.DataColumn

        Private columnランク As Global.System.Data.DataColumn

        Private column所属名 As Global.System.Data.DataColumn

        Private column電話番号 As Global.System.Data.DataColumn

        Private column電話種別 As Global.System.Data.DataColumn

        Private column通知結果 As Global.System.Data.DataColumn

        Private column通知時刻 As Global.System.Data.DataColumn

        Private column予定時刻 As Global.System.Data.DataColumn

        Private columnリトライ回数 As Global.System.Data.DataColumn

        Private columnメールアドレス As Global.System.Data.DataColumn

        Private column送信時刻 As Global.System.Data.DataColumn

        Private column受信時刻 As Global.System.Data.DataColumn

        Private column受信結果 As Global.System.Data.DataColumn

        Private columnメール内容 As Global.System.Data.DataColumn

        Private column個人別停止 As Global.System.Data.DataColumn

        Private column住所 As Global.System.Data.DataColumn

        Private columnメモ As Global.System.Data.DataColumn

        Private columnグループ番号 As Global.System.Data.DataColumn

        Private columnワンタッチ番号 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "通知中個人結果"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property シリアル番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnシリアル番号
            End Get
        End Property

        Public ReadOnly Property 個人登録番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個人登録番号
            End Get
        End Property

        Public ReadOnly Property 管理番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column管理番号
            End Get
        End Property

        Public ReadOnly Property ID番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnID番号
            End Get
        End Property

        Public ReadOnly Property 名前Column() As Global.System.Data.DataColumn
            Get
                Return Me.column名前
            End Get
        End Property

        Public ReadOnly Property ランクColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnランク
            End Get
        End Property

        Public ReadOnly Property 所属名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column所属名
            End Get
        End Property

        Public ReadOnly Property 電話番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column電話番号
            End Get
        End Property

        Public ReadOnly Property 電話種別Column() As Global.System.Data.DataColumn
            Get
                Return Me.column電話種別
            End Get
        End Property

        Public ReadOnly Property 通知結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知結果
            End Get
        End Property

        Public ReadOnly Property 通知時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知時刻
            End Get
        End Property

        Public ReadOnly Property 予定時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column予定時刻
            End Get
        End Property

        Public ReadOnly Property リトライ回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnリトライ回数
            End Get
        End Property

        Public ReadOnly Property メールアドレスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス
            End Get
        End Property

        Public ReadOnly Property 送信時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column送信時刻
            End Get
        End Property

        Public ReadOnly Property 受信時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受信時刻
            End Get
        End Property

        Public ReadOnly Property 受信結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受信結果
            End Get
        End Property

        Public ReadOnly Property メール内容Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメール内容
            End Get
        End Property

        Public ReadOnly Property 個人別停止Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個人別停止
            End Get
        End Property

        Public ReadOnly Property 住所Column() As Global.System.Data.DataColumn
            Get
                Return Me.column住所
            End Get
        End Property

        Public ReadOnly Property メモColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnメモ
            End Get
        End Property

        Public ReadOnly Property グループ番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnグループ番号
            End Get
        End Property

        Public ReadOnly Property ワンタッチ番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnワンタッチ番号
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As 通知中個人結果Row
            Get
                Return CType(Me.Rows(index),通知中個人結果Row)
            End Get
        End Property

        Public Sub Add通知中個人結果Row(ByVal row As 通知中個人結果Row)
            Me.Rows.Add(row)
        End Sub

        Public Function New通知中個人結果Row() As 通知中個人結果Row
            Return CType(Me.NewRow,通知中個人結果Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 通知中個人結果Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(通知中個人結果Row)
        End Function

        Private Sub InitClass()
            Me.columnシリアル番号 = New Global.System.Data.DataColumn("シリアル番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnシリアル番号)
            Me.column個人登録番号 = New Global.System.Data.DataColumn("個人登録番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column個人登録番号)
            Me.column管理番号 = New Global.System.Data.DataColumn("管理番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column管理番号)
            Me.columnID番号 = New Global.System.Data.DataColumn("ID番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID番号)
            Me.column名前 = New Global.System.Data.DataColumn("名前", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column名前)
            Me.columnランク = New Global.System.Data.DataColumn("ランク", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnランク)
            Me.column所属名 = New Global.System.Data.DataColumn("所属名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column所属名)
            Me.column電話番号 = New Global.System.Data.DataColumn("電話番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column電話番号)
            Me.column電話種別 = New Global.System.Data.DataColumn("電話種別", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column電話種別)
            Me.column通知結果 = New Global.System.Data.DataColumn("通知結果", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知結果)
            Me.column通知時刻 = New Global.System.Data.DataColumn("通知時刻", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知時刻)
            Me.column予定時刻 = New Global.System.Data.DataColumn("予定時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column予定時刻)
            Me.columnリトライ回数 = New Global.System.Data.DataColumn("リトライ回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnリトライ回数)
            Me.columnメールアドレス = New Global.System.Data.DataColumn("メールアドレス", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス)
            Me.column送信時刻 = New Global.System.Data.DataColumn("送信時刻", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column送信時刻)
            Me.column受信時刻 = New Global.System.Data.DataColumn("受信時刻", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column受信時刻)
            Me.column受信結果 = New Global.System.Data.DataColumn("受信結果", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column受信結果)
            Me.columnメール内容 = New Global.System.Data.DataColumn("メール内容", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメール内容)
            Me.column個人別停止 = New Global.System.Data.DataColumn("個人別停止", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column個人別停止)
            Me.column住所 = New Global.System.Data.DataColumn("住所", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column住所)
            Me.columnメモ = New Global.System.Data.DataColumn("メモ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメモ)
            Me.columnグループ番号 = New Global.System.Data.DataColumn("グループ番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnグループ番号)
            Me.columnワンタッチ番号 = New Global.System.Data.DataColumn("ワンタッチ番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnワンタッチ番号)
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class 通知中個人結果Row
        Inherits Global.System.Data.DataRow

        Private table通知中個人結果 As 通知中個人結果DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table通知中個人結果 = CType(Me.Table,通知中個人結果DataTable)
        End Sub

        Public Property シリアル番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.シリアル番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 'シリアル番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.シリアル番号Column) = value
            End Set
        End Property

        Public Property 個人登録番号() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.個人登録番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '個人登録番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.個人登録番号Column) = value
            End Set
        End Property

        Public Property 管理番号() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.管理番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '管理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.管理番号Column) = value
            End Set
        End Property

        Public Property ID番号() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.ID番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 'ID番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.ID番号Column) = value
            End Set
        End Property

        Public Property 名前() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.名前Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '名前' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.名前Column) = value
            End Set
        End Property

        Public Property ランク() As Integer
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.ランクColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 'ランク' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.ランクColumn) = value
            End Set
        End Property

        Public Property 所属名() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.所属名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '所属名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.所属名Column) = value
            End Set
        End Property

        Public Property 電話番号() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.電話番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '電話番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.電話番号Column) = value
            End Set
        End Property

        Public Property 電話種別() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.電話種別Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '電話種別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.電話種別Column) = value
            End Set
        End Property

        Public Property 通知結果() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.通知結果Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '通知結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.通知結果Column) = value
            End Set
        End Property

        Public Property 通知時刻() As Integer
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.通知時刻Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '通知時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.通知時刻Column) = value
            End Set
        End Property

        Public Property 予定時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.予定時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '予定時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.予定時刻Column) = value
            End Set
        End Property

        Public Property リトライ回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.リトライ回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 'リトライ回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.リトライ回数Column) = value
            End Set
        End Property

        Public Property メールアドレス() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.メールアドレスColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 'メールアドレス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.メールアドレスColumn) = value
            End Set
        End Property

        Public Property 送信時刻() As Integer
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.送信時刻Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '送信時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.送信時刻Column) = value
            End Set
        End Property

        Public Property 受信時刻() As Integer
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.受信時刻Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '受信時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.受信時刻Column) = value
            End Set
        End Property

        Public Property 受信結果() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.受信結果Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '受信結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.受信結果Column) = value
            End Set
        End Property

        Public Property メール内容() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.メール内容Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 'メール内容' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.メール内容Column) = value
            End Set
        End Property

        Public Property 個人別停止() As Integer
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.個人別停止Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '個人別停止' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.個人別停止Column) = value
            End Set
        End Property

        Public Property 住所() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.住所Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 '住所' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.住所Column) = value
            End Set
        End Property

        Public Property メモ() As String
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.メモColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 'メモ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.メモColumn) = value
            End Set
        End Property

        Public Property グループ番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.グループ番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 'グループ番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.グループ番号Column) = value
            End Set
        End Property

        Public Property ワンタッチ番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table通知中個人結果.ワンタッチ番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知中個人結果' にある列 'ワンタッチ番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table通知中個人結果.ワンタッチ番号Column) = value
            End Set
        End Property

    End Class
End Class
