Namespace DataSet37TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class VOB_OUT_PACKINGSLIP_FULL_VO1TableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.Oracle.DataAccess.Client.OracleDataAdapter

        Private _connection As Global.Oracle.DataAccess.Client.OracleConnection

        Private _transaction As Global.Oracle.DataAccess.Client.OracleTransaction

        Private _commandCollection() As Global.Oracle.DataAccess.Client.OracleCommand

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter As Global.Oracle.DataAccess.Client.OracleDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection As Global.Oracle.DataAccess.Client.OracleConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.Oracle.DataAccess.Client.OracleCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction As Global.Oracle.DataAccess.Client.OracleTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection As Global.Oracle.DataAccess.Client.OracleCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.Oracle.DataAccess.Client.OracleDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "VOB_OUT_PACKINGSLIP_FULL_VO1"
            tableMapping.ColumnMappings.Add("PLS_PKO_ID", "PLS_PKO_ID")
            tableMapping.ColumnMappings.Add("PSL_ID", "PSL_ID")
            tableMapping.ColumnMappings.Add("PSL_PACKINGSLIP_ID", "PSL_PACKINGSLIP_ID")
            tableMapping.ColumnMappings.Add("TPS_ID", "TPS_ID")
            tableMapping.ColumnMappings.Add("TPS_DATE", "TPS_DATE")
            tableMapping.ColumnMappings.Add("TPS_ORDER_TYPE", "TPS_ORDER_TYPE")
            tableMapping.ColumnMappings.Add("TPS_ORDER_ID", "TPS_ORDER_ID")
            tableMapping.ColumnMappings.Add("TPS_OWNER_ID", "TPS_OWNER_ID")
            tableMapping.ColumnMappings.Add("TPS_DEPOT_ID", "TPS_DEPOT_ID")
            tableMapping.ColumnMappings.Add("TPS_PLATFORM_ID", "TPS_PLATFORM_ID")
            tableMapping.ColumnMappings.Add("TPS_TRAFICCONTROL_ID", "TPS_TRAFICCONTROL_ID")
            tableMapping.ColumnMappings.Add("TPS_NOTES", "TPS_NOTES")
            tableMapping.ColumnMappings.Add("TPS_STATE", "TPS_STATE")
            tableMapping.ColumnMappings.Add("OBO_ID", "OBO_ID")
            tableMapping.ColumnMappings.Add("OBO_OUTBOUNDTYPE_ID", "OBO_OUTBOUNDTYPE_ID")
            tableMapping.ColumnMappings.Add("OBT_DESCRIPTION", "OBT_DESCRIPTION")
            tableMapping.ColumnMappings.Add("OBO_ORDER", "OBO_ORDER")
            tableMapping.ColumnMappings.Add("OBO_ORDER2", "OBO_ORDER2")
            tableMapping.ColumnMappings.Add("OBO_PURCHASE_ORDER", "OBO_PURCHASE_ORDER")
            tableMapping.ColumnMappings.Add("TTC_PLATE", "TTC_PLATE")
            tableMapping.ColumnMappings.Add("TRK_NAME", "TRK_NAME")
            tableMapping.ColumnMappings.Add("PTF_DESCRIPTION", "PTF_DESCRIPTION")
            tableMapping.ColumnMappings.Add("CST_NAME", "CST_NAME")
            tableMapping.ColumnMappings.Add("CST_UID", "CST_UID")
            tableMapping.ColumnMappings.Add("STR_CODE", "STR_CODE")
            tableMapping.ColumnMappings.Add("CST_PHONE1", "CST_PHONE1")
            tableMapping.ColumnMappings.Add("STR_NAME", "STR_NAME")
            tableMapping.ColumnMappings.Add("STR_ADDRESS", "STR_ADDRESS")
            tableMapping.ColumnMappings.Add("CIT_NAME", "CIT_NAME")
            tableMapping.ColumnMappings.Add("OWN_NAME", "OWN_NAME")
            tableMapping.ColumnMappings.Add("OWN_UID", "OWN_UID")
            tableMapping.ColumnMappings.Add("OWN_ADDRESS", "OWN_ADDRESS")
            tableMapping.ColumnMappings.Add("OWN_PHONE1", "OWN_PHONE1")
            tableMapping.ColumnMappings.Add("OWN_PHONE2", "OWN_PHONE2")
            tableMapping.ColumnMappings.Add("POL_OUTBOUNDORDER_ID", "POL_OUTBOUNDORDER_ID")
            tableMapping.ColumnMappings.Add("CASES", "CASES")
            tableMapping.ColumnMappings.Add("PCL_WEIGHT", "PCL_WEIGHT")
            tableMapping.ColumnMappings.Add("PRO_IDS", "PRO_IDS")
            tableMapping.ColumnMappings.Add("MAI_ID", "MAI_ID")
            tableMapping.ColumnMappings.Add("MAI_DESCRIPTION", "MAI_DESCRIPTION")
            tableMapping.ColumnMappings.Add("MAI_SKU", "MAI_SKU")
            tableMapping.ColumnMappings.Add("MAI_SKU2", "MAI_SKU2")
            tableMapping.ColumnMappings.Add("PSL_LOT", "PSL_LOT")
            tableMapping.ColumnMappings.Add("PSL_CREATED_DATE", "PSL_CREATED_DATE")
            tableMapping.ColumnMappings.Add("PSL_EXPIRY_DATE", "PSL_EXPIRY_DATE")
            tableMapping.ColumnMappings.Add("PSL_SERIAL", "PSL_SERIAL")
            tableMapping.ColumnMappings.Add("PSL_QST_CODE", "PSL_QST_CODE")
            tableMapping.ColumnMappings.Add("PSL_PRICETAX", "PSL_PRICETAX")
            tableMapping.ColumnMappings.Add("PSL_QTY_PR", "PSL_QTY_PR")
            tableMapping.ColumnMappings.Add("PSL_QTY_SC", "PSL_QTY_SC")
            tableMapping.ColumnMappings.Add("PSL_UOM_PR", "PSL_UOM_PR")
            tableMapping.ColumnMappings.Add("ITT_DESCRIPTION", "ITT_DESCRIPTION")
            tableMapping.ColumnMappings.Add("ITT_CODE", "ITT_CODE")
            tableMapping.ColumnMappings.Add("OBO_STORE_TOWN", "OBO_STORE_TOWN")
            tableMapping.ColumnMappings.Add("OBO_STORE_NEIGHBORHOOD", "OBO_STORE_NEIGHBORHOOD")
            tableMapping.ColumnMappings.Add("OBO_STORE_PHONE", "OBO_STORE_PHONE")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.Oracle.DataAccess.Client.OracleConnection()
            Me._connection.ConnectionString = "DATA SOURCE=qa-db.example:1521/warehouse_qa.example;PERSIST SECURITY INFO=True;USE"& _ 
                "R ID=SIGWARE"
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.Oracle.DataAccess.Client.OracleCommand(0) {}
            Me._commandCollection(0) = New Global.Oracle.DataAccess.Client.OracleCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT PLS_PKO_ID, PSL_ID, PSL_PACKINGSLIP_ID, TPS_ID, TPS_DATE, TPS_ORDER_TYPE, T"& _ 
                "PS_ORDER_ID, TPS_OWNER_ID, TPS_DEPOT_ID, TPS_PLATFORM_ID, TPS_TRAFICCONTROL_ID, "& _ 
                "TPS_NOTES, TPS_STATE, OBO_ID, OBO_OUTBOUNDTYPE_ID, OBT_DESCRIPTION, OBO_ORDER, O"& _ 
                "BO_ORDER2, OBO_PURCHASE_ORDER, TTC_PLATE, TRK_NAME, PTF_DESCRIPTION, CST_NAME, C"& _ 
                "ST_UID, STR_CODE, CST_PHONE1, STR_NAME, STR_ADDRESS, CIT_NAME, OWN_NAME, OWN_UID"& _ 
                ", OWN_ADDRESS, OWN_PHONE1, OWN_PHONE2, POL_OUTBOUNDORDER_ID, CASES, PCL_WEIGHT, "& _ 
                "PRO_IDS, MAI_ID, MAI_DESCRIPTION, MAI_SKU, MAI_SKU2, PSL_LOT, PSL_CREATED_DATE, "& _ 
                "PSL_EXPIRY_DATE, PSL_SERIAL, PSL_QST_CODE, PSL_PRICETAX, PSL_QTY_PR, PSL_QTY_SC,"& _ 
                " PSL_UOM_PR, ITT_DESCRIPTION, ITT_CODE, OBO_STORE_TOWN, OBO_STORE_NEIGHBORHOOD, "& _ 
                "OBO_STORE_PHONE FROM SIGWARE.VOB_OUT_PACKINGSLIP_FULL_VO1"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet37.VOB_OUT_PACKINGSLIP_FULL_VO1DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet37.VOB_OUT_PACKINGSLIP_FULL_VO1DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet37.VOB_OUT_PACKINGSLIP_FULL_VO1DataTable = New DataSet37.VOB_OUT_PACKINGSLIP_FULL_VO1DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

End Namespace
