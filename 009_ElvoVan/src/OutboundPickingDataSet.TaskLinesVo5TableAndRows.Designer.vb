Option Strict Off
Option Explicit On

Partial Public Class OutboundPickingDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VOB_PICKING_TASKLINES_VO5DataTable
        Inherits Global.System.Data.TypedTableBase(Of VOB_PICKING_TASKLINES_VO5Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VOB_PICKING_TASKLINES_VO5RowDeleted As VOB_PICKING_TASKLINES_VO5RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVOB_PICKING_TASKLINES_VO5Row(ByVal row As VOB_PICKING_TASKLINES_VO5Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVOB_PICKING_TASKLINES_VO5Row(ByVal TPK_ID As Long, ByVal MAI_SKU As String, ByVal MAI_SKU2 As String, ByVal MAI_DESCRIPTION As String, ByVal TPL_QTY As Decimal, ByVal TPL_QTY_SELECTED As Decimal, ByVal TPL_QTY_VALIDATED As Decimal, ByVal ORDEN_LECTURA As Integer, ByVal CONTAINER_CODE As String) As VOB_PICKING_TASKLINES_VO5Row
            Dim rowVOB_PICKING_TASKLINES_VO5Row As VOB_PICKING_TASKLINES_VO5Row = CType(Me.NewRow,VOB_PICKING_TASKLINES_VO5Row)
            Dim columnValuesArray() As Object = New Object() {TPK_ID, MAI_SKU, MAI_SKU2, MAI_DESCRIPTION, TPL_QTY, TPL_QTY_SELECTED, TPL_QTY_VALIDATED, ORDEN_LECTURA, CONTAINER_CODE}
            rowVOB_PICKING_TASKLINES_VO5Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowVOB_PICKING_TASKLINES_VO5Row)
            Return rowVOB_PICKING_TASKLINES_VO5Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VOB_PICKING_TASKLINES_VO5DataTable = CType(MyBase.Clone,VOB_PICKING_TASKLINES_VO5DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VOB_PICKING_TASKLINES_VO5DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTPK_ID = MyBase.Columns("TPK_ID")
            Me.columnMAI_SKU = MyBase.Columns("MAI_SKU")
            Me.columnMAI_SKU2 = MyBase.Columns("MAI_SKU2")
            Me.columnMAI_DESCRIPTION = MyBase.Columns("MAI_DESCRIPTION")
            Me.columnTPL_QTY = MyBase.Columns("TPL_QTY")
            Me.columnTPL_QTY_SELECTED = MyBase.Columns("TPL_QTY_SELECTED")
            Me.columnTPL_QTY_VALIDATED = MyBase.Columns("TPL_QTY_VALIDATED")
            Me.columnORDEN_LECTURA = MyBase.Columns("ORDEN_LECTURA")
            Me.columnCONTAINER_CODE = MyBase.Columns("CONTAINER_CODE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTPK_ID = New Global.System.Data.DataColumn("TPK_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_ID)
            Me.columnMAI_SKU = New Global.System.Data.DataColumn("MAI_SKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_SKU)
            Me.columnMAI_SKU2 = New Global.System.Data.DataColumn("MAI_SKU2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_SKU2)
            Me.columnMAI_DESCRIPTION = New Global.System.Data.DataColumn("MAI_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAI_DESCRIPTION)
            Me.columnTPL_QTY = New Global.System.Data.DataColumn("TPL_QTY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPL_QTY)
            Me.columnTPL_QTY_SELECTED = New Global.System.Data.DataColumn("TPL_QTY_SELECTED", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPL_QTY_SELECTED)
            Me.columnTPL_QTY_VALIDATED = New Global.System.Data.DataColumn("TPL_QTY_VALIDATED", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPL_QTY_VALIDATED)
            Me.columnORDEN_LECTURA = New Global.System.Data.DataColumn("ORDEN_LECTURA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnORDEN_LECTURA)
            Me.columnCONTAINER_CODE = New Global.System.Data.DataColumn("CONTAINER_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTAINER_CODE)
            Me.columnTPK_ID.AllowDBNull = false
            Me.columnMAI_SKU.AllowDBNull = false
            Me.columnMAI_SKU.MaxLength = 128
            Me.columnMAI_SKU2.MaxLength = 128
            Me.columnMAI_DESCRIPTION.AllowDBNull = false
            Me.columnMAI_DESCRIPTION.MaxLength = 512
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVOB_PICKING_TASKLINES_VO5Row() As VOB_PICKING_TASKLINES_VO5Row
            Return CType(Me.NewRow,VOB_PICKING_TASKLINES_VO5Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VOB_PICKING_TASKLINES_VO5Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VOB_PICKING_TASKLINES_VO5Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VOB_PICKING_TASKLINES_VO5RowChanged(Me, New VOB_PICKING_TASKLINES_VO5RowChangeEvent(CType(e.Row,VOB_PICKING_TASKLINES_VO5Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VOB_PICKING_TASKLINES_VO5RowChanging(Me, New VOB_PICKING_TASKLINES_VO5RowChangeEvent(CType(e.Row,VOB_PICKING_TASKLINES_VO5Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VOB_PICKING_TASKLINES_VO5RowDeleted(Me, New VOB_PICKING_TASKLINES_VO5RowChangeEvent(CType(e.Row,VOB_PICKING_TASKLINES_VO5Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VOB_PICKING_TASKLINES_VO5RowDeleting(Me, New VOB_PICKING_TASKLINES_VO5RowChangeEvent(CType(e.Row,VOB_PICKING_TASKLINES_VO5Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVOB_PICKING_TASKLINES_VO5Row(ByVal row As VOB_PICKING_TASKLINES_VO5Row)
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
            attribute2.FixedValue = "VOB_PICKING_TASKLINES_VO5DataTable"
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
    Public Class VOB_PICKINGLINE_ITEMS_VO1Row
        Inherits Global.System.Data.DataRow
        
        Private tableVOB_PICKINGLINE_ITEMS_VO1 As VOB_PICKINGLINE_ITEMS_VO1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVOB_PICKINGLINE_ITEMS_VO1 = CType(Me.Table,VOB_PICKINGLINE_ITEMS_VO1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.TPK_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPK_ID' in table 'VOB_PICKINGLINE_ITEMS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.TPK_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.TPL_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPL_ID' in table 'VOB_PICKINGLINE_ITEMS_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.TPL_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ITU_EAN_CODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.ITU_EAN_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ITU_EAN_CODE' in table 'VOB_PICKINGLINE_ITEMS_VO1' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.ITU_EAN_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ITU_EACH_VALUE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.ITU_EACH_VALUEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ITU_EACH_VALUE' in table 'VOB_PICKINGLINE_ITEMS_VO1' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.ITU_EACH_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ITU_UOM_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.ITU_UOM_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ITU_UOM_TYPE' in table 'VOB_PICKINGLINE_ITEMS_VO1' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.ITU_UOM_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPK_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKINGLINE_ITEMS_VO1.TPK_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPK_IDNull()
            Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.TPK_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPL_IDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKINGLINE_ITEMS_VO1.TPL_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPL_IDNull()
            Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.TPL_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsITU_EAN_CODENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKINGLINE_ITEMS_VO1.ITU_EAN_CODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetITU_EAN_CODENull()
            Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.ITU_EAN_CODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsITU_EACH_VALUENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKINGLINE_ITEMS_VO1.ITU_EACH_VALUEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetITU_EACH_VALUENull()
            Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.ITU_EACH_VALUEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsITU_UOM_TYPENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKINGLINE_ITEMS_VO1.ITU_UOM_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetITU_UOM_TYPENull()
            Me(Me.tableVOB_PICKINGLINE_ITEMS_VO1.ITU_UOM_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VOB_PICKING_TASKS_VO1Row
        Inherits Global.System.Data.DataRow
        
        Private tableVOB_PICKING_TASKS_VO1 As VOB_PICKING_TASKS_VO1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVOB_PICKING_TASKS_VO1 = CType(Me.Table,VOB_PICKING_TASKS_VO1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO1.TPK_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO1.TPK_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_PROCESS_ORDER_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKS_VO1.TPK_PROCESS_ORDER_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO1.TPK_PROCESS_ORDER_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_CURRENTLINE_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO1.TPK_CURRENTLINE_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPK_CURRENTLINE_ID' in table 'VOB_PICKING_TASKS_VO1' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO1.TPK_CURRENTLINE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_LOCATIONDST_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO1.TPK_LOCATIONDST_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPK_LOCATIONDST_TYPE' in table 'VOB_PICKING_TASKS_VO1' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO1.TPK_LOCATIONDST_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_LOCATIONDST_ID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO1.TPK_LOCATIONDST_IDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPK_LOCATIONDST_ID' in table 'VOB_PICKING_TASKS_VO1' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO1.TPK_LOCATIONDST_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_LOCATIONDST() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKS_VO1.TPK_LOCATIONDSTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPK_LOCATIONDST' in table 'VOB_PICKING_TASKS_VO1' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKS_VO1.TPK_LOCATIONDSTColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
