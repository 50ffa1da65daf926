' Runs the database import wizards for items, EANs, units of measure, inventory, invoices, margin
' items, regulatory items and item locations through stored procedures on the MaintenanceContext.
' It also reads the loader log those runs leave behind. Each Execute method follows the same
' steps: it binds output parameters for a message and two row counts, calls one procedure with the
' process id and user name, and throws if the message is not EXIT_SUCCESS. Otherwise it copies any
' non-null counts into the caller's ByRef arguments. GetUID draws a process id from a sequence,
' and GetLogImportItems lists log rows filtered by such an id. Every method shares the one context
' given to the constructor.
Imports SW_MAINTENANCE.SW_MTCE_OBJECTS.Tables
Imports System.Data.Objects
Imports SW_MAINTENANCE.SW_MTCE_OBJECTS.Quieries
Imports System.Data.Entity
Imports SW_MAINTENANCE.SW_MTCE_OBJECTS.Tables.License

Public Class InterfaceItemsDao
    ''' <summary>
    ''' Supplied by the caller and only stored here, so the caller decides when it is created and
    ''' disposed.
    ''' </summary>
    Private Context As MaintenanceContext

    Public Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Returns the next value of TMT_LOADER_PROCESS_SEQ through Util.GetSequence; the bare Throw
    ''' rethrows any error with its original stack.
    ''' </summary>
    Public Function GetUID() As Long
        Try
            Return Util.GetSequence("TMT_LOADER_PROCESS_SEQ", Context)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Runs the items import procedure for process Uid. ReadRows and InsertedRows change only when
    ''' the procedure succeeds and returns a non-null count.
    ''' </summary>
    Public Sub ExecuteImportItems(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)
        Try
            ' Each output parameter starts as an empty string, so its value comes back typed by
            ' that initial value and is then converted to Integer by a late-bound assignment, e.g.
            ' "12" becomes 12.
            Dim msg As New ObjectParameter("p_msg", "")
            Dim rows As New ObjectParameter("p_inserted_rows", "")
            Dim rows_read As New ObjectParameter("p_rows_read", "")

            Context.PK_MNTCE_ITEMS_SP_ITEMS_IMPORT_WIZARD(Uid, UName, msg, rows, rows_read)

            ' Any message other than EXIT_SUCCESS becomes the exception text, and the method
            ' leaves before the counts are touched.
            If msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(msg.Value)
            End If

            ' A null or DBNull read count leaves ReadRows at whatever value the caller passed in.
            If rows_read.Value IsNot Nothing Then
                If Not rows_read.Value.Equals(DBNull.Value) Then
                    ReadRows = rows_read.Value
                End If
            End If

            ' Same guard for the inserted count, so a missing count never overwrites InsertedRows
            ' with zero.
            If rows.Value IsNot Nothing Then
                If Not rows.Value.Equals(DBNull.Value) Then
                    InsertedRows = rows.Value
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function GetLogImportItems(ByVal Uid As Decimal, UName As String) As List(Of VMT_LOADER_LOG_VO1)
        Try
            Return (From o In Context.VMT_LOADER_LOG_VO1
                    Where o.ILDRG_PROCESS_ID = Uid
                    Select o Order By o.ILDRG_LINE Descending).ToList()
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Same message check and count copying as ExecuteImportItems, but it calls the item EANs
    ''' import procedure.
    ''' </summary>
    Public Sub ExecuteImporItemEans(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)
        Try
            Dim msg As New ObjectParameter("p_msg", "")
            Dim rows As New ObjectParameter("p_inserted_rows", "")
            Dim rows_read As New ObjectParameter("p_rows_read", "")

            Context.PK_MNTCE_ITEMS_SP_ITEM_EANS_IMPORT_WIZARD(Uid, UName, msg, rows, rows_read)

            If msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(msg.Value)
            End If

            If rows_read.Value IsNot Nothing Then
                If Not rows_read.Value.Equals(DBNull.Value) Then
                    ReadRows = rows_read.Value
                End If
            End If

            If rows.Value IsNot Nothing Then
                If Not rows.Value.Equals(DBNull.Value) Then
                    InsertedRows = rows.Value
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as ExecuteImportItems, calling the item units-of-measure import procedure.
    ''' </summary>
    Public Sub ExecuteImporItemUoms(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)
        Try
            Dim msg As New ObjectParameter("p_msg", "")
            Dim rows As New ObjectParameter("p_inserted_rows", "")
            Dim rows_read As New ObjectParameter("p_rows_read", "")

            Context.PK_MNTCE_ITEMS_SP_ITEM_UOMS_IMPORT_WIZARD(Uid, UName, msg, rows, rows_read)

            If msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(msg.Value)
            End If

            If rows_read.Value IsNot Nothing Then
                If Not rows_read.Value.Equals(DBNull.Value) Then
                    ReadRows = rows_read.Value
                End If
            End If

            If rows.Value IsNot Nothing Then
                If Not rows.Value.Equals(DBNull.Value) Then
                    InsertedRows = rows.Value
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same steps, calling the inventory import procedure in PK_INVT_MAIN rather than the items
    ''' package.
    ''' </summary>
    Public Sub ExecuteImportItemIB(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)
        Try
            Dim msg As New ObjectParameter("p_msg", "")
            Dim rows As New ObjectParameter("p_inserted_rows", "")
            Dim rows_read As New ObjectParameter("p_rows_read", "")

            Context.PK_INVT_MAIN_SP_INVENTORY_IMPORT_WIZARD(Uid, UName, msg, rows, rows_read)

            If msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(msg.Value)
            End If

            If rows_read.Value IsNot Nothing Then
                If Not rows_read.Value.Equals(DBNull.Value) Then
                    ReadRows = rows_read.Value
                End If
            End If

            If rows.Value IsNot Nothing Then
                If Not rows.Value.Equals(DBNull.Value) Then
                    InsertedRows = rows.Value
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Invoice update run: the second count is bound to p_updated_rows, so InsertedRows receives
    ''' the number of updated rows here.
    ''' </summary>
    Public Sub ExecuteImportInvoice(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)
        Try
            Dim msg As New ObjectParameter("p_msg", "")
            ' Named p_updated_rows to match this procedure's output parameter. Reusing
            ' p_inserted_rows from the other methods would not bind.
            Dim rows As New ObjectParameter("p_updated_rows", "")
            Dim rows_read As New ObjectParameter("p_rows_read", "")

            Context.PK_OUTB_MAIN_SP_TOB_INVOICES_UPDATE(Uid, UName, msg, rows, rows_read)

            If msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(msg.Value)
            End If

            If rows_read.Value IsNot Nothing Then
                If Not rows_read.Value.Equals(DBNull.Value) Then
                    ReadRows = rows_read.Value
                End If
            End If

            If rows.Value IsNot Nothing Then
                If Not rows.Value.Equals(DBNull.Value) Then
                    InsertedRows = rows.Value
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Margin items run. This procedure names its read count p_read_rows and takes the process id
    ''' as Int32 rather than Decimal.
    ''' </summary>
    Public Sub ExecuteImportmarginItems(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)
        Try
            Dim msg As New ObjectParameter("p_msg", "")
            Dim rows As New ObjectParameter("p_inserted_rows", "")
            Dim rows_read As New ObjectParameter("p_read_rows", "")

            ' Convert.ToInt32 rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4. A Uid
            ' outside the Int32 range raises OverflowException before the procedure runs.
            Context.PK_MNTCE_MAIN_SP_MARGIN_ITEMS_IMPORT_WIZARD(Convert.ToInt32(Uid), UName, msg, rows, rows_read)

            If msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(msg.Value)
            End If

            If rows_read.Value IsNot Nothing Then
                If Not rows_read.Value.Equals(DBNull.Value) Then
                    ReadRows = rows_read.Value
                End If
            End If

            If rows.Value IsNot Nothing Then
                If Not rows.Value.Equals(DBNull.Value) Then
                    InsertedRows = rows.Value
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Regulatory items run through the inbound works procedure, with the same p_read_rows name and
    ''' Int32 conversion of Uid as the margin import.
    ''' </summary>
    Public Sub ExecuteImportregulatoryItems(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)
        Try
            Dim msg As New ObjectParameter("p_msg", "")
            Dim rows As New ObjectParameter("p_inserted_rows", "")
            Dim rows_read As New ObjectParameter("p_read_rows", "")

            ' The Int32 conversion happens here too, so the same rounding and overflow rules apply
            ' to Uid.
            Context.PK_MNTCE_MAIN_SP_INBOUNDWORKS_IMPORT_WIZARD(Convert.ToInt32(Uid), UName, msg, rows, rows_read)

            If msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(msg.Value)
            End If

            If rows_read.Value IsNot Nothing Then
                If Not rows_read.Value.Equals(DBNull.Value) Then
                    ReadRows = rows_read.Value
                End If
            End If

            If rows.Value IsNot Nothing Then
                If Not rows.Value.Equals(DBNull.Value) Then
                    InsertedRows = rows.Value
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Item locations run, following the margin import's pattern: p_read_rows for the read count
    ''' and Uid converted to Int32.
    ''' </summary>
    Public Sub sp_itemlocations_import_wizard(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)
        Try
            Dim msg As New ObjectParameter("p_msg", "")
            Dim rows As New ObjectParameter("p_inserted_rows", "")
            Dim rows_read As New ObjectParameter("p_read_rows", "")

            Context.PK_MNTCE_ITEMS_SP_ITEMLOCATIONS_IMPORT_WIZARD(Convert.ToInt32(Uid), UName, msg, rows, rows_read)

            ' On failure the procedure's message is rethrown unchanged by the outer Catch, so
            ' callers see the database text directly.
            If msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(msg.Value)
            End If

            If rows_read.Value IsNot Nothing Then
                If Not rows_read.Value.Equals(DBNull.Value) Then
                    ReadRows = rows_read.Value
                End If
            End If

            If rows.Value IsNot Nothing Then
                If Not rows.Value.Equals(DBNull.Value) Then
                    InsertedRows = rows.Value
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
