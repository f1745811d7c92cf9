Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data (メール.mdb). ID (AutoNumber key) is last.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet31
    Inherits Global.System.Data.DataSet

    Private tableメール As メールDataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property メール() As メールDataTable
        Get
            Return Me.tableメール
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet31"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.tableメール = New メールDataTable()
        MyBase.Tables.Add(Me.tableメール)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (メール.mdb table メール).
    '''</summary>
    Public Class メールDataTable
        Inherits Global.System.Data.TypedTableBase(Of メールRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "メール"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As メールRow
            Get
                Return CType(Me.Rows(index),メールRow)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New メールRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(メールRow)
        End Function

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("メール番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("メール名", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ＳＵＢＪＥＣＴ", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("メール内容", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("メール内容２", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("メール内容３", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("添付　メールアドレス", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("添付　ＵＲＬ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("添付　発信時刻", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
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
    Public Class メールRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
