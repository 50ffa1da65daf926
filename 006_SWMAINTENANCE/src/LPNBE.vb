''' <summary>
''' Holds one LPN row as typed properties, filled by a constructor that takes every column as a
''' loosely typed Object so that database values, including DBNull, can be passed straight in. Each
''' argument is converted only when it is neither Nothing nor DBNull, so an absent column leaves its
''' property at the type's default. Callers may pass the leading columns by position or any subset
''' by name.
''' </summary>
Public Class LPNBE

    ''' <summary>
    ''' Shared, so one value serves every LPNBE instance and can be read without creating one.
    ''' </summary>
    Public Shared TABLE_NAME As String = "LPNS"

    Public Property LPN_ID As Decimal
    Public Property LPN_CODE As String
    Public Property LPN_TYPE As String
    Public Property LPN_STATUS As String
    Public Property LPN_LOCATION_TYPE As String
    ''' <summary>
    ''' Nullable, so a missing location stays distinct from location 0, while the other numeric and
    ''' date properties fall back to 0 or DateTime.MinValue.
    ''' </summary>
    Public Property LPN_LOCATION_ID As Nullable(Of Decimal)
    Public Property LPN_OWNER_ID As String
    Public Property LPN_DEPOT_ID As String
    Public Property LPN_CREATED_BY As String
    Public Property LPN_CREATED_ON As DateTime
    Public Property LPN_MODIFIED_BY As String
    Public Property LPN_MODIFIED_ON As DateTime
    Public Property LPN_VERSION As Decimal
    Public Property CREADO_POR As String

    ''' <summary>
    ''' Parameters are ByRef but are only read, so callers' variables are left unchanged. An
    ''' argument that cannot convert, such as the text "abc" for LPN_ID, makes CDec throw
    ''' InvalidCastException, and no object is returned.
    ''' </summary>
    Public Sub New(
               Optional ByRef LPN_ID As Object = Nothing,
               Optional ByRef LPN_CODE As Object = Nothing,
               Optional ByRef LPN_TYPE As Object = Nothing,
               Optional ByRef LPN_STATUS As Object = Nothing,
               Optional ByRef LPN_LOCATION_TYPE As Object = Nothing,
               Optional ByRef LPN_LOCATION_ID As Object = Nothing,
               Optional ByRef LPN_OWNER_ID As Object = Nothing,
               Optional ByRef LPN_DEPOT_ID As Object = Nothing,
               Optional ByRef LPN_CREATED_BY As Object = Nothing,
               Optional ByRef LPN_CREATED_ON As Object = Nothing,
               Optional ByRef LPN_MODIFIED_BY As Object = Nothing,
               Optional ByRef LPN_MODIFIED_ON As Object = Nothing,
               Optional ByRef LPN_VERSION As Object = Nothing,
               Optional ByRef CREADO_POR As Object = Nothing)


        If LPN_ID IsNot Nothing AndAlso LPN_ID IsNot DBNull.Value Then
            Me.LPN_ID = CDec(LPN_ID)
        End If
        If LPN_CODE IsNot Nothing AndAlso LPN_CODE IsNot DBNull.Value Then
            Me.LPN_CODE = CStr(LPN_CODE)
        End If
        If LPN_TYPE IsNot Nothing AndAlso LPN_TYPE IsNot DBNull.Value Then
            Me.LPN_TYPE = CStr(LPN_TYPE)
        End If
        If LPN_STATUS IsNot Nothing AndAlso LPN_STATUS IsNot DBNull.Value Then
            Me.LPN_STATUS = CStr(LPN_STATUS)
        End If
        If LPN_LOCATION_TYPE IsNot Nothing AndAlso LPN_LOCATION_TYPE IsNot DBNull.Value Then
            Me.LPN_LOCATION_TYPE = CStr(LPN_LOCATION_TYPE)
        End If
        ' When this is skipped, LPN_LOCATION_ID stays Nothing, unlike the Decimal fields, which
        ' stay 0.
        If LPN_LOCATION_ID IsNot Nothing AndAlso LPN_LOCATION_ID IsNot DBNull.Value Then
            Me.LPN_LOCATION_ID = CType(LPN_LOCATION_ID, Nullable(Of Decimal))
        End If
        If LPN_OWNER_ID IsNot Nothing AndAlso LPN_OWNER_ID IsNot DBNull.Value Then
            Me.LPN_OWNER_ID = CStr(LPN_OWNER_ID)
        End If
        If LPN_DEPOT_ID IsNot Nothing AndAlso LPN_DEPOT_ID IsNot DBNull.Value Then
            Me.LPN_DEPOT_ID = CStr(LPN_DEPOT_ID)
        End If
        If LPN_CREATED_BY IsNot Nothing AndAlso LPN_CREATED_BY IsNot DBNull.Value Then
            Me.LPN_CREATED_BY = CStr(LPN_CREATED_BY)
        End If
        ' CDate accepts a DateTime or parsable text. A skipped value leaves LPN_CREATED_ON at
        ' DateTime.MinValue, and LPN_MODIFIED_ON below works the same way.
        If LPN_CREATED_ON IsNot Nothing AndAlso LPN_CREATED_ON IsNot DBNull.Value Then
            Me.LPN_CREATED_ON = CDate(LPN_CREATED_ON)
        End If
        If LPN_MODIFIED_BY IsNot Nothing AndAlso LPN_MODIFIED_BY IsNot DBNull.Value Then
            Me.LPN_MODIFIED_BY = CStr(LPN_MODIFIED_BY)
        End If
        If LPN_MODIFIED_ON IsNot Nothing AndAlso LPN_MODIFIED_ON IsNot DBNull.Value Then
            Me.LPN_MODIFIED_ON = CDate(LPN_MODIFIED_ON)
        End If
        If LPN_VERSION IsNot Nothing AndAlso LPN_VERSION IsNot DBNull.Value Then
            Me.LPN_VERSION = CDec(LPN_VERSION)
        End If
        If CREADO_POR IsNot Nothing AndAlso CREADO_POR IsNot DBNull.Value Then
            Me.CREADO_POR = CStr(CREADO_POR)
        End If
    End Sub
End Class
