Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data (個人グループ.mdb). ID (AutoNumber key) is last.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet25
    Inherits Global.System.Data.DataSet

    Private table個人_グループ As 個人_グループDataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property 個人_グループ() As 個人_グループDataTable
        Get
            Return Me.table個人_グループ
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet25"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.table個人_グループ = New 個人_グループDataTable()
        MyBase.Tables.Add(Me.table個人_グループ)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (個人グループ.mdb table 個人_グループ).
    '''</summary>
    Public Class 個人_グループDataTable
        Inherits Global.System.Data.TypedTableBase(Of 個人_グループRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "個人_グループ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As 個人_グループRow
            Get
                Return CType(Me.Rows(index),個人_グループRow)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 個人_グループRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(個人_グループRow)
        End Function

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("シリアル番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("グループ番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("個人情報", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("個人設定", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Dim columnID As New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(columnID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {columnID}, true))
            columnID.AutoIncrement = true
            columnID.AllowDBNull = false
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class 個人_グループRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
