' Counts and lists packing records through a shared reports context handed in at construction.
' GetListVo2 builds a LINQ query over a view and loads the whole result at once. GetTotalCasesVo1
' assembles Oracle SQL text step by step from its optional filters, runs it through the context's
' raw SQL API and returns one count. Both require an owner and a depot.
Imports System.Data.SqlClient
Imports DalvaTro.ContextReports
Imports System.Data.Entity.SqlServer
Imports System.Data.Entity
Imports Oracle.DataAccess.Client

Public Class VobPackingOrdersDao
    ''' <summary>
    ''' Supplied by the caller; this class neither creates nor disposes it.
    ''' </summary>
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Owner, depot and process must match exactly; ToList runs the query against the database
    ''' before returning.
    ''' </summary>
    Public Function GetListVo2(OwnerId As Long, DepotId As Long, ProcessId As Long, OutboundOrderId As Long, OutboundOrder As String, PurchaseOrder As String, TaskId As Long, LpnSrcCode As String, LpnDstCode As String, MaiSku As String) As List(Of VOB_PACKING_ORDERS_VO2)

        Try
            ' The optional filters match anything when passed 0 or Nothing. Rows come back sorted
            ' by order number.
            Dim query = Context.VOB_PACKING_ORDERS_VO2.Where(Function(l) l.PRO_OWNER_ID = OwnerId And l.PRO_DEPOT_ID = DepotId And l.PRO_ROOT_ID = ProcessId And (l.OBO_ID = OutboundOrderId Or OutboundOrderId = 0) And (l.OBO_ORDER = OutboundOrder Or OutboundOrder Is Nothing) And (l.OBO_PURCHASE_ORDER = PurchaseOrder Or PurchaseOrder Is Nothing) And (l.TSK_ID = TaskId Or TaskId = 0) And (l.LPN_SRC = LpnSrcCode Or LpnSrcCode Is Nothing) And (l.LPN_DST = LpnDstCode Or LpnDstCode Is Nothing) And (l.MAI_SKU = MaiSku Or MaiSku Is Nothing)).OrderBy(Function(l) l.OBO_ORDER).Select(Function(l) l).ToList()
            Return query
        Catch ex As Exception
            ' Passes any failure on to the caller unchanged in type.
            Throw ex
        End Try


    End Function
    ''' <summary>
    ''' Returns how many distinct LPN codes exist among non-deleted rows that pass the filters. The
    ''' two date ranges apply only when their Boolean flag is True, so default dates are ignored
    ''' otherwise.
    ''' </summary>
    Public Function GetTotalCasesVo1(OwnerId As Long, DepotId As Long, Optional FilterDateInterace As Boolean = False, Optional BeginInterfaceDate As Date = Nothing, Optional EndInterfaceDate As Date = Nothing, Optional OutboundOrderId As Long = 0, Optional OutboundOrder As String = Nothing, Optional PurchaseOrder As String = Nothing, Optional LpnCode As String = Nothing, Optional Sku As String = Nothing, Optional FilterDate As Boolean = False, Optional PackingSlip As Long = 0, Optional DateCloseBegin As Date = Nothing, Optional DateCloseEnd As Date = Nothing) As Long
        Try


            ' The inner SELECT groups by LPN_CODE, so COUNT(*) counts distinct LPNs rather than
            ' rows: three rows for LPN A and two for LPN B give 2.
            Dim str As String = "SELECT COUNT(*) FROM ( 
   SELECT LPN_CODE FROM VOB_PACKING_VO1 
   WHERE  CSE_DELETED = 'N' AND OBO_OWNER_ID = :OBO_OWNER_ID AND OBO_DEPOT_ID = :OBO_DEPOT_ID  "
            Dim parameters As New List(Of Object)


            ' Owner and depot ids are written into the text as numbers; only the string filters
            ' become bound parameters.
            str = str.Replace(":OBO_OWNER_ID", OwnerId)
            str = str.Replace(":OBO_DEPOT_ID", DepotId)

            If (FilterDateInterace) Then
                ' TRUNC drops the time of day, so both bounds are inclusive by whole day: a range
                ' from 5 March to 5 March matches any time on that date.
                str &= "   AND (TRUNC(OBO_INTERFACE_DATE) >= TO_DATE(':INT_DATE1', 'DD-MM-YYYY') AND TRUNC(OBO_INTERFACE_DATE)<=TO_DATE(':INT_DATE2', 'DD-MM-YYYY')) "
                ' Invariant culture keeps the text in the dd-MM-yyyy shape that the TO_DATE mask
                ' expects.
                str = str.Replace(":INT_DATE1", BeginInterfaceDate.ToString("dd-MM-yyyy", System.Globalization.CultureInfo.InvariantCulture))
                str = str.Replace(":INT_DATE2", EndInterfaceDate.ToString("dd-MM-yyyy", System.Globalization.CultureInfo.InvariantCulture))
            End If

            If OutboundOrderId <> 0 Then
                str = str & "AND (OBO_ID = :OBO_ID ) "
                str = str.Replace(":OBO_ID", OutboundOrderId)
            End If

            ' An empty string counts as no filter here, whereas GetListVo2 treats only Nothing
            ' that way.
            If (OutboundOrder IsNot Nothing AndAlso OutboundOrder <> "") Then
                str = str & "AND (OBO_ORDER = :OBO_ORDER )  "
                ' Each parameter name matches its :placeholder in the appended clause.
                parameters.Add(New OracleParameter("OBO_ORDER", OutboundOrder))
            End If

            If (PurchaseOrder IsNot Nothing AndAlso PurchaseOrder <> "") Then
                str = str & "AND (OBO_PURCHASE_ORDER = :OBO_PURCHASE_ORDER ) "
                parameters.Add(New OracleParameter("OBO_PURCHASE_ORDER", PurchaseOrder))
            End If

            If (LpnCode IsNot Nothing AndAlso LpnCode <> "") Then
                str = str & "AND (LPN_CODE = :LPN_CODE) "
                parameters.Add(New OracleParameter("LPN_CODE", LpnCode))
            End If

            If (Sku IsNot Nothing AndAlso Sku <> "") Then
                str = str & "AND (MAI_SKU = :MAI_SKU ) "
                parameters.Add(New OracleParameter("MAI_SKU", Sku))
            End If


            ' A slip id of 0 adds no clause.
            If (PackingSlip <> Nothing AndAlso PackingSlip <> 0) Then
                str = str & "AND (TPS_ID = :TPS_ID ) "
                str = str.Replace(":TPS_ID", PackingSlip)
            End If

            If (FilterDate) Then
                str &= "   AND (TRUNC(LPN_CLOSING_DATE) >= TO_DATE(':LPN_DATE1', 'DD-MM-YYYY') AND TRUNC(LPN_CLOSING_DATE)<=TO_DATE(':LPN_DATE2', 'DD-MM-YYYY')) "
                str = str.Replace(":LPN_DATE1", DateCloseBegin.ToString("dd-MM-yyyy", System.Globalization.CultureInfo.InvariantCulture))
                str = str.Replace(":LPN_DATE2", DateCloseEnd.ToString("dd-MM-yyyy", System.Globalization.CultureInfo.InvariantCulture))
            End If

            ' Closes the derived table, so every filter has to be appended before this line.
            str = str & "GROUP BY LPN_CODE)"

            ' The query yields a single row; MoveNext moves onto it and Current is the count.
            Using query = Context.Database.SqlQuery(Of Long)(str, parameters.ToArray()).GetEnumerator()
                query.MoveNext()
                Return query.Current
            End Using

        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
