Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet

    Private table回線設定 As 回線設定DataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property 回線設定() As 回線設定DataTable
        Get
            Return Me.table回線設定
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet2"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet2.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.table回線設定 = New 回線設定DataTable()
        MyBase.Tables.Add(Me.table回線設定)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (設定.mdb table 回線設定).
    '''</summary>
    Public Class 回線設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of 回線設定Row)

        Private columnボード１ As Global.System.Data.DataColumn

        Private columnボード２ As Global.System.Data.DataColumn

        Private columnボード３ As Global.System.Data.DataColumn

        Private columnＤＴ確認 As Global.System.Data.DataColumn

        Private columnＰＢＸ発信 As Global.System.Data.DataColumn

        Private columnＰＢＸ外線番号 As Global.System.Data.DataColumn

        Private column外線応答判定 As Global.System.Data.DataColumn

        Private column外線時間 As Global.System.Data.DataColumn

        Private column内線応答判定 As Global.System.Data.DataColumn

        Private column内線時間 As Global.System.Data.DataColumn

        Private column呼出時間 As Global.System.Data.DataColumn

        Private column着信ベル回数 As Global.System.Data.DataColumn

        Private column回線閉塞時間 As Global.System.Data.DataColumn

        Private columnトーキ判定 As Global.System.Data.DataColumn

        Private columnリモコン着信回数 As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "回線設定"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property ボード１Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnボード１
            End Get
        End Property

        Public ReadOnly Property ボード２Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnボード２
            End Get
        End Property

        Public ReadOnly Property ボード３Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnボード３
            End Get
        End Property

        Public ReadOnly Property ＤＴ確認Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnＤＴ確認
            End Get
        End Property

        Public ReadOnly Property ＰＢＸ発信Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnＰＢＸ発信
            End Get
        End Property

        Public ReadOnly Property ＰＢＸ外線番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnＰＢＸ外線番号
            End Get
        End Property

        Public ReadOnly Property 外線応答判定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column外線応答判定
            End Get
        End Property

        Public ReadOnly Property 外線時間Column() As Global.System.Data.DataColumn
            Get
                Return Me.column外線時間
            End Get
        End Property

        Public ReadOnly Property 内線応答判定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column内線応答判定
            End Get
        End Property

        Public ReadOnly Property 内線時間Column() As Global.System.Data.DataColumn
            Get
                Return Me.column内線時間
            End Get
        End Property

        Public ReadOnly Property 呼出時間Column() As Global.System.Data.DataColumn
            Get
                Return Me.column呼出時間
            End Get
        End Property

        Public ReadOnly Property 着信ベル回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column着信ベル回数
            End Get
        End Property

        Public ReadOnly Property 回線閉塞時間Column() As Global.System.Data.DataColumn
            Get
                Return Me.column回線閉塞時間
            End Get
        End Property

        Public ReadOnly Property トーキ判定Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnトーキ判定
            End Get
        End Property

        Public ReadOnly Property リモコン着信回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnリモコン着信回数
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As 回線設定Row
            Get
                Return CType(Me.Rows(index),回線設定Row)
            End Get
        End Property

        Public Sub Add回線設定Row(ByVal row As 回線設定Row)
            Me.Rows.Add(row)
        End Sub

        Public Function New回線設定Row() As 回線設定Row
            Return CType(Me.NewRow,回線設定Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 回線設定Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(回線設定Row)
        End Function

        Private Sub InitClass()
            Me.columnボード１ = New Global.System.Data.DataColumn("ボード１", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnボード１)
            Me.columnボード２ = New Global.System.Data.DataColumn("ボード２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnボード２)
            Me.columnボード３ = New Global.System.Data.DataColumn("ボード３", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnボード３)
            Me.columnＤＴ確認 = New Global.System.Data.DataColumn("ＤＴ確認", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnＤＴ確認)
            Me.columnＰＢＸ発信 = New Global.System.Data.DataColumn("ＰＢＸ発信", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnＰＢＸ発信)
            Me.columnＰＢＸ外線番号 = New Global.System.Data.DataColumn("ＰＢＸ外線番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnＰＢＸ外線番号)
            Me.column外線応答判定 = New Global.System.Data.DataColumn("外線応答判定", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column外線応答判定)
            Me.column外線時間 = New Global.System.Data.DataColumn("外線時間", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column外線時間)
            Me.column内線応答判定 = New Global.System.Data.DataColumn("内線応答判定", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column内線応答判定)
            Me.column内線時間 = New Global.System.Data.DataColumn("内線時間", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column内線時間)
            Me.column呼出時間 = New Global.System.Data.DataColumn("呼出時間", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column呼出時間)
            Me.column着信ベル回数 = New Global.System.Data.DataColumn("着信ベル回数", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column着信ベル回数)
            Me.column回線閉塞時間 = New Global.System.Data.DataColumn("回線閉塞時間", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column回線閉塞時間)
            Me.columnトーキ判定 = New Global.System.Data.DataColumn("トーキ判定", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnトーキ判定)
            Me.columnリモコン着信回数 = New Global.System.Data.DataColumn("リモコン着信回数", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnリモコン着信回数)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class 回線設定Row
        Inherits Global.System.Data.DataRow

        Private table回線設定 As 回線設定DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table回線設定 = CType(Me.Table,回線設定DataTable)
        End Sub

        Public Property ボード１() As String
            Get
                Try 
                    Return CType(Me(Me.table回線設定.ボード１Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 'ボード１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.ボード１Column) = value
            End Set
        End Property

        Public Property ボード２() As String
            Get
                Try 
                    Return CType(Me(Me.table回線設定.ボード２Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 'ボード２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.ボード２Column) = value
            End Set
        End Property

        Public Property ボード３() As String
            Get
                Try 
                    Return CType(Me(Me.table回線設定.ボード３Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 'ボード３' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.ボード３Column) = value
            End Set
        End Property

        Public Property ＤＴ確認() As Short
            Get
                Try 
                    Return CType(Me(Me.table回線設定.ＤＴ確認Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 'ＤＴ確認' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.ＤＴ確認Column) = value
            End Set
        End Property

        Public Property ＰＢＸ発信() As Short
            Get
                Try 
                    Return CType(Me(Me.table回線設定.ＰＢＸ発信Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 'ＰＢＸ発信' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.ＰＢＸ発信Column) = value
            End Set
        End Property

        Public Property ＰＢＸ外線番号() As String
            Get
                Try 
                    Return CType(Me(Me.table回線設定.ＰＢＸ外線番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 'ＰＢＸ外線番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.ＰＢＸ外線番号Column) = value
            End Set
        End Property

        Public Property 外線応答判定() As Short
            Get
                Try 
                    Return CType(Me(Me.table回線設定.外線応答判定Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 '外線応答判定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.外線応答判定Column) = value
            End Set
        End Property

        Public Property 外線時間() As Short
            Get
                Try 
                    Return CType(Me(Me.table回線設定.外線時間Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 '外線時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.外線時間Column) = value
            End Set
        End Property

        Public Property 内線応答判定() As Short
            Get
                Try 
                    Return CType(Me(Me.table回線設定.内線応答判定Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 '内線応答判定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.内線応答判定Column) = value
            End Set
        End Property

        Public Property 内線時間() As Short
            Get
                Try 
                    Return CType(Me(Me.table回線設定.内線時間Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 '内線時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.内線時間Column) = value
            End Set
        End Property

        Public Property 呼出時間() As Short
            Get
                Try 
                    Return CType(Me(Me.table回線設定.呼出時間Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 '呼出時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.呼出時間Column) = value
            End Set
        End Property

        Public Property 着信ベル回数() As Short
            Get
                Try 
                    Return CType(Me(Me.table回線設定.着信ベル回数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 '着信ベル回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.着信ベル回数Column) = value
            End Set
        End Property

        Public Property 回線閉塞時間() As Short
            Get
                Try 
                    Return CType(Me(Me.table回線設定.回線閉塞時間Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 '回線閉塞時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.回線閉塞時間Column) = value
            End Set
        End Property

        Public Property トーキ判定() As Short
            Get
                Try 
                    Return CType(Me(Me.table回線設定.トーキ判定Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 'トーキ判定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.トーキ判定Column) = value
            End Set
        End Property

        Public Property リモコン着信回数() As Short
            Get
                Try 
                    Return CType(Me(Me.table回線設定.リモコン着信回数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '回線設定' にある列 'リモコン着信回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table回線設定.リモコン着信回数Column) = value
            End Set
        End Property

        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table回線設定.IDColumn),Integer)
            End Get
            Set
                Me(Me.table回線設定.IDColumn) = value
            End Set
        End Property

    End Class
End Class
