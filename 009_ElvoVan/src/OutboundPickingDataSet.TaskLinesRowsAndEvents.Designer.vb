'''<summary>
'''The typed rows, row-change events and their handlers of OutboundPickingDataSet that its other
'''pieces name: rows for VOB_PICKING_TASKLINES_VO1/VO4/VO5, events for all five tables.
'''</summary>
Partial Public Class OutboundPickingDataSet

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub VOB_PICKING_TASKS_VO1RowChangeEventHandler(ByVal sender As Object, ByVal e As VOB_PICKING_TASKS_VO1RowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class VOB_PICKING_TASKS_VO1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VOB_PICKING_TASKS_VO1Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VOB_PICKING_TASKS_VO1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As VOB_PICKING_TASKS_VO1Row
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
    Public Delegate Sub VOB_PICKINGLINE_ITEMS_VO1RowChangeEventHandler(ByVal sender As Object, ByVal e As VOB_PICKINGLINE_ITEMS_VO1RowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class VOB_PICKINGLINE_ITEMS_VO1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VOB_PICKINGLINE_ITEMS_VO1Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VOB_PICKINGLINE_ITEMS_VO1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As VOB_PICKINGLINE_ITEMS_VO1Row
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
    Public Delegate Sub VOB_PICKING_TASKLINES_VO1RowChangeEventHandler(ByVal sender As Object, ByVal e As VOB_PICKING_TASKLINES_VO1RowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class VOB_PICKING_TASKLINES_VO1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VOB_PICKING_TASKLINES_VO1Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VOB_PICKING_TASKLINES_VO1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As VOB_PICKING_TASKLINES_VO1Row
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

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VOB_PICKING_TASKLINES_VO1Row
        Inherits Global.System.Data.DataRow

        Private tableVOB_PICKING_TASKLINES_VO1 As VOB_PICKING_TASKLINES_VO1DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVOB_PICKING_TASKLINES_VO1 = CType(Me.Table,VOB_PICKING_TASKLINES_VO1DataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPK_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPK_IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_SEQUENCE() As Long
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_SEQUENCEColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPL_SEQUENCE' in table 'VOB_PICKING_TASKLINES_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_SEQUENCEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LPN_CODE() As String
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO1.LPN_CODEColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO1.LPN_CODEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONTAINER_CODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO1.CONTAINER_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CONTAINER_CODE' in table 'VOB_PICKING_TASKLINES_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO1.CONTAINER_CODEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_SKU() As String
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO1.MAI_SKUColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO1.MAI_SKUColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO1.MAI_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO1.MAI_DESCRIPTIONColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_SKU2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO1.MAI_SKU2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAI_SKU2' in table 'VOB_PICKING_TASKLINES_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO1.MAI_SKU2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_QTY() As Decimal
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_QTYColumn),Decimal)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_QTYColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_QTY_SELECTED() As Decimal
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_QTY_SELECTEDColumn),Decimal)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_QTY_SELECTEDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LPN_LOCATION() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO1.LPN_LOCATIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LPN_LOCATION' in table 'VOB_PICKING_TASKLINES_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO1.LPN_LOCATIONColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LPI_LOT() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO1.LPI_LOTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LPI_LOT' in table 'VOB_PICKING_TASKLINES_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO1.LPI_LOTColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_QTY_VALIDATED() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_QTY_VALIDATEDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPL_QTY_VALIDATED' in table 'VOB_PICKING_TASKLINES_VO1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_QTY_VALIDATEDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPL_SEQUENCENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_SEQUENCEColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPL_SEQUENCENull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_SEQUENCEColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCONTAINER_CODENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO1.CONTAINER_CODEColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCONTAINER_CODENull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO1.CONTAINER_CODEColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMAI_SKU2Null() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO1.MAI_SKU2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMAI_SKU2Null()
            Me(Me.tableVOB_PICKING_TASKLINES_VO1.MAI_SKU2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLPN_LOCATIONNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO1.LPN_LOCATIONColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLPN_LOCATIONNull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO1.LPN_LOCATIONColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLPI_LOTNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO1.LPI_LOTColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLPI_LOTNull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO1.LPI_LOTColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPL_QTY_VALIDATEDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_QTY_VALIDATEDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPL_QTY_VALIDATEDNull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO1.TPL_QTY_VALIDATEDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub VOB_PICKING_TASKLINES_VO4RowChangeEventHandler(ByVal sender As Object, ByVal e As VOB_PICKING_TASKLINES_VO4RowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class VOB_PICKING_TASKLINES_VO4RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VOB_PICKING_TASKLINES_VO4Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VOB_PICKING_TASKLINES_VO4Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As VOB_PICKING_TASKLINES_VO4Row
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

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VOB_PICKING_TASKLINES_VO4Row
        Inherits Global.System.Data.DataRow

        Private tableVOB_PICKING_TASKLINES_VO4 As VOB_PICKING_TASKLINES_VO4DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVOB_PICKING_TASKLINES_VO4 = CType(Me.Table,VOB_PICKING_TASKLINES_VO4DataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO4.TPK_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO4.TPK_IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_SKU() As String
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO4.MAI_SKUColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO4.MAI_SKUColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_SKU2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO4.MAI_SKU2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAI_SKU2' in table 'VOB_PICKING_TASKLINES_VO4' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO4.MAI_SKU2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO4.MAI_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO4.MAI_DESCRIPTIONColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_QTY() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO4.TPL_QTYColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPL_QTY' in table 'VOB_PICKING_TASKLINES_VO4' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO4.TPL_QTYColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_QTY_SELECTED() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO4.TPL_QTY_SELECTEDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPL_QTY_SELECTED' in table 'VOB_PICKING_TASKLINES_VO4' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO4.TPL_QTY_SELECTEDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_QTY_VALIDATED() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO4.TPL_QTY_VALIDATEDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPL_QTY_VALIDATED' in table 'VOB_PICKING_TASKLINES_VO4' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO4.TPL_QTY_VALIDATEDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ORDEN_LECTURA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO4.ORDEN_LECTURAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ORDEN_LECTURA' in table 'VOB_PICKING_TASKLINES_VO4' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO4.ORDEN_LECTURAColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMAI_SKU2Null() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO4.MAI_SKU2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMAI_SKU2Null()
            Me(Me.tableVOB_PICKING_TASKLINES_VO4.MAI_SKU2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPL_QTYNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO4.TPL_QTYColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPL_QTYNull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO4.TPL_QTYColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPL_QTY_SELECTEDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO4.TPL_QTY_SELECTEDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPL_QTY_SELECTEDNull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO4.TPL_QTY_SELECTEDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPL_QTY_VALIDATEDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO4.TPL_QTY_VALIDATEDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPL_QTY_VALIDATEDNull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO4.TPL_QTY_VALIDATEDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsORDEN_LECTURANull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO4.ORDEN_LECTURAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetORDEN_LECTURANull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO4.ORDEN_LECTURAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub VOB_PICKING_TASKLINES_VO5RowChangeEventHandler(ByVal sender As Object, ByVal e As VOB_PICKING_TASKLINES_VO5RowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class VOB_PICKING_TASKLINES_VO5RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VOB_PICKING_TASKLINES_VO5Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As VOB_PICKING_TASKLINES_VO5Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As VOB_PICKING_TASKLINES_VO5Row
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

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VOB_PICKING_TASKLINES_VO5Row
        Inherits Global.System.Data.DataRow

        Private tableVOB_PICKING_TASKLINES_VO5 As VOB_PICKING_TASKLINES_VO5DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVOB_PICKING_TASKLINES_VO5 = CType(Me.Table,VOB_PICKING_TASKLINES_VO5DataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPK_ID() As Long
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO5.TPK_IDColumn),Long)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO5.TPK_IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_SKU() As String
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO5.MAI_SKUColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO5.MAI_SKUColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_SKU2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO5.MAI_SKU2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAI_SKU2' in table 'VOB_PICKING_TASKLINES_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO5.MAI_SKU2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAI_DESCRIPTION() As String
            Get
                Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO5.MAI_DESCRIPTIONColumn),String)
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO5.MAI_DESCRIPTIONColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_QTY() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO5.TPL_QTYColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPL_QTY' in table 'VOB_PICKING_TASKLINES_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO5.TPL_QTYColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_QTY_SELECTED() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO5.TPL_QTY_SELECTEDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPL_QTY_SELECTED' in table 'VOB_PICKING_TASKLINES_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO5.TPL_QTY_SELECTEDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TPL_QTY_VALIDATED() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO5.TPL_QTY_VALIDATEDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TPL_QTY_VALIDATED' in table 'VOB_PICKING_TASKLINES_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO5.TPL_QTY_VALIDATEDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ORDEN_LECTURA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO5.ORDEN_LECTURAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ORDEN_LECTURA' in table 'VOB_PICKING_TASKLINES_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO5.ORDEN_LECTURAColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONTAINER_CODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVOB_PICKING_TASKLINES_VO5.CONTAINER_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CONTAINER_CODE' in table 'VOB_PICKING_TASKLINES_VO5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVOB_PICKING_TASKLINES_VO5.CONTAINER_CODEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMAI_SKU2Null() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO5.MAI_SKU2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMAI_SKU2Null()
            Me(Me.tableVOB_PICKING_TASKLINES_VO5.MAI_SKU2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPL_QTYNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO5.TPL_QTYColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPL_QTYNull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO5.TPL_QTYColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPL_QTY_SELECTEDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO5.TPL_QTY_SELECTEDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPL_QTY_SELECTEDNull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO5.TPL_QTY_SELECTEDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTPL_QTY_VALIDATEDNull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO5.TPL_QTY_VALIDATEDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTPL_QTY_VALIDATEDNull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO5.TPL_QTY_VALIDATEDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsORDEN_LECTURANull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO5.ORDEN_LECTURAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetORDEN_LECTURANull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO5.ORDEN_LECTURAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCONTAINER_CODENull() As Boolean
            Return Me.IsNull(Me.tableVOB_PICKING_TASKLINES_VO5.CONTAINER_CODEColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCONTAINER_CODENull()
            Me(Me.tableVOB_PICKING_TASKLINES_VO5.CONTAINER_CODEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Class
