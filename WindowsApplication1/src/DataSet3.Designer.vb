'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet3"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Private table_通知設定_1_ As _通知設定_1_DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("通知設定(1)")) Is Nothing) Then
                MyBase.Tables.Add(New _通知設定_1_DataTable(ds.Tables("通知設定(1)")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _通知設定_1_() As _通知設定_1_DataTable
        Get
            Return Me.table_通知設定_1_
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet3 = CType(MyBase.Clone,DataSet3)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("通知設定(1)")) Is Nothing) Then
                MyBase.Tables.Add(New _通知設定_1_DataTable(ds.Tables("通知設定(1)")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.table_通知設定_1_ = CType(MyBase.Tables("通知設定(1)"),_通知設定_1_DataTable)
        If (initTable = true) Then
            If (Not (Me.table_通知設定_1_) Is Nothing) Then
                Me.table_通知設定_1_.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet3"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet3.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.table_通知設定_1_ = New _通知設定_1_DataTable()
        MyBase.Tables.Add(Me.table_通知設定_1_)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerialize_通知設定_1_() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet3 = New DataSet3()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub _通知設定_1_RowChangeEventHandler(ByVal sender As Object, ByVal e As _通知設定_1_RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class _通知設定_1_DataTable
        Inherits Global.System.Data.TypedTableBase(Of _通知設定_1_Row)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnＩＤ種別 As Global.System.Data.DataColumn
        
        Private columnＩＤ未確認後の情報メッセージ送出 As Global.System.Data.DataColumn
        
        Private columnタイムスタンプ As Global.System.Data.DataColumn
        
        Private columnポケベルデータのポーズ時間 As Global.System.Data.DataColumn
        
        Private column_ワンタッチ録音_ポケベルデータ番号 As Global.System.Data.DataColumn
        
        Private column_ワンタッチ録音_ポケベル設定 As Global.System.Data.DataColumn
        
        Private column_ワンタッチ録音_メールデータ番号 As Global.System.Data.DataColumn
        
        Private column_ワンタッチ録音_メール設定 As Global.System.Data.DataColumn
        
        Private column_ワンタッチ録音_本人確認メッセージ番号 As Global.System.Data.DataColumn
        
        Private column再通知回数 As Global.System.Data.DataColumn
        
        Private column再通知間隔 As Global.System.Data.DataColumn
        
        Private column再通知設定 As Global.System.Data.DataColumn
        
        Private column_再通知対象_トーキ As Global.System.Data.DataColumn
        
        Private column_再通知対象_不応答 As Global.System.Data.DataColumn
        
        Private column_再通知対象_不明 As Global.System.Data.DataColumn
        
        Private column_再通知対象_話中 As Global.System.Data.DataColumn
        
        Private column人数制限 As Global.System.Data.DataColumn
        
        Private column_人数制限_設定内容 As Global.System.Data.DataColumn
        
        Private column通知後設定消去 As Global.System.Data.DataColumn
        
        Private column_通知設定_情報メッセージポーズ時間 As Global.System.Data.DataColumn
        
        Private column_通知設定_情報メッセージ送出回数 As Global.System.Data.DataColumn
        
        Private column_通知設定_本人確認メッセージポーズ時間 As Global.System.Data.DataColumn
        
        Private column_通知設定_本人確認メッセージ使用 As Global.System.Data.DataColumn
        
        Private column_通知設定_本人確認メッセージ送出回数 As Global.System.Data.DataColumn
        
        Private column通知停止 As Global.System.Data.DataColumn
        
        Private column_通知停止_設定方式 As Global.System.Data.DataColumn
        
        Private column_通知方式_ワンタッチ As Global.System.Data.DataColumn
        
        Private column_通知方式_順位 As Global.System.Data.DataColumn
        
        Private column_通知方式_選択 As Global.System.Data.DataColumn
        
        Private column_通知方式_追っかけ As Global.System.Data.DataColumn
        
        Private column不特定ＩＤ番号 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "通知設定(1)"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ＩＤ種別Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnＩＤ種別
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ＩＤ未確認後の情報メッセージ送出Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnＩＤ未確認後の情報メッセージ送出
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property タイムスタンプColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnタイムスタンプ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ポケベルデータのポーズ時間Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnポケベルデータのポーズ時間
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _ワンタッチ録音_ポケベルデータ番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_ワンタッチ録音_ポケベルデータ番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _ワンタッチ録音_ポケベル設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_ワンタッチ録音_ポケベル設定
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _ワンタッチ録音_メールデータ番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_ワンタッチ録音_メールデータ番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _ワンタッチ録音_メール設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_ワンタッチ録音_メール設定
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _ワンタッチ録音_本人確認メッセージ番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_ワンタッチ録音_本人確認メッセージ番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 再通知回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column再通知回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 再通知間隔Column() As Global.System.Data.DataColumn
            Get
                Return Me.column再通知間隔
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 再通知設定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column再通知設定
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _再通知対象_トーキColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_再通知対象_トーキ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _再通知対象_不応答Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_再通知対象_不応答
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _再通知対象_不明Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_再通知対象_不明
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _再通知対象_話中Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_再通知対象_話中
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 人数制限Column() As Global.System.Data.DataColumn
            Get
                Return Me.column人数制限
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _人数制限_設定内容Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_人数制限_設定内容
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通知後設定消去Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知後設定消去
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知設定_情報メッセージポーズ時間Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知設定_情報メッセージポーズ時間
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知設定_情報メッセージ送出回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知設定_情報メッセージ送出回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知設定_本人確認メッセージポーズ時間Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知設定_本人確認メッセージポーズ時間
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知設定_本人確認メッセージ使用Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知設定_本人確認メッセージ使用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知設定_本人確認メッセージ送出回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知設定_本人確認メッセージ送出回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通知停止Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知停止
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知停止_設定方式Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知停止_設定方式
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知方式_ワンタッチColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知方式_ワンタッチ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知方式_順位Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知方式_順位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知方式_選択Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知方式_選択
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知方式_追っかけColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知方式_追っかけ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 不特定ＩＤ番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column不特定ＩＤ番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As _通知設定_1_Row
            Get
                Return CType(Me.Rows(index),_通知設定_1_Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event _通知設定_1_RowChanging As _通知設定_1_RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event _通知設定_1_RowChanged As _通知設定_1_RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event _通知設定_1_RowDeleting As _通知設定_1_RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event _通知設定_1_RowDeleted As _通知設定_1_RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add_通知設定_1_Row(ByVal row As _通知設定_1_Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add_通知設定_1_Row( _
                    ByVal ＩＤ種別 As Integer,  _
                    ByVal ＩＤ未確認後の情報メッセージ送出 As Integer,  _
                    ByVal タイムスタンプ As Integer,  _
                    ByVal ポケベルデータのポーズ時間 As Integer,  _
                    ByVal _ワンタッチ録音_ポケベルデータ番号 As Integer,  _
                    ByVal _ワンタッチ録音_ポケベル設定 As Integer,  _
                    ByVal _ワンタッチ録音_メールデータ番号 As Integer,  _
                    ByVal _ワンタッチ録音_メール設定 As Integer,  _
                    ByVal _ワンタッチ録音_本人確認メッセージ番号 As Integer,  _
                    ByVal 再通知回数 As Integer,  _
                    ByVal 再通知間隔 As Integer,  _
                    ByVal 再通知設定 As Integer,  _
                    ByVal _再通知対象_トーキ As Integer,  _
                    ByVal _再通知対象_不応答 As Integer,  _
                    ByVal _再通知対象_不明 As Integer,  _
                    ByVal _再通知対象_話中 As Integer,  _
                    ByVal 人数制限 As Integer,  _
                    ByVal _人数制限_設定内容 As Integer,  _
                    ByVal 通知後設定消去 As Integer,  _
                    ByVal _通知設定_情報メッセージポーズ時間 As Integer,  _
                    ByVal _通知設定_情報メッセージ送出回数 As Integer,  _
                    ByVal _通知設定_本人確認メッセージポーズ時間 As Integer,  _
                    ByVal _通知設定_本人確認メッセージ使用 As Integer,  _
                    ByVal _通知設定_本人確認メッセージ送出回数 As Integer,  _
                    ByVal 通知停止 As Integer,  _
                    ByVal _通知停止_設定方式 As Integer,  _
                    ByVal _通知方式_ワンタッチ As Integer,  _
                    ByVal _通知方式_順位 As Integer,  _
                    ByVal _通知方式_選択 As Integer,  _
                    ByVal _通知方式_追っかけ As Integer,  _
                    ByVal 不特定ＩＤ番号 As String) As _通知設定_1_Row
            Dim row_通知設定_1_Row As _通知設定_1_Row = CType(Me.NewRow,_通知設定_1_Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, ＩＤ種別, ＩＤ未確認後の情報メッセージ送出, タイムスタンプ, ポケベルデータのポーズ時間, _ワンタッチ録音_ポケベルデータ番号, _ワンタッチ録音_ポケベル設定, _ワンタッチ録音_メールデータ番号, _ワンタッチ録音_メール設定, _ワンタッチ録音_本人確認メッセージ番号, 再通知回数, 再通知間隔, 再通知設定, _再通知対象_トーキ, _再通知対象_不応答, _再通知対象_不明, _再通知対象_話中, 人数制限, _人数制限_設定内容, 通知後設定消去, _通知設定_情報メッセージポーズ時間, _通知設定_情報メッセージ送出回数, _通知設定_本人確認メッセージポーズ時間, _通知設定_本人確認メッセージ使用, _通知設定_本人確認メッセージ送出回数, 通知停止, _通知停止_設定方式, _通知方式_ワンタッチ, _通知方式_順位, _通知方式_選択, _通知方式_追っかけ, 不特定ＩＤ番号}
            row_通知設定_1_Row.ItemArray = columnValuesArray
            Me.Rows.Add(row_通知設定_1_Row)
            Return row_通知設定_1_Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As _通知設定_1_Row
            Return CType(Me.Rows.Find(New Object() {ID}),_通知設定_1_Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As _通知設定_1_DataTable = CType(MyBase.Clone,_通知設定_1_DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New _通知設定_1_DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnＩＤ種別 = MyBase.Columns("ＩＤ種別")
            Me.columnＩＤ未確認後の情報メッセージ送出 = MyBase.Columns("ＩＤ未確認後の情報メッセージ送出")
            Me.columnタイムスタンプ = MyBase.Columns("タイムスタンプ")
            Me.columnポケベルデータのポーズ時間 = MyBase.Columns("ポケベルデータのポーズ時間")
            Me.column_ワンタッチ録音_ポケベルデータ番号 = MyBase.Columns("ワンタッチ録音　ポケベルデータ番号")
            Me.column_ワンタッチ録音_ポケベル設定 = MyBase.Columns("ワンタッチ録音　ポケベル設定")
            Me.column_ワンタッチ録音_メールデータ番号 = MyBase.Columns("ワンタッチ録音　メールデータ番号")
            Me.column_ワンタッチ録音_メール設定 = MyBase.Columns("ワンタッチ録音　メール設定")
            Me.column_ワンタッチ録音_本人確認メッセージ番号 = MyBase.Columns("ワンタッチ録音　本人確認メッセージ番号")
            Me.column再通知回数 = MyBase.Columns("再通知回数")
            Me.column再通知間隔 = MyBase.Columns("再通知間隔")
            Me.column再通知設定 = MyBase.Columns("再通知設定")
            Me.column_再通知対象_トーキ = MyBase.Columns("再通知対象　トーキ")
            Me.column_再通知対象_不応答 = MyBase.Columns("再通知対象　不応答")
            Me.column_再通知対象_不明 = MyBase.Columns("再通知対象　不明")
            Me.column_再通知対象_話中 = MyBase.Columns("再通知対象　話中")
            Me.column人数制限 = MyBase.Columns("人数制限")
            Me.column_人数制限_設定内容 = MyBase.Columns("人数制限　設定内容")
            Me.column通知後設定消去 = MyBase.Columns("通知後設定消去")
            Me.column_通知設定_情報メッセージポーズ時間 = MyBase.Columns("通知設定　情報メッセージポーズ時間")
            Me.column_通知設定_情報メッセージ送出回数 = MyBase.Columns("通知設定　情報メッセージ送出回数")
            Me.column_通知設定_本人確認メッセージポーズ時間 = MyBase.Columns("通知設定　本人確認メッセージポーズ時間")
            Me.column_通知設定_本人確認メッセージ使用 = MyBase.Columns("通知設定　本人確認メッセージ使用")
            Me.column_通知設定_本人確認メッセージ送出回数 = MyBase.Columns("通知設定　本人確認メッセージ送出回数")
            Me.column通知停止 = MyBase.Columns("通知停止")
            Me.column_通知停止_設定方式 = MyBase.Columns("通知停止　設定方式")
            Me.column_通知方式_ワンタッチ = MyBase.Columns("通知方式　ワンタッチ")
            Me.column_通知方式_順位 = MyBase.Columns("通知方式　順位")
            Me.column_通知方式_選択 = MyBase.Columns("通知方式　選択")
            Me.column_通知方式_追っかけ = MyBase.Columns("通知方式　追っかけ")
            Me.column不特定ＩＤ番号 = MyBase.Columns("不特定ＩＤ番号")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnＩＤ種別 = New Global.System.Data.DataColumn("ＩＤ種別", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnＩＤ種別)
            Me.columnＩＤ未確認後の情報メッセージ送出 = New Global.System.Data.DataColumn("ＩＤ未確認後の情報メッセージ送出", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnＩＤ未確認後の情報メッセージ送出)
            Me.columnタイムスタンプ = New Global.System.Data.DataColumn("タイムスタンプ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnタイムスタンプ)
            Me.columnポケベルデータのポーズ時間 = New Global.System.Data.DataColumn("ポケベルデータのポーズ時間", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnポケベルデータのポーズ時間)
            Me.column_ワンタッチ録音_ポケベルデータ番号 = New Global.System.Data.DataColumn("ワンタッチ録音　ポケベルデータ番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_ワンタッチ録音_ポケベルデータ番号)
            Me.column_ワンタッチ録音_ポケベル設定 = New Global.System.Data.DataColumn("ワンタッチ録音　ポケベル設定", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_ワンタッチ録音_ポケベル設定)
            Me.column_ワンタッチ録音_メールデータ番号 = New Global.System.Data.DataColumn("ワンタッチ録音　メールデータ番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_ワンタッチ録音_メールデータ番号)
            Me.column_ワンタッチ録音_メール設定 = New Global.System.Data.DataColumn("ワンタッチ録音　メール設定", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_ワンタッチ録音_メール設定)
            Me.column_ワンタッチ録音_本人確認メッセージ番号 = New Global.System.Data.DataColumn("ワンタッチ録音　本人確認メッセージ番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_ワンタッチ録音_本人確認メッセージ番号)
            Me.column再通知回数 = New Global.System.Data.DataColumn("再通知回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column再通知回数)
            Me.column再通知間隔 = New Global.System.Data.DataColumn("再通知間隔", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column再通知間隔)
            Me.column再通知設定 = New Global.System.Data.DataColumn("再通知設定", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column再通知設定)
            Me.column_再通知対象_トーキ = New Global.System.Data.DataColumn("再通知対象　トーキ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_再通知対象_トーキ)
            Me.column_再通知対象_不応答 = New Global.System.Data.DataColumn("再通知対象　不応答", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_再通知対象_不応答)
            Me.column_再通知対象_不明 = New Global.System.Data.DataColumn("再通知対象　不明", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_再通知対象_不明)
            Me.column_再通知対象_話中 = New Global.System.Data.DataColumn("再通知対象　話中", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_再通知対象_話中)
            Me.column人数制限 = New Global.System.Data.DataColumn("人数制限", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column人数制限)
            Me.column_人数制限_設定内容 = New Global.System.Data.DataColumn("人数制限　設定内容", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_人数制限_設定内容)
            Me.column通知後設定消去 = New Global.System.Data.DataColumn("通知後設定消去", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知後設定消去)
            Me.column_通知設定_情報メッセージポーズ時間 = New Global.System.Data.DataColumn("通知設定　情報メッセージポーズ時間", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知設定_情報メッセージポーズ時間)
            Me.column_通知設定_情報メッセージ送出回数 = New Global.System.Data.DataColumn("通知設定　情報メッセージ送出回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知設定_情報メッセージ送出回数)
            Me.column_通知設定_本人確認メッセージポーズ時間 = New Global.System.Data.DataColumn("通知設定　本人確認メッセージポーズ時間", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知設定_本人確認メッセージポーズ時間)
            Me.column_通知設定_本人確認メッセージ使用 = New Global.System.Data.DataColumn("通知設定　本人確認メッセージ使用", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知設定_本人確認メッセージ使用)
            Me.column_通知設定_本人確認メッセージ送出回数 = New Global.System.Data.DataColumn("通知設定　本人確認メッセージ送出回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知設定_本人確認メッセージ送出回数)
            Me.column通知停止 = New Global.System.Data.DataColumn("通知停止", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知停止)
            Me.column_通知停止_設定方式 = New Global.System.Data.DataColumn("通知停止　設定方式", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知停止_設定方式)
            Me.column_通知方式_ワンタッチ = New Global.System.Data.DataColumn("通知方式　ワンタッチ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知方式_ワンタッチ)
            Me.column_通知方式_順位 = New Global.System.Data.DataColumn("通知方式　順位", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知方式_順位)
            Me.column_通知方式_選択 = New Global.System.Data.DataColumn("通知方式　選択", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知方式_選択)
            Me.column_通知方式_追っかけ = New Global.System.Data.DataColumn("通知方式　追っかけ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知方式_追っかけ)
            Me.column不特定ＩＤ番号 = New Global.System.Data.DataColumn("不特定ＩＤ番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column不特定ＩＤ番号)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New_通知設定_1_Row() As _通知設定_1_Row
            Return CType(Me.NewRow,_通知設定_1_Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _通知設定_1_Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_通知設定_1_Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent _通知設定_1_RowChanged(Me, New _通知設定_1_RowChangeEvent(CType(e.Row,_通知設定_1_Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent _通知設定_1_RowChanging(Me, New _通知設定_1_RowChangeEvent(CType(e.Row,_通知設定_1_Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent _通知設定_1_RowDeleted(Me, New _通知設定_1_RowChangeEvent(CType(e.Row,_通知設定_1_Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent _通知設定_1_RowDeleting(Me, New _通知設定_1_RowChangeEvent(CType(e.Row,_通知設定_1_Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove_通知設定_1_Row(ByVal row As _通知設定_1_Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet3 = New DataSet3()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "_通知設定_1_DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class _通知設定_1_Row
        Inherits Global.System.Data.DataRow
        
        Private table_通知設定_1_ As _通知設定_1_DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table_通知設定_1_ = CType(Me.Table,_通知設定_1_DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table_通知設定_1_.IDColumn),Integer)
            End Get
            Set
                Me(Me.table_通知設定_1_.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ＩＤ種別() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_.ＩＤ種別Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 'ＩＤ種別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_.ＩＤ種別Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ＩＤ未確認後の情報メッセージ送出() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_.ＩＤ未確認後の情報メッセージ送出Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 'ＩＤ未確認後の情報メッセージ送出' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_.ＩＤ未確認後の情報メッセージ送出Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property タイムスタンプ() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_.タイムスタンプColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 'タイムスタンプ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_.タイムスタンプColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ポケベルデータのポーズ時間() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_.ポケベルデータのポーズ時間Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 'ポケベルデータのポーズ時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_.ポケベルデータのポーズ時間Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _ワンタッチ録音_ポケベルデータ番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._ワンタッチ録音_ポケベルデータ番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 'ワンタッチ録音　ポケベルデータ番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._ワンタッチ録音_ポケベルデータ番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _ワンタッチ録音_ポケベル設定() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._ワンタッチ録音_ポケベル設定Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 'ワンタッチ録音　ポケベル設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._ワンタッチ録音_ポケベル設定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _ワンタッチ録音_メールデータ番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._ワンタッチ録音_メールデータ番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 'ワンタッチ録音　メールデータ番号' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._ワンタッチ録音_メールデータ番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _ワンタッチ録音_メール設定() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._ワンタッチ録音_メール設定Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 'ワンタッチ録音　メール設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._ワンタッチ録音_メール設定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _ワンタッチ録音_本人確認メッセージ番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._ワンタッチ録音_本人確認メッセージ番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 'ワンタッチ録音　本人確認メッセージ番号' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._ワンタッチ録音_本人確認メッセージ番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 再通知回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_.再通知回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '再通知回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_.再通知回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 再通知間隔() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_.再通知間隔Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '再通知間隔' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_.再通知間隔Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 再通知設定() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_.再通知設定Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '再通知設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_.再通知設定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _再通知対象_トーキ() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._再通知対象_トーキColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '再通知対象　トーキ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._再通知対象_トーキColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _再通知対象_不応答() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._再通知対象_不応答Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '再通知対象　不応答' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._再通知対象_不応答Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _再通知対象_不明() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._再通知対象_不明Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '再通知対象　不明' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._再通知対象_不明Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _再通知対象_話中() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._再通知対象_話中Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '再通知対象　話中' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._再通知対象_話中Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 人数制限() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_.人数制限Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '人数制限' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_.人数制限Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _人数制限_設定内容() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._人数制限_設定内容Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '人数制限　設定内容' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._人数制限_設定内容Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通知後設定消去() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_.通知後設定消去Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '通知後設定消去' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_.通知後設定消去Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知設定_情報メッセージポーズ時間() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._通知設定_情報メッセージポーズ時間Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '通知設定　情報メッセージポーズ時間' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._通知設定_情報メッセージポーズ時間Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知設定_情報メッセージ送出回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._通知設定_情報メッセージ送出回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '通知設定　情報メッセージ送出回数' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._通知設定_情報メッセージ送出回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知設定_本人確認メッセージポーズ時間() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._通知設定_本人確認メッセージポーズ時間Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '通知設定　本人確認メッセージポーズ時間' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._通知設定_本人確認メッセージポーズ時間Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知設定_本人確認メッセージ使用() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._通知設定_本人確認メッセージ使用Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '通知設定　本人確認メッセージ使用' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._通知設定_本人確認メッセージ使用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知設定_本人確認メッセージ送出回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._通知設定_本人確認メッセージ送出回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '通知設定　本人確認メッセージ送出回数' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._通知設定_本人確認メッセージ送出回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通知停止() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_.通知停止Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '通知停止' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_.通知停止Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知停止_設定方式() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._通知停止_設定方式Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '通知停止　設定方式' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._通知停止_設定方式Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知方式_ワンタッチ() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._通知方式_ワンタッチColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '通知方式　ワンタッチ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._通知方式_ワンタッチColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知方式_順位() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._通知方式_順位Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '通知方式　順位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._通知方式_順位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知方式_選択() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._通知方式_選択Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '通知方式　選択' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._通知方式_選択Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知方式_追っかけ() As Integer
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_._通知方式_追っかけColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '通知方式　追っかけ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_._通知方式_追っかけColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 不特定ＩＤ番号() As String
            Get
                Try 
                    Return CType(Me(Me.table_通知設定_1_.不特定ＩＤ番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '通知設定(1)' にある列 '不特定ＩＤ番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table_通知設定_1_.不特定ＩＤ番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsＩＤ種別Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_.ＩＤ種別Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetＩＤ種別Null()
            Me(Me.table_通知設定_1_.ＩＤ種別Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsＩＤ未確認後の情報メッセージ送出Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_.ＩＤ未確認後の情報メッセージ送出Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetＩＤ未確認後の情報メッセージ送出Null()
            Me(Me.table_通知設定_1_.ＩＤ未確認後の情報メッセージ送出Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsタイムスタンプNull() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_.タイムスタンプColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetタイムスタンプNull()
            Me(Me.table_通知設定_1_.タイムスタンプColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isポケベルデータのポーズ時間Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_.ポケベルデータのポーズ時間Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setポケベルデータのポーズ時間Null()
            Me(Me.table_通知設定_1_.ポケベルデータのポーズ時間Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_ワンタッチ録音_ポケベルデータ番号Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._ワンタッチ録音_ポケベルデータ番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_ワンタッチ録音_ポケベルデータ番号Null()
            Me(Me.table_通知設定_1_._ワンタッチ録音_ポケベルデータ番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_ワンタッチ録音_ポケベル設定Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._ワンタッチ録音_ポケベル設定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_ワンタッチ録音_ポケベル設定Null()
            Me(Me.table_通知設定_1_._ワンタッチ録音_ポケベル設定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_ワンタッチ録音_メールデータ番号Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._ワンタッチ録音_メールデータ番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_ワンタッチ録音_メールデータ番号Null()
            Me(Me.table_通知設定_1_._ワンタッチ録音_メールデータ番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_ワンタッチ録音_メール設定Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._ワンタッチ録音_メール設定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_ワンタッチ録音_メール設定Null()
            Me(Me.table_通知設定_1_._ワンタッチ録音_メール設定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_ワンタッチ録音_本人確認メッセージ番号Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._ワンタッチ録音_本人確認メッセージ番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_ワンタッチ録音_本人確認メッセージ番号Null()
            Me(Me.table_通知設定_1_._ワンタッチ録音_本人確認メッセージ番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is再通知回数Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_.再通知回数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set再通知回数Null()
            Me(Me.table_通知設定_1_.再通知回数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is再通知間隔Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_.再通知間隔Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set再通知間隔Null()
            Me(Me.table_通知設定_1_.再通知間隔Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is再通知設定Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_.再通知設定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set再通知設定Null()
            Me(Me.table_通知設定_1_.再通知設定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_再通知対象_トーキNull() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._再通知対象_トーキColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_再通知対象_トーキNull()
            Me(Me.table_通知設定_1_._再通知対象_トーキColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_再通知対象_不応答Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._再通知対象_不応答Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_再通知対象_不応答Null()
            Me(Me.table_通知設定_1_._再通知対象_不応答Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_再通知対象_不明Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._再通知対象_不明Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_再通知対象_不明Null()
            Me(Me.table_通知設定_1_._再通知対象_不明Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_再通知対象_話中Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._再通知対象_話中Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_再通知対象_話中Null()
            Me(Me.table_通知設定_1_._再通知対象_話中Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is人数制限Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_.人数制限Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set人数制限Null()
            Me(Me.table_通知設定_1_.人数制限Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_人数制限_設定内容Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._人数制限_設定内容Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_人数制限_設定内容Null()
            Me(Me.table_通知設定_1_._人数制限_設定内容Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is通知後設定消去Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_.通知後設定消去Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set通知後設定消去Null()
            Me(Me.table_通知設定_1_.通知後設定消去Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知設定_情報メッセージポーズ時間Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._通知設定_情報メッセージポーズ時間Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知設定_情報メッセージポーズ時間Null()
            Me(Me.table_通知設定_1_._通知設定_情報メッセージポーズ時間Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知設定_情報メッセージ送出回数Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._通知設定_情報メッセージ送出回数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知設定_情報メッセージ送出回数Null()
            Me(Me.table_通知設定_1_._通知設定_情報メッセージ送出回数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知設定_本人確認メッセージポーズ時間Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._通知設定_本人確認メッセージポーズ時間Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知設定_本人確認メッセージポーズ時間Null()
            Me(Me.table_通知設定_1_._通知設定_本人確認メッセージポーズ時間Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知設定_本人確認メッセージ使用Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._通知設定_本人確認メッセージ使用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知設定_本人確認メッセージ使用Null()
            Me(Me.table_通知設定_1_._通知設定_本人確認メッセージ使用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知設定_本人確認メッセージ送出回数Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._通知設定_本人確認メッセージ送出回数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知設定_本人確認メッセージ送出回数Null()
            Me(Me.table_通知設定_1_._通知設定_本人確認メッセージ送出回数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is通知停止Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_.通知停止Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set通知停止Null()
            Me(Me.table_通知設定_1_.通知停止Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知停止_設定方式Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._通知停止_設定方式Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知停止_設定方式Null()
            Me(Me.table_通知設定_1_._通知停止_設定方式Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知方式_ワンタッチNull() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._通知方式_ワンタッチColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知方式_ワンタッチNull()
            Me(Me.table_通知設定_1_._通知方式_ワンタッチColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知方式_順位Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._通知方式_順位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知方式_順位Null()
            Me(Me.table_通知設定_1_._通知方式_順位Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知方式_選択Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._通知方式_選択Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知方式_選択Null()
            Me(Me.table_通知設定_1_._通知方式_選択Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知方式_追っかけNull() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_._通知方式_追っかけColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知方式_追っかけNull()
            Me(Me.table_通知設定_1_._通知方式_追っかけColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is不特定ＩＤ番号Null() As Boolean
            Return Me.IsNull(Me.table_通知設定_1_.不特定ＩＤ番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set不特定ＩＤ番号Null()
            Me(Me.table_通知設定_1_.不特定ＩＤ番号Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class _通知設定_1_RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As _通知設定_1_Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As _通知設定_1_Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As _通知設定_1_Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
