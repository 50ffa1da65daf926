Partial Public Class OutboundPickingDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class VOB_PICKING_TASKS_VO1DataTable
        Inherits Global.System.Data.TypedTableBase(Of VOB_PICKING_TASKS_VO1Row)
        
        Private columnTPK_ID As Global.System.Data.DataColumn
        
        Private columnTPK_PROCESS_ORDER_ID As Global.System.Data.DataColumn
        
        Private columnTPK_CURRENTLINE_ID As Global.System.Data.DataColumn
        
        Private columnTPK_LOCATIONDST_TYPE As Global.System.Data.DataColumn
        
        Private columnTPK_LOCATIONDST_ID As Global.System.Data.DataColumn
        
        Private columnTPK_LOCATIONDST As Global.System.Data.DataColumn
        
        Private columnTSK_ID As Global.System.Data.DataColumn
        
        Private columnTSK_ENABLED_DATE As Global.System.Data.DataColumn
        
        Private columnTSK_STATE As Global.System.Data.DataColumn
        
        Private columnTSK_PRIORITY As Global.System.Data.DataColumn
        
        Private columnTSK_USER_ID As Global.System.Data.DataColumn
        
        Private columnTST_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnUSR_NAME As Global.System.Data.DataColumn
        
        Private columnTOB_PKTASKLINES_COUNT As Global.System.Data.DataColumn
        
        Private columnTPL_QTY As Global.System.Data.DataColumn
        
        Private columnTPL_QTY_SELECTED As Global.System.Data.DataColumn
        
        Private columnTPL_TASK_PROGRESS As Global.System.Data.DataColumn
        
        Private columnTPK_CREATED_BY As Global.System.Data.DataColumn
        
        Private columnTPK_CREATED_ON As Global.System.Data.DataColumn
        
        Private columnTPK_MODIFIED_BY As Global.System.Data.DataColumn
        
        Private columnTPK_MODIFIED_ON As Global.System.Data.DataColumn
        
        Private columnTPK_VERSION As Global.System.Data.DataColumn
        
        Private columnTTT_CODE As Global.System.Data.DataColumn
        
        Private columnTSK_NAME As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VOB_PICKING_TASKS_VO1"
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
        Public ReadOnly Property TPK_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_PROCESS_ORDER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_PROCESS_ORDER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_CURRENTLINE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_CURRENTLINE_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_LOCATIONDST_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_LOCATIONDST_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_LOCATIONDST_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_LOCATIONDST_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_LOCATIONDSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_LOCATIONDST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TSK_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTSK_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TSK_ENABLED_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTSK_ENABLED_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TSK_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTSK_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TSK_PRIORITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTSK_PRIORITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TSK_USER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTSK_USER_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TST_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTST_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property USR_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSR_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOB_PKTASKLINES_COUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOB_PKTASKLINES_COUNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPL_QTYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPL_QTY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPL_QTY_SELECTEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPL_QTY_SELECTED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPL_TASK_PROGRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPL_TASK_PROGRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_CREATED_BYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_CREATED_BY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_CREATED_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_CREATED_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_MODIFIED_BYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_MODIFIED_BY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_MODIFIED_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_MODIFIED_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TPK_VERSIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTPK_VERSION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TTT_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTT_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TSK_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTSK_NAME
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
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class VOB_PICKINGLINE_ITEMS_VO1DataTable
        Inherits Global.System.Data.TypedTableBase(Of VOB_PICKINGLINE_ITEMS_VO1Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVOB_PICKINGLINE_ITEMS_VO1Row(ByVal row As VOB_PICKINGLINE_ITEMS_VO1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVOB_PICKINGLINE_ITEMS_VO1Row(ByVal TPK_ID As Decimal, ByVal TPL_ID As Long, ByVal ITU_EAN_CODE As String, ByVal ITU_EACH_VALUE As Decimal, ByVal ITU_UOM_TYPE As String) As VOB_PICKINGLINE_ITEMS_VO1Row
            Dim rowVOB_PICKINGLINE_ITEMS_VO1Row As VOB_PICKINGLINE_ITEMS_VO1Row = CType(Me.NewRow,VOB_PICKINGLINE_ITEMS_VO1Row)
            Dim columnValuesArray() As Object = New Object() {TPK_ID, TPL_ID, ITU_EAN_CODE, ITU_EACH_VALUE, ITU_UOM_TYPE}
            rowVOB_PICKINGLINE_ITEMS_VO1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowVOB_PICKINGLINE_ITEMS_VO1Row)
            Return rowVOB_PICKINGLINE_ITEMS_VO1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VOB_PICKINGLINE_ITEMS_VO1DataTable = CType(MyBase.Clone,VOB_PICKINGLINE_ITEMS_VO1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VOB_PICKINGLINE_ITEMS_VO1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTPK_ID = MyBase.Columns("TPK_ID")
            Me.columnTPL_ID = MyBase.Columns("TPL_ID")
            Me.columnITU_EAN_CODE = MyBase.Columns("ITU_EAN_CODE")
            Me.columnITU_EACH_VALUE = MyBase.Columns("ITU_EACH_VALUE")
            Me.columnITU_UOM_TYPE = MyBase.Columns("ITU_UOM_TYPE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTPK_ID = New Global.System.Data.DataColumn("TPK_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPK_ID)
            Me.columnTPL_ID = New Global.System.Data.DataColumn("TPL_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTPL_ID)
            Me.columnITU_EAN_CODE = New Global.System.Data.DataColumn("ITU_EAN_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITU_EAN_CODE)
            Me.columnITU_EACH_VALUE = New Global.System.Data.DataColumn("ITU_EACH_VALUE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITU_EACH_VALUE)
            Me.columnITU_UOM_TYPE = New Global.System.Data.DataColumn("ITU_UOM_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITU_UOM_TYPE)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVOB_PICKINGLINE_ITEMS_VO1Row() As VOB_PICKINGLINE_ITEMS_VO1Row
            Return CType(Me.NewRow,VOB_PICKINGLINE_ITEMS_VO1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VOB_PICKINGLINE_ITEMS_VO1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VOB_PICKINGLINE_ITEMS_VO1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VOB_PICKINGLINE_ITEMS_VO1RowChanged(Me, New VOB_PICKINGLINE_ITEMS_VO1RowChangeEvent(CType(e.Row,VOB_PICKINGLINE_ITEMS_VO1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VOB_PICKINGLINE_ITEMS_VO1RowChanging(Me, New VOB_PICKINGLINE_ITEMS_VO1RowChangeEvent(CType(e.Row,VOB_PICKINGLINE_ITEMS_VO1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VOB_PICKINGLINE_ITEMS_VO1RowDeleted(Me, New VOB_PICKINGLINE_ITEMS_VO1RowChangeEvent(CType(e.Row,VOB_PICKINGLINE_ITEMS_VO1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VOB_PICKINGLINE_ITEMS_VO1RowDeleting(Me, New VOB_PICKINGLINE_ITEMS_VO1RowChangeEvent(CType(e.Row,VOB_PICKINGLINE_ITEMS_VO1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVOB_PICKINGLINE_ITEMS_VO1Row(ByVal row As VOB_PICKINGLINE_ITEMS_VO1Row)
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
            attribute2.FixedValue = "VOB_PICKINGLINE_ITEMS_VO1DataTable"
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
    
End Class
