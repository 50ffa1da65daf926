Option Strict Off
Option Explicit On

Partial Public Class OutboundPickingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VOB_PICKING_TASKS_VO1DataTable
        Inherits Global.System.Data.TypedTableBase(Of VOB_PICKING_TASKS_VO1Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VOB_PICKING_TASKS_VO1Row
            Get
                Return CType(Me.Rows(index),VOB_PICKING_TASKS_VO1Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PICKING_TASKS_VO1RowChanging As VOB_PICKING_TASKS_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PICKING_TASKS_VO1RowChanged As VOB_PICKING_TASKS_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PICKING_TASKS_VO1RowDeleting As VOB_PICKING_TASKS_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PICKING_TASKS_VO1RowDeleted As VOB_PICKING_TASKS_VO1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVOB_PICKING_TASKS_VO1Row(ByVal row As VOB_PICKING_TASKS_VO1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVOB_PICKING_TASKS_VO1Row( _
                    ByVal TPK_ID As Long,  _
                    ByVal TPK_PROCESS_ORDER_ID As Long,  _
                    ByVal TPK_CURRENTLINE_ID As Long,  _
                    ByVal TPK_LOCATIONDST_TYPE As String,  _
                    ByVal TPK_LOCATIONDST_ID As Long,  _
                    ByVal TPK_LOCATIONDST As String,  _
                    ByVal TSK_ID As Long,  _
                    ByVal TSK_ENABLED_DATE As Date,  _
                    ByVal TSK_STATE As String,  _
                    ByVal TSK_PRIORITY As Long,  _
                    ByVal TSK_USER_ID As Long,  _
                    ByVal TST_DESCRIPTION As String,  _
                    ByVal USR_NAME As String,  _
                    ByVal TOB_PKTASKLINES_COUNT As Decimal,  _
                    ByVal TPL_QTY As Decimal,  _
                    ByVal TPL_QTY_SELECTED As Decimal,  _
                    ByVal TPL_TASK_PROGRESS As Decimal,  _
                    ByVal TPK_CREATED_BY As String,  _
                    ByVal TPK_CREATED_ON As Date,  _
                    ByVal TPK_MODIFIED_BY As String,  _
                    ByVal TPK_MODIFIED_ON As Date,  _
                    ByVal TPK_VERSION As Long,  _
                    ByVal TTT_CODE As String,  _
                    ByVal TSK_NAME As String) As VOB_PICKING_TASKS_VO1Row
            Dim rowVOB_PICKING_TASKS_VO1Row As VOB_PICKING_TASKS_VO1Row = CType(Me.NewRow,VOB_PICKING_TASKS_VO1Row)
            Dim columnValuesArray() As Object = New Object() {TPK_ID, TPK_PROCESS_ORDER_ID, TPK_CURRENTLINE_ID, TPK_LOCATIONDST_TYPE, TPK_LOCATIONDST_ID, TPK_LOCATIONDST, TSK_ID, TSK_ENABLED_DATE, TSK_STATE, TSK_PRIORITY, TSK_USER_ID, TST_DESCRIPTION, USR_NAME, TOB_PKTASKLINES_COUNT, TPL_QTY, TPL_QTY_SELECTED, TPL_TASK_PROGRESS, TPK_CREATED_BY, TPK_CREATED_ON, TPK_MODIFIED_BY, TPK_MODIFIED_ON, TPK_VERSION, TTT_CODE, TSK_NAME}
            rowVOB_PICKING_TASKS_VO1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowVOB_PICKING_TASKS_VO1Row)
            Return rowVOB_PICKING_TASKS_VO1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VOB_PICKING_TASKS_VO1DataTable = CType(MyBase.Clone,VOB_PICKING_TASKS_VO1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VOB_PICKING_TASKS_VO1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTPK_ID = MyBase.Columns("TPK_ID")
            Me.columnTPK_PROCESS_ORDER_ID = MyBase.Columns("TPK_PROCESS_ORDER_ID")
            Me.columnTPK_CURRENTLINE_ID = MyBase.Columns("TPK_CURRENTLINE_ID")
            Me.columnTPK_LOCATIONDST_TYPE = MyBase.Columns("TPK_LOCATIONDST_TYPE")
            Me.columnTPK_LOCATIONDST_ID = MyBase.Columns("TPK_LOCATIONDST_ID")
            Me.columnTPK_LOCATIONDST = MyBase.Columns("TPK_LOCATIONDST")
            Me.columnTSK_ID = MyBase.Columns("TSK_ID")
            Me.columnTSK_ENABLED_DATE = MyBase.Columns("TSK_ENABLED_DATE")
            Me.columnTSK_STATE = MyBase.Columns("TSK_STATE")
            Me.columnTSK_PRIORITY = MyBase.Columns("TSK_PRIORITY")
            Me.columnTSK_USER_ID = MyBase.Columns("TSK_USER_ID")
            Me.columnTST_DESCRIPTION = MyBase.Columns("TST_DESCRIPTION")
            Me.columnUSR_NAME = MyBase.Columns("USR_NAME")
            Me.columnTOB_PKTASKLINES_COUNT = MyBase.Columns("TOB_PKTASKLINES_COUNT")
            Me.columnTPL_QTY = MyBase.Columns("TPL_QTY")
            Me.columnTPL_QTY_SELECTED = MyBase.Columns("TPL_QTY_SELECTED")
            Me.columnTPL_TASK_PROGRESS = MyBase.Columns("TPL_TASK_PROGRESS")
            Me.columnTPK_CREATED_BY = MyBase.Columns("TPK_CREATED_BY")
            Me.columnTPK_CREATED_ON = MyBase.Columns("TPK_CREATED_ON")
            Me.columnTPK_MODIFIED_BY = MyBase.Columns("TPK_MODIFIED_BY")
            Me.columnTPK_MODIFIED_ON = MyBase.Columns("TPK_MODIFIED_ON")
            Me.columnTPK_VERSION = MyBase.Columns("TPK_VERSION")
            Me.columnTTT_CODE = MyBase.Columns("TTT_CODE")
            Me.columnTSK_NAME = MyBase.Columns("TSK_NAME")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTPK_ID = New Global.System.Data.DataColumn("TPK_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_ID)
            Me.columnTPK_PROCESS_ORDER_ID = New Global.System.Data.DataColumn("TPK_PROCESS_ORDER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_PROCESS_ORDER_ID)
            Me.columnTPK_CURRENTLINE_ID = New Global.System.Data.DataColumn("TPK_CURRENTLINE_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_CURRENTLINE_ID)
            Me.columnTPK_LOCATIONDST_TYPE = New Global.System.Data.DataColumn("TPK_LOCATIONDST_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_LOCATIONDST_TYPE)
            Me.columnTPK_LOCATIONDST_ID = New Global.System.Data.DataColumn("TPK_LOCATIONDST_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_LOCATIONDST_ID)
            Me.columnTPK_LOCATIONDST = New Global.System.Data.DataColumn("TPK_LOCATIONDST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_LOCATIONDST)
            Me.columnTSK_ID = New Global.System.Data.DataColumn("TSK_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSK_ID)
            Me.columnTSK_ENABLED_DATE = New Global.System.Data.DataColumn("TSK_ENABLED_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSK_ENABLED_DATE)
            Me.columnTSK_STATE = New Global.System.Data.DataColumn("TSK_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSK_STATE)
            Me.columnTSK_PRIORITY = New Global.System.Data.DataColumn("TSK_PRIORITY", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSK_PRIORITY)
            Me.columnTSK_USER_ID = New Global.System.Data.DataColumn("TSK_USER_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSK_USER_ID)
            Me.columnTST_DESCRIPTION = New Global.System.Data.DataColumn("TST_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTST_DESCRIPTION)
            Me.columnUSR_NAME = New Global.System.Data.DataColumn("USR_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSR_NAME)
            Me.columnTOB_PKTASKLINES_COUNT = New Global.System.Data.DataColumn("TOB_PKTASKLINES_COUNT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOB_PKTASKLINES_COUNT)
            Me.columnTPL_QTY = New Global.System.Data.DataColumn("TPL_QTY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPL_QTY)
            Me.columnTPL_QTY_SELECTED = New Global.System.Data.DataColumn("TPL_QTY_SELECTED", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPL_QTY_SELECTED)
            Me.columnTPL_TASK_PROGRESS = New Global.System.Data.DataColumn("TPL_TASK_PROGRESS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPL_TASK_PROGRESS)
            Me.columnTPK_CREATED_BY = New Global.System.Data.DataColumn("TPK_CREATED_BY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_CREATED_BY)
            Me.columnTPK_CREATED_ON = New Global.System.Data.DataColumn("TPK_CREATED_ON", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_CREATED_ON)
            Me.columnTPK_MODIFIED_BY = New Global.System.Data.DataColumn("TPK_MODIFIED_BY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_MODIFIED_BY)
            Me.columnTPK_MODIFIED_ON = New Global.System.Data.DataColumn("TPK_MODIFIED_ON", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_MODIFIED_ON)
            Me.columnTPK_VERSION = New Global.System.Data.DataColumn("TPK_VERSION", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_VERSION)
            Me.columnTTT_CODE = New Global.System.Data.DataColumn("TTT_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTT_CODE)
            Me.columnTSK_NAME = New Global.System.Data.DataColumn("TSK_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSK_NAME)
            Me.columnTPK_ID.AllowDBNull = false
            Me.columnTPK_PROCESS_ORDER_ID.AllowDBNull = false
            Me.columnTPK_LOCATIONDST_TYPE.MaxLength = 1
            Me.columnTPK_LOCATIONDST.MaxLength = 32
            Me.columnTSK_ID.AllowDBNull = false
            Me.columnTSK_STATE.AllowDBNull = false
            Me.columnTSK_STATE.MaxLength = 2
            Me.columnTSK_PRIORITY.AllowDBNull = false
            Me.columnTST_DESCRIPTION.MaxLength = 128
            Me.columnUSR_NAME.MaxLength = 32
            Me.columnTPK_CREATED_BY.AllowDBNull = false
            Me.columnTPK_CREATED_BY.MaxLength = 32
            Me.columnTPK_CREATED_ON.AllowDBNull = false
            Me.columnTPK_MODIFIED_BY.AllowDBNull = false
            Me.columnTPK_MODIFIED_BY.MaxLength = 32
            Me.columnTPK_MODIFIED_ON.AllowDBNull = false
            Me.columnTPK_VERSION.AllowDBNull = false
            Me.columnTTT_CODE.AllowDBNull = false
            Me.columnTTT_CODE.MaxLength = 8
            Me.columnTSK_NAME.AllowDBNull = false
            Me.columnTSK_NAME.MaxLength = 128
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVOB_PICKING_TASKS_VO1Row() As VOB_PICKING_TASKS_VO1Row
            Return CType(Me.NewRow,VOB_PICKING_TASKS_VO1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VOB_PICKING_TASKS_VO1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VOB_PICKING_TASKS_VO1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VOB_PICKING_TASKS_VO1RowChangedEvent) Is Nothing) Then
                RaiseEvent VOB_PICKING_TASKS_VO1RowChanged(Me, New VOB_PICKING_TASKS_VO1RowChangeEvent(CType(e.Row,VOB_PICKING_TASKS_VO1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VOB_PICKING_TASKS_VO1RowChangingEvent) Is Nothing) Then
                RaiseEvent VOB_PICKING_TASKS_VO1RowChanging(Me, New VOB_PICKING_TASKS_VO1RowChangeEvent(CType(e.Row,VOB_PICKING_TASKS_VO1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VOB_PICKING_TASKS_VO1RowDeletedEvent) Is Nothing) Then
                RaiseEvent VOB_PICKING_TASKS_VO1RowDeleted(Me, New VOB_PICKING_TASKS_VO1RowChangeEvent(CType(e.Row,VOB_PICKING_TASKS_VO1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VOB_PICKING_TASKS_VO1RowDeletingEvent) Is Nothing) Then
                RaiseEvent VOB_PICKING_TASKS_VO1RowDeleting(Me, New VOB_PICKING_TASKS_VO1RowChangeEvent(CType(e.Row,VOB_PICKING_TASKS_VO1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVOB_PICKING_TASKS_VO1Row(ByVal row As VOB_PICKING_TASKS_VO1Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As OutboundPickingDataSet = New OutboundPickingDataSet()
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
            attribute2.FixedValue = "VOB_PICKING_TASKS_VO1DataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class VOB_PICKING_TASKLINES_VO1DataTable
        Inherits Global.System.Data.TypedTableBase(Of VOB_PICKING_TASKLINES_VO1Row)
        
        Private columnTPL_ID As Global.System.Data.DataColumn
        
        Private columnTPK_ID As Global.System.Data.DataColumn
        
        Private columnTPL_SEQUENCE As Global.System.Data.DataColumn
        
        Private columnLPN_CODE As Global.System.Data.DataColumn
        
        Private columnCONTAINER_CODE As Global.System.Data.DataColumn
        
        Private columnMAI_SKU As Global.System.Data.DataColumn
        
        Private columnMAI_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnMAI_SKU2 As Global.System.Data.DataColumn
        
        Private columnTPL_QTY As Global.System.Data.DataColumn
        
        Private columnTPL_QTY_SELECTED As Global.System.Data.DataColumn
        
        Private columnLPN_LOCATION As Global.System.Data.DataColumn
        
        Private columnLPI_LOT As Global.System.Data.DataColumn
        
        Private columnTPL_QTY_VALIDATED As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VOB_PICKING_TASKLINES_VO1"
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
        Public ReadOnly Property TPL_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPL_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_ID
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PICKING_TASKLINES_VO1RowChanging As VOB_PICKING_TASKLINES_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PICKING_TASKLINES_VO1RowChanged As VOB_PICKING_TASKLINES_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PICKING_TASKLINES_VO1RowDeleting As VOB_PICKING_TASKLINES_VO1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PICKING_TASKLINES_VO1RowDeleted As VOB_PICKING_TASKLINES_VO1RowChangeEventHandler
        
    End Class
    
End Class
