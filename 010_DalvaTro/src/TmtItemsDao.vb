''' <summary>
''' Reads item rows for one owner from the shared ContextReports and builds fixed option lists for
''' drop-downs. GetByFilter and GetCountByFilter build the same filtered query, so a caller can
''' fetch one page and the total row count. GetByIdVo1 fetches a single row by owner and id. Every
''' method rethrows any exception, so callers handle errors.
''' </summary>
Public Class TmtItemsDao
    Private Context As ContextReports

    Public Sub New(ByVal Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Builds three options in a fixed order. The first has an empty CODE and the localized
    ''' placeholder text. The other two are "T" and "L", with localized descriptions.
    ''' </summary>
    Public Function GetSpecs() As List(Of TMT_SPECS_VL)
        Try
            Dim ListData As New List(Of TMT_SPECS_VL)
            ' All strings are read inside the Using block because the resource set is disposed at
            ' its end.
            Using Resmgr As New System.Resources.ResXResourceSet(My.Resources.langFile)
                Dim defaultOption As New TMT_SPECS_VL()
                defaultOption.CODE = ""
                defaultOption.DESCRIPTION = Resmgr.GetString("DdlFirstValueName")
                ListData.Add(defaultOption)
                Dim statusOption As New TMT_SPECS_VL()
                statusOption.CODE = "T"
                statusOption.DESCRIPTION = Resmgr.GetString("TmtItemSpecsTextValue")
                ListData.Add(statusOption)
                Dim statusOption2 As New TMT_SPECS_VL()
                statusOption2.CODE = "L"
                statusOption2.DESCRIPTION = Resmgr.GetString("TmtItemSpecsListValue")
                ListData.Add(statusOption2)
            End Using
            Return ListData
        Catch ex As Exception
            ' A bare Throw rethrows the exception and keeps its original stack trace.
            Throw
        End Try

    End Function
    ''' <summary>
    ''' A Nothing string argument, or zero for ItemTypeId or Price, turns that filter off, so a
    ''' price of exactly zero cannot be searched for. Text filters are case-insensitive substring
    ''' matches, except Ean13, which is matched whole.
    ''' </summary>
    Public Function GetByFilter(ByVal OwnerId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal ItemTypeId As Long = 0, Optional Ean13 As String = Nothing, Optional ByVal Price As Decimal = 0, Optional Deleted As String = Nothing, Optional Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO1)
        Try

            ' The query is deferred, so it only runs at ToList or Skip/Take. By default rows are
            ' ordered by lower-cased SKU, then lower-cased description.
            Dim query = From o In Context.VMT_ITEMS_VO1
                        Where o.MAI_OWNER_ID = OwnerId _
                        AndAlso (o.MAI_SKU.ToLower.Contains(Sku.ToLower) Or Sku Is Nothing) _
                        AndAlso (o.MAI_SKU2.ToLower.Contains(Sku2.ToLower) Or Sku2 Is Nothing) _
                        AndAlso (o.MAI_DESCRIPTION.ToLower.Contains(Description.ToLower) Or Description Is Nothing) _
                        AndAlso (o.MAI_ITEMTYPE_ID = ItemTypeId Or ItemTypeId = 0) _
                        AndAlso (o.MAI_PRICE = Price Or Price = 0) _
                        AndAlso (o.GTIN_13 = Ean13 Or Ean13 Is Nothing)
                        Order By o.MAI_SKU.ToLower, o.MAI_DESCRIPTION.ToLower

            ' When SortExpression is not Nothing, the query is passed to Util.OrderBy and the
            ' returned query replaces it.
            If Not SortExpression Is Nothing Then
                query = Util.OrderBy(query, SortExpression)
            End If

            ' Skip and Take both zero means no paging, and all matching rows are returned.
            ' Otherwise Skip 20 with Take 10 returns rows 21 to 30. Take 0 with a non-zero Skip
            ' returns an empty list. A value above Int32.MaxValue makes CInt throw an
            ' OverflowException, which is rethrown.
            If Take = 0 AndAlso Skip = 0 Then
                Return query.ToList()
            Else
                Return query.Skip(CInt(Skip)).Take(CInt(Take)).ToList()
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Applies the same filter clauses as GetByFilter, so a change to one query must be copied to
    ''' the other or page totals will disagree. Sorting and paging do not affect the count.
    ''' </summary>
    Public Function GetCountByFilter(ByVal OwnerId As Long, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal ItemTypeId As Long = 0, Optional Ean13 As String = Nothing, Optional ByVal Price As Decimal = 0, Optional Deleted As String = Nothing, Optional Sku2 As String = Nothing) As Long
        Try

            Dim query = From o In Context.VMT_ITEMS_VO1
                        Where o.MAI_OWNER_ID = OwnerId _
                        AndAlso (o.MAI_SKU.ToLower.Contains(Sku.ToLower) Or Sku Is Nothing) _
                        AndAlso (o.MAI_SKU2.ToLower.Contains(Sku2.ToLower) Or Sku2 Is Nothing) _
                        AndAlso (o.MAI_DESCRIPTION.ToLower.Contains(Description.ToLower) Or Description Is Nothing) _
                        AndAlso (o.MAI_ITEMTYPE_ID = ItemTypeId Or ItemTypeId = 0) _
                        AndAlso (o.MAI_PRICE = Price Or Price = 0) _
                        AndAlso (o.GTIN_13 = Ean13 Or Ean13 Is Nothing)
                        Order By o.MAI_SKU.ToLower, o.MAI_DESCRIPTION.ToLower

            Return query.Count()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns an empty-code placeholder, then "A", "B" and "C". For these three entries the code
    ''' is also the description, which is not localized.
    ''' </summary>
    Public Function GetSlottingClassification() As List(Of TMT_SLOTTING_CLASSIFICATION_VL)
        Try
            Dim ListData As New List(Of TMT_SLOTTING_CLASSIFICATION_VL)
            Using Resmgr As New System.Resources.ResXResourceSet(My.Resources.langFile)
                Dim defaultOption As New TMT_SLOTTING_CLASSIFICATION_VL()
                defaultOption.CODE = ""
                defaultOption.DESCRIPTION = Resmgr.GetString("DdlFirstValueName")
                ListData.Add(defaultOption)
                Dim StatusOptionA As New TMT_SLOTTING_CLASSIFICATION_VL()
                StatusOptionA.CODE = "A"
                StatusOptionA.DESCRIPTION = "A"
                ListData.Add(StatusOptionA)
                Dim StatusOptionB As New TMT_SLOTTING_CLASSIFICATION_VL()
                StatusOptionB.CODE = "B"
                StatusOptionB.DESCRIPTION = "B"
                ListData.Add(StatusOptionB)
                Dim StatusOptionC As New TMT_SLOTTING_CLASSIFICATION_VL()
                StatusOptionC.CODE = "C"
                StatusOptionC.DESCRIPTION = "C"
                ListData.Add(StatusOptionC)
            End Using
            Return ListData
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' The owner check means an id that belongs to another owner yields Nothing, as does an id with
    ''' no row. The result is assigned to the function name and returned when the function ends.
    ''' </summary>
    Public Function GetByIdVo1(ByVal OwnerId As Long, ByVal MaiId As Long) As VMT_ITEMS_VO1
        Try
            Dim query = From o In Context.VMT_ITEMS_VO1
                        Where o.MAI_OWNER_ID = OwnerId _
                        AndAlso o.MAI_ID = MaiId

            GetByIdVo1 = query.FirstOrDefault
        Catch ex As Exception
            Throw
        End Try

    End Function
End Class
