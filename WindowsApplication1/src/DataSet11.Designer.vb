Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet11
    Inherits Global.System.Data.DataSet

    Private tableＰＣ用設定 As ＰＣ用設定DataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property ＰＣ用設定() As ＰＣ用設定DataTable
        Get
            Return Me.tableＰＣ用設定
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet11"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet11.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.tableＰＣ用設定 = New ＰＣ用設定DataTable()
        MyBase.Tables.Add(Me.tableＰＣ用設定)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (ＰＣ用設定.mdb table ＰＣ用設定).
    '''</summary>
    Public Class ＰＣ用設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of ＰＣ用設定Row)

        Private columnID As Global.System.Data.DataColumn

        Private columnメッセージ録再方式 As Global.System.Data.DataColumn

        Private columnワンタッチボタンＯＦＦ As Global.System.Data.DataColumn

        Private columnワンタッチボタンＯＮ As Global.System.Data.DataColumn

        Private column個人情報ＩＤ番号表示 As Global.System.Data.DataColumn

        Private column個人情報ポケベル表示 As Global.System.Data.DataColumn

        Private column個人情報メール表示 As Global.System.Data.DataColumn

        Private column個人情報メモ表示 As Global.System.Data.DataColumn

        Private column個人情報ランク表示 As Global.System.Data.DataColumn

        Private column個人情報住所表示 As Global.System.Data.DataColumn

        Private column個人情報所属名表示 As Global.System.Data.DataColumn

        Private column個人情報電話表示 As Global.System.Data.DataColumn

        Private column個人情報名前表示 As Global.System.Data.DataColumn

        Private column情報別ボタンＯＦＦ As Global.System.Data.DataColumn

        Private column情報別ボタンＯＮ As Global.System.Data.DataColumn

        Private column情報別ボタン臨時変更 As Global.System.Data.DataColumn

        Private column情報別吹替表示 As Global.System.Data.DataColumn

        Private column通知指定 As Global.System.Data.DataColumn

        Private column通知停止設定 As Global.System.Data.DataColumn

        Private column並行印字 As Global.System.Data.DataColumn

        Private column並行印字行数 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ＰＣ用設定"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property メッセージ録再方式Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメッセージ録再方式
            End Get
        End Property

        Public ReadOnly Property ワンタッチボタンＯＦＦColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnワンタッチボタンＯＦＦ
            End Get
        End Property

        Public ReadOnly Property ワンタッチボタンＯＮColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnワンタッチボタンＯＮ
            End Get
        End Property

        Public ReadOnly Property 個人情報ＩＤ番号表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個人情報ＩＤ番号表示
            End Get
        End Property

        Public ReadOnly Property 個人情報ポケベル表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個人情報ポケベル表示
            End Get
        End Property

        Public ReadOnly Property 個人情報メール表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個人情報メール表示
            End Get
        End Property

        Public ReadOnly Property 個人情報メモ表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個人情報メモ表示
            End Get
        End Property

        Public ReadOnly Property 個人情報ランク表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個人情報ランク表示
            End Get
        End Property

        Public ReadOnly Property 個人情報住所表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個人情報住所表示
            End Get
        End Property

        Public ReadOnly Property 個人情報所属名表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個人情報所属名表示
            End Get
        End Property

        Public ReadOnly Property 個人情報電話表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個人情報電話表示
            End Get
        End Property

        Public ReadOnly Property 個人情報名前表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個人情報名前表示
            End Get
        End Property

        Public ReadOnly Property 情報別ボタンＯＦＦColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column情報別ボタンＯＦＦ
            End Get
        End Property

        Public ReadOnly Property 情報別ボタンＯＮColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column情報別ボタンＯＮ
            End Get
        End Property

        Public ReadOnly Property 情報別ボタン臨時変更Column() As Global.System.Data.DataColumn
            Get
                Return Me.column情報別ボタン臨時変更
            End Get
        End Property

        Public ReadOnly Property 情報別吹替表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.column情報別吹替表示
            End Get
        End Property

        Public ReadOnly Property 通知指定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知指定
            End Get
        End Property

        Public ReadOnly Property 通知停止設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知停止設定
            End Get
        End Property

        Public ReadOnly Property 並行印字Column() As Global.System.Data.DataColumn
            Get
                Return Me.column並行印字
            End Get
        End Property

        Public ReadOnly Property 並行印字行数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column並行印字行数
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ＰＣ用設定Row
            Get
                Return CType(Me.Rows(index),ＰＣ用設定Row)
            End Get
        End Property

        Public Sub AddＰＣ用設定Row(ByVal row As ＰＣ用設定Row)
            Me.Rows.Add(row)
        End Sub

        Public Function NewＰＣ用設定Row() As ＰＣ用設定Row
            Return CType(Me.NewRow,ＰＣ用設定Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ＰＣ用設定Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ＰＣ用設定Row)
        End Function

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnメッセージ録再方式 = New Global.System.Data.DataColumn("メッセージ録再方式", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメッセージ録再方式)
            Me.columnワンタッチボタンＯＦＦ = New Global.System.Data.DataColumn("ワンタッチボタンＯＦＦ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnワンタッチボタンＯＦＦ)
            Me.columnワンタッチボタンＯＮ = New Global.System.Data.DataColumn("ワンタッチボタンＯＮ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnワンタッチボタンＯＮ)
            Me.column個人情報ＩＤ番号表示 = New Global.System.Data.DataColumn("個人情報ＩＤ番号表示", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column個人情報ＩＤ番号表示)
            Me.column個人情報ポケベル表示 = New Global.System.Data.DataColumn("個人情報ポケベル表示", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column個人情報ポケベル表示)
            Me.column個人情報メール表示 = New Global.System.Data.DataColumn("個人情報メール表示", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column個人情報メール表示)
            Me.column個人情報メモ表示 = New Global.System.Data.DataColumn("個人情報メモ表示", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column個人情報メモ表示)
            Me.column個人情報ランク表示 = New Global.System.Data.DataColumn("個人情報ランク表示", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column個人情報ランク表示)
            Me.column個人情報住所表示 = New Global.System.Data.DataColumn("個人情報住所表示", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column個人情報住所表示)
            Me.column個人情報所属名表示 = New Global.System.Data.DataColumn("個人情報所属名表示", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column個人情報所属名表示)
            Me.column個人情報電話表示 = New Global.System.Data.DataColumn("個人情報電話表示", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column個人情報電話表示)
            Me.column個人情報名前表示 = New Global.System.Data.DataColumn("個人情報名前表示", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column個人情報名前表示)
            Me.column情報別ボタンＯＦＦ = New Global.System.Data.DataColumn("情報別ボタンＯＦＦ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column情報別ボタンＯＦＦ)
            Me.column情報別ボタンＯＮ = New Global.System.Data.DataColumn("情報別ボタンＯＮ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column情報別ボタンＯＮ)
            Me.column情報別ボタン臨時変更 = New Global.System.Data.DataColumn("情報別ボタン臨時変更", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column情報別ボタン臨時変更)
            Me.column情報別吹替表示 = New Global.System.Data.DataColumn("情報別吹替表示", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column情報別吹替表示)
            Me.column通知指定 = New Global.System.Data.DataColumn("通知指定", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知指定)
            Me.column通知停止設定 = New Global.System.Data.DataColumn("通知停止設定", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知停止設定)
            Me.column並行印字 = New Global.System.Data.DataColumn("並行印字", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column並行印字)
            Me.column並行印字行数 = New Global.System.Data.DataColumn("並行印字行数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column並行印字行数)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ＰＣ用設定Row
        Inherits Global.System.Data.DataRow

        Private tableＰＣ用設定 As ＰＣ用設定DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableＰＣ用設定 = CType(Me.Table,ＰＣ用設定DataTable)
        End Sub

        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableＰＣ用設定.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableＰＣ用設定.IDColumn) = value
            End Set
        End Property

        Public Property メッセージ録再方式() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.メッセージ録再方式Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 'メッセージ録再方式' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.メッセージ録再方式Column) = value
            End Set
        End Property

        Public Property ワンタッチボタンＯＦＦ() As String
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.ワンタッチボタンＯＦＦColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 'ワンタッチボタンＯＦＦ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.ワンタッチボタンＯＦＦColumn) = value
            End Set
        End Property

        Public Property ワンタッチボタンＯＮ() As String
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.ワンタッチボタンＯＮColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 'ワンタッチボタンＯＮ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.ワンタッチボタンＯＮColumn) = value
            End Set
        End Property

        Public Property 個人情報ＩＤ番号表示() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.個人情報ＩＤ番号表示Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '個人情報ＩＤ番号表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.個人情報ＩＤ番号表示Column) = value
            End Set
        End Property

        Public Property 個人情報ポケベル表示() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.個人情報ポケベル表示Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '個人情報ポケベル表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.個人情報ポケベル表示Column) = value
            End Set
        End Property

        Public Property 個人情報メール表示() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.個人情報メール表示Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '個人情報メール表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.個人情報メール表示Column) = value
            End Set
        End Property

        Public Property 個人情報メモ表示() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.個人情報メモ表示Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '個人情報メモ表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.個人情報メモ表示Column) = value
            End Set
        End Property

        Public Property 個人情報ランク表示() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.個人情報ランク表示Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '個人情報ランク表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.個人情報ランク表示Column) = value
            End Set
        End Property

        Public Property 個人情報住所表示() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.個人情報住所表示Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '個人情報住所表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.個人情報住所表示Column) = value
            End Set
        End Property

        Public Property 個人情報所属名表示() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.個人情報所属名表示Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '個人情報所属名表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.個人情報所属名表示Column) = value
            End Set
        End Property

        Public Property 個人情報電話表示() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.個人情報電話表示Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '個人情報電話表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.個人情報電話表示Column) = value
            End Set
        End Property

        Public Property 個人情報名前表示() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.個人情報名前表示Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '個人情報名前表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.個人情報名前表示Column) = value
            End Set
        End Property

        Public Property 情報別ボタンＯＦＦ() As String
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.情報別ボタンＯＦＦColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '情報別ボタンＯＦＦ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.情報別ボタンＯＦＦColumn) = value
            End Set
        End Property

        Public Property 情報別ボタンＯＮ() As String
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.情報別ボタンＯＮColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '情報別ボタンＯＮ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.情報別ボタンＯＮColumn) = value
            End Set
        End Property

        Public Property 情報別ボタン臨時変更() As String
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.情報別ボタン臨時変更Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '情報別ボタン臨時変更' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.情報別ボタン臨時変更Column) = value
            End Set
        End Property

        Public Property 情報別吹替表示() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.情報別吹替表示Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '情報別吹替表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.情報別吹替表示Column) = value
            End Set
        End Property

        Public Property 通知指定() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.通知指定Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '通知指定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.通知指定Column) = value
            End Set
        End Property

        Public Property 通知停止設定() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.通知停止設定Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '通知停止設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.通知停止設定Column) = value
            End Set
        End Property

        Public Property 並行印字() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.並行印字Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '並行印字' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.並行印字Column) = value
            End Set
        End Property

        Public Property 並行印字行数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableＰＣ用設定.並行印字行数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'ＰＣ用設定' にある列 '並行印字行数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableＰＣ用設定.並行印字行数Column) = value
            End Set
        End Property

    End Class
End Class
