' Reads item data through the ContextInventory passed to the constructor: one item row by id,
' filtered and paged item lists with matching totals, and a fixed list of spec types. GetByFilter
' and GetCountByFilter build the same filter, so a caller can show one page and the full count; a
' change to one filter should be mirrored in the other. Queries run only at ToList, Count or
' FirstOrDefault, and any exception is passed on to the caller.
Imports System.Data.Entity

Public Class TmtItemsDao

    Private Context As ContextInventory

    Public Sub New(Context As ContextInventory)

        Me.Context = Context

    End Sub

    ''' <summary>
    ''' Returns Nothing when no row has the given LPI_ID.
    ''' </summary>
    Public Function GetByKey(Key As Long) As VIN_LPNITEMS_VO1
        Try
            Return (From o In Context.VIN_LPNITEMS_VO1 Where o.LPI_ID = Key Select o).FirstOrDefault()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds three entries each call: an empty-code first entry for a dropdown, then "T" and "L",
    ''' with localized descriptions from the resource file.
    ''' </summary>
    Public Function GetSpecs() As List(Of TMT_SPECS_VL)
        Try
            Dim vSpecs As New List(Of TMT_SPECS_VL)
            Using resxSet As New Resources.ResXResourceSet(My.Resources.langFile)
                Dim vTmtTextSpecs As New TMT_SPECS_VL
                vTmtTextSpecs.CODE = ""
                vTmtTextSpecs.DESCRIPTION = resxSet.GetString("DdlFirstValueName")
                vSpecs.Add(vTmtTextSpecs)

                Dim vTmtText As New TMT_SPECS_VL
                vTmtText.CODE = "T"
                vTmtText.DESCRIPTION = resxSet.GetString("TmtItemSpecsTextValue")
                vSpecs.Add(vTmtText)

                Dim vTmtList As New TMT_SPECS_VL
                vTmtList.CODE = "L"
                vTmtList.DESCRIPTION = resxSet.GetString("TmtItemSpecsListValue")
                vSpecs.Add(vTmtList)
            End Using
            Return vSpecs
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetByFilter(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String,
                                Optional Sku As String = Nothing,
                                Optional Description As String = Nothing,
                                Optional ItemTypeId As Long = Nothing,
                                Optional Ean13 As String = Nothing,
                                Optional Price As Decimal = Nothing,
                                Optional Deleted As String = Nothing,
                                Optional Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO1)
        Try

            ' Each optional filter is skipped when left at its default. For Long and Decimal,
            ' Nothing means zero, so ItemTypeId 0 or Price 0 also disables that filter. The text
            ' filters match case-insensitively on any substring, while Ean13 must match exactly.
            Dim query = From o In Context.VMT_ITEMS_VO1
                        Where o.MAI_OWNER_ID = OwnerId AndAlso (o.MAI_SKU.ToLower.Contains(Sku.ToLower) Or Sku Is Nothing) AndAlso
                            (o.MAI_SKU2.ToLower.Contains(Sku2.ToLower) Or Sku2 Is Nothing) AndAlso
                            (o.MAI_DESCRIPTION.ToLower.Contains(Description.ToLower) Or Description Is Nothing) AndAlso
                            (o.MAI_ITEMTYPE_ID = ItemTypeId Or ItemTypeId = Nothing) AndAlso
                            (o.MAI_PRICE = Price Or Price = Nothing) AndAlso
                            (o.GTIN_13 = Ean13 Or Ean13 Is Nothing)
                        Order By o.MAI_SKU.ToLower, o.MAI_DESCRIPTION.ToLower Select o

            ' When a sort expression is given, the query returned by Util.OrderBy is the one that
            ' gets paged.
            If Not SortExpression Is Nothing Then
                query = Util.OrderBy(query, SortExpression)
            End If

            ' Skip 0 with Take 0 returns every matching row; any other pair pages the rows, for
            ' example Skip 20 and Take 10 gives rows 21 to 30.
            If Take = 0 AndAlso Skip = 0 Then
                Return query.ToList
            End If

            ' CInt throws an OverflowException if Skip or Take exceeds the Integer range.
            Return query.Skip(CInt(Skip)).Take(CInt(Take)).ToList()

        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetCountByFilter(OwnerId As Long,
                                     Optional Sku As String = Nothing,
                                     Optional Description As String = Nothing,
                                     Optional ItemTypeId As Long = Nothing,
                                     Optional Ean13 As String = Nothing,
                                     Optional Price As Decimal = Nothing,
                                     Optional Deleted As String = Nothing,
                                     Optional Sku2 As String = Nothing) As Long
        Try

            Dim query = From o In Context.VMT_ITEMS_VO1
                        Where o.MAI_OWNER_ID = OwnerId AndAlso (o.MAI_SKU.ToLower.Contains(Sku.ToLower) Or Sku Is Nothing) AndAlso
                            (o.MAI_SKU2.ToLower.Contains(Sku2.ToLower) Or Sku2 Is Nothing) AndAlso
                            (o.MAI_DESCRIPTION.ToLower.Contains(Description.ToLower) Or Description Is Nothing) AndAlso
                            (o.MAI_ITEMTYPE_ID = ItemTypeId Or ItemTypeId = Nothing) AndAlso
                            (o.MAI_PRICE = Price Or Price = Nothing) AndAlso
                            (o.GTIN_13 = Ean13 Or Ean13 Is Nothing)
                        Order By o.MAI_SKU.ToLower, o.MAI_DESCRIPTION.ToLower Select o

            ' The ordering has no effect on the count, which covers every matching row, not just
            ' one page.
            Return query.Count


        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
