Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data (ワンタッチ.mdb). Column order is relied on (ItemArray); ID (AutoNumber key) is last.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet22
    Inherits Global.System.Data.DataSet

    Private tableワンタッチ情報 As ワンタッチ情報DataTable

    Private tableワンタッチ_グループ情報 As ワンタッチ_グループ情報DataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property ワンタッチ情報() As ワンタッチ情報DataTable
        Get
            Return Me.tableワンタッチ情報
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property ワンタッチ_グループ情報() As ワンタッチ_グループ情報DataTable
        Get
            Return Me.tableワンタッチ_グループ情報
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet22"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.tableワンタッチ情報 = New ワンタッチ情報DataTable()
        MyBase.Tables.Add(Me.tableワンタッチ情報)
        Me.tableワンタッチ_グループ情報 = New ワンタッチ_グループ情報DataTable()
        MyBase.Tables.Add(Me.tableワンタッチ_グループ情報)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (ワンタッチ.mdb table ワンタッチ情報).
    '''</summary>
    Public Class ワンタッチ情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of ワンタッチ情報Row)

        Public Sub New()
            MyBase.New
            Me.TableName = "ワンタッチ情報"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As ワンタッチ情報Row
            Get
                Return CType(Me.Rows(index),ワンタッチ情報Row)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ワンタッチ情報Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ワンタッチ情報Row)
        End Function

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ワンタッチ番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ワンタッチ名", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("グループ設定数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("発信　本人確認メッセージ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("発信　情報メッセージ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("発信　メール", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("発信　ポケベル", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("通知対象", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("着信　本人確認メッセージ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("着信　情報メッセージ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("人数制限RQ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("人数制限全数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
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
    Public Class ワンタッチ情報Row
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class (ワンタッチ.mdb table ワンタッチ_グループ情報).
    '''</summary>
    Public Class ワンタッチ_グループ情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of ワンタッチ_グループ情報Row)

        Public Sub New()
            MyBase.New
            Me.TableName = "ワンタッチ_グループ情報"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As ワンタッチ_グループ情報Row
            Get
                Return CType(Me.Rows(index),ワンタッチ_グループ情報Row)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ワンタッチ_グループ情報Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ワンタッチ_グループ情報Row)
        End Function

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("グループ情報", GetType(String), Nothing, Global.System.Data.MappingType.Element))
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
    Public Class ワンタッチ_グループ情報Row
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class
