Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet12
    Inherits Global.System.Data.DataSet

    Private tablePCﾊﾟｽﾜｰﾄﾞ As PCﾊﾟｽﾜｰﾄﾞDataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property PCﾊﾟｽﾜｰﾄﾞ() As PCﾊﾟｽﾜｰﾄﾞDataTable
        Get
            Return Me.tablePCﾊﾟｽﾜｰﾄﾞ
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DataSet12"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet12.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.tablePCﾊﾟｽﾜｰﾄﾞ = New PCﾊﾟｽﾜｰﾄﾞDataTable()
        MyBase.Tables.Add(Me.tablePCﾊﾟｽﾜｰﾄﾞ)
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class (PC2004_00.ars table PCﾊﾟｽﾜｰﾄﾞ).
    '''</summary>
    Public Class PCﾊﾟｽﾜｰﾄﾞDataTable
        Inherits Global.System.Data.TypedTableBase(Of PCﾊﾟｽﾜｰﾄﾞRow)

        Private columnID As Global.System.Data.DataColumn

        Private columnLAN接続 As Global.System.Data.DataColumn

        Private columnoperate_LAN接続 As Global.System.Data.DataColumn

        Private columnoperate_ファイル管理 As Global.System.Data.DataColumn

        Private columnoperate_結果 As Global.System.Data.DataColumn

        Private columnoperate_終了 As Global.System.Data.DataColumn

        Private columnoperate_初期設定 As Global.System.Data.DataColumn

        Private columnoperate_通知 As Global.System.Data.DataColumn

        Private columnoperate_通知先登録 As Global.System.Data.DataColumn

        Private columnoperate_通知内容 As Global.System.Data.DataColumn

        Private columnsystem_LAN接続 As Global.System.Data.DataColumn

        Private columnsystem_ファイル管理 As Global.System.Data.DataColumn

        Private columnsystem_結果 As Global.System.Data.DataColumn

        Private columnsystem_終了 As Global.System.Data.DataColumn

        Private columnsystem_初期設定 As Global.System.Data.DataColumn

        Private columnsystem_通知 As Global.System.Data.DataColumn

        Private columnsystem_通知先登録 As Global.System.Data.DataColumn

        Private columnsystem_通知内容 As Global.System.Data.DataColumn

        Private columnオペレータパスワード As Global.System.Data.DataColumn

        Private columnシステムパスワード As Global.System.Data.DataColumn

        Private columnファイル管理 As Global.System.Data.DataColumn

        Private columnマスターパスワード As Global.System.Data.DataColumn

        Private column結果 As Global.System.Data.DataColumn

        Private column終了 As Global.System.Data.DataColumn

        Private column初期設定 As Global.System.Data.DataColumn

        Private column通知 As Global.System.Data.DataColumn

        Private column通知先登録 As Global.System.Data.DataColumn

        Private column通知内容 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "PCﾊﾟｽﾜｰﾄﾞ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property LAN接続Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAN接続
            End Get
        End Property

        Public ReadOnly Property operate_LAN接続Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoperate_LAN接続
            End Get
        End Property

        Public ReadOnly Property operate_ファイル管理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoperate_ファイル管理
            End Get
        End Property

        Public ReadOnly Property operate_結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoperate_結果
            End Get
        End Property

        Public ReadOnly Property operate_終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoperate_終了
            End Get
        End Property

        Public ReadOnly Property operate_初期設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoperate_初期設定
            End Get
        End Property

        Public ReadOnly Property operate_通知Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoperate_通知
            End Get
        End Property

        Public ReadOnly Property operate_通知先登録Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoperate_通知先登録
            End Get
        End Property

        Public ReadOnly Property operate_通知内容Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoperate_通知内容
            End Get
        End Property

        Public ReadOnly Property system_LAN接続Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsystem_LAN接続
            End Get
        End Property

        Public ReadOnly Property system_ファイル管理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsystem_ファイル管理
            End Get
        End Property

        Public ReadOnly Property system_結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsystem_結果
            End Get
        End Property

        Public ReadOnly Property system_終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsystem_終了
            End Get
        End Property

        Public ReadOnly Property system_初期設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsystem_初期設定
            End Get
        End Property

        Public ReadOnly Property system_通知Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsystem_通知
            End Get
        End Property

        Public ReadOnly Property system_通知先登録Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsystem_通知先登録
            End Get
        End Property

        Public ReadOnly Property system_通知内容Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsystem_通知内容
            End Get
        End Property

        Public ReadOnly Property オペレータパスワードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnオペレータパスワード
            End Get
        End Property

        Public ReadOnly Property システムパスワードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnシステムパスワード
            End Get
        End Property

        Public ReadOnly Property ファイル管理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnファイル管理
            End Get
        End Property

        Public ReadOnly Property マスターパスワードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnマスターパスワード
            End Get
        End Property

        Public ReadOnly Property 結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.column結果
            End Get
        End Property

        Public ReadOnly Property 終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.column終了
            End Get
        End Property

        Public ReadOnly Property 初期設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column初期設定
            End Get
        End Property

        Public ReadOnly Property 通知Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知
            End Get
        End Property

        Public ReadOnly Property 通知先登録Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先登録
            End Get
        End Property

        Public ReadOnly Property 通知内容Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知内容
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As PCﾊﾟｽﾜｰﾄﾞRow
            Get
                Return CType(Me.Rows(index),PCﾊﾟｽﾜｰﾄﾞRow)
            End Get
        End Property

        Public Sub AddPCﾊﾟｽﾜｰﾄﾞRow(ByVal row As PCﾊﾟｽﾜｰﾄﾞRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewPCﾊﾟｽﾜｰﾄﾞRow() As PCﾊﾟｽﾜｰﾄﾞRow
            Return CType(Me.NewRow,PCﾊﾟｽﾜｰﾄﾞRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PCﾊﾟｽﾜｰﾄﾞRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PCﾊﾟｽﾜｰﾄﾞRow)
        End Function

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnLAN接続 = New Global.System.Data.DataColumn("LAN接続", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAN接続)
            Me.columnoperate_LAN接続 = New Global.System.Data.DataColumn("operate_LAN接続", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoperate_LAN接続)
            Me.columnoperate_ファイル管理 = New Global.System.Data.DataColumn("operate_ファイル管理", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoperate_ファイル管理)
            Me.columnoperate_結果 = New Global.System.Data.DataColumn("operate_結果", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoperate_結果)
            Me.columnoperate_終了 = New Global.System.Data.DataColumn("operate_終了", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoperate_終了)
            Me.columnoperate_初期設定 = New Global.System.Data.DataColumn("operate_初期設定", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoperate_初期設定)
            Me.columnoperate_通知 = New Global.System.Data.DataColumn("operate_通知", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoperate_通知)
            Me.columnoperate_通知先登録 = New Global.System.Data.DataColumn("operate_通知先登録", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoperate_通知先登録)
            Me.columnoperate_通知内容 = New Global.System.Data.DataColumn("operate_通知内容", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoperate_通知内容)
            Me.columnsystem_LAN接続 = New Global.System.Data.DataColumn("system_LAN接続", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsystem_LAN接続)
            Me.columnsystem_ファイル管理 = New Global.System.Data.DataColumn("system_ファイル管理", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsystem_ファイル管理)
            Me.columnsystem_結果 = New Global.System.Data.DataColumn("system_結果", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsystem_結果)
            Me.columnsystem_終了 = New Global.System.Data.DataColumn("system_終了", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsystem_終了)
            Me.columnsystem_初期設定 = New Global.System.Data.DataColumn("system_初期設定", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsystem_初期設定)
            Me.columnsystem_通知 = New Global.System.Data.DataColumn("system_通知", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsystem_通知)
            Me.columnsystem_通知先登録 = New Global.System.Data.DataColumn("system_通知先登録", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsystem_通知先登録)
            Me.columnsystem_通知内容 = New Global.System.Data.DataColumn("system_通知内容", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsystem_通知内容)
            Me.columnオペレータパスワード = New Global.System.Data.DataColumn("オペレータパスワード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnオペレータパスワード)
            Me.columnシステムパスワード = New Global.System.Data.DataColumn("システムパスワード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnシステムパスワード)
            Me.columnファイル管理 = New Global.System.Data.DataColumn("ファイル管理", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnファイル管理)
            Me.columnマスターパスワード = New Global.System.Data.DataColumn("マスターパスワード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnマスターパスワード)
            Me.column結果 = New Global.System.Data.DataColumn("結果", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column結果)
            Me.column終了 = New Global.System.Data.DataColumn("終了", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column終了)
            Me.column初期設定 = New Global.System.Data.DataColumn("初期設定", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column初期設定)
            Me.column通知 = New Global.System.Data.DataColumn("通知", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知)
            Me.column通知先登録 = New Global.System.Data.DataColumn("通知先登録", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先登録)
            Me.column通知内容 = New Global.System.Data.DataColumn("通知内容", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知内容)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class PCﾊﾟｽﾜｰﾄﾞRow
        Inherits Global.System.Data.DataRow

        Private tablePCﾊﾟｽﾜｰﾄﾞ As PCﾊﾟｽﾜｰﾄﾞDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePCﾊﾟｽﾜｰﾄﾞ = CType(Me.Table,PCﾊﾟｽﾜｰﾄﾞDataTable)
        End Sub

        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.IDColumn) = value
            End Set
        End Property

        Public Property LAN接続() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.LAN接続Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'LAN接続' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.LAN接続Column) = value
            End Set
        End Property

        Public Property operate_LAN接続() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_LAN接続Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'operate_LAN接続' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_LAN接続Column) = value
            End Set
        End Property

        Public Property operate_ファイル管理() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_ファイル管理Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'operate_ファイル管理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_ファイル管理Column) = value
            End Set
        End Property

        Public Property operate_結果() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_結果Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'operate_結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_結果Column) = value
            End Set
        End Property

        Public Property operate_終了() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_終了Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'operate_終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_終了Column) = value
            End Set
        End Property

        Public Property operate_初期設定() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_初期設定Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'operate_初期設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_初期設定Column) = value
            End Set
        End Property

        Public Property operate_通知() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_通知Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'operate_通知' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_通知Column) = value
            End Set
        End Property

        Public Property operate_通知先登録() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_通知先登録Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'operate_通知先登録' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_通知先登録Column) = value
            End Set
        End Property

        Public Property operate_通知内容() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_通知内容Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'operate_通知内容' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.operate_通知内容Column) = value
            End Set
        End Property

        Public Property system_LAN接続() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_LAN接続Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'system_LAN接続' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_LAN接続Column) = value
            End Set
        End Property

        Public Property system_ファイル管理() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_ファイル管理Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'system_ファイル管理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_ファイル管理Column) = value
            End Set
        End Property

        Public Property system_結果() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_結果Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'system_結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_結果Column) = value
            End Set
        End Property

        Public Property system_終了() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_終了Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'system_終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_終了Column) = value
            End Set
        End Property

        Public Property system_初期設定() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_初期設定Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'system_初期設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_初期設定Column) = value
            End Set
        End Property

        Public Property system_通知() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_通知Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'system_通知' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_通知Column) = value
            End Set
        End Property

        Public Property system_通知先登録() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_通知先登録Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'system_通知先登録' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_通知先登録Column) = value
            End Set
        End Property

        Public Property system_通知内容() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_通知内容Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'system_通知内容' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.system_通知内容Column) = value
            End Set
        End Property

        Public Property オペレータパスワード() As String
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.オペレータパスワードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'オペレータパスワード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.オペレータパスワードColumn) = value
            End Set
        End Property

        Public Property システムパスワード() As String
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.システムパスワードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'システムパスワード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.システムパスワードColumn) = value
            End Set
        End Property

        Public Property ファイル管理() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.ファイル管理Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'ファイル管理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.ファイル管理Column) = value
            End Set
        End Property

        Public Property マスターパスワード() As String
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.マスターパスワードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 'マスターパスワード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.マスターパスワードColumn) = value
            End Set
        End Property

        Public Property 結果() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.結果Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 '結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.結果Column) = value
            End Set
        End Property

        Public Property 終了() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.終了Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 '終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.終了Column) = value
            End Set
        End Property

        Public Property 初期設定() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.初期設定Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 '初期設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.初期設定Column) = value
            End Set
        End Property

        Public Property 通知() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.通知Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 '通知' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.通知Column) = value
            End Set
        End Property

        Public Property 通知先登録() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.通知先登録Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 '通知先登録' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.通知先登録Column) = value
            End Set
        End Property

        Public Property 通知内容() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.通知内容Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'PCﾊﾟｽﾜｰﾄﾞ' にある列 '通知内容' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablePCﾊﾟｽﾜｰﾄﾞ.通知内容Column) = value
            End Set
        End Property

    End Class
End Class
