Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet20
    Inherits Global.System.Data.DataSet

    Private tableワンタッチ_グループ As ワンタッチ_グループDataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property ワンタッチ_グループ() As ワンタッチ_グループDataTable
        Get
            Return Me.tableワンタッチ_グループ
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet20"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet20.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.tableワンタッチ_グループ = New ワンタッチ_グループDataTable()
        MyBase.Tables.Add(Me.tableワンタッチ_グループ)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (ワンタッチワーク.mdb table ワンタッチ_グループ).
    '''</summary>
    Public Class ワンタッチ_グループDataTable
        Inherits Global.System.Data.TypedTableBase(Of ワンタッチ_グループRow)

        Private columnID As Global.System.Data.DataColumn

        Private columnグループ番号 As Global.System.Data.DataColumn

        Private column設定内容 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ワンタッチ_グループ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property グループ番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnグループ番号
            End Get
        End Property

        Public ReadOnly Property 設定内容Column() As Global.System.Data.DataColumn
            Get
                Return Me.column設定内容
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ワンタッチ_グループRow
            Get
                Return CType(Me.Rows(index),ワンタッチ_グループRow)
            End Get
        End Property

        Public Sub Addワンタッチ_グループRow(ByVal row As ワンタッチ_グループRow)
            Me.Rows.Add(row)
        End Sub

        Public Function Newワンタッチ_グループRow() As ワンタッチ_グループRow
            Return CType(Me.NewRow,ワンタッチ_グループRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ワンタッチ_グループRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ワンタッチ_グループRow)
        End Function

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnグループ番号 = New Global.System.Data.DataColumn("グループ番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnグループ番号)
            Me.column設定内容 = New Global.System.Data.DataColumn("設定内容", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column設定内容)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ワンタッチ_グループRow
        Inherits Global.System.Data.DataRow

        Private tableワンタッチ_グループ As ワンタッチ_グループDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableワンタッチ_グループ = CType(Me.Table,ワンタッチ_グループDataTable)
        End Sub

        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableワンタッチ_グループ.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableワンタッチ_グループ.IDColumn) = value
            End Set
        End Property

        Public Property グループ番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableワンタッチ_グループ.グループ番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ワンタッチ_グループ' にある列 'グループ番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableワンタッチ_グループ.グループ番号Column) = value
            End Set
        End Property

        Public Property 設定内容() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableワンタッチ_グループ.設定内容Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ワンタッチ_グループ' にある列 '設定内容' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableワンタッチ_グループ.設定内容Column) = value
            End Set
        End Property

    End Class
End Class
