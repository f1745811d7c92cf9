Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet17
    Inherits Global.System.Data.DataSet

    Private table情報別設定 As 情報別設定DataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property 情報別設定() As 情報別設定DataTable
        Get
            Return Me.table情報別設定
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet17"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet17.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.table情報別設定 = New 情報別設定DataTable()
        MyBase.Tables.Add(Me.table情報別設定)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (情報別.mdb table 情報別設定).
    '''</summary>
    Public Class 情報別設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of 情報別設定Row)

        Private columnID As Global.System.Data.DataColumn

        Private column通知先１設定 As Global.System.Data.DataColumn

        Private column通知先２設定 As Global.System.Data.DataColumn

        Private column通知先３設定 As Global.System.Data.DataColumn

        Private column通知先４設定 As Global.System.Data.DataColumn

        Private column通知先５設定 As Global.System.Data.DataColumn

        Private column通知先６設定 As Global.System.Data.DataColumn

        Private column通知先７設定 As Global.System.Data.DataColumn

        Private column通知先８設定 As Global.System.Data.DataColumn

        Private column通知先９設定 As Global.System.Data.DataColumn

        Private column通知先１０設定 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "情報別設定"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property 通知先１設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先１設定
            End Get
        End Property

        Public ReadOnly Property 通知先２設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先２設定
            End Get
        End Property

        Public ReadOnly Property 通知先３設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先３設定
            End Get
        End Property

        Public ReadOnly Property 通知先４設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先４設定
            End Get
        End Property

        Public ReadOnly Property 通知先５設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先５設定
            End Get
        End Property

        Public ReadOnly Property 通知先６設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先６設定
            End Get
        End Property

        Public ReadOnly Property 通知先７設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先７設定
            End Get
        End Property

        Public ReadOnly Property 通知先８設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先８設定
            End Get
        End Property

        Public ReadOnly Property 通知先９設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先９設定
            End Get
        End Property

        Public ReadOnly Property 通知先１０設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先１０設定
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As 情報別設定Row
            Get
                Return CType(Me.Rows(index),情報別設定Row)
            End Get
        End Property

        Public Sub Add情報別設定Row(ByVal row As 情報別設定Row)
            Me.Rows.Add(row)
        End Sub

        Public Function New情報別設定Row() As 情報別設定Row
            Return CType(Me.NewRow,情報別設定Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 情報別設定Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(情報別設定Row)
        End Function

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.column通知先１設定 = New Global.System.Data.DataColumn("通知先１設定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先１設定)
            Me.column通知先２設定 = New Global.System.Data.DataColumn("通知先２設定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先２設定)
            Me.column通知先３設定 = New Global.System.Data.DataColumn("通知先３設定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先３設定)
            Me.column通知先４設定 = New Global.System.Data.DataColumn("通知先４設定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先４設定)
            Me.column通知先５設定 = New Global.System.Data.DataColumn("通知先５設定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先５設定)
            Me.column通知先６設定 = New Global.System.Data.DataColumn("通知先６設定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先６設定)
            Me.column通知先７設定 = New Global.System.Data.DataColumn("通知先７設定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先７設定)
            Me.column通知先８設定 = New Global.System.Data.DataColumn("通知先８設定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先８設定)
            Me.column通知先９設定 = New Global.System.Data.DataColumn("通知先９設定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先９設定)
            Me.column通知先１０設定 = New Global.System.Data.DataColumn("通知先１０設定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先１０設定)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class 情報別設定Row
        Inherits Global.System.Data.DataRow

        Private table情報別設定 As 情報別設定DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table情報別設定 = CType(Me.Table,情報別設定DataTable)
        End Sub

        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table情報別設定.IDColumn),Integer)
            End Get
            Set
                Me(Me.table情報別設定.IDColumn) = value
            End Set
        End Property

        Public Property 通知先１設定() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別設定.通知先１設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別設定' にある列 '通知先１設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別設定.通知先１設定Column) = value
            End Set
        End Property

        Public Property 通知先２設定() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別設定.通知先２設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別設定' にある列 '通知先２設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別設定.通知先２設定Column) = value
            End Set
        End Property

        Public Property 通知先３設定() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別設定.通知先３設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別設定' にある列 '通知先３設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別設定.通知先３設定Column) = value
            End Set
        End Property

        Public Property 通知先４設定() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別設定.通知先４設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別設定' にある列 '通知先４設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別設定.通知先４設定Column) = value
            End Set
        End Property

        Public Property 通知先５設定() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別設定.通知先５設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別設定' にある列 '通知先５設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別設定.通知先５設定Column) = value
            End Set
        End Property

        Public Property 通知先６設定() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別設定.通知先６設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別設定' にある列 '通知先６設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別設定.通知先６設定Column) = value
            End Set
        End Property

        Public Property 通知先７設定() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別設定.通知先７設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別設定' にある列 '通知先７設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別設定.通知先７設定Column) = value
            End Set
        End Property

        Public Property 通知先８設定() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別設定.通知先８設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別設定' にある列 '通知先８設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別設定.通知先８設定Column) = value
            End Set
        End Property

        Public Property 通知先９設定() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別設定.通知先９設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別設定' にある列 '通知先９設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別設定.通知先９設定Column) = value
            End Set
        End Property

        Public Property 通知先１０設定() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別設定.通知先１０設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別設定' にある列 '通知先１０設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別設定.通知先１０設定Column) = value
            End Set
        End Property

    End Class
End Class
