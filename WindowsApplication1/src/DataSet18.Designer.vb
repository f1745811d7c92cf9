'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet18"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DataSet18
    Inherits Global.System.Data.DataSet
    
    Private table情報別グループ As 情報別グループDataTable
    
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
            If (Not (ds.Tables("情報別グループ")) Is Nothing) Then
                MyBase.Tables.Add(New 情報別グループDataTable(ds.Tables("情報別グループ")))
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
    Public ReadOnly Property 情報別グループ() As 情報別グループDataTable
        Get
            Return Me.table情報別グループ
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
        Dim cln As DataSet18 = CType(MyBase.Clone,DataSet18)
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
            If (Not (ds.Tables("情報別グループ")) Is Nothing) Then
                MyBase.Tables.Add(New 情報別グループDataTable(ds.Tables("情報別グループ")))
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
        Me.table情報別グループ = CType(MyBase.Tables("情報別グループ"),情報別グループDataTable)
        If (initTable = true) Then
            If (Not (Me.table情報別グループ) Is Nothing) Then
                Me.table情報別グループ.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet18"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet18.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.table情報別グループ = New 情報別グループDataTable()
        MyBase.Tables.Add(Me.table情報別グループ)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerialize情報別グループ() As Boolean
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
        Dim ds As DataSet18 = New DataSet18()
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
    Public Delegate Sub 情報別グループRowChangeEventHandler(ByVal sender As Object, ByVal e As 情報別グループRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class 情報別グループDataTable
        Inherits Global.System.Data.TypedTableBase(Of 情報別グループRow)
        
        Private columnシリアル番号 As Global.System.Data.DataColumn
        
        Private column_通知先１_グループ設定数 As Global.System.Data.DataColumn
        
        Private column_通知先１_フィールド１ As Global.System.Data.DataColumn
        
        Private column_通知先１_フィールド２ As Global.System.Data.DataColumn
        
        Private column_通知先２_グループ設定数 As Global.System.Data.DataColumn
        
        Private column_通知先２_フィールド１ As Global.System.Data.DataColumn
        
        Private column_通知先２_フィールド２ As Global.System.Data.DataColumn
        
        Private column_通知先３_グループ設定数 As Global.System.Data.DataColumn
        
        Private column_通知先３_フィールド１ As Global.System.Data.DataColumn
        
        Private column_通知先３_フィールド２ As Global.System.Data.DataColumn
        
        Private column_通知先４_グループ設定数 As Global.System.Data.DataColumn
        
        Private column_通知先４_フィールド１ As Global.System.Data.DataColumn
        
        Private column_通知先４_フィールド２ As Global.System.Data.DataColumn
        
        Private column_通知先５_グループ設定数 As Global.System.Data.DataColumn
        
        Private column_通知先５_フィールド１ As Global.System.Data.DataColumn
        
        Private column_通知先５_フィールド２ As Global.System.Data.DataColumn
        
        Private column_通知先６_グループ設定数 As Global.System.Data.DataColumn
        
        Private column_通知先６_フィールド１ As Global.System.Data.DataColumn
        
        Private column_通知先６_フィールド２ As Global.System.Data.DataColumn
        
        Private column_通知先７_グループ設定数 As Global.System.Data.DataColumn
        
        Private column_通知先７_フィールド１ As Global.System.Data.DataColumn
        
        Private column_通知先７_フィールド２ As Global.System.Data.DataColumn
        
        Private column_通知先８_グループ設定数 As Global.System.Data.DataColumn
        
        Private column_通知先８_フィールド１ As Global.System.Data.DataColumn
        
        Private column_通知先８_フィールド２ As Global.System.Data.DataColumn
        
        Private column_通知先９_グループ設定数 As Global.System.Data.DataColumn
        
        Private column_通知先９_フィールド１ As Global.System.Data.DataColumn
        
        Private column_通知先９_フィールド２ As Global.System.Data.DataColumn
        
        Private column_通知先１０_グループ設定数 As Global.System.Data.DataColumn
        
        Private column_通知先１０_フィールド１ As Global.System.Data.DataColumn
        
        Private column_通知先１０_フィールド２ As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "情報別グループ"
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
        Public ReadOnly Property シリアル番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnシリアル番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先１_グループ設定数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先１_グループ設定数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先１_フィールド１Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先１_フィールド１
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先１_フィールド２Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先１_フィールド２
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先２_グループ設定数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先２_グループ設定数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先２_フィールド１Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先２_フィールド１
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先２_フィールド２Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先２_フィールド２
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先３_グループ設定数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先３_グループ設定数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先３_フィールド１Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先３_フィールド１
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先３_フィールド２Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先３_フィールド２
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先４_グループ設定数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先４_グループ設定数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先４_フィールド１Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先４_フィールド１
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先４_フィールド２Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先４_フィールド２
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先５_グループ設定数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先５_グループ設定数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先５_フィールド１Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先５_フィールド１
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先５_フィールド２Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先５_フィールド２
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先６_グループ設定数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先６_グループ設定数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先６_フィールド１Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先６_フィールド１
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先６_フィールド２Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先６_フィールド２
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先７_グループ設定数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先７_グループ設定数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先７_フィールド１Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先７_フィールド１
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先７_フィールド２Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先７_フィールド２
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先８_グループ設定数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先８_グループ設定数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先８_フィールド１Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先８_フィールド１
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先８_フィールド２Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先８_フィールド２
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先９_グループ設定数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先９_グループ設定数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先９_フィールド１Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先９_フィールド１
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先９_フィールド２Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先９_フィールド２
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先１０_グループ設定数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先１０_グループ設定数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先１０_フィールド１Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先１０_フィールド１
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _通知先１０_フィールド２Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知先１０_フィールド２
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 情報別グループRow
            Get
                Return CType(Me.Rows(index),情報別グループRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 情報別グループRowChanging As 情報別グループRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 情報別グループRowChanged As 情報別グループRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 情報別グループRowDeleting As 情報別グループRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 情報別グループRowDeleted As 情報別グループRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add情報別グループRow(ByVal row As 情報別グループRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add情報別グループRow(ByVal シリアル番号 As String, ByVal _通知先１_グループ設定数 As Integer, ByVal _通知先１_フィールド１ As String, ByVal _通知先１_フィールド２ As String, ByVal _通知先２_グループ設定数 As Integer, ByVal _通知先２_フィールド１ As String, ByVal _通知先２_フィールド２ As String, ByVal _通知先３_グループ設定数 As Integer, ByVal _通知先３_フィールド１ As String, ByVal _通知先３_フィールド２ As String, ByVal _通知先４_グループ設定数 As Integer, ByVal _通知先４_フィールド１ As String, ByVal _通知先４_フィールド２ As String, ByVal _通知先５_グループ設定数 As Integer, ByVal _通知先５_フィールド１ As String, ByVal _通知先５_フィールド２ As String, ByVal _通知先６_グループ設定数 As Integer, ByVal _通知先６_フィールド１ As String, ByVal _通知先６_フィールド２ As String, ByVal _通知先７_グループ設定数 As Integer, ByVal _通知先７_フィールド１ As String, ByVal _通知先７_フィールド２ As String, ByVal _通知先８_グループ設定数 As Integer, ByVal _通知先８_フィールド１ As String, ByVal _通知先８_フィールド２ As String, ByVal _通知先９_グループ設定数 As Integer, ByVal _通知先９_フィールド１ As String, ByVal _通知先９_フィールド２ As String, ByVal _通知先１０_グループ設定数 As Integer, ByVal _通知先１０_フィールド１ As String, ByVal _通知先１０_フィールド２ As String) As 情報別グループRow
            Dim row情報別グループRow As 情報別グループRow = CType(Me.NewRow,情報別グループRow)
            Dim columnValuesArray() As Object = New Object() {シリアル番号, _通知先１_グループ設定数, _通知先１_フィールド１, _通知先１_フィールド２, _通知先２_グループ設定数, _通知先２_フィールド１, _通知先２_フィールド２, _通知先３_グループ設定数, _通知先３_フィールド１, _通知先３_フィールド２, _通知先４_グループ設定数, _通知先４_フィールド１, _通知先４_フィールド２, _通知先５_グループ設定数, _通知先５_フィールド１, _通知先５_フィールド２, _通知先６_グループ設定数, _通知先６_フィールド１, _通知先６_フィールド２, _通知先７_グループ設定数, _通知先７_フィールド１, _通知先７_フィールド２, _通知先８_グループ設定数, _通知先８_フィールド１, _通知先８_フィールド２, _通知先９_グループ設定数, _通知先９_フィールド１, _通知先９_フィールド２, _通知先１０_グループ設定数, _通知先１０_フィールド１, _通知先１０_フィールド２, Nothing}
            row情報別グループRow.ItemArray = columnValuesArray
            Me.Rows.Add(row情報別グループRow)
            Return row情報別グループRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As 情報別グループRow
            Return CType(Me.Rows.Find(New Object() {ID}),情報別グループRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 情報別グループDataTable = CType(MyBase.Clone,情報別グループDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 情報別グループDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnシリアル番号 = MyBase.Columns("シリアル番号")
            Me.column_通知先１_グループ設定数 = MyBase.Columns("通知先１　グループ設定数")
            Me.column_通知先１_フィールド１ = MyBase.Columns("通知先１　フィールド１")
            Me.column_通知先１_フィールド２ = MyBase.Columns("通知先１　フィールド２")
            Me.column_通知先２_グループ設定数 = MyBase.Columns("通知先２　グループ設定数")
            Me.column_通知先２_フィールド１ = MyBase.Columns("通知先２　フィールド１")
            Me.column_通知先２_フィールド２ = MyBase.Columns("通知先２　フィールド２")
            Me.column_通知先３_グループ設定数 = MyBase.Columns("通知先３　グループ設定数")
            Me.column_通知先３_フィールド１ = MyBase.Columns("通知先３　フィールド１")
            Me.column_通知先３_フィールド２ = MyBase.Columns("通知先３　フィールド２")
            Me.column_通知先４_グループ設定数 = MyBase.Columns("通知先４　グループ設定数")
            Me.column_通知先４_フィールド１ = MyBase.Columns("通知先４　フィールド１")
            Me.column_通知先４_フィールド２ = MyBase.Columns("通知先４　フィールド２")
            Me.column_通知先５_グループ設定数 = MyBase.Columns("通知先５　グループ設定数")
            Me.column_通知先５_フィールド１ = MyBase.Columns("通知先５　フィールド１")
            Me.column_通知先５_フィールド２ = MyBase.Columns("通知先５　フィールド２")
            Me.column_通知先６_グループ設定数 = MyBase.Columns("通知先６　グループ設定数")
            Me.column_通知先６_フィールド１ = MyBase.Columns("通知先６　フィールド１")
            Me.column_通知先６_フィールド２ = MyBase.Columns("通知先６　フィールド２")
            Me.column_通知先７_グループ設定数 = MyBase.Columns("通知先７　グループ設定数")
            Me.column_通知先７_フィールド１ = MyBase.Columns("通知先７　フィールド１")
            Me.column_通知先７_フィールド２ = MyBase.Columns("通知先７　フィールド２")
            Me.column_通知先８_グループ設定数 = MyBase.Columns("通知先８　グループ設定数")
            Me.column_通知先８_フィールド１ = MyBase.Columns("通知先８　フィールド１")
            Me.column_通知先８_フィールド２ = MyBase.Columns("通知先８　フィールド２")
            Me.column_通知先９_グループ設定数 = MyBase.Columns("通知先９　グループ設定数")
            Me.column_通知先９_フィールド１ = MyBase.Columns("通知先９　フィールド１")
            Me.column_通知先９_フィールド２ = MyBase.Columns("通知先９　フィールド２")
            Me.column_通知先１０_グループ設定数 = MyBase.Columns("通知先１０　グループ設定数")
            Me.column_通知先１０_フィールド１ = MyBase.Columns("通知先１０　フィールド１")
            Me.column_通知先１０_フィールド２ = MyBase.Columns("通知先１０　フィールド２")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnシリアル番号 = New Global.System.Data.DataColumn("シリアル番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnシリアル番号)
            Me.column_通知先１_グループ設定数 = New Global.System.Data.DataColumn("通知先１　グループ設定数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先１_グループ設定数)
            Me.column_通知先１_フィールド１ = New Global.System.Data.DataColumn("通知先１　フィールド１", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先１_フィールド１)
            Me.column_通知先１_フィールド２ = New Global.System.Data.DataColumn("通知先１　フィールド２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先１_フィールド２)
            Me.column_通知先２_グループ設定数 = New Global.System.Data.DataColumn("通知先２　グループ設定数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先２_グループ設定数)
            Me.column_通知先２_フィールド１ = New Global.System.Data.DataColumn("通知先２　フィールド１", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先２_フィールド１)
            Me.column_通知先２_フィールド２ = New Global.System.Data.DataColumn("通知先２　フィールド２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先２_フィールド２)
            Me.column_通知先３_グループ設定数 = New Global.System.Data.DataColumn("通知先３　グループ設定数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先３_グループ設定数)
            Me.column_通知先３_フィールド１ = New Global.System.Data.DataColumn("通知先３　フィールド１", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先３_フィールド１)
            Me.column_通知先３_フィールド２ = New Global.System.Data.DataColumn("通知先３　フィールド２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先３_フィールド２)
            Me.column_通知先４_グループ設定数 = New Global.System.Data.DataColumn("通知先４　グループ設定数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先４_グループ設定数)
            Me.column_通知先４_フィールド１ = New Global.System.Data.DataColumn("通知先４　フィールド１", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先４_フィールド１)
            Me.column_通知先４_フィールド２ = New Global.System.Data.DataColumn("通知先４　フィールド２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先４_フィールド２)
            Me.column_通知先５_グループ設定数 = New Global.System.Data.DataColumn("通知先５　グループ設定数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先５_グループ設定数)
            Me.column_通知先５_フィールド１ = New Global.System.Data.DataColumn("通知先５　フィールド１", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先５_フィールド１)
            Me.column_通知先５_フィールド２ = New Global.System.Data.DataColumn("通知先５　フィールド２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先５_フィールド２)
            Me.column_通知先６_グループ設定数 = New Global.System.Data.DataColumn("通知先６　グループ設定数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先６_グループ設定数)
            Me.column_通知先６_フィールド１ = New Global.System.Data.DataColumn("通知先６　フィールド１", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先６_フィールド１)
            Me.column_通知先６_フィールド２ = New Global.System.Data.DataColumn("通知先６　フィールド２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先６_フィールド２)
            Me.column_通知先７_グループ設定数 = New Global.System.Data.DataColumn("通知先７　グループ設定数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先７_グループ設定数)
            Me.column_通知先７_フィールド１ = New Global.System.Data.DataColumn("通知先７　フィールド１", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先７_フィールド１)
            Me.column_通知先７_フィールド２ = New Global.System.Data.DataColumn("通知先７　フィールド２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先７_フィールド２)
            Me.column_通知先８_グループ設定数 = New Global.System.Data.DataColumn("通知先８　グループ設定数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先８_グループ設定数)
            Me.column_通知先８_フィールド１ = New Global.System.Data.DataColumn("通知先８　フィールド１", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先８_フィールド１)
            Me.column_通知先８_フィールド２ = New Global.System.Data.DataColumn("通知先８　フィールド２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先８_フィールド２)
            Me.column_通知先９_グループ設定数 = New Global.System.Data.DataColumn("通知先９　グループ設定数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先９_グループ設定数)
            Me.column_通知先９_フィールド１ = New Global.System.Data.DataColumn("通知先９　フィールド１", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先９_フィールド１)
            Me.column_通知先９_フィールド２ = New Global.System.Data.DataColumn("通知先９　フィールド２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先９_フィールド２)
            Me.column_通知先１０_グループ設定数 = New Global.System.Data.DataColumn("通知先１０　グループ設定数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先１０_グループ設定数)
            Me.column_通知先１０_フィールド１ = New Global.System.Data.DataColumn("通知先１０　フィールド１", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先１０_フィールド１)
            Me.column_通知先１０_フィールド２ = New Global.System.Data.DataColumn("通知先１０　フィールド２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知先１０_フィールド２)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New情報別グループRow() As 情報別グループRow
            Return CType(Me.NewRow,情報別グループRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 情報別グループRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(情報別グループRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.情報別グループRowChangedEvent) Is Nothing) Then
                RaiseEvent 情報別グループRowChanged(Me, New 情報別グループRowChangeEvent(CType(e.Row,情報別グループRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.情報別グループRowChangingEvent) Is Nothing) Then
                RaiseEvent 情報別グループRowChanging(Me, New 情報別グループRowChangeEvent(CType(e.Row,情報別グループRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.情報別グループRowDeletedEvent) Is Nothing) Then
                RaiseEvent 情報別グループRowDeleted(Me, New 情報別グループRowChangeEvent(CType(e.Row,情報別グループRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.情報別グループRowDeletingEvent) Is Nothing) Then
                RaiseEvent 情報別グループRowDeleting(Me, New 情報別グループRowChangeEvent(CType(e.Row,情報別グループRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove情報別グループRow(ByVal row As 情報別グループRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet18 = New DataSet18()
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
            attribute2.FixedValue = "情報別グループDataTable"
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
    Public Class 情報別グループRow
        Inherits Global.System.Data.DataRow
        
        Private table情報別グループ As 情報別グループDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table情報別グループ = CType(Me.Table,情報別グループDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property シリアル番号() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ.シリアル番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 'シリアル番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ.シリアル番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先１_グループ設定数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先１_グループ設定数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先１　グループ設定数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先１_グループ設定数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先１_フィールド１() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先１_フィールド１Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先１　フィールド１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先１_フィールド１Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先１_フィールド２() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先１_フィールド２Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先１　フィールド２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先１_フィールド２Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先２_グループ設定数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先２_グループ設定数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先２　グループ設定数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先２_グループ設定数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先２_フィールド１() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先２_フィールド１Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先２　フィールド１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先２_フィールド１Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先２_フィールド２() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先２_フィールド２Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先２　フィールド２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先２_フィールド２Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先３_グループ設定数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先３_グループ設定数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先３　グループ設定数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先３_グループ設定数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先３_フィールド１() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先３_フィールド１Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先３　フィールド１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先３_フィールド１Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先３_フィールド２() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先３_フィールド２Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先３　フィールド２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先３_フィールド２Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先４_グループ設定数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先４_グループ設定数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先４　グループ設定数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先４_グループ設定数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先４_フィールド１() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先４_フィールド１Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先４　フィールド１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先４_フィールド１Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先４_フィールド２() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先４_フィールド２Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先４　フィールド２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先４_フィールド２Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先５_グループ設定数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先５_グループ設定数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先５　グループ設定数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先５_グループ設定数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先５_フィールド１() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先５_フィールド１Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先５　フィールド１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先５_フィールド１Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先５_フィールド２() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先５_フィールド２Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先５　フィールド２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先５_フィールド２Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先６_グループ設定数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先６_グループ設定数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先６　グループ設定数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先６_グループ設定数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先６_フィールド１() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先６_フィールド１Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先６　フィールド１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先６_フィールド１Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先６_フィールド２() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先６_フィールド２Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先６　フィールド２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先６_フィールド２Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先７_グループ設定数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先７_グループ設定数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先７　グループ設定数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先７_グループ設定数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先７_フィールド１() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先７_フィールド１Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先７　フィールド１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先７_フィールド１Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先７_フィールド２() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先７_フィールド２Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先７　フィールド２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先７_フィールド２Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先８_グループ設定数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先８_グループ設定数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先８　グループ設定数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先８_グループ設定数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先８_フィールド１() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先８_フィールド１Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先８　フィールド１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先８_フィールド１Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先８_フィールド２() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先８_フィールド２Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先８　フィールド２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先８_フィールド２Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先９_グループ設定数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先９_グループ設定数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先９　グループ設定数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先９_グループ設定数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先９_フィールド１() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先９_フィールド１Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先９　フィールド１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先９_フィールド１Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先９_フィールド２() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先９_フィールド２Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先９　フィールド２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先９_フィールド２Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先１０_グループ設定数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先１０_グループ設定数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先１０　グループ設定数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先１０_グループ設定数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先１０_フィールド１() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先１０_フィールド１Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先１０　フィールド１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先１０_フィールド１Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知先１０_フィールド２() As String
            Get
                Try 
                    Return CType(Me(Me.table情報別グループ._通知先１０_フィールド２Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '情報別グループ' にある列 '通知先１０　フィールド２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table情報別グループ._通知先１０_フィールド２Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table情報別グループ.IDColumn),Integer)
            End Get
            Set
                Me(Me.table情報別グループ.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isシリアル番号Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ.シリアル番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setシリアル番号Null()
            Me(Me.table情報別グループ.シリアル番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先１_グループ設定数Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先１_グループ設定数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先１_グループ設定数Null()
            Me(Me.table情報別グループ._通知先１_グループ設定数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先１_フィールド１Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先１_フィールド１Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先１_フィールド１Null()
            Me(Me.table情報別グループ._通知先１_フィールド１Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先１_フィールド２Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先１_フィールド２Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先１_フィールド２Null()
            Me(Me.table情報別グループ._通知先１_フィールド２Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先２_グループ設定数Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先２_グループ設定数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先２_グループ設定数Null()
            Me(Me.table情報別グループ._通知先２_グループ設定数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先２_フィールド１Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先２_フィールド１Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先２_フィールド１Null()
            Me(Me.table情報別グループ._通知先２_フィールド１Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先２_フィールド２Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先２_フィールド２Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先２_フィールド２Null()
            Me(Me.table情報別グループ._通知先２_フィールド２Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先３_グループ設定数Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先３_グループ設定数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先３_グループ設定数Null()
            Me(Me.table情報別グループ._通知先３_グループ設定数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先３_フィールド１Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先３_フィールド１Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先３_フィールド１Null()
            Me(Me.table情報別グループ._通知先３_フィールド１Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先３_フィールド２Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先３_フィールド２Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先３_フィールド２Null()
            Me(Me.table情報別グループ._通知先３_フィールド２Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先４_グループ設定数Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先４_グループ設定数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先４_グループ設定数Null()
            Me(Me.table情報別グループ._通知先４_グループ設定数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先４_フィールド１Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先４_フィールド１Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先４_フィールド１Null()
            Me(Me.table情報別グループ._通知先４_フィールド１Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先４_フィールド２Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先４_フィールド２Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先４_フィールド２Null()
            Me(Me.table情報別グループ._通知先４_フィールド２Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先５_グループ設定数Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先５_グループ設定数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先５_グループ設定数Null()
            Me(Me.table情報別グループ._通知先５_グループ設定数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先５_フィールド１Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先５_フィールド１Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先５_フィールド１Null()
            Me(Me.table情報別グループ._通知先５_フィールド１Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先５_フィールド２Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先５_フィールド２Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先５_フィールド２Null()
            Me(Me.table情報別グループ._通知先５_フィールド２Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先６_グループ設定数Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先６_グループ設定数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先６_グループ設定数Null()
            Me(Me.table情報別グループ._通知先６_グループ設定数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先６_フィールド１Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先６_フィールド１Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先６_フィールド１Null()
            Me(Me.table情報別グループ._通知先６_フィールド１Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先６_フィールド２Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先６_フィールド２Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先６_フィールド２Null()
            Me(Me.table情報別グループ._通知先６_フィールド２Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先７_グループ設定数Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先７_グループ設定数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先７_グループ設定数Null()
            Me(Me.table情報別グループ._通知先７_グループ設定数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先７_フィールド１Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先７_フィールド１Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先７_フィールド１Null()
            Me(Me.table情報別グループ._通知先７_フィールド１Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先７_フィールド２Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先７_フィールド２Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先７_フィールド２Null()
            Me(Me.table情報別グループ._通知先７_フィールド２Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先８_グループ設定数Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先８_グループ設定数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先８_グループ設定数Null()
            Me(Me.table情報別グループ._通知先８_グループ設定数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先８_フィールド１Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先８_フィールド１Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先８_フィールド１Null()
            Me(Me.table情報別グループ._通知先８_フィールド１Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先８_フィールド２Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先８_フィールド２Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先８_フィールド２Null()
            Me(Me.table情報別グループ._通知先８_フィールド２Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先９_グループ設定数Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先９_グループ設定数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先９_グループ設定数Null()
            Me(Me.table情報別グループ._通知先９_グループ設定数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先９_フィールド１Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先９_フィールド１Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先９_フィールド１Null()
            Me(Me.table情報別グループ._通知先９_フィールド１Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先９_フィールド２Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先９_フィールド２Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先９_フィールド２Null()
            Me(Me.table情報別グループ._通知先９_フィールド２Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先１０_グループ設定数Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先１０_グループ設定数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先１０_グループ設定数Null()
            Me(Me.table情報別グループ._通知先１０_グループ設定数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先１０_フィールド１Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先１０_フィールド１Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先１０_フィールド１Null()
            Me(Me.table情報別グループ._通知先１０_フィールド１Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知先１０_フィールド２Null() As Boolean
            Return Me.IsNull(Me.table情報別グループ._通知先１０_フィールド２Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知先１０_フィールド２Null()
            Me(Me.table情報別グループ._通知先１０_フィールド２Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 情報別グループRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As 情報別グループRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 情報別グループRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 情報別グループRow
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
