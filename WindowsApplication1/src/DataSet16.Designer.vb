Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet16
    Inherits Global.System.Data.DataSet

    Private table情報別名 As 情報別名DataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property 情報別名() As 情報別名DataTable
        Get
            Return Me.table情報別名
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet16"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet16.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.table情報別名 = New 情報別名DataTable()
        MyBase.Tables.Add(Me.table情報別名)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (情報別.mdb table 情報別名).
    '''</summary>
    Public Class 情報別名DataTable
        Inherits Global.System.Data.TypedTableBase(Of 情報別名Row)

        Private columnID As Global.System.Data.DataColumn

        Private column情報名 As Global.System.Data.DataColumn

        Private column通知先１名 As Global.System.Data.DataColumn

        Private column通知先２名 As Global.System.Data.DataColumn

        Private column通知先３名 As Global.System.Data.DataColumn

        Private column通知先４名 As Global.System.Data.DataColumn

        Private column通知先５名 As Global.System.Data.DataColumn

        Private column通知先６名 As Global.System.Data.DataColumn

        Private column通知先７名 As Global.System.Data.DataColumn

        Private column通知先８名 As Global.System.Data.DataColumn

        Private column通知先９名 As Global.System.Data.DataColumn

        Private column通知先１０名 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "情報別名"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property 情報名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column情報名
            End Get
        End Property

        Public ReadOnly Property 通知先１名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先１名
            End Get
        End Property

        Public ReadOnly Property 通知先２名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先２名
            End Get
        End Property

        Public ReadOnly Property 通知先３名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先３名
            End Get
        End Property

        Public ReadOnly Property 通知先４名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先４名
            End Get
        End Property

        Public ReadOnly Property 通知先５名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先５名
            End Get
        End Property

        Public ReadOnly Property 通知先６名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先６名
            End Get
        End Property

        Public ReadOnly Property 通知先７名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先７名
            End Get
        End Property

        Public ReadOnly Property 通知先８名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先８名
            End Get
        End Property

        Public ReadOnly Property 通知先９名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先９名
            End Get
        End Property

        Public ReadOnly Property 通知先１０名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先１０名
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As 情報別名Row
            Get
                Return CType(Me.Rows(index),情報別名Row)
            End Get
        End Property

        Public Sub Add情報別名Row(ByVal row As 情報別名Row)
            Me.Rows.Add(row)
        End Sub

        Public Function New情報別名Row() As 情報別名Row
            Return CType(Me.NewRow,情報別名Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 情報別名Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(情報別名Row)
        End Function

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.column情報名 = New Global.System.Data.DataColumn("情報名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column情報名)
            Me.column通知先１名 = New Global.System.Data.DataColumn("通知先１名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先１名)
            Me.column通知先２名 = New Global.System.Data.DataColumn("通知先２名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先２名)
            Me.column通知先３名 = New Global.System.Data.DataColumn("通知先３名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先３名)
            Me.column通知先４名 = New Global.System.Data.DataColumn("通知先４名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先４名)
            Me.column通知先５名 = New Global.System.Data.DataColumn("通知先５名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先５名)
            Me.column通知先６名 = New Global.System.Data.DataColumn("通知先６名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先６名)
            Me.column通知先７名 = New Global.System.Data.DataColumn("通知先７名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先７名)
            Me.column通知先８名 = New Global.System.Data.DataColumn("通知先８名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先８名)
            Me.column通知先９名 = New Global.System.Data.DataColumn("通知先９名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先９名)
            Me.column通知先１０名 = New Global.System.Data.DataColumn("通知先１０名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先１０名)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class 情報別名Row
        Inherits Global.System.Data.DataRow

        Private table情報別名 As 情報別名DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table情報別名 = CType(Me.Table,情報別名DataTable)
        End Sub

        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table情報別名.IDColumn),Integer)
            End Get
            Set
                Me(Me.table情報別名.IDColumn) = value
            End Set
        End Property

        Public Property 情報名() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別名.情報名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別名' にある列 '情報名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別名.情報名Column) = value
            End Set
        End Property

        Public Property 通知先１名() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別名.通知先１名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別名' にある列 '通知先１名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別名.通知先１名Column) = value
            End Set
        End Property

        Public Property 通知先２名() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別名.通知先２名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別名' にある列 '通知先２名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別名.通知先２名Column) = value
            End Set
        End Property

        Public Property 通知先３名() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別名.通知先３名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別名' にある列 '通知先３名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別名.通知先３名Column) = value
            End Set
        End Property

        Public Property 通知先４名() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別名.通知先４名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別名' にある列 '通知先４名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別名.通知先４名Column) = value
            End Set
        End Property

        Public Property 通知先５名() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別名.通知先５名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別名' にある列 '通知先５名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別名.通知先５名Column) = value
            End Set
        End Property

        Public Property 通知先６名() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別名.通知先６名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別名' にある列 '通知先６名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別名.通知先６名Column) = value
            End Set
        End Property

        Public Property 通知先７名() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別名.通知先７名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別名' にある列 '通知先７名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別名.通知先７名Column) = value
            End Set
        End Property

        Public Property 通知先８名() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別名.通知先８名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別名' にある列 '通知先８名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別名.通知先８名Column) = value
            End Set
        End Property

        Public Property 通知先９名() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別名.通知先９名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別名' にある列 '通知先９名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別名.通知先９名Column) = value
            End Set
        End Property

        Public Property 通知先１０名() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別名.通知先１０名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別名' にある列 '通知先１０名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別名.通知先１０名Column) = value
            End Set
        End Property

    End Class
End Class
