Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet28
    Inherits Global.System.Data.DataSet

    Private table情報別通知 As 情報別通知DataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property 情報別通知() As 情報別通知DataTable
        Get
            Return Me.table情報別通知
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet28"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet28.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.table情報別通知 = New 情報別通知DataTable()
        MyBase.Tables.Add(Me.table情報別通知)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (情報別通知.mdb table 情報別通知).
    '''</summary>
    Public Class 情報別通知DataTable
        Inherits Global.System.Data.TypedTableBase(Of 情報別通知Row)

        Private column情報番号 As Global.System.Data.DataColumn

        Private column情報名 As Global.System.Data.DataColumn

        Private column通知先番号 As Global.System.Data.DataColumn

        Private column通知先名 As Global.System.Data.DataColumn

        Private column_発信_本人確認メッセージ As Global.System.Data.DataColumn

        Private column_発信_情報メッセージ As Global.System.Data.DataColumn

        Private column_発信_メール番号 As Global.System.Data.DataColumn

        Private column_発信_ポケベル番号 As Global.System.Data.DataColumn

        Private column通知対象 As Global.System.Data.DataColumn

        Private column_人数制限_ＲＱ As Global.System.Data.DataColumn

        Private column全人数 As Global.System.Data.DataColumn

        Private column_着信_本人確認メッセージ As Global.System.Data.DataColumn

        Private column_着信_情報メッセージ As Global.System.Data.DataColumn

        Private columnグループ設定１ As Global.System.Data.DataColumn

        Private columnグループ設定２ As Global.System.Data.DataColumn

        Private columnグループ設定数 As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "情報別通知"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property 情報番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column情報番号
            End Get
        End Property

        Public ReadOnly Property 情報名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column情報名
            End Get
        End Property

        Public ReadOnly Property 通知先番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先番号
            End Get
        End Property

        Public ReadOnly Property 通知先名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先名
            End Get
        End Property

        Public ReadOnly Property _発信_本人確認メッセージColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_発信_本人確認メッセージ
            End Get
        End Property

        Public ReadOnly Property _発信_情報メッセージColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_発信_情報メッセージ
            End Get
        End Property

        Public ReadOnly Property _発信_メール番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_発信_メール番号
            End Get
        End Property

        Public ReadOnly Property _発信_ポケベル番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_発信_ポケベル番号
            End Get
        End Property

        Public ReadOnly Property 通知対象Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知対象
            End Get
        End Property

        Public ReadOnly Property _人数制限_ＲＱColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_人数制限_ＲＱ
            End Get
        End Property

        Public ReadOnly Property 全人数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column全人数
            End Get
        End Property

        Public ReadOnly Property _着信_本人確認メッセージColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_着信_本人確認メッセージ
            End Get
        End Property

        Public ReadOnly Property _着信_情報メッセージColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_着信_情報メッセージ
            End Get
        End Property

        Public ReadOnly Property グループ設定１Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnグループ設定１
            End Get
        End Property

        Public ReadOnly Property グループ設定２Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnグループ設定２
            End Get
        End Property

        Public ReadOnly Property グループ設定数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnグループ設定数
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As 情報別通知Row
            Get
                Return CType(Me.Rows(index),情報別通知Row)
            End Get
        End Property

        Public Sub Add情報別通知Row(ByVal row As 情報別通知Row)
            Me.Rows.Add(row)
        End Sub

        Public Function New情報別通知Row() As 情報別通知Row
            Return CType(Me.NewRow,情報別通知Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 情報別通知Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(情報別通知Row)
        End Function

        Private Sub InitClass()
            Me.column情報番号 = New Global.System.Data.DataColumn("情報番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column情報番号)
            Me.column情報名 = New Global.System.Data.DataColumn("情報名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column情報名)
            Me.column通知先番号 = New Global.System.Data.DataColumn("通知先番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先番号)
            Me.column通知先名 = New Global.System.Data.DataColumn("通知先名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先名)
            Me.column_発信_本人確認メッセージ = New Global.System.Data.DataColumn("発信　本人確認メッセージ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_発信_本人確認メッセージ)
            Me.column_発信_情報メッセージ = New Global.System.Data.DataColumn("発信　情報メッセージ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_発信_情報メッセージ)
            Me.column_発信_メール番号 = New Global.System.Data.DataColumn("発信　メール番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_発信_メール番号)
            Me.column_発信_ポケベル番号 = New Global.System.Data.DataColumn("発信　ポケベル番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_発信_ポケベル番号)
            Me.column通知対象 = New Global.System.Data.DataColumn("通知対象", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知対象)
            Me.column_人数制限_ＲＱ = New Global.System.Data.DataColumn("人数制限　ＲＱ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_人数制限_ＲＱ)
            Me.column全人数 = New Global.System.Data.DataColumn("全人数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column全人数)
            Me.column_着信_本人確認メッセージ = New Global.System.Data.DataColumn("着信　本人確認メッセージ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_着信_本人確認メッセージ)
            Me.column_着信_情報メッセージ = New Global.System.Data.DataColumn("着信　情報メッセージ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_着信_情報メッセージ)
            Me.columnグループ設定１ = New Global.System.Data.DataColumn("グループ設定１", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnグループ設定１)
            Me.columnグループ設定２ = New Global.System.Data.DataColumn("グループ設定２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnグループ設定２)
            Me.columnグループ設定数 = New Global.System.Data.DataColumn("グループ設定数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnグループ設定数)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class 情報別通知Row
        Inherits Global.System.Data.DataRow

        Private table情報別通知 As 情報別通知DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table情報別通知 = CType(Me.Table,情報別通知DataTable)
        End Sub

        Public Property 情報番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別通知.情報番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 '情報番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知.情報番号Column) = value
            End Set
        End Property

        Public Property 情報名() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別通知.情報名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 '情報名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知.情報名Column) = value
            End Set
        End Property

        Public Property 通知先番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別通知.通知先番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 '通知先番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知.通知先番号Column) = value
            End Set
        End Property

        Public Property 通知先名() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別通知.通知先名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 '通知先名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知.通知先名Column) = value
            End Set
        End Property

        Public Property _発信_本人確認メッセージ() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別通知._発信_本人確認メッセージColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 '発信　本人確認メッセージ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知._発信_本人確認メッセージColumn) = value
            End Set
        End Property

        Public Property _発信_情報メッセージ() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別通知._発信_情報メッセージColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 '発信　情報メッセージ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知._発信_情報メッセージColumn) = value
            End Set
        End Property

        Public Property _発信_メール番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別通知._発信_メール番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 '発信　メール番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知._発信_メール番号Column) = value
            End Set
        End Property

        Public Property _発信_ポケベル番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別通知._発信_ポケベル番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 '発信　ポケベル番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知._発信_ポケベル番号Column) = value
            End Set
        End Property

        Public Property 通知対象() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別通知.通知対象Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 '通知対象' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知.通知対象Column) = value
            End Set
        End Property

        Public Property _人数制限_ＲＱ() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別通知._人数制限_ＲＱColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 '人数制限　ＲＱ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知._人数制限_ＲＱColumn) = value
            End Set
        End Property

        Public Property 全人数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別通知.全人数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 '全人数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知.全人数Column) = value
            End Set
        End Property

        Public Property _着信_本人確認メッセージ() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別通知._着信_本人確認メッセージColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 '着信　本人確認メッセージ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知._着信_本人確認メッセージColumn) = value
            End Set
        End Property

        Public Property _着信_情報メッセージ() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別通知._着信_情報メッセージColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 '着信　情報メッセージ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知._着信_情報メッセージColumn) = value
            End Set
        End Property

        Public Property グループ設定１() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別通知.グループ設定１Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 'グループ設定１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知.グループ設定１Column) = value
            End Set
        End Property

        Public Property グループ設定２() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別通知.グループ設定２Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 'グループ設定２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知.グループ設定２Column) = value
            End Set
        End Property

        Public Property グループ設定数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別通知.グループ設定数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別通知' にある列 'グループ設定数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別通知.グループ設定数Column) = value
            End Set
        End Property

        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table情報別通知.IDColumn),Integer)
            End Get
            Set
                Me(Me.table情報別通知.IDColumn) = value
            End Set
        End Property

    End Class
End Class
