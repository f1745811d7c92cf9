Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data (グループ設定.mdb). Column order is relied on (ItemArray); ID (AutoNumber key) is last.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet21
    Inherits Global.System.Data.DataSet

    Private tableグループ設定 As グループ設定DataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property グループ設定() As グループ設定DataTable
        Get
            Return Me.tableグループ設定
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet21"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.tableグループ設定 = New グループ設定DataTable()
        MyBase.Tables.Add(Me.tableグループ設定)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (グループ設定.mdb table グループ設定).
    '''</summary>
    Public Class グループ設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of グループ設定Row)

        Public Sub New()
            MyBase.New
            Me.TableName = "グループ設定"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As グループ設定Row
            Get
                Return CType(Me.Rows(index),グループ設定Row)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New グループ設定Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(グループ設定Row)
        End Function

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("グループ番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("グループ名", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("個人情報数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("個人停止数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("人数制限　RQ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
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
    Public Class グループ設定Row
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
