'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet44"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet44
    Inherits Global.System.Data.DataSet
    
    Private tableVOB_OUTBOUND_TASKS_VO5 As VOB_OUTBOUND_TASKS_VO5DataTable
    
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
            If (Not (ds.Tables("VOB_OUTBOUND_TASKS_VO5")) Is Nothing) Then
                MyBase.Tables.Add(New VOB_OUTBOUND_TASKS_VO5DataTable(ds.Tables("VOB_OUTBOUND_TASKS_VO5")))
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
    Public ReadOnly Property VOB_OUTBOUND_TASKS_VO5() As VOB_OUTBOUND_TASKS_VO5DataTable
        Get
            Return Me.tableVOB_OUTBOUND_TASKS_VO5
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
        Dim cln As DataSet44 = CType(MyBase.Clone,DataSet44)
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
            If (Not (ds.Tables("VOB_OUTBOUND_TASKS_VO5")) Is Nothing) Then
                MyBase.Tables.Add(New VOB_OUTBOUND_TASKS_VO5DataTable(ds.Tables("VOB_OUTBOUND_TASKS_VO5")))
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
        Me.tableVOB_OUTBOUND_TASKS_VO5 = CType(MyBase.Tables("VOB_OUTBOUND_TASKS_VO5"),VOB_OUTBOUND_TASKS_VO5DataTable)
        If (initTable = true) Then
            If (Not (Me.tableVOB_OUTBOUND_TASKS_VO5) Is Nothing) Then
                Me.tableVOB_OUTBOUND_TASKS_VO5.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet44"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet442.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVOB_OUTBOUND_TASKS_VO5 = New VOB_OUTBOUND_TASKS_VO5DataTable()
        MyBase.Tables.Add(Me.tableVOB_OUTBOUND_TASKS_VO5)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVOB_OUTBOUND_TASKS_VO5() As Boolean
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
        Dim ds As DataSet44 = New DataSet44()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class VOB_OUTBOUND_TASKS_VO5DataTable
        Inherits Global.System.Data.TypedTableBase(Of VOB_OUTBOUND_TASKS_VO5Row)
        
        Private columnTPS_OWNER_ID As Global.System.Data.DataColumn
        
        Private columnTPS_DEPOT_ID As Global.System.Data.DataColumn
        
        Private columnTOB_TASK_ID As Global.System.Data.DataColumn
        
        Private columnDPT_NAME As Global.System.Data.DataColumn
        
        Private columnOBO_ORDER As Global.System.Data.DataColumn
        
        Private columnCST_NAME As Global.System.Data.DataColumn
        
        Private columnSTR_NAME As Global.System.Data.DataColumn
        
        Private columnDOCUMENTOS As Global.System.Data.DataColumn
        
        Private columnTPS_DATE As Global.System.Data.DataColumn
        
        Private columnTPS_TIME As Global.System.Data.DataColumn
        
        Private columnCRR_NAME As Global.System.Data.DataColumn
        
        Private columnTTC_PLATE As Global.System.Data.DataColumn
        
        Private columnTRK_NAME As Global.System.Data.DataColumn
        
        Private columnNEVERAS As Global.System.Data.DataColumn
        
        Private columnLAVADORAS As Global.System.Data.DataColumn
        
        Private columnESTUFAS As Global.System.Data.DataColumn
        
        Private columnLEDS As Global.System.Data.DataColumn
        
        Private columnCABINAS As Global.System.Data.DataColumn
        
        Private columnCELULARES As Global.System.Data.DataColumn
        
        Private columnTECNOLOGIA As Global.System.Data.DataColumn
        
        Private columnMUEBLES_CLOSET As Global.System.Data.DataColumn
        
        Private columnCOLCHONES_COMBOS As Global.System.Data.DataColumn
        
        Private columnROPA_CALZADO As Global.System.Data.DataColumn
        
        Private columnINSUMOS As Global.System.Data.DataColumn
        
        Private columnPUBLICIDAD As Global.System.Data.DataColumn
        
        Private columnMENORES As Global.System.Data.DataColumn
        
        Private columnTOTAL_UNIDADES As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VOB_OUTBOUND_TASKS_VO5"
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
        Public ReadOnly Property TPS_OWNER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_OWNER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_DEPOT_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_DEPOT_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOB_TASK_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOB_TASK_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DPT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDPT_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBO_ORDERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBO_ORDER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCST_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property STR_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DOCUMENTOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCUMENTOS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPS_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPS_TIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRR_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRR_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TTC_PLATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTC_PLATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TRK_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRK_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NEVERASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNEVERAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LAVADORASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAVADORAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ESTUFASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESTUFAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LEDSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEDS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CABINASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCABINAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CELULARESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCELULARES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TECNOLOGIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTECNOLOGIA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MUEBLES_CLOSETColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMUEBLES_CLOSET
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property COLCHONES_COMBOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOLCHONES_COMBOS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ROPA_CALZADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnROPA_CALZADO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INSUMOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINSUMOS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PUBLICIDADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPUBLICIDAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MENORESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMENORES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOTAL_UNIDADESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_UNIDADES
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As VOB_OUTBOUND_TASKS_VO5Row
            Get
                Return CType(Me.Rows(index),VOB_OUTBOUND_TASKS_VO5Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUTBOUND_TASKS_VO5RowChanging As VOB_OUTBOUND_TASKS_VO5RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUTBOUND_TASKS_VO5RowChanged As VOB_OUTBOUND_TASKS_VO5RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUTBOUND_TASKS_VO5RowDeleting As VOB_OUTBOUND_TASKS_VO5RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_OUTBOUND_TASKS_VO5RowDeleted As VOB_OUTBOUND_TASKS_VO5RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVOB_OUTBOUND_TASKS_VO5Row(ByVal row As VOB_OUTBOUND_TASKS_VO5Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVOB_OUTBOUND_TASKS_VO5Row(ByVal TPS_OWNER_ID As Long, ByVal TPS_DEPOT_ID As Long, ByVal TOB_TASK_ID As Long, ByVal DPT_NAME As String, ByVal OBO_ORDER As String, ByVal CST_NAME As String, ByVal STR_NAME As String, ByVal DOCUMENTOS As Decimal, ByVal TPS_DATE As String, ByVal TPS_TIME As String, ByVal CRR_NAME As String, ByVal TTC_PLATE As String, ByVal TRK_NAME As String, ByVal NEVERAS As Decimal, ByVal LAVADORAS As Decimal, ByVal ESTUFAS As Decimal, ByVal LEDS As Decimal, ByVal CABINAS As Decimal, ByVal CELULARES As Decimal, ByVal TECNOLOGIA As Decimal, ByVal MUEBLES_CLOSET As Decimal, ByVal COLCHONES_COMBOS As Decimal, ByVal ROPA_CALZADO As Decimal, ByVal INSUMOS As Decimal, ByVal PUBLICIDAD As Decimal, ByVal MENORES As Decimal, ByVal TOTAL_UNIDADES As Decimal) As VOB_OUTBOUND_TASKS_VO5Row
            Dim rowVOB_OUTBOUND_TASKS_VO5Row As VOB_OUTBOUND_TASKS_VO5Row = CType(Me.NewRow,VOB_OUTBOUND_TASKS_VO5Row)
            Dim columnValuesArray() As Object = New Object() {TPS_OWNER_ID, TPS_DEPOT_ID, TOB_TASK_ID, DPT_NAME, OBO_ORDER, CST_NAME, STR_NAME, DOCUMENTOS, TPS_DATE, TPS_TIME, CRR_NAME, TTC_PLATE, TRK_NAME, NEVERAS, LAVADORAS, ESTUFAS, LEDS, CABINAS, CELULARES, TECNOLOGIA, MUEBLES_CLOSET, COLCHONES_COMBOS, ROPA_CALZADO, INSUMOS, PUBLICIDAD, MENORES, TOTAL_UNIDADES}
            rowVOB_OUTBOUND_TASKS_VO5Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowVOB_OUTBOUND_TASKS_VO5Row)
            Return rowVOB_OUTBOUND_TASKS_VO5Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VOB_OUTBOUND_TASKS_VO5DataTable = CType(MyBase.Clone,VOB_OUTBOUND_TASKS_VO5DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VOB_OUTBOUND_TASKS_VO5DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTPS_OWNER_ID = MyBase.Columns("TPS_OWNER_ID")
            Me.columnTPS_DEPOT_ID = MyBase.Columns("TPS_DEPOT_ID")
            Me.columnTOB_TASK_ID = MyBase.Columns("TOB_TASK_ID")
            Me.columnDPT_NAME = MyBase.Columns("DPT_NAME")
            Me.columnOBO_ORDER = MyBase.Columns("OBO_ORDER")
            Me.columnCST_NAME = MyBase.Columns("CST_NAME")
            Me.columnSTR_NAME = MyBase.Columns("STR_NAME")
            Me.columnDOCUMENTOS = MyBase.Columns("DOCUMENTOS")
            Me.columnTPS_DATE = MyBase.Columns("TPS_DATE")
            Me.columnTPS_TIME = MyBase.Columns("TPS_TIME")
            Me.columnCRR_NAME = MyBase.Columns("CRR_NAME")
            Me.columnTTC_PLATE = MyBase.Columns("TTC_PLATE")
            Me.columnTRK_NAME = MyBase.Columns("TRK_NAME")
            Me.columnNEVERAS = MyBase.Columns("NEVERAS")
            Me.columnLAVADORAS = MyBase.Columns("LAVADORAS")
            Me.columnESTUFAS = MyBase.Columns("ESTUFAS")
            Me.columnLEDS = MyBase.Columns("LEDS")
            Me.columnCABINAS = MyBase.Columns("CABINAS")
            Me.columnCELULARES = MyBase.Columns("CELULARES")
            Me.columnTECNOLOGIA = MyBase.Columns("TECNOLOGIA")
            Me.columnMUEBLES_CLOSET = MyBase.Columns("MUEBLES_CLOSET")
            Me.columnCOLCHONES_COMBOS = MyBase.Columns("COLCHONES_COMBOS")
            Me.columnROPA_CALZADO = MyBase.Columns("ROPA_CALZADO")
            Me.columnINSUMOS = MyBase.Columns("INSUMOS")
            Me.columnPUBLICIDAD = MyBase.Columns("PUBLICIDAD")
            Me.columnMENORES = MyBase.Columns("MENORES")
            Me.columnTOTAL_UNIDADES = MyBase.Columns("TOTAL_UNIDADES")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTPS_OWNER_ID = New Global.System.Data.DataColumn("TPS_OWNER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_OWNER_ID)
            Me.columnTPS_DEPOT_ID = New Global.System.Data.DataColumn("TPS_DEPOT_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_DEPOT_ID)
            Me.columnTOB_TASK_ID = New Global.System.Data.DataColumn("TOB_TASK_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOB_TASK_ID)
            Me.columnDPT_NAME = New Global.System.Data.DataColumn("DPT_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPT_NAME)
            Me.columnOBO_ORDER = New Global.System.Data.DataColumn("OBO_ORDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBO_ORDER)
            Me.columnCST_NAME = New Global.System.Data.DataColumn("CST_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCST_NAME)
            Me.columnSTR_NAME = New Global.System.Data.DataColumn("STR_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_NAME)
            Me.columnDOCUMENTOS = New Global.System.Data.DataColumn("DOCUMENTOS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCUMENTOS)
            Me.columnTPS_DATE = New Global.System.Data.DataColumn("TPS_DATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_DATE)
            Me.columnTPS_TIME = New Global.System.Data.DataColumn("TPS_TIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPS_TIME)
            Me.columnCRR_NAME = New Global.System.Data.DataColumn("CRR_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRR_NAME)
            Me.columnTTC_PLATE = New Global.System.Data.DataColumn("TTC_PLATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTC_PLATE)
            Me.columnTRK_NAME = New Global.System.Data.DataColumn("TRK_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRK_NAME)
            Me.columnNEVERAS = New Global.System.Data.DataColumn("NEVERAS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNEVERAS)
            Me.columnLAVADORAS = New Global.System.Data.DataColumn("LAVADORAS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAVADORAS)
            Me.columnESTUFAS = New Global.System.Data.DataColumn("ESTUFAS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESTUFAS)
            Me.columnLEDS = New Global.System.Data.DataColumn("LEDS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEDS)
            Me.columnCABINAS = New Global.System.Data.DataColumn("CABINAS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCABINAS)
            Me.columnCELULARES = New Global.System.Data.DataColumn("CELULARES", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCELULARES)
            Me.columnTECNOLOGIA = New Global.System.Data.DataColumn("TECNOLOGIA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTECNOLOGIA)
            Me.columnMUEBLES_CLOSET = New Global.System.Data.DataColumn("MUEBLES_CLOSET", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMUEBLES_CLOSET)
            Me.columnCOLCHONES_COMBOS = New Global.System.Data.DataColumn("COLCHONES_COMBOS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOLCHONES_COMBOS)
            Me.columnROPA_CALZADO = New Global.System.Data.DataColumn("ROPA_CALZADO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROPA_CALZADO)
            Me.columnINSUMOS = New Global.System.Data.DataColumn("INSUMOS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSUMOS)
            Me.columnPUBLICIDAD = New Global.System.Data.DataColumn("PUBLICIDAD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPUBLICIDAD)
            Me.columnMENORES = New Global.System.Data.DataColumn("MENORES", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMENORES)
            Me.columnTOTAL_UNIDADES = New Global.System.Data.DataColumn("TOTAL_UNIDADES", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL_UNIDADES)
            Me.columnTPS_OWNER_ID.AllowDBNull = false
            Me.columnTPS_DEPOT_ID.AllowDBNull = false
            Me.columnTOB_TASK_ID.AllowDBNull = false
            Me.columnDPT_NAME.AllowDBNull = false
            Me.columnDPT_NAME.MaxLength = 128
            Me.columnOBO_ORDER.AllowDBNull = false
            Me.columnOBO_ORDER.MaxLength = 128
            Me.columnCST_NAME.AllowDBNull = false
            Me.columnCST_NAME.MaxLength = 512
            Me.columnSTR_NAME.AllowDBNull = false
            Me.columnSTR_NAME.MaxLength = 512
            Me.columnTPS_DATE.MaxLength = 10
            Me.columnTPS_TIME.MaxLength = 5
            Me.columnCRR_NAME.AllowDBNull = false
            Me.columnCRR_NAME.MaxLength = 128
            Me.columnTTC_PLATE.AllowDBNull = false
            Me.columnTTC_PLATE.MaxLength = 7
            Me.columnTRK_NAME.AllowDBNull = false
            Me.columnTRK_NAME.MaxLength = 128
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVOB_OUTBOUND_TASKS_VO5Row() As VOB_OUTBOUND_TASKS_VO5Row
            Return CType(Me.NewRow,VOB_OUTBOUND_TASKS_VO5Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VOB_OUTBOUND_TASKS_VO5Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VOB_OUTBOUND_TASKS_VO5Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VOB_OUTBOUND_TASKS_VO5RowChanged(Me, New VOB_OUTBOUND_TASKS_VO5RowChangeEvent(CType(e.Row,VOB_OUTBOUND_TASKS_VO5Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VOB_OUTBOUND_TASKS_VO5RowChanging(Me, New VOB_OUTBOUND_TASKS_VO5RowChangeEvent(CType(e.Row,VOB_OUTBOUND_TASKS_VO5Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VOB_OUTBOUND_TASKS_VO5RowDeleted(Me, New VOB_OUTBOUND_TASKS_VO5RowChangeEvent(CType(e.Row,VOB_OUTBOUND_TASKS_VO5Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VOB_OUTBOUND_TASKS_VO5RowDeleting(Me, New VOB_OUTBOUND_TASKS_VO5RowChangeEvent(CType(e.Row,VOB_OUTBOUND_TASKS_VO5Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVOB_OUTBOUND_TASKS_VO5Row(ByVal row As VOB_OUTBOUND_TASKS_VO5Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet44 = New DataSet44()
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
            attribute2.FixedValue = "VOB_OUTBOUND_TASKS_VO5DataTable"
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
    Partial Public Class VOB_OUTBOUND_TASKS_VO5Row
        Inherits Global.System.Data.DataRow
        
        Private tableVOB_OUTBOUND_TASKS_VO5 As VOB_OUTBOUND_TASKS_VO5DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVOB_OUTBOUND_TASKS_VO5 = CType(Me.Table,VOB_OUTBOUND_TASKS_VO5DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_OWNER_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TPS_OWNER_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TPS_OWNER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_DEPOT_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TPS_DEPOT_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TPS_DEPOT_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOB_TASK_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TOB_TASK_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TOB_TASK_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DPT_NAME() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.DPT_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.DPT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBO_ORDER() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.OBO_ORDERColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.OBO_ORDERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CST_NAME() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.CST_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.CST_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STR_NAME() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.STR_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.STR_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCUMENTOS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.DOCUMENTOSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DOCUMENTOS' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.DOCUMENTOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_DATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TPS_DATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPS_DATE' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TPS_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPS_TIME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TPS_TIMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPS_TIME' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TPS_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRR_NAME() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.CRR_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.CRR_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TTC_PLATE() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TTC_PLATEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TTC_PLATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TRK_NAME() As String
            Get
                Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TRK_NAMEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TRK_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NEVERAS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.NEVERASColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NEVERAS' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.NEVERASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LAVADORAS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.LAVADORASColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LAVADORAS' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.LAVADORASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ESTUFAS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.ESTUFASColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESTUFAS' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.ESTUFASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LEDS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.LEDSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LEDS' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.LEDSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CABINAS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.CABINASColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CABINAS' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.CABINASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CELULARES() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.CELULARESColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CELULARES' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.CELULARESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TECNOLOGIA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TECNOLOGIAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TECNOLOGIA' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TECNOLOGIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MUEBLES_CLOSET() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.MUEBLES_CLOSETColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MUEBLES_CLOSET' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.MUEBLES_CLOSETColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COLCHONES_COMBOS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.COLCHONES_COMBOSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COLCHONES_COMBOS' in table 'VOB_OUTBOUND_TASKS_VO5' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.COLCHONES_COMBOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ROPA_CALZADO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.ROPA_CALZADOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ROPA_CALZADO' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.ROPA_CALZADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INSUMOS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.INSUMOSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INSUMOS' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.INSUMOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PUBLICIDAD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.PUBLICIDADColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PUBLICIDAD' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.PUBLICIDADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MENORES() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.MENORESColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MENORES' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.MENORESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL_UNIDADES() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TOTAL_UNIDADESColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL_UNIDADES' in table 'VOB_OUTBOUND_TASKS_VO5' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TOTAL_UNIDADESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDOCUMENTOSNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.DOCUMENTOSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDOCUMENTOSNull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.DOCUMENTOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPS_DATENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.TPS_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPS_DATENull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TPS_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPS_TIMENull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.TPS_TIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPS_TIMENull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TPS_TIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNEVERASNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.NEVERASColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNEVERASNull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.NEVERASColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLAVADORASNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.LAVADORASColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLAVADORASNull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.LAVADORASColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsESTUFASNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.ESTUFASColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetESTUFASNull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.ESTUFASColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLEDSNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.LEDSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLEDSNull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.LEDSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCABINASNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.CABINASColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCABINASNull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.CABINASColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCELULARESNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.CELULARESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCELULARESNull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.CELULARESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTECNOLOGIANull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.TECNOLOGIAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTECNOLOGIANull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TECNOLOGIAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMUEBLES_CLOSETNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.MUEBLES_CLOSETColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMUEBLES_CLOSETNull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.MUEBLES_CLOSETColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCOLCHONES_COMBOSNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.COLCHONES_COMBOSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCOLCHONES_COMBOSNull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.COLCHONES_COMBOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsROPA_CALZADONull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.ROPA_CALZADOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetROPA_CALZADONull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.ROPA_CALZADOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsINSUMOSNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.INSUMOSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetINSUMOSNull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.INSUMOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPUBLICIDADNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.PUBLICIDADColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPUBLICIDADNull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.PUBLICIDADColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMENORESNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.MENORESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMENORESNull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.MENORESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTAL_UNIDADESNull() As Boolean
            Return Me.IsNull(Me.tableVOB_OUTBOUND_TASKS_VO5.TOTAL_UNIDADESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTAL_UNIDADESNull()
            Me(Me.tableVOB_OUTBOUND_TASKS_VO5.TOTAL_UNIDADESColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class VOB_OUTBOUND_TASKS_VO5RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VOB_OUTBOUND_TASKS_VO5Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VOB_OUTBOUND_TASKS_VO5Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As VOB_OUTBOUND_TASKS_VO5Row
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub VOB_OUTBOUND_TASKS_VO5RowChangeEventHandler(ByVal sender As Object, ByVal e As VOB_OUTBOUND_TASKS_VO5RowChangeEvent)
End Class
