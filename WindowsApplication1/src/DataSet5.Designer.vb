Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet5"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Private table共通設定 As 共通設定DataTable
    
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
            If (Not (ds.Tables("共通設定")) Is Nothing) Then
                MyBase.Tables.Add(New 共通設定DataTable(ds.Tables("共通設定")))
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
    Public ReadOnly Property 共通設定() As 共通設定DataTable
        Get
            Return Me.table共通設定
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
        Dim cln As DataSet5 = CType(MyBase.Clone,DataSet5)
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
            If (Not (ds.Tables("共通設定")) Is Nothing) Then
                MyBase.Tables.Add(New 共通設定DataTable(ds.Tables("共通設定")))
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
        Me.table共通設定 = CType(MyBase.Tables("共通設定"),共通設定DataTable)
        If (initTable = true) Then
            If (Not (Me.table共通設定) Is Nothing) Then
                Me.table共通設定.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet5"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet5.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.table共通設定 = New 共通設定DataTable()
        MyBase.Tables.Add(Me.table共通設定)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerialize共通設定() As Boolean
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
        Dim ds As DataSet5 = New DataSet5()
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
    Public Delegate Sub 共通設定RowChangeEventHandler(ByVal sender As Object, ByVal e As 共通設定RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class 共通設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of 共通設定Row)
        
        Private column_通知_ＹＥＳ_ＮＯ判定 As Global.System.Data.DataColumn
        
        Private column_回答ダイヤル_入力桁 As Global.System.Data.DataColumn
        
        Private column_回答１_ダイヤル値 As Global.System.Data.DataColumn
        
        Private column_回答１_メッセージ As Global.System.Data.DataColumn
        
        Private column_回答１_名前 As Global.System.Data.DataColumn
        
        Private column_回答１_通知対象 As Global.System.Data.DataColumn
        
        Private column_回答１_時刻回答 As Global.System.Data.DataColumn
        
        Private column_回答１_メール回答 As Global.System.Data.DataColumn
        
        Private column_回答２_ダイヤル値 As Global.System.Data.DataColumn
        
        Private column_回答２_メッセージ As Global.System.Data.DataColumn
        
        Private column_回答２_名前 As Global.System.Data.DataColumn
        
        Private column_回答２_通知対象 As Global.System.Data.DataColumn
        
        Private column_回答２_時刻回答 As Global.System.Data.DataColumn
        
        Private column_回答２_メール回答 As Global.System.Data.DataColumn
        
        Private column_回答３_ダイヤル値 As Global.System.Data.DataColumn
        
        Private column_回答３_メッセージ As Global.System.Data.DataColumn
        
        Private column_回答３_名前 As Global.System.Data.DataColumn
        
        Private column_回答３_通知対象 As Global.System.Data.DataColumn
        
        Private column_回答３_時刻回答 As Global.System.Data.DataColumn
        
        Private column_回答３_メール回答 As Global.System.Data.DataColumn
        
        Private column_回答４_ダイヤル値 As Global.System.Data.DataColumn
        
        Private column_回答４_メッセージ As Global.System.Data.DataColumn
        
        Private column_回答４_名前 As Global.System.Data.DataColumn
        
        Private column_回答４_通知対象 As Global.System.Data.DataColumn
        
        Private column_回答４_時刻回答 As Global.System.Data.DataColumn
        
        Private column_回答４_メール回答 As Global.System.Data.DataColumn
        
        Private column情報メッセージ繰返しダイヤル値 As Global.System.Data.DataColumn
        
        Private column回答確認メッセージ送出 As Global.System.Data.DataColumn
        
        Private column時刻確認メッセージ送出 As Global.System.Data.DataColumn
        
        Private column確認ＹＥＳダイヤル値 As Global.System.Data.DataColumn
        
        Private column確認ＮＯダイヤル値 As Global.System.Data.DataColumn
        
        Private column並行印字 As Global.System.Data.DataColumn
        
        Private column通知先メッセージ録音 As Global.System.Data.DataColumn
        
        Private column外部ブザー As Global.System.Data.DataColumn
        
        Private columnＩＤ確認リトライ回数 As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "共通設定"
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
        Public ReadOnly Property _通知_ＹＥＳ_ＮＯ判定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_通知_ＹＥＳ_ＮＯ判定
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答ダイヤル_入力桁Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答ダイヤル_入力桁
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答１_ダイヤル値Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答１_ダイヤル値
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答１_メッセージColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答１_メッセージ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答１_名前Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答１_名前
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答１_通知対象Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答１_通知対象
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答１_時刻回答Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答１_時刻回答
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答１_メール回答Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答１_メール回答
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答２_ダイヤル値Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答２_ダイヤル値
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答２_メッセージColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答２_メッセージ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答２_名前Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答２_名前
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答２_通知対象Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答２_通知対象
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答２_時刻回答Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答２_時刻回答
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答２_メール回答Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答２_メール回答
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答３_ダイヤル値Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答３_ダイヤル値
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答３_メッセージColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答３_メッセージ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答３_名前Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答３_名前
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答３_通知対象Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答３_通知対象
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答３_時刻回答Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答３_時刻回答
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答３_メール回答Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答３_メール回答
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答４_ダイヤル値Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答４_ダイヤル値
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答４_メッセージColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答４_メッセージ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答４_名前Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答４_名前
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答４_通知対象Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答４_通知対象
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答４_時刻回答Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答４_時刻回答
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _回答４_メール回答Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_回答４_メール回答
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 情報メッセージ繰返しダイヤル値Column() As Global.System.Data.DataColumn
            Get
                Return Me.column情報メッセージ繰返しダイヤル値
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 回答確認メッセージ送出Column() As Global.System.Data.DataColumn
            Get
                Return Me.column回答確認メッセージ送出
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 時刻確認メッセージ送出Column() As Global.System.Data.DataColumn
            Get
                Return Me.column時刻確認メッセージ送出
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 確認ＹＥＳダイヤル値Column() As Global.System.Data.DataColumn
            Get
                Return Me.column確認ＹＥＳダイヤル値
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 確認ＮＯダイヤル値Column() As Global.System.Data.DataColumn
            Get
                Return Me.column確認ＮＯダイヤル値
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 並行印字Column() As Global.System.Data.DataColumn
            Get
                Return Me.column並行印字
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通知先メッセージ録音Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通知先メッセージ録音
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 外部ブザーColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column外部ブザー
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ＩＤ確認リトライ回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnＩＤ確認リトライ回数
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 共通設定Row
            Get
                Return CType(Me.Rows(index),共通設定Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 共通設定RowChanging As 共通設定RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 共通設定RowChanged As 共通設定RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 共通設定RowDeleting As 共通設定RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 共通設定RowDeleted As 共通設定RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add共通設定Row(ByVal row As 共通設定Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add共通設定Row( _
                    ByVal _通知_ＹＥＳ_ＮＯ判定 As Short,  _
                    ByVal _回答ダイヤル_入力桁 As Integer,  _
                    ByVal _回答１_ダイヤル値 As String,  _
                    ByVal _回答１_メッセージ As Short,  _
                    ByVal _回答１_名前 As String,  _
                    ByVal _回答１_通知対象 As Short,  _
                    ByVal _回答１_時刻回答 As Short,  _
                    ByVal _回答１_メール回答 As String,  _
                    ByVal _回答２_ダイヤル値 As String,  _
                    ByVal _回答２_メッセージ As Short,  _
                    ByVal _回答２_名前 As String,  _
                    ByVal _回答２_通知対象 As Short,  _
                    ByVal _回答２_時刻回答 As Short,  _
                    ByVal _回答２_メール回答 As String,  _
                    ByVal _回答３_ダイヤル値 As String,  _
                    ByVal _回答３_メッセージ As Short,  _
                    ByVal _回答３_名前 As String,  _
                    ByVal _回答３_通知対象 As Short,  _
                    ByVal _回答３_時刻回答 As Short,  _
                    ByVal _回答３_メール回答 As String,  _
                    ByVal _回答４_ダイヤル値 As String,  _
                    ByVal _回答４_メッセージ As Short,  _
                    ByVal _回答４_名前 As String,  _
                    ByVal _回答４_通知対象 As Short,  _
                    ByVal _回答４_時刻回答 As Short,  _
                    ByVal _回答４_メール回答 As String,  _
                    ByVal 情報メッセージ繰返しダイヤル値 As String,  _
                    ByVal 回答確認メッセージ送出 As Short,  _
                    ByVal 時刻確認メッセージ送出 As Short,  _
                    ByVal 確認ＹＥＳダイヤル値 As String,  _
                    ByVal 確認ＮＯダイヤル値 As String,  _
                    ByVal 並行印字 As Short,  _
                    ByVal 通知先メッセージ録音 As Short,  _
                    ByVal 外部ブザー As Integer,  _
                    ByVal ＩＤ確認リトライ回数 As Integer) As 共通設定Row
            Dim row共通設定Row As 共通設定Row = CType(Me.NewRow,共通設定Row)
            Dim columnValuesArray() As Object = New Object() {_通知_ＹＥＳ_ＮＯ判定, _回答ダイヤル_入力桁, _回答１_ダイヤル値, _回答１_メッセージ, _回答１_名前, _回答１_通知対象, _回答１_時刻回答, _回答１_メール回答, _回答２_ダイヤル値, _回答２_メッセージ, _回答２_名前, _回答２_通知対象, _回答２_時刻回答, _回答２_メール回答, _回答３_ダイヤル値, _回答３_メッセージ, _回答３_名前, _回答３_通知対象, _回答３_時刻回答, _回答３_メール回答, _回答４_ダイヤル値, _回答４_メッセージ, _回答４_名前, _回答４_通知対象, _回答４_時刻回答, _回答４_メール回答, 情報メッセージ繰返しダイヤル値, 回答確認メッセージ送出, 時刻確認メッセージ送出, 確認ＹＥＳダイヤル値, 確認ＮＯダイヤル値, 並行印字, 通知先メッセージ録音, 外部ブザー, ＩＤ確認リトライ回数, Nothing}
            row共通設定Row.ItemArray = columnValuesArray
            Me.Rows.Add(row共通設定Row)
            Return row共通設定Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As 共通設定Row
            Return CType(Me.Rows.Find(New Object() {ID}),共通設定Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 共通設定DataTable = CType(MyBase.Clone,共通設定DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 共通設定DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column_通知_ＹＥＳ_ＮＯ判定 = MyBase.Columns("通知　ＹＥＳ／ＮＯ判定")
            Me.column_回答ダイヤル_入力桁 = MyBase.Columns("回答ダイヤル　入力桁")
            Me.column_回答１_ダイヤル値 = MyBase.Columns("回答１　ダイヤル値")
            Me.column_回答１_メッセージ = MyBase.Columns("回答１　メッセージ")
            Me.column_回答１_名前 = MyBase.Columns("回答１　名前")
            Me.column_回答１_通知対象 = MyBase.Columns("回答１　通知対象")
            Me.column_回答１_時刻回答 = MyBase.Columns("回答１　時刻回答")
            Me.column_回答１_メール回答 = MyBase.Columns("回答１　メール回答")
            Me.column_回答２_ダイヤル値 = MyBase.Columns("回答２　ダイヤル値")
            Me.column_回答２_メッセージ = MyBase.Columns("回答２　メッセージ")
            Me.column_回答２_名前 = MyBase.Columns("回答２　名前")
            Me.column_回答２_通知対象 = MyBase.Columns("回答２　通知対象")
            Me.column_回答２_時刻回答 = MyBase.Columns("回答２　時刻回答")
            Me.column_回答２_メール回答 = MyBase.Columns("回答２　メール回答")
            Me.column_回答３_ダイヤル値 = MyBase.Columns("回答３　ダイヤル値")
            Me.column_回答３_メッセージ = MyBase.Columns("回答３　メッセージ")
            Me.column_回答３_名前 = MyBase.Columns("回答３　名前")
            Me.column_回答３_通知対象 = MyBase.Columns("回答３　通知対象")
            Me.column_回答３_時刻回答 = MyBase.Columns("回答３　時刻回答")
            Me.column_回答３_メール回答 = MyBase.Columns("回答３　メール回答")
            Me.column_回答４_ダイヤル値 = MyBase.Columns("回答４　ダイヤル値")
            Me.column_回答４_メッセージ = MyBase.Columns("回答４　メッセージ")
            Me.column_回答４_名前 = MyBase.Columns("回答４　名前")
            Me.column_回答４_通知対象 = MyBase.Columns("回答４　通知対象")
            Me.column_回答４_時刻回答 = MyBase.Columns("回答４　時刻回答")
            Me.column_回答４_メール回答 = MyBase.Columns("回答４　メール回答")
            Me.column情報メッセージ繰返しダイヤル値 = MyBase.Columns("情報メッセージ繰返しダイヤル値")
            Me.column回答確認メッセージ送出 = MyBase.Columns("回答確認メッセージ送出")
            Me.column時刻確認メッセージ送出 = MyBase.Columns("時刻確認メッセージ送出")
            Me.column確認ＹＥＳダイヤル値 = MyBase.Columns("確認ＹＥＳダイヤル値")
            Me.column確認ＮＯダイヤル値 = MyBase.Columns("確認ＮＯダイヤル値")
            Me.column並行印字 = MyBase.Columns("並行印字")
            Me.column通知先メッセージ録音 = MyBase.Columns("通知先メッセージ録音")
            Me.column外部ブザー = MyBase.Columns("外部ブザー")
            Me.columnＩＤ確認リトライ回数 = MyBase.Columns("ＩＤ確認リトライ回数")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column_通知_ＹＥＳ_ＮＯ判定 = New Global.System.Data.DataColumn("通知　ＹＥＳ／ＮＯ判定", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_通知_ＹＥＳ_ＮＯ判定)
            Me.column_回答ダイヤル_入力桁 = New Global.System.Data.DataColumn("回答ダイヤル　入力桁", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答ダイヤル_入力桁)
            Me.column_回答１_ダイヤル値 = New Global.System.Data.DataColumn("回答１　ダイヤル値", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答１_ダイヤル値)
            Me.column_回答１_メッセージ = New Global.System.Data.DataColumn("回答１　メッセージ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答１_メッセージ)
            Me.column_回答１_名前 = New Global.System.Data.DataColumn("回答１　名前", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答１_名前)
            Me.column_回答１_通知対象 = New Global.System.Data.DataColumn("回答１　通知対象", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答１_通知対象)
            Me.column_回答１_時刻回答 = New Global.System.Data.DataColumn("回答１　時刻回答", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答１_時刻回答)
            Me.column_回答１_メール回答 = New Global.System.Data.DataColumn("回答１　メール回答", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答１_メール回答)
            Me.column_回答２_ダイヤル値 = New Global.System.Data.DataColumn("回答２　ダイヤル値", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答２_ダイヤル値)
            Me.column_回答２_メッセージ = New Global.System.Data.DataColumn("回答２　メッセージ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答２_メッセージ)
            Me.column_回答２_名前 = New Global.System.Data.DataColumn("回答２　名前", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答２_名前)
            Me.column_回答２_通知対象 = New Global.System.Data.DataColumn("回答２　通知対象", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答２_通知対象)
            Me.column_回答２_時刻回答 = New Global.System.Data.DataColumn("回答２　時刻回答", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答２_時刻回答)
            Me.column_回答２_メール回答 = New Global.System.Data.DataColumn("回答２　メール回答", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答２_メール回答)
            Me.column_回答３_ダイヤル値 = New Global.System.Data.DataColumn("回答３　ダイヤル値", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答３_ダイヤル値)
            Me.column_回答３_メッセージ = New Global.System.Data.DataColumn("回答３　メッセージ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答３_メッセージ)
            Me.column_回答３_名前 = New Global.System.Data.DataColumn("回答３　名前", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答３_名前)
            Me.column_回答３_通知対象 = New Global.System.Data.DataColumn("回答３　通知対象", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答３_通知対象)
            Me.column_回答３_時刻回答 = New Global.System.Data.DataColumn("回答３　時刻回答", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答３_時刻回答)
            Me.column_回答３_メール回答 = New Global.System.Data.DataColumn("回答３　メール回答", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答３_メール回答)
            Me.column_回答４_ダイヤル値 = New Global.System.Data.DataColumn("回答４　ダイヤル値", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答４_ダイヤル値)
            Me.column_回答４_メッセージ = New Global.System.Data.DataColumn("回答４　メッセージ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答４_メッセージ)
            Me.column_回答４_名前 = New Global.System.Data.DataColumn("回答４　名前", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答４_名前)
            Me.column_回答４_通知対象 = New Global.System.Data.DataColumn("回答４　通知対象", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答４_通知対象)
            Me.column_回答４_時刻回答 = New Global.System.Data.DataColumn("回答４　時刻回答", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答４_時刻回答)
            Me.column_回答４_メール回答 = New Global.System.Data.DataColumn("回答４　メール回答", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_回答４_メール回答)
            Me.column情報メッセージ繰返しダイヤル値 = New Global.System.Data.DataColumn("情報メッセージ繰返しダイヤル値", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column情報メッセージ繰返しダイヤル値)
            Me.column回答確認メッセージ送出 = New Global.System.Data.DataColumn("回答確認メッセージ送出", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column回答確認メッセージ送出)
            Me.column時刻確認メッセージ送出 = New Global.System.Data.DataColumn("時刻確認メッセージ送出", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column時刻確認メッセージ送出)
            Me.column確認ＹＥＳダイヤル値 = New Global.System.Data.DataColumn("確認ＹＥＳダイヤル値", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column確認ＹＥＳダイヤル値)
            Me.column確認ＮＯダイヤル値 = New Global.System.Data.DataColumn("確認ＮＯダイヤル値", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column確認ＮＯダイヤル値)
            Me.column並行印字 = New Global.System.Data.DataColumn("並行印字", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column並行印字)
            Me.column通知先メッセージ録音 = New Global.System.Data.DataColumn("通知先メッセージ録音", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column通知先メッセージ録音)
            Me.column外部ブザー = New Global.System.Data.DataColumn("外部ブザー", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column外部ブザー)
            Me.columnＩＤ確認リトライ回数 = New Global.System.Data.DataColumn("ＩＤ確認リトライ回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnＩＤ確認リトライ回数)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New共通設定Row() As 共通設定Row
            Return CType(Me.NewRow,共通設定Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 共通設定Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(共通設定Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.共通設定RowChangedEvent) Is Nothing) Then
                RaiseEvent 共通設定RowChanged(Me, New 共通設定RowChangeEvent(CType(e.Row,共通設定Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.共通設定RowChangingEvent) Is Nothing) Then
                RaiseEvent 共通設定RowChanging(Me, New 共通設定RowChangeEvent(CType(e.Row,共通設定Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.共通設定RowDeletedEvent) Is Nothing) Then
                RaiseEvent 共通設定RowDeleted(Me, New 共通設定RowChangeEvent(CType(e.Row,共通設定Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.共通設定RowDeletingEvent) Is Nothing) Then
                RaiseEvent 共通設定RowDeleting(Me, New 共通設定RowChangeEvent(CType(e.Row,共通設定Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove共通設定Row(ByVal row As 共通設定Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet5 = New DataSet5()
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
            attribute2.FixedValue = "共通設定DataTable"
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
    Public Class 共通設定Row
        Inherits Global.System.Data.DataRow
        
        Private table共通設定 As 共通設定DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table共通設定 = CType(Me.Table,共通設定DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _通知_ＹＥＳ_ＮＯ判定() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定._通知_ＹＥＳ_ＮＯ判定Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '通知　ＹＥＳ／ＮＯ判定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._通知_ＹＥＳ_ＮＯ判定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答ダイヤル_入力桁() As Integer
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答ダイヤル_入力桁Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答ダイヤル　入力桁' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答ダイヤル_入力桁Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答１_ダイヤル値() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答１_ダイヤル値Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答１　ダイヤル値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答１_ダイヤル値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答１_メッセージ() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答１_メッセージColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答１　メッセージ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答１_メッセージColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答１_名前() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答１_名前Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答１　名前' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答１_名前Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答１_通知対象() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答１_通知対象Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答１　通知対象' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答１_通知対象Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答１_時刻回答() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答１_時刻回答Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答１　時刻回答' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答１_時刻回答Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答１_メール回答() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答１_メール回答Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答１　メール回答' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答１_メール回答Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答２_ダイヤル値() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答２_ダイヤル値Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答２　ダイヤル値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答２_ダイヤル値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答２_メッセージ() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答２_メッセージColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答２　メッセージ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答２_メッセージColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答２_名前() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答２_名前Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答２　名前' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答２_名前Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答２_通知対象() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答２_通知対象Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答２　通知対象' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答２_通知対象Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答２_時刻回答() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答２_時刻回答Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答２　時刻回答' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答２_時刻回答Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答２_メール回答() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答２_メール回答Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答２　メール回答' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答２_メール回答Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答３_ダイヤル値() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答３_ダイヤル値Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答３　ダイヤル値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答３_ダイヤル値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答３_メッセージ() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答３_メッセージColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答３　メッセージ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答３_メッセージColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答３_名前() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答３_名前Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答３　名前' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答３_名前Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答３_通知対象() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答３_通知対象Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答３　通知対象' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答３_通知対象Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答３_時刻回答() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答３_時刻回答Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答３　時刻回答' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答３_時刻回答Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答３_メール回答() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答３_メール回答Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答３　メール回答' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答３_メール回答Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答４_ダイヤル値() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答４_ダイヤル値Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答４　ダイヤル値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答４_ダイヤル値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答４_メッセージ() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答４_メッセージColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答４　メッセージ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答４_メッセージColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答４_名前() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答４_名前Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答４　名前' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答４_名前Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答４_通知対象() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答４_通知対象Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答４　通知対象' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答４_通知対象Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答４_時刻回答() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答４_時刻回答Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答４　時刻回答' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答４_時刻回答Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _回答４_メール回答() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定._回答４_メール回答Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答４　メール回答' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定._回答４_メール回答Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 情報メッセージ繰返しダイヤル値() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定.情報メッセージ繰返しダイヤル値Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '情報メッセージ繰返しダイヤル値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定.情報メッセージ繰返しダイヤル値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回答確認メッセージ送出() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定.回答確認メッセージ送出Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '回答確認メッセージ送出' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定.回答確認メッセージ送出Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 時刻確認メッセージ送出() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定.時刻確認メッセージ送出Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '時刻確認メッセージ送出' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定.時刻確認メッセージ送出Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 確認ＹＥＳダイヤル値() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定.確認ＹＥＳダイヤル値Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '確認ＹＥＳダイヤル値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定.確認ＹＥＳダイヤル値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 確認ＮＯダイヤル値() As String
            Get
                Try 
                    Return CType(Me(Me.table共通設定.確認ＮＯダイヤル値Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '確認ＮＯダイヤル値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定.確認ＮＯダイヤル値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 並行印字() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定.並行印字Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '並行印字' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定.並行印字Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通知先メッセージ録音() As Short
            Get
                Try 
                    Return CType(Me(Me.table共通設定.通知先メッセージ録音Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '通知先メッセージ録音' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定.通知先メッセージ録音Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 外部ブザー() As Integer
            Get
                Try 
                    Return CType(Me(Me.table共通設定.外部ブザーColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 '外部ブザー' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定.外部ブザーColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ＩＤ確認リトライ回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table共通設定.ＩＤ確認リトライ回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通設定' にある列 'ＩＤ確認リトライ回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通設定.ＩＤ確認リトライ回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table共通設定.IDColumn),Integer)
            End Get
            Set
                Me(Me.table共通設定.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_通知_ＹＥＳ_ＮＯ判定Null() As Boolean
            Return Me.IsNull(Me.table共通設定._通知_ＹＥＳ_ＮＯ判定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_通知_ＹＥＳ_ＮＯ判定Null()
            Me(Me.table共通設定._通知_ＹＥＳ_ＮＯ判定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答ダイヤル_入力桁Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答ダイヤル_入力桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答ダイヤル_入力桁Null()
            Me(Me.table共通設定._回答ダイヤル_入力桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答１_ダイヤル値Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答１_ダイヤル値Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答１_ダイヤル値Null()
            Me(Me.table共通設定._回答１_ダイヤル値Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答１_メッセージNull() As Boolean
            Return Me.IsNull(Me.table共通設定._回答１_メッセージColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答１_メッセージNull()
            Me(Me.table共通設定._回答１_メッセージColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答１_名前Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答１_名前Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答１_名前Null()
            Me(Me.table共通設定._回答１_名前Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答１_通知対象Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答１_通知対象Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答１_通知対象Null()
            Me(Me.table共通設定._回答１_通知対象Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答１_時刻回答Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答１_時刻回答Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答１_時刻回答Null()
            Me(Me.table共通設定._回答１_時刻回答Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答１_メール回答Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答１_メール回答Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答１_メール回答Null()
            Me(Me.table共通設定._回答１_メール回答Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答２_ダイヤル値Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答２_ダイヤル値Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答２_ダイヤル値Null()
            Me(Me.table共通設定._回答２_ダイヤル値Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答２_メッセージNull() As Boolean
            Return Me.IsNull(Me.table共通設定._回答２_メッセージColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答２_メッセージNull()
            Me(Me.table共通設定._回答２_メッセージColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答２_名前Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答２_名前Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答２_名前Null()
            Me(Me.table共通設定._回答２_名前Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答２_通知対象Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答２_通知対象Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答２_通知対象Null()
            Me(Me.table共通設定._回答２_通知対象Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答２_時刻回答Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答２_時刻回答Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答２_時刻回答Null()
            Me(Me.table共通設定._回答２_時刻回答Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答２_メール回答Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答２_メール回答Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答２_メール回答Null()
            Me(Me.table共通設定._回答２_メール回答Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答３_ダイヤル値Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答３_ダイヤル値Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答３_ダイヤル値Null()
            Me(Me.table共通設定._回答３_ダイヤル値Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答３_メッセージNull() As Boolean
            Return Me.IsNull(Me.table共通設定._回答３_メッセージColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答３_メッセージNull()
            Me(Me.table共通設定._回答３_メッセージColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答３_名前Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答３_名前Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答３_名前Null()
            Me(Me.table共通設定._回答３_名前Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答３_通知対象Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答３_通知対象Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答３_通知対象Null()
            Me(Me.table共通設定._回答３_通知対象Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答３_時刻回答Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答３_時刻回答Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答３_時刻回答Null()
            Me(Me.table共通設定._回答３_時刻回答Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答３_メール回答Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答３_メール回答Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答３_メール回答Null()
            Me(Me.table共通設定._回答３_メール回答Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答４_ダイヤル値Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答４_ダイヤル値Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答４_ダイヤル値Null()
            Me(Me.table共通設定._回答４_ダイヤル値Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答４_メッセージNull() As Boolean
            Return Me.IsNull(Me.table共通設定._回答４_メッセージColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答４_メッセージNull()
            Me(Me.table共通設定._回答４_メッセージColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答４_名前Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答４_名前Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答４_名前Null()
            Me(Me.table共通設定._回答４_名前Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答４_通知対象Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答４_通知対象Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答４_通知対象Null()
            Me(Me.table共通設定._回答４_通知対象Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答４_時刻回答Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答４_時刻回答Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答４_時刻回答Null()
            Me(Me.table共通設定._回答４_時刻回答Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_回答４_メール回答Null() As Boolean
            Return Me.IsNull(Me.table共通設定._回答４_メール回答Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_回答４_メール回答Null()
            Me(Me.table共通設定._回答４_メール回答Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is情報メッセージ繰返しダイヤル値Null() As Boolean
            Return Me.IsNull(Me.table共通設定.情報メッセージ繰返しダイヤル値Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set情報メッセージ繰返しダイヤル値Null()
            Me(Me.table共通設定.情報メッセージ繰返しダイヤル値Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is回答確認メッセージ送出Null() As Boolean
            Return Me.IsNull(Me.table共通設定.回答確認メッセージ送出Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set回答確認メッセージ送出Null()
            Me(Me.table共通設定.回答確認メッセージ送出Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is時刻確認メッセージ送出Null() As Boolean
            Return Me.IsNull(Me.table共通設定.時刻確認メッセージ送出Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set時刻確認メッセージ送出Null()
            Me(Me.table共通設定.時刻確認メッセージ送出Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is確認ＹＥＳダイヤル値Null() As Boolean
            Return Me.IsNull(Me.table共通設定.確認ＹＥＳダイヤル値Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set確認ＹＥＳダイヤル値Null()
            Me(Me.table共通設定.確認ＹＥＳダイヤル値Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is確認ＮＯダイヤル値Null() As Boolean
            Return Me.IsNull(Me.table共通設定.確認ＮＯダイヤル値Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set確認ＮＯダイヤル値Null()
            Me(Me.table共通設定.確認ＮＯダイヤル値Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is並行印字Null() As Boolean
            Return Me.IsNull(Me.table共通設定.並行印字Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set並行印字Null()
            Me(Me.table共通設定.並行印字Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is通知先メッセージ録音Null() As Boolean
            Return Me.IsNull(Me.table共通設定.通知先メッセージ録音Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set通知先メッセージ録音Null()
            Me(Me.table共通設定.通知先メッセージ録音Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is外部ブザーNull() As Boolean
            Return Me.IsNull(Me.table共通設定.外部ブザーColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set外部ブザーNull()
            Me(Me.table共通設定.外部ブザーColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsＩＤ確認リトライ回数Null() As Boolean
            Return Me.IsNull(Me.table共通設定.ＩＤ確認リトライ回数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetＩＤ確認リトライ回数Null()
            Me(Me.table共通設定.ＩＤ確認リトライ回数Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 共通設定RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As 共通設定Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 共通設定Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 共通設定Row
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
