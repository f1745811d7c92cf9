Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data (タイマー.mdb). Column order is relied on (ItemArray); ID (AutoNumber key) is last.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet23
    Inherits Global.System.Data.DataSet

    Private tableタイマー内容 As タイマー内容DataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property タイマー内容() As タイマー内容DataTable
        Get
            Return Me.tableタイマー内容
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet23"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.tableタイマー内容 = New タイマー内容DataTable()
        MyBase.Tables.Add(Me.tableタイマー内容)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (タイマー.mdb table タイマー内容).
    '''</summary>
    Public Class タイマー内容DataTable
        Inherits Global.System.Data.TypedTableBase(Of タイマー内容Row)

        Public Sub New()
            MyBase.New
            Me.TableName = "タイマー内容"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As タイマー内容Row
            Get
                Return CType(Me.Rows(index),タイマー内容Row)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New タイマー内容Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(タイマー内容Row)
        End Function

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("タイマー番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("タイマー名", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ワンタッチ設定数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("曜日指定", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("開始時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("終了時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("人数制限　RQ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("設定人数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ワンタッチ情報１", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ワンタッチ情報２", GetType(String), Nothing, Global.System.Data.MappingType.Element))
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
    Public Class タイマー内容Row
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
