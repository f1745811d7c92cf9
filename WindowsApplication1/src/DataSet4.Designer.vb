Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet4
    Inherits Global.System.Data.DataSet

    Private table着信設定 As 着信設定DataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property 着信設定() As 着信設定DataTable
        Get
            Return Me.table着信設定
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet4"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet4.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.table着信設定 = New 着信設定DataTable()
        MyBase.Tables.Add(Me.table着信設定)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (設定.mdb table 着信設定).
    '''</summary>
    Public Class 着信設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of 着信設定Row)

        Private column着信設定 As Global.System.Data.DataColumn

        Private column_着信設定_本人確認メッセージ使用 As Global.System.Data.DataColumn

        Private column_着信設定_本人確認メッセージ送出回数 As Global.System.Data.DataColumn

        Private column_着信設定_本人確認メッセージポーズ時間 As Global.System.Data.DataColumn

        Private column_着信設定_情報メッセージ送出回数 As Global.System.Data.DataColumn

        Private column_着信設定_情報メッセージポーズ時間 As Global.System.Data.DataColumn

        Private column_着信_ＩＤ種別 As Global.System.Data.DataColumn

        Private column_着信_不特定ＩＤ番号設定 As Global.System.Data.DataColumn

        Private column_着信_ＩＤ未確認後の情報メッセージ送出 As Global.System.Data.DataColumn

        Private column_着信_ＹＥＳ_ＮＯ回答 As Global.System.Data.DataColumn

        Private column_着信_ナンバーＤ使用 As Global.System.Data.DataColumn

        Private column着信待受け時間 As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "着信設定"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property 着信設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column着信設定
            End Get
        End Property

        Public ReadOnly Property _着信設定_本人確認メッセージ使用Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_着信設定_本人確認メッセージ使用
            End Get
        End Property

        Public ReadOnly Property _着信設定_本人確認メッセージ送出回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_着信設定_本人確認メッセージ送出回数
            End Get
        End Property

        Public ReadOnly Property _着信設定_本人確認メッセージポーズ時間Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_着信設定_本人確認メッセージポーズ時間
            End Get
        End Property

        Public ReadOnly Property _着信設定_情報メッセージ送出回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_着信設定_情報メッセージ送出回数
            End Get
        End Property

        Public ReadOnly Property _着信設定_情報メッセージポーズ時間Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_着信設定_情報メッセージポーズ時間
            End Get
        End Property

        Public ReadOnly Property _着信_ＩＤ種別Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_着信_ＩＤ種別
            End Get
        End Property

        Public ReadOnly Property _着信_不特定ＩＤ番号設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_着信_不特定ＩＤ番号設定
            End Get
        End Property

        Public ReadOnly Property _着信_ＩＤ未確認後の情報メッセージ送出Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_着信_ＩＤ未確認後の情報メッセージ送出
            End Get
        End Property

        Public ReadOnly Property _着信_ＹＥＳ_ＮＯ回答Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_着信_ＹＥＳ_ＮＯ回答
            End Get
        End Property

        Public ReadOnly Property _着信_ナンバーＤ使用Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_着信_ナンバーＤ使用
            End Get
        End Property

        Public ReadOnly Property 着信待受け時間Column() As Global.System.Data.DataColumn
            Get
                Return Me.column着信待受け時間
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As 着信設定Row
            Get
                Return CType(Me.Rows(index),着信設定Row)
            End Get
        End Property

        Public Sub Add着信設定Row(ByVal row As 着信設定Row)
            Me.Rows.Add(row)
        End Sub

        Public Function New着信設定Row() As 着信設定Row
            Return CType(Me.NewRow,着信設定Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 着信設定Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(着信設定Row)
        End Function

        Private Sub InitClass()
            Me.column着信設定 = New Global.System.Data.DataColumn("着信設定", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column着信設定)
            Me.column_着信設定_本人確認メッセージ使用 = New Global.System.Data.DataColumn("着信設定　本人確認メッセージ使用", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_着信設定_本人確認メッセージ使用)
            Me.column_着信設定_本人確認メッセージ送出回数 = New Global.System.Data.DataColumn("着信設定　本人確認メッセージ送出回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_着信設定_本人確認メッセージ送出回数)
            Me.column_着信設定_本人確認メッセージポーズ時間 = New Global.System.Data.DataColumn("着信設定　本人確認メッセージポーズ時間", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_着信設定_本人確認メッセージポーズ時間)
            Me.column_着信設定_情報メッセージ送出回数 = New Global.System.Data.DataColumn("着信設定　情報メッセージ送出回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_着信設定_情報メッセージ送出回数)
            Me.column_着信設定_情報メッセージポーズ時間 = New Global.System.Data.DataColumn("着信設定　情報メッセージポーズ時間", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_着信設定_情報メッセージポーズ時間)
            Me.column_着信_ＩＤ種別 = New Global.System.Data.DataColumn("着信　ＩＤ種別", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_着信_ＩＤ種別)
            Me.column_着信_不特定ＩＤ番号設定 = New Global.System.Data.DataColumn("着信　不特定ＩＤ番号設定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_着信_不特定ＩＤ番号設定)
            Me.column_着信_ＩＤ未確認後の情報メッセージ送出 = New Global.System.Data.DataColumn("着信　ＩＤ未確認後の情報メッセージ送出", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_着信_ＩＤ未確認後の情報メッセージ送出)
            Me.column_着信_ＹＥＳ_ＮＯ回答 = New Global.System.Data.DataColumn("着信　ＹＥＳ／ＮＯ回答", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_着信_ＹＥＳ_ＮＯ回答)
            Me.column_着信_ナンバーＤ使用 = New Global.System.Data.DataColumn("着信　ナンバーＤ使用", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_着信_ナンバーＤ使用)
            Me.column着信待受け時間 = New Global.System.Data.DataColumn("着信待受け時間", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column着信待受け時間)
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
    Public Class 着信設定Row
        Inherits Global.System.Data.DataRow

        Private table着信設定 As 着信設定DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table着信設定 = CType(Me.Table,着信設定DataTable)
        End Sub

        Public Property 着信設定() As Integer
            Get
                Try 
                    Return CType(Me(Me.table着信設定.着信設定Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '着信設定' にある列 '着信設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table着信設定.着信設定Column) = value
            End Set
        End Property

        Public Property _着信設定_本人確認メッセージ使用() As Integer
            Get
                Try 
                    Return CType(Me(Me.table着信設定._着信設定_本人確認メッセージ使用Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '着信設定' にある列 '着信設定　本人確認メッセージ使用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table着信設定._着信設定_本人確認メッセージ使用Column) = value
            End Set
        End Property

        Public Property _着信設定_本人確認メッセージ送出回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table着信設定._着信設定_本人確認メッセージ送出回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '着信設定' にある列 '着信設定　本人確認メッセージ送出回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table着信設定._着信設定_本人確認メッセージ送出回数Column) = value
            End Set
        End Property

        Public Property _着信設定_本人確認メッセージポーズ時間() As Integer
            Get
                Try 
                    Return CType(Me(Me.table着信設定._着信設定_本人確認メッセージポーズ時間Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '着信設定' にある列 '着信設定　本人確認メッセージポーズ時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table着信設定._着信設定_本人確認メッセージポーズ時間Column) = value
            End Set
        End Property

        Public Property _着信設定_情報メッセージ送出回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table着信設定._着信設定_情報メッセージ送出回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '着信設定' にある列 '着信設定　情報メッセージ送出回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table着信設定._着信設定_情報メッセージ送出回数Column) = value
            End Set
        End Property

        Public Property _着信設定_情報メッセージポーズ時間() As Integer
            Get
                Try 
                    Return CType(Me(Me.table着信設定._着信設定_情報メッセージポーズ時間Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '着信設定' にある列 '着信設定　情報メッセージポーズ時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table着信設定._着信設定_情報メッセージポーズ時間Column) = value
            End Set
        End Property

        Public Property _着信_ＩＤ種別() As Integer
            Get
                Try 
                    Return CType(Me(Me.table着信設定._着信_ＩＤ種別Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '着信設定' にある列 '着信　ＩＤ種別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table着信設定._着信_ＩＤ種別Column) = value
            End Set
        End Property

        Public Property _着信_不特定ＩＤ番号設定() As String
            Get
                Try 
                    Return CType(Me(Me.table着信設定._着信_不特定ＩＤ番号設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '着信設定' にある列 '着信　不特定ＩＤ番号設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table着信設定._着信_不特定ＩＤ番号設定Column) = value
            End Set
        End Property

        Public Property _着信_ＩＤ未確認後の情報メッセージ送出() As Integer
            Get
                Try 
                    Return CType(Me(Me.table着信設定._着信_ＩＤ未確認後の情報メッセージ送出Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '着信設定' にある列 '着信　ＩＤ未確認後の情報メッセージ送出' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table着信設定._着信_ＩＤ未確認後の情報メッセージ送出Column) = value
            End Set
        End Property

        Public Property _着信_ＹＥＳ_ＮＯ回答() As Integer
            Get
                Try 
                    Return CType(Me(Me.table着信設定._着信_ＹＥＳ_ＮＯ回答Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '着信設定' にある列 '着信　ＹＥＳ／ＮＯ回答' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table着信設定._着信_ＹＥＳ_ＮＯ回答Column) = value
            End Set
        End Property

        Public Property _着信_ナンバーＤ使用() As Integer
            Get
                Try 
                    Return CType(Me(Me.table着信設定._着信_ナンバーＤ使用Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '着信設定' にある列 '着信　ナンバーＤ使用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table着信設定._着信_ナンバーＤ使用Column) = value
            End Set
        End Property

        Public Property 着信待受け時間() As Integer
            Get
                Try 
                    Return CType(Me(Me.table着信設定.着信待受け時間Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '着信設定' にある列 '着信待受け時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table着信設定.着信待受け時間Column) = value
            End Set
        End Property

        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table着信設定.IDColumn),Integer)
            End Get
            Set
                Me(Me.table着信設定.IDColumn) = value
            End Set
        End Property

    End Class
End Class
