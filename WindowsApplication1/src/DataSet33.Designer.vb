'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet33"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DataSet33
    Inherits Global.System.Data.DataSet
    
    Private table個人結果 As 個人結果DataTable
    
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
            If (Not (ds.Tables("個人結果")) Is Nothing) Then
                MyBase.Tables.Add(New 個人結果DataTable(ds.Tables("個人結果")))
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
    Public ReadOnly Property 個人結果() As 個人結果DataTable
        Get
            Return Me.table個人結果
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
        Dim cln As DataSet33 = CType(MyBase.Clone,DataSet33)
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
            If (Not (ds.Tables("個人結果")) Is Nothing) Then
                MyBase.Tables.Add(New 個人結果DataTable(ds.Tables("個人結果")))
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
        Me.table個人結果 = CType(MyBase.Tables("個人結果"),個人結果DataTable)
        If (initTable = true) Then
            If (Not (Me.table個人結果) Is Nothing) Then
                Me.table個人結果.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet33"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DataSet33.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ja-JP")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.table個人結果 = New 個人結果DataTable()
        MyBase.Tables.Add(Me.table個人結果)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerialize個人結果() As Boolean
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
        Dim ds As DataSet33 = New DataSet33()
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
    Public Delegate Sub 個人結果RowChangeEventHandler(ByVal sender As Object, ByVal e As 個人結果RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class 個人結果DataTable
        Inherits Global.System.Data.TypedTableBase(Of 個人結果Row)
        
        Private columnシリアル番号 As Global.System.Data.DataColumn
        
        Private column管理番号 As Global.System.Data.DataColumn
        
        Private column名前 As Global.System.Data.DataColumn
        
        Private columnID番号 As Global.System.Data.DataColumn
        
        Private columnランク As Global.System.Data.DataColumn
        
        Private column所属名 As Global.System.Data.DataColumn
        
        Private column_電話_優先１_ As Global.System.Data.DataColumn
        
        Private column_電話_優先１_回数 As Global.System.Data.DataColumn
        
        Private column_電話_優先１_結果 As Global.System.Data.DataColumn
        
        Private column_電話_優先１_通知時刻 As Global.System.Data.DataColumn
        
        Private column_電話_優先１_内外選択 As Global.System.Data.DataColumn
        
        Private column_電話_優先１_予定時刻 As Global.System.Data.DataColumn
        
        Private column_電話_優先２_ As Global.System.Data.DataColumn
        
        Private column_電話_優先２_回数 As Global.System.Data.DataColumn
        
        Private column_電話_優先２_結果 As Global.System.Data.DataColumn
        
        Private column_電話_優先２_通知時刻 As Global.System.Data.DataColumn
        
        Private column_電話_優先２_内外選択 As Global.System.Data.DataColumn
        
        Private column_電話_優先２_予定時刻 As Global.System.Data.DataColumn
        
        Private column_電話_優先３_ As Global.System.Data.DataColumn
        
        Private column_電話_優先３_回数 As Global.System.Data.DataColumn
        
        Private column_電話_優先３_結果 As Global.System.Data.DataColumn
        
        Private column_電話_優先３_通知時刻 As Global.System.Data.DataColumn
        
        Private column_電話_優先３_内外選択 As Global.System.Data.DataColumn
        
        Private column_電話_優先３_予定時刻 As Global.System.Data.DataColumn
        
        Private column電話１の優先順 As Global.System.Data.DataColumn
        
        Private column電話２の優先順 As Global.System.Data.DataColumn
        
        Private column電話３の優先順 As Global.System.Data.DataColumn
        
        Private column着信電話 As Global.System.Data.DataColumn
        
        Private column着信電話回数 As Global.System.Data.DataColumn
        
        Private column着信電話結果 As Global.System.Data.DataColumn
        
        Private column着信電話着信時刻 As Global.System.Data.DataColumn
        
        Private column着信電話予定時刻 As Global.System.Data.DataColumn
        
        Private columnポケベル番号 As Global.System.Data.DataColumn
        
        Private columnポケベル番号結果 As Global.System.Data.DataColumn
        
        Private columnポケベル番号送信回数 As Global.System.Data.DataColumn
        
        Private columnポケベル番号送信時刻 As Global.System.Data.DataColumn
        
        Private columnポケベル番号内外選択 As Global.System.Data.DataColumn
        
        Private columnメールアドレス１ As Global.System.Data.DataColumn
        
        Private columnメールアドレス１受信結果 As Global.System.Data.DataColumn
        
        Private columnメールアドレス１受信時刻 As Global.System.Data.DataColumn
        
        Private columnメールアドレス１送信回数 As Global.System.Data.DataColumn
        
        Private columnメールアドレス１送信結果 As Global.System.Data.DataColumn
        
        Private columnメールアドレス１送信時刻 As Global.System.Data.DataColumn
        
        Private columnメールアドレス１本文 As Global.System.Data.DataColumn
        
        Private column_メールアドレス１本文_2_ As Global.System.Data.DataColumn
        
        Private columnメールアドレス１予定時刻 As Global.System.Data.DataColumn
        
        Private columnメールアドレス２ As Global.System.Data.DataColumn
        
        Private columnメールアドレス２受信結果 As Global.System.Data.DataColumn
        
        Private columnメールアドレス２受信時刻 As Global.System.Data.DataColumn
        
        Private columnメールアドレス２送信回数 As Global.System.Data.DataColumn
        
        Private columnメールアドレス２送信結果 As Global.System.Data.DataColumn
        
        Private columnメールアドレス２送信時刻 As Global.System.Data.DataColumn
        
        Private columnメールアドレス２本文 As Global.System.Data.DataColumn
        
        Private column_メールアドレス２本文_2_ As Global.System.Data.DataColumn
        
        Private columnメールアドレス２予定時刻 As Global.System.Data.DataColumn
        
        Private column最終結果 As Global.System.Data.DataColumn
        
        Private column最終結果内容 As Global.System.Data.DataColumn
        
        Private columnグループ番号 As Global.System.Data.DataColumn
        
        Private columnワンタッチ番号 As Global.System.Data.DataColumn
        
        Private column_個人規制_共通時_ As Global.System.Data.DataColumn
        
        Private column住所 As Global.System.Data.DataColumn
        
        Private columnメモ As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "個人結果"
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
        Public ReadOnly Property 管理番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column管理番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 名前Column() As Global.System.Data.DataColumn
            Get
                Return Me.column名前
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ID番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnID番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ランクColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnランク
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 所属名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column所属名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先１_Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先１_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先１_回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先１_回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先１_結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先１_結果
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先１_通知時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先１_通知時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先１_内外選択Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先１_内外選択
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先１_予定時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先１_予定時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先２_Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先２_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先２_回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先２_回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先２_結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先２_結果
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先２_通知時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先２_通知時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先２_内外選択Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先２_内外選択
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先２_予定時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先２_予定時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先３_Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先３_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先３_回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先３_回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先３_結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先３_結果
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先３_通知時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先３_通知時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先３_内外選択Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先３_内外選択
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _電話_優先３_予定時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_電話_優先３_予定時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 電話１の優先順Column() As Global.System.Data.DataColumn
            Get
                Return Me.column電話１の優先順
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 電話２の優先順Column() As Global.System.Data.DataColumn
            Get
                Return Me.column電話２の優先順
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 電話３の優先順Column() As Global.System.Data.DataColumn
            Get
                Return Me.column電話３の優先順
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 着信電話Column() As Global.System.Data.DataColumn
            Get
                Return Me.column着信電話
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 着信電話回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column着信電話回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 着信電話結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.column着信電話結果
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 着信電話着信時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column着信電話着信時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 着信電話予定時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column着信電話予定時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ポケベル番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnポケベル番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ポケベル番号結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnポケベル番号結果
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ポケベル番号送信回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnポケベル番号送信回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ポケベル番号送信時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnポケベル番号送信時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ポケベル番号内外選択Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnポケベル番号内外選択
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス１Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス１
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス１受信結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス１受信結果
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス１受信時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス１受信時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス１送信回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス１送信回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス１送信結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス１送信結果
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス１送信時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス１送信時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス１本文Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス１本文
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _メールアドレス１本文_2_Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_メールアドレス１本文_2_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス１予定時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス１予定時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス２Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス２
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス２受信結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス２受信結果
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス２受信時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス２受信時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス２送信回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス２送信回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス２送信結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス２送信結果
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス２送信時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス２送信時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス２本文Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス２本文
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _メールアドレス２本文_2_Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_メールアドレス２本文_2_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレス２予定時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス２予定時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 最終結果Column() As Global.System.Data.DataColumn
            Get
                Return Me.column最終結果
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 最終結果内容Column() As Global.System.Data.DataColumn
            Get
                Return Me.column最終結果内容
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property グループ番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnグループ番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ワンタッチ番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnワンタッチ番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _個人規制_共通時_Column() As Global.System.Data.DataColumn
            Get
                Return Me.column_個人規制_共通時_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 住所Column() As Global.System.Data.DataColumn
            Get
                Return Me.column住所
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メモColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnメモ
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 個人結果Row
            Get
                Return CType(Me.Rows(index),個人結果Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 個人結果RowChanging As 個人結果RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 個人結果RowChanged As 個人結果RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 個人結果RowDeleting As 個人結果RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 個人結果RowDeleted As 個人結果RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add個人結果Row(ByVal row As 個人結果Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add個人結果Row( _
                    ByVal シリアル番号 As Integer,  _
                    ByVal 管理番号 As String,  _
                    ByVal 名前 As String,  _
                    ByVal ID番号 As String,  _
                    ByVal ランク As Integer,  _
                    ByVal 所属名 As String,  _
                    ByVal _電話_優先１_ As String,  _
                    ByVal _電話_優先１_回数 As Integer,  _
                    ByVal _電話_優先１_結果 As String,  _
                    ByVal _電話_優先１_通知時刻 As Integer,  _
                    ByVal _電話_優先１_内外選択 As Integer,  _
                    ByVal _電話_優先１_予定時刻 As String,  _
                    ByVal _電話_優先２_ As String,  _
                    ByVal _電話_優先２_回数 As Integer,  _
                    ByVal _電話_優先２_結果 As String,  _
                    ByVal _電話_優先２_通知時刻 As Integer,  _
                    ByVal _電話_優先２_内外選択 As Integer,  _
                    ByVal _電話_優先２_予定時刻 As String,  _
                    ByVal _電話_優先３_ As String,  _
                    ByVal _電話_優先３_回数 As Integer,  _
                    ByVal _電話_優先３_結果 As String,  _
                    ByVal _電話_優先３_通知時刻 As Integer,  _
                    ByVal _電話_優先３_内外選択 As Integer,  _
                    ByVal _電話_優先３_予定時刻 As String,  _
                    ByVal 電話１の優先順 As Integer,  _
                    ByVal 電話２の優先順 As Integer,  _
                    ByVal 電話３の優先順 As Integer,  _
                    ByVal 着信電話 As String,  _
                    ByVal 着信電話回数 As Integer,  _
                    ByVal 着信電話結果 As String,  _
                    ByVal 着信電話着信時刻 As Integer,  _
                    ByVal 着信電話予定時刻 As String,  _
                    ByVal ポケベル番号 As String,  _
                    ByVal ポケベル番号結果 As String,  _
                    ByVal ポケベル番号送信回数 As Integer,  _
                    ByVal ポケベル番号送信時刻 As Integer,  _
                    ByVal ポケベル番号内外選択 As Integer,  _
                    ByVal メールアドレス１ As String,  _
                    ByVal メールアドレス１受信結果 As String,  _
                    ByVal メールアドレス１受信時刻 As Integer,  _
                    ByVal メールアドレス１送信回数 As Integer,  _
                    ByVal メールアドレス１送信結果 As String,  _
                    ByVal メールアドレス１送信時刻 As Integer,  _
                    ByVal メールアドレス１本文 As String,  _
                    ByVal _メールアドレス１本文_2_ As String,  _
                    ByVal メールアドレス１予定時刻 As String,  _
                    ByVal メールアドレス２ As String,  _
                    ByVal メールアドレス２受信結果 As String,  _
                    ByVal メールアドレス２受信時刻 As Integer,  _
                    ByVal メールアドレス２送信回数 As Integer,  _
                    ByVal メールアドレス２送信結果 As String,  _
                    ByVal メールアドレス２送信時刻 As Integer,  _
                    ByVal メールアドレス２本文 As String,  _
                    ByVal _メールアドレス２本文_2_ As String,  _
                    ByVal メールアドレス２予定時刻 As String,  _
                    ByVal 最終結果 As String,  _
                    ByVal 最終結果内容 As String,  _
                    ByVal グループ番号 As Integer,  _
                    ByVal ワンタッチ番号 As Integer,  _
                    ByVal _個人規制_共通時_ As Integer,  _
                    ByVal 住所 As String,  _
                    ByVal メモ As String) As 個人結果Row
            Dim row個人結果Row As 個人結果Row = CType(Me.NewRow,個人結果Row)
            Dim columnValuesArray() As Object = New Object() {シリアル番号, 管理番号, 名前, ID番号, ランク, 所属名, _電話_優先１_, _電話_優先１_回数, _電話_優先１_結果, _電話_優先１_通知時刻, _電話_優先１_内外選択, _電話_優先１_予定時刻, _電話_優先２_, _電話_優先２_回数, _電話_優先２_結果, _電話_優先２_通知時刻, _電話_優先２_内外選択, _電話_優先２_予定時刻, _電話_優先３_, _電話_優先３_回数, _電話_優先３_結果, _電話_優先３_通知時刻, _電話_優先３_内外選択, _電話_優先３_予定時刻, 電話１の優先順, 電話２の優先順, 電話３の優先順, 着信電話, 着信電話回数, 着信電話結果, 着信電話着信時刻, 着信電話予定時刻, ポケベル番号, ポケベル番号結果, ポケベル番号送信回数, ポケベル番号送信時刻, ポケベル番号内外選択, メールアドレス１, メールアドレス１受信結果, メールアドレス１受信時刻, メールアドレス１送信回数, メールアドレス１送信結果, メールアドレス１送信時刻, メールアドレス１本文, _メールアドレス１本文_2_, メールアドレス１予定時刻, メールアドレス２, メールアドレス２受信結果, メールアドレス２受信時刻, メールアドレス２送信回数, メールアドレス２送信結果, メールアドレス２送信時刻, メールアドレス２本文, _メールアドレス２本文_2_, メールアドレス２予定時刻, 最終結果, 最終結果内容, グループ番号, ワンタッチ番号, _個人規制_共通時_, 住所, メモ, Nothing}
            row個人結果Row.ItemArray = columnValuesArray
            Me.Rows.Add(row個人結果Row)
            Return row個人結果Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As 個人結果Row
            Return CType(Me.Rows.Find(New Object() {ID}),個人結果Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 個人結果DataTable = CType(MyBase.Clone,個人結果DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 個人結果DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnシリアル番号 = MyBase.Columns("シリアル番号")
            Me.column管理番号 = MyBase.Columns("管理番号")
            Me.column名前 = MyBase.Columns("名前")
            Me.columnID番号 = MyBase.Columns("ID番号")
            Me.columnランク = MyBase.Columns("ランク")
            Me.column所属名 = MyBase.Columns("所属名")
            Me.column_電話_優先１_ = MyBase.Columns("電話（優先１）")
            Me.column_電話_優先１_回数 = MyBase.Columns("電話（優先１）回数")
            Me.column_電話_優先１_結果 = MyBase.Columns("電話（優先１）結果")
            Me.column_電話_優先１_通知時刻 = MyBase.Columns("電話（優先１）通知時刻")
            Me.column_電話_優先１_内外選択 = MyBase.Columns("電話（優先１）内外選択")
            Me.column_電話_優先１_予定時刻 = MyBase.Columns("電話（優先１）予定時刻")
            Me.column_電話_優先２_ = MyBase.Columns("電話（優先２）")
            Me.column_電話_優先２_回数 = MyBase.Columns("電話（優先２）回数")
            Me.column_電話_優先２_結果 = MyBase.Columns("電話（優先２）結果")
            Me.column_電話_優先２_通知時刻 = MyBase.Columns("電話（優先２）通知時刻")
            Me.column_電話_優先２_内外選択 = MyBase.Columns("電話（優先２）内外選択")
            Me.column_電話_優先２_予定時刻 = MyBase.Columns("電話（優先２）予定時刻")
            Me.column_電話_優先３_ = MyBase.Columns("電話（優先３）")
            Me.column_電話_優先３_回数 = MyBase.Columns("電話（優先３）回数")
            Me.column_電話_優先３_結果 = MyBase.Columns("電話（優先３）結果")
            Me.column_電話_優先３_通知時刻 = MyBase.Columns("電話（優先３）通知時刻")
            Me.column_電話_優先３_内外選択 = MyBase.Columns("電話（優先３）内外選択")
            Me.column_電話_優先３_予定時刻 = MyBase.Columns("電話（優先３）予定時刻")
            Me.column電話１の優先順 = MyBase.Columns("電話１の優先順")
            Me.column電話２の優先順 = MyBase.Columns("電話２の優先順")
            Me.column電話３の優先順 = MyBase.Columns("電話３の優先順")
            Me.column着信電話 = MyBase.Columns("着信電話")
            Me.column着信電話回数 = MyBase.Columns("着信電話回数")
            Me.column着信電話結果 = MyBase.Columns("着信電話結果")
            Me.column着信電話着信時刻 = MyBase.Columns("着信電話着信時刻")
            Me.column着信電話予定時刻 = MyBase.Columns("着信電話予定時刻")
            Me.columnポケベル番号 = MyBase.Columns("ポケベル番号")
            Me.columnポケベル番号結果 = MyBase.Columns("ポケベル番号結果")
            Me.columnポケベル番号送信回数 = MyBase.Columns("ポケベル番号送信回数")
            Me.columnポケベル番号送信時刻 = MyBase.Columns("ポケベル番号送信時刻")
            Me.columnポケベル番号内外選択 = MyBase.Columns("ポケベル番号内外選択")
            Me.columnメールアドレス１ = MyBase.Columns("メールアドレス１")
            Me.columnメールアドレス１受信結果 = MyBase.Columns("メールアドレス１受信結果")
            Me.columnメールアドレス１受信時刻 = MyBase.Columns("メールアドレス１受信時刻")
            Me.columnメールアドレス１送信回数 = MyBase.Columns("メールアドレス１送信回数")
            Me.columnメールアドレス１送信結果 = MyBase.Columns("メールアドレス１送信結果")
            Me.columnメールアドレス１送信時刻 = MyBase.Columns("メールアドレス１送信時刻")
            Me.columnメールアドレス１本文 = MyBase.Columns("メールアドレス１本文")
            Me.column_メールアドレス１本文_2_ = MyBase.Columns("メールアドレス１本文(2)")
            Me.columnメールアドレス１予定時刻 = MyBase.Columns("メールアドレス１予定時刻")
            Me.columnメールアドレス２ = MyBase.Columns("メールアドレス２")
            Me.columnメールアドレス２受信結果 = MyBase.Columns("メールアドレス２受信結果")
            Me.columnメールアドレス２受信時刻 = MyBase.Columns("メールアドレス２受信時刻")
            Me.columnメールアドレス２送信回数 = MyBase.Columns("メールアドレス２送信回数")
            Me.columnメールアドレス２送信結果 = MyBase.Columns("メールアドレス２送信結果")
            Me.columnメールアドレス２送信時刻 = MyBase.Columns("メールアドレス２送信時刻")
            Me.columnメールアドレス２本文 = MyBase.Columns("メールアドレス２本文")
            Me.column_メールアドレス２本文_2_ = MyBase.Columns("メールアドレス２本文(2)")
            Me.columnメールアドレス２予定時刻 = MyBase.Columns("メールアドレス２予定時刻")
            Me.column最終結果 = MyBase.Columns("最終結果")
            Me.column最終結果内容 = MyBase.Columns("最終結果内容")
            Me.columnグループ番号 = MyBase.Columns("グループ番号")
            Me.columnワンタッチ番号 = MyBase.Columns("ワンタッチ番号")
            Me.column_個人規制_共通時_ = MyBase.Columns("個人規制（共通時）")
            Me.column住所 = MyBase.Columns("住所")
            Me.columnメモ = MyBase.Columns("メモ")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnシリアル番号 = New Global.System.Data.DataColumn("シリアル番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnシリアル番号)
            Me.column管理番号 = New Global.System.Data.DataColumn("管理番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column管理番号)
            Me.column名前 = New Global.System.Data.DataColumn("名前", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column名前)
            Me.columnID番号 = New Global.System.Data.DataColumn("ID番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID番号)
            Me.columnランク = New Global.System.Data.DataColumn("ランク", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnランク)
            Me.column所属名 = New Global.System.Data.DataColumn("所属名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column所属名)
            Me.column_電話_優先１_ = New Global.System.Data.DataColumn("電話（優先１）", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先１_)
            Me.column_電話_優先１_回数 = New Global.System.Data.DataColumn("電話（優先１）回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先１_回数)
            Me.column_電話_優先１_結果 = New Global.System.Data.DataColumn("電話（優先１）結果", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先１_結果)
            Me.column_電話_優先１_通知時刻 = New Global.System.Data.DataColumn("電話（優先１）通知時刻", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先１_通知時刻)
            Me.column_電話_優先１_内外選択 = New Global.System.Data.DataColumn("電話（優先１）内外選択", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先１_内外選択)
            Me.column_電話_優先１_予定時刻 = New Global.System.Data.DataColumn("電話（優先１）予定時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先１_予定時刻)
            Me.column_電話_優先２_ = New Global.System.Data.DataColumn("電話（優先２）", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先２_)
            Me.column_電話_優先２_回数 = New Global.System.Data.DataColumn("電話（優先２）回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先２_回数)
            Me.column_電話_優先２_結果 = New Global.System.Data.DataColumn("電話（優先２）結果", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先２_結果)
            Me.column_電話_優先２_通知時刻 = New Global.System.Data.DataColumn("電話（優先２）通知時刻", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先２_通知時刻)
            Me.column_電話_優先２_内外選択 = New Global.System.Data.DataColumn("電話（優先２）内外選択", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先２_内外選択)
            Me.column_電話_優先２_予定時刻 = New Global.System.Data.DataColumn("電話（優先２）予定時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先２_予定時刻)
            Me.column_電話_優先３_ = New Global.System.Data.DataColumn("電話（優先３）", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先３_)
            Me.column_電話_優先３_回数 = New Global.System.Data.DataColumn("電話（優先３）回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先３_回数)
            Me.column_電話_優先３_結果 = New Global.System.Data.DataColumn("電話（優先３）結果", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先３_結果)
            Me.column_電話_優先３_通知時刻 = New Global.System.Data.DataColumn("電話（優先３）通知時刻", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先３_通知時刻)
            Me.column_電話_優先３_内外選択 = New Global.System.Data.DataColumn("電話（優先３）内外選択", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先３_内外選択)
            Me.column_電話_優先３_予定時刻 = New Global.System.Data.DataColumn("電話（優先３）予定時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_電話_優先３_予定時刻)
            Me.column電話１の優先順 = New Global.System.Data.DataColumn("電話１の優先順", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column電話１の優先順)
            Me.column電話２の優先順 = New Global.System.Data.DataColumn("電話２の優先順", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column電話２の優先順)
            Me.column電話３の優先順 = New Global.System.Data.DataColumn("電話３の優先順", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column電話３の優先順)
            Me.column着信電話 = New Global.System.Data.DataColumn("着信電話", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column着信電話)
            Me.column着信電話回数 = New Global.System.Data.DataColumn("着信電話回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column着信電話回数)
            Me.column着信電話結果 = New Global.System.Data.DataColumn("着信電話結果", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column着信電話結果)
            Me.column着信電話着信時刻 = New Global.System.Data.DataColumn("着信電話着信時刻", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column着信電話着信時刻)
            Me.column着信電話予定時刻 = New Global.System.Data.DataColumn("着信電話予定時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column着信電話予定時刻)
            Me.columnポケベル番号 = New Global.System.Data.DataColumn("ポケベル番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnポケベル番号)
            Me.columnポケベル番号結果 = New Global.System.Data.DataColumn("ポケベル番号結果", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnポケベル番号結果)
            Me.columnポケベル番号送信回数 = New Global.System.Data.DataColumn("ポケベル番号送信回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnポケベル番号送信回数)
            Me.columnポケベル番号送信時刻 = New Global.System.Data.DataColumn("ポケベル番号送信時刻", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnポケベル番号送信時刻)
            Me.columnポケベル番号内外選択 = New Global.System.Data.DataColumn("ポケベル番号内外選択", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnポケベル番号内外選択)
            Me.columnメールアドレス１ = New Global.System.Data.DataColumn("メールアドレス１", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス１)
            Me.columnメールアドレス１受信結果 = New Global.System.Data.DataColumn("メールアドレス１受信結果", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス１受信結果)
            Me.columnメールアドレス１受信時刻 = New Global.System.Data.DataColumn("メールアドレス１受信時刻", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス１受信時刻)
            Me.columnメールアドレス１送信回数 = New Global.System.Data.DataColumn("メールアドレス１送信回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス１送信回数)
            Me.columnメールアドレス１送信結果 = New Global.System.Data.DataColumn("メールアドレス１送信結果", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス１送信結果)
            Me.columnメールアドレス１送信時刻 = New Global.System.Data.DataColumn("メールアドレス１送信時刻", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス１送信時刻)
            Me.columnメールアドレス１本文 = New Global.System.Data.DataColumn("メールアドレス１本文", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス１本文)
            Me.column_メールアドレス１本文_2_ = New Global.System.Data.DataColumn("メールアドレス１本文(2)", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_メールアドレス１本文_2_)
            Me.columnメールアドレス１予定時刻 = New Global.System.Data.DataColumn("メールアドレス１予定時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス１予定時刻)
            Me.columnメールアドレス２ = New Global.System.Data.DataColumn("メールアドレス２", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス２)
            Me.columnメールアドレス２受信結果 = New Global.System.Data.DataColumn("メールアドレス２受信結果", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス２受信結果)
            Me.columnメールアドレス２受信時刻 = New Global.System.Data.DataColumn("メールアドレス２受信時刻", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス２受信時刻)
            Me.columnメールアドレス２送信回数 = New Global.System.Data.DataColumn("メールアドレス２送信回数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス２送信回数)
            Me.columnメールアドレス２送信結果 = New Global.System.Data.DataColumn("メールアドレス２送信結果", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス２送信結果)
            Me.columnメールアドレス２送信時刻 = New Global.System.Data.DataColumn("メールアドレス２送信時刻", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス２送信時刻)
            Me.columnメールアドレス２本文 = New Global.System.Data.DataColumn("メールアドレス２本文", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス２本文)
            Me.column_メールアドレス２本文_2_ = New Global.System.Data.DataColumn("メールアドレス２本文(2)", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_メールアドレス２本文_2_)
            Me.columnメールアドレス２予定時刻 = New Global.System.Data.DataColumn("メールアドレス２予定時刻", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメールアドレス２予定時刻)
            Me.column最終結果 = New Global.System.Data.DataColumn("最終結果", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column最終結果)
            Me.column最終結果内容 = New Global.System.Data.DataColumn("最終結果内容", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column最終結果内容)
            Me.columnグループ番号 = New Global.System.Data.DataColumn("グループ番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnグループ番号)
            Me.columnワンタッチ番号 = New Global.System.Data.DataColumn("ワンタッチ番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnワンタッチ番号)
            Me.column_個人規制_共通時_ = New Global.System.Data.DataColumn("個人規制（共通時）", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_個人規制_共通時_)
            Me.column住所 = New Global.System.Data.DataColumn("住所", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column住所)
            Me.columnメモ = New Global.System.Data.DataColumn("メモ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメモ)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New個人結果Row() As 個人結果Row
            Return CType(Me.NewRow,個人結果Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 個人結果Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(個人結果Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.個人結果RowChangedEvent) Is Nothing) Then
                RaiseEvent 個人結果RowChanged(Me, New 個人結果RowChangeEvent(CType(e.Row,個人結果Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.個人結果RowChangingEvent) Is Nothing) Then
                RaiseEvent 個人結果RowChanging(Me, New 個人結果RowChangeEvent(CType(e.Row,個人結果Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.個人結果RowDeletedEvent) Is Nothing) Then
                RaiseEvent 個人結果RowDeleted(Me, New 個人結果RowChangeEvent(CType(e.Row,個人結果Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.個人結果RowDeletingEvent) Is Nothing) Then
                RaiseEvent 個人結果RowDeleting(Me, New 個人結果RowChangeEvent(CType(e.Row,個人結果Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove個人結果Row(ByVal row As 個人結果Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet33 = New DataSet33()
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
            attribute2.FixedValue = "個人結果DataTable"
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
    Public Class 個人結果Row
        Inherits Global.System.Data.DataRow
        
        Private table個人結果 As 個人結果DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table個人結果 = CType(Me.Table,個人結果DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property シリアル番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.シリアル番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'シリアル番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.シリアル番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 管理番号() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.管理番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '管理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.管理番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 名前() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.名前Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '名前' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.名前Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID番号() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.ID番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'ID番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.ID番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ランク() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.ランクColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'ランク' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.ランクColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 所属名() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.所属名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '所属名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.所属名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先１_() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先１_Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先１）' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先１_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先１_回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先１_回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先１）回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先１_回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先１_結果() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先１_結果Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先１）結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先１_結果Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先１_通知時刻() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先１_通知時刻Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先１）通知時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先１_通知時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先１_内外選択() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先１_内外選択Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先１）内外選択' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先１_内外選択Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先１_予定時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先１_予定時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先１）予定時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先１_予定時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先２_() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先２_Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先２）' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先２_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先２_回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先２_回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先２）回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先２_回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先２_結果() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先２_結果Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先２）結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先２_結果Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先２_通知時刻() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先２_通知時刻Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先２）通知時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先２_通知時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先２_内外選択() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先２_内外選択Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先２）内外選択' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先２_内外選択Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先２_予定時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先２_予定時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先２）予定時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先２_予定時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先３_() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先３_Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先３）' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先３_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先３_回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先３_回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先３）回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先３_回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先３_結果() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先３_結果Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先３）結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先３_結果Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先３_通知時刻() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先３_通知時刻Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先３）通知時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先３_通知時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先３_内外選択() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先３_内外選択Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先３）内外選択' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先３_内外選択Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _電話_優先３_予定時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果._電話_優先３_予定時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話（優先３）予定時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._電話_優先３_予定時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 電話１の優先順() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.電話１の優先順Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話１の優先順' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.電話１の優先順Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 電話２の優先順() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.電話２の優先順Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話２の優先順' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.電話２の優先順Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 電話３の優先順() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.電話３の優先順Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '電話３の優先順' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.電話３の優先順Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 着信電話() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.着信電話Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '着信電話' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.着信電話Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 着信電話回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.着信電話回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '着信電話回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.着信電話回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 着信電話結果() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.着信電話結果Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '着信電話結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.着信電話結果Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 着信電話着信時刻() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.着信電話着信時刻Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '着信電話着信時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.着信電話着信時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 着信電話予定時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.着信電話予定時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '着信電話予定時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.着信電話予定時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ポケベル番号() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.ポケベル番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'ポケベル番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.ポケベル番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ポケベル番号結果() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.ポケベル番号結果Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'ポケベル番号結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.ポケベル番号結果Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ポケベル番号送信回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.ポケベル番号送信回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'ポケベル番号送信回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.ポケベル番号送信回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ポケベル番号送信時刻() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.ポケベル番号送信時刻Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'ポケベル番号送信時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.ポケベル番号送信時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ポケベル番号内外選択() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.ポケベル番号内外選択Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'ポケベル番号内外選択' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.ポケベル番号内外選択Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス１() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス１Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス１' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス１Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス１受信結果() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス１受信結果Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス１受信結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス１受信結果Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス１受信時刻() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス１受信時刻Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス１受信時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス１受信時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス１送信回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス１送信回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス１送信回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス１送信回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス１送信結果() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス１送信結果Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス１送信結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス１送信結果Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス１送信時刻() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス１送信時刻Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス１送信時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス１送信時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス１本文() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス１本文Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス１本文' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス１本文Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _メールアドレス１本文_2_() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果._メールアドレス１本文_2_Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス１本文(2)' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._メールアドレス１本文_2_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス１予定時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス１予定時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス１予定時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス１予定時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス２() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス２Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス２' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス２Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス２受信結果() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス２受信結果Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス２受信結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス２受信結果Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス２受信時刻() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス２受信時刻Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス２受信時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス２受信時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス２送信回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス２送信回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス２送信回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス２送信回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス２送信結果() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス２送信結果Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス２送信結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス２送信結果Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス２送信時刻() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス２送信時刻Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス２送信時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス２送信時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス２本文() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス２本文Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス２本文' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス２本文Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _メールアドレス２本文_2_() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果._メールアドレス２本文_2_Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス２本文(2)' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._メールアドレス２本文_2_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス２予定時刻() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メールアドレス２予定時刻Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メールアドレス２予定時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メールアドレス２予定時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 最終結果() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.最終結果Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '最終結果' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.最終結果Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 最終結果内容() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.最終結果内容Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '最終結果内容' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.最終結果内容Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property グループ番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.グループ番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'グループ番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.グループ番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ワンタッチ番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果.ワンタッチ番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'ワンタッチ番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.ワンタッチ番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _個人規制_共通時_() As Integer
            Get
                Try 
                    Return CType(Me(Me.table個人結果._個人規制_共通時_Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '個人規制（共通時）' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果._個人規制_共通時_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 住所() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.住所Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 '住所' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.住所Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メモ() As String
            Get
                Try 
                    Return CType(Me(Me.table個人結果.メモColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '個人結果' にある列 'メモ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table個人結果.メモColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.table個人結果.IDColumn),Integer)
            End Get
            Set
                Me(Me.table個人結果.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isシリアル番号Null() As Boolean
            Return Me.IsNull(Me.table個人結果.シリアル番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setシリアル番号Null()
            Me(Me.table個人結果.シリアル番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is管理番号Null() As Boolean
            Return Me.IsNull(Me.table個人結果.管理番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set管理番号Null()
            Me(Me.table個人結果.管理番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is名前Null() As Boolean
            Return Me.IsNull(Me.table個人結果.名前Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set名前Null()
            Me(Me.table個人結果.名前Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsID番号Null() As Boolean
            Return Me.IsNull(Me.table個人結果.ID番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetID番号Null()
            Me(Me.table個人結果.ID番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsランクNull() As Boolean
            Return Me.IsNull(Me.table個人結果.ランクColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetランクNull()
            Me(Me.table個人結果.ランクColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is所属名Null() As Boolean
            Return Me.IsNull(Me.table個人結果.所属名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set所属名Null()
            Me(Me.table個人結果.所属名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先１_Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先１_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先１_Null()
            Me(Me.table個人結果._電話_優先１_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先１_回数Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先１_回数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先１_回数Null()
            Me(Me.table個人結果._電話_優先１_回数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先１_結果Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先１_結果Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先１_結果Null()
            Me(Me.table個人結果._電話_優先１_結果Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先１_通知時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先１_通知時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先１_通知時刻Null()
            Me(Me.table個人結果._電話_優先１_通知時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先１_内外選択Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先１_内外選択Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先１_内外選択Null()
            Me(Me.table個人結果._電話_優先１_内外選択Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先１_予定時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先１_予定時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先１_予定時刻Null()
            Me(Me.table個人結果._電話_優先１_予定時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先２_Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先２_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先２_Null()
            Me(Me.table個人結果._電話_優先２_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先２_回数Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先２_回数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先２_回数Null()
            Me(Me.table個人結果._電話_優先２_回数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先２_結果Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先２_結果Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先２_結果Null()
            Me(Me.table個人結果._電話_優先２_結果Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先２_通知時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先２_通知時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先２_通知時刻Null()
            Me(Me.table個人結果._電話_優先２_通知時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先２_内外選択Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先２_内外選択Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先２_内外選択Null()
            Me(Me.table個人結果._電話_優先２_内外選択Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先２_予定時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先２_予定時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先２_予定時刻Null()
            Me(Me.table個人結果._電話_優先２_予定時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先３_Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先３_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先３_Null()
            Me(Me.table個人結果._電話_優先３_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先３_回数Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先３_回数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先３_回数Null()
            Me(Me.table個人結果._電話_優先３_回数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先３_結果Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先３_結果Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先３_結果Null()
            Me(Me.table個人結果._電話_優先３_結果Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先３_通知時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先３_通知時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先３_通知時刻Null()
            Me(Me.table個人結果._電話_優先３_通知時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先３_内外選択Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先３_内外選択Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先３_内外選択Null()
            Me(Me.table個人結果._電話_優先３_内外選択Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_電話_優先３_予定時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果._電話_優先３_予定時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_電話_優先３_予定時刻Null()
            Me(Me.table個人結果._電話_優先３_予定時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is電話１の優先順Null() As Boolean
            Return Me.IsNull(Me.table個人結果.電話１の優先順Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set電話１の優先順Null()
            Me(Me.table個人結果.電話１の優先順Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is電話２の優先順Null() As Boolean
            Return Me.IsNull(Me.table個人結果.電話２の優先順Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set電話２の優先順Null()
            Me(Me.table個人結果.電話２の優先順Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is電話３の優先順Null() As Boolean
            Return Me.IsNull(Me.table個人結果.電話３の優先順Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set電話３の優先順Null()
            Me(Me.table個人結果.電話３の優先順Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is着信電話Null() As Boolean
            Return Me.IsNull(Me.table個人結果.着信電話Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set着信電話Null()
            Me(Me.table個人結果.着信電話Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is着信電話回数Null() As Boolean
            Return Me.IsNull(Me.table個人結果.着信電話回数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set着信電話回数Null()
            Me(Me.table個人結果.着信電話回数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is着信電話結果Null() As Boolean
            Return Me.IsNull(Me.table個人結果.着信電話結果Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set着信電話結果Null()
            Me(Me.table個人結果.着信電話結果Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is着信電話着信時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果.着信電話着信時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set着信電話着信時刻Null()
            Me(Me.table個人結果.着信電話着信時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is着信電話予定時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果.着信電話予定時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set着信電話予定時刻Null()
            Me(Me.table個人結果.着信電話予定時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isポケベル番号Null() As Boolean
            Return Me.IsNull(Me.table個人結果.ポケベル番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setポケベル番号Null()
            Me(Me.table個人結果.ポケベル番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isポケベル番号結果Null() As Boolean
            Return Me.IsNull(Me.table個人結果.ポケベル番号結果Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setポケベル番号結果Null()
            Me(Me.table個人結果.ポケベル番号結果Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isポケベル番号送信回数Null() As Boolean
            Return Me.IsNull(Me.table個人結果.ポケベル番号送信回数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setポケベル番号送信回数Null()
            Me(Me.table個人結果.ポケベル番号送信回数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isポケベル番号送信時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果.ポケベル番号送信時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setポケベル番号送信時刻Null()
            Me(Me.table個人結果.ポケベル番号送信時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isポケベル番号内外選択Null() As Boolean
            Return Me.IsNull(Me.table個人結果.ポケベル番号内外選択Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setポケベル番号内外選択Null()
            Me(Me.table個人結果.ポケベル番号内外選択Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス１Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス１Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス１Null()
            Me(Me.table個人結果.メールアドレス１Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス１受信結果Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス１受信結果Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス１受信結果Null()
            Me(Me.table個人結果.メールアドレス１受信結果Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス１受信時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス１受信時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス１受信時刻Null()
            Me(Me.table個人結果.メールアドレス１受信時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス１送信回数Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス１送信回数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス１送信回数Null()
            Me(Me.table個人結果.メールアドレス１送信回数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス１送信結果Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス１送信結果Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス１送信結果Null()
            Me(Me.table個人結果.メールアドレス１送信結果Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス１送信時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス１送信時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス１送信時刻Null()
            Me(Me.table個人結果.メールアドレス１送信時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス１本文Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス１本文Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス１本文Null()
            Me(Me.table個人結果.メールアドレス１本文Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_メールアドレス１本文_2_Null() As Boolean
            Return Me.IsNull(Me.table個人結果._メールアドレス１本文_2_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_メールアドレス１本文_2_Null()
            Me(Me.table個人結果._メールアドレス１本文_2_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス１予定時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス１予定時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス１予定時刻Null()
            Me(Me.table個人結果.メールアドレス１予定時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス２Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス２Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス２Null()
            Me(Me.table個人結果.メールアドレス２Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス２受信結果Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス２受信結果Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス２受信結果Null()
            Me(Me.table個人結果.メールアドレス２受信結果Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス２受信時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス２受信時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス２受信時刻Null()
            Me(Me.table個人結果.メールアドレス２受信時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス２送信回数Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス２送信回数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス２送信回数Null()
            Me(Me.table個人結果.メールアドレス２送信回数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス２送信結果Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス２送信結果Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス２送信結果Null()
            Me(Me.table個人結果.メールアドレス２送信結果Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス２送信時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス２送信時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス２送信時刻Null()
            Me(Me.table個人結果.メールアドレス２送信時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス２本文Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス２本文Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス２本文Null()
            Me(Me.table個人結果.メールアドレス２本文Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_メールアドレス２本文_2_Null() As Boolean
            Return Me.IsNull(Me.table個人結果._メールアドレス２本文_2_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_メールアドレス２本文_2_Null()
            Me(Me.table個人結果._メールアドレス２本文_2_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isメールアドレス２予定時刻Null() As Boolean
            Return Me.IsNull(Me.table個人結果.メールアドレス２予定時刻Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setメールアドレス２予定時刻Null()
            Me(Me.table個人結果.メールアドレス２予定時刻Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is最終結果Null() As Boolean
            Return Me.IsNull(Me.table個人結果.最終結果Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set最終結果Null()
            Me(Me.table個人結果.最終結果Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is最終結果内容Null() As Boolean
            Return Me.IsNull(Me.table個人結果.最終結果内容Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set最終結果内容Null()
            Me(Me.table個人結果.最終結果内容Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isグループ番号Null() As Boolean
            Return Me.IsNull(Me.table個人結果.グループ番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setグループ番号Null()
            Me(Me.table個人結果.グループ番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isワンタッチ番号Null() As Boolean
            Return Me.IsNull(Me.table個人結果.ワンタッチ番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setワンタッチ番号Null()
            Me(Me.table個人結果.ワンタッチ番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_個人規制_共通時_Null() As Boolean
            Return Me.IsNull(Me.table個人結果._個人規制_共通時_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_個人規制_共通時_Null()
            Me(Me.table個人結果._個人規制_共通時_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is住所Null() As Boolean
            Return Me.IsNull(Me.table個人結果.住所Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set住所Null()
            Me(Me.table個人結果.住所Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsメモNull() As Boolean
            Return Me.IsNull(Me.table個人結果.メモColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetメモNull()
            Me(Me.table個人結果.メモColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 個人結果RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As 個人結果Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 個人結果Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 個人結果Row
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
