Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet51
    Inherits Global.System.Data.DataSet

    Private tableＬＡＮ設定 As ＬＡＮ設定DataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property ＬＡＮ設定() As ＬＡＮ設定DataTable
        Get
            Return Me.tableＬＡＮ設定
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet51"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet51.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.tableＬＡＮ設定 = New ＬＡＮ設定DataTable()
        MyBase.Tables.Add(Me.tableＬＡＮ設定)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (ＰＣ用設定.mdb table ＬＡＮ設定).
    '''</summary>
    Public Class ＬＡＮ設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of ＬＡＮ設定Row)

        Private columnＡＲＳ用ポート番号 As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnＩＰアドレス As Global.System.Data.DataColumn

        Private columnＬＡＮ設定 As Global.System.Data.DataColumn

        Private columnＰＣ用ポート番号 As Global.System.Data.DataColumn

        Private columnタイマ用ポート番号 As Global.System.Data.DataColumn

        Private column音声用ポート番号 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ＬＡＮ設定"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property ＡＲＳ用ポート番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnＡＲＳ用ポート番号
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property ＩＰアドレスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnＩＰアドレス
            End Get
        End Property

        Public ReadOnly Property ＬＡＮ設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnＬＡＮ設定
            End Get
        End Property

        Public ReadOnly Property ＰＣ用ポート番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnＰＣ用ポート番号
            End Get
        End Property

        Public ReadOnly Property タイマ用ポート番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnタイマ用ポート番号
            End Get
        End Property

        Public ReadOnly Property 音声用ポート番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column音声用ポート番号
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ＬＡＮ設定Row
            Get
                Return CType(Me.Rows(index),ＬＡＮ設定Row)
            End Get
        End Property

        Public Sub AddＬＡＮ設定Row(ByVal row As ＬＡＮ設定Row)
            Me.Rows.Add(row)
        End Sub

        Public Function NewＬＡＮ設定Row() As ＬＡＮ設定Row
            Return CType(Me.NewRow,ＬＡＮ設定Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ＬＡＮ設定Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ＬＡＮ設定Row)
        End Function

        Private Sub InitClass()
            Me.columnＡＲＳ用ポート番号 = New Global.System.Data.DataColumn("ＡＲＳ用ポート番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnＡＲＳ用ポート番号)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnＩＰアドレス = New Global.System.Data.DataColumn("ＩＰアドレス", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnＩＰアドレス)
            Me.columnＬＡＮ設定 = New Global.System.Data.DataColumn("ＬＡＮ設定", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnＬＡＮ設定)
            Me.columnＰＣ用ポート番号 = New Global.System.Data.DataColumn("ＰＣ用ポート番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnＰＣ用ポート番号)
            Me.columnタイマ用ポート番号 = New Global.System.Data.DataColumn("タイマ用ポート番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnタイマ用ポート番号)
            Me.column音声用ポート番号 = New Global.System.Data.DataColumn("音声用ポート番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column音声用ポート番号)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ＬＡＮ設定Row
        Inherits Global.System.Data.DataRow

        Private tableＬＡＮ設定 As ＬＡＮ設定DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableＬＡＮ設定 = CType(Me.Table,ＬＡＮ設定DataTable)
        End Sub

        Public Property ＡＲＳ用ポート番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＬＡＮ設定.ＡＲＳ用ポート番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＬＡＮ設定' にある列 'ＡＲＳ用ポート番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＬＡＮ設定.ＡＲＳ用ポート番号Column) = value
            End Set
        End Property

        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableＬＡＮ設定.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableＬＡＮ設定.IDColumn) = value
            End Set
        End Property

        Public Property ＩＰアドレス() As String
            Get
                Try 
                    Return CType(Me(Me.tableＬＡＮ設定.ＩＰアドレスColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＬＡＮ設定' にある列 'ＩＰアドレス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＬＡＮ設定.ＩＰアドレスColumn) = value
            End Set
        End Property

        Public Property ＬＡＮ設定() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＬＡＮ設定.ＬＡＮ設定Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＬＡＮ設定' にある列 'ＬＡＮ設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＬＡＮ設定.ＬＡＮ設定Column) = value
            End Set
        End Property

        Public Property ＰＣ用ポート番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＬＡＮ設定.ＰＣ用ポート番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＬＡＮ設定' にある列 'ＰＣ用ポート番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＬＡＮ設定.ＰＣ用ポート番号Column) = value
            End Set
        End Property

        Public Property タイマ用ポート番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＬＡＮ設定.タイマ用ポート番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＬＡＮ設定' にある列 'タイマ用ポート番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＬＡＮ設定.タイマ用ポート番号Column) = value
            End Set
        End Property

        Public Property 音声用ポート番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＬＡＮ設定.音声用ポート番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＬＡＮ設定' にある列 '音声用ポート番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＬＡＮ設定.音声用ポート番号Column) = value
            End Set
        End Property

    End Class
End Class
