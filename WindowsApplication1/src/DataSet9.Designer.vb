Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet9
    Inherits Global.System.Data.DataSet

    Private tableリモート設定 As リモート設定DataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property リモート設定() As リモート設定DataTable
        Get
            Return Me.tableリモート設定
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet9"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet9.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.tableリモート設定 = New リモート設定DataTable()
        MyBase.Tables.Add(Me.tableリモート設定)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (設定.mdb table リモート設定).
    '''</summary>
    Public Class リモート設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of リモート設定Row)

        Private columnＩＤ As Global.System.Data.DataColumn

        Private columnID1 As Global.System.Data.DataColumn

        Private columnリモート番号 As Global.System.Data.DataColumn

        Private column名前 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "リモート設定"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property ＩＤColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnＩＤ
            End Get
        End Property

        Public ReadOnly Property ID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnID1
            End Get
        End Property

        Public ReadOnly Property リモート番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnリモート番号
            End Get
        End Property

        Public ReadOnly Property 名前Column() As Global.System.Data.DataColumn
            Get
                Return Me.column名前
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As リモート設定Row
            Get
                Return CType(Me.Rows(index),リモート設定Row)
            End Get
        End Property

        Public Sub Addリモート設定Row(ByVal row As リモート設定Row)
            Me.Rows.Add(row)
        End Sub

        Public Function Newリモート設定Row() As リモート設定Row
            Return CType(Me.NewRow,リモート設定Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New リモート設定Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(リモート設定Row)
        End Function

        Private Sub InitClass()
            Me.columnＩＤ = New Global.System.Data.DataColumn("ＩＤ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnＩＤ)
            Me.columnID1 = New Global.System.Data.DataColumn("ID1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID1)
            Me.columnリモート番号 = New Global.System.Data.DataColumn("リモート番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnリモート番号)
            Me.column名前 = New Global.System.Data.DataColumn("名前", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column名前)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID1}, true))
            Me.columnID1.AutoIncrement = true
            Me.columnID1.AllowDBNull = false
            Me.columnID1.Unique = true
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class リモート設定Row
        Inherits Global.System.Data.DataRow

        Private tableリモート設定 As リモート設定DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableリモート設定 = CType(Me.Table,リモート設定DataTable)
        End Sub

        Public Property ＩＤ() As String
            Get
                Try 
                    Return CType(Me(Me.tableリモート設定.ＩＤColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'リモート設定' にある列 'ＩＤ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableリモート設定.ＩＤColumn) = value
            End Set
        End Property

        Public Property ID1() As Integer
            Get
                Return CType(Me(Me.tableリモート設定.ID1Column),Integer)
            End Get
            Set
                Me(Me.tableリモート設定.ID1Column) = value
            End Set
        End Property

        Public Property リモート番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableリモート設定.リモート番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'リモート設定' にある列 'リモート番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableリモート設定.リモート番号Column) = value
            End Set
        End Property

        Public Property 名前() As String
            Get
                Try 
                    Return CType(Me(Me.tableリモート設定.名前Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'リモート設定' にある列 '名前' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableリモート設定.名前Column) = value
            End Set
        End Property

    End Class
End Class
