''' <summary>
''' ContextReports: a row of table TIN_SUMMARY_INSURANCES.
''' </summary>
Public Class TIN_SUMMARY_INSURANCES
    Public Property SMI_ID As Long
    Public Property SMI_OWNER_ID As Long
    Public Property SMI_DEPOT_ID As Long
    Public Property SMI_DATE As Date
    Public Property SMI_QTY_REFERENCES As Decimal
    Public Property SMI_QTY As Decimal
    Public Property SMI_VALUE As Decimal
    ''' <summary>
    ''' The rate and the insurance value are separate fields. Nothing here derives one from the
    ''' other, so both must be set.
    ''' </summary>
    Public Property SMI_INSURANCE_RATE As Decimal
    Public Property SMI_INSURANCE_VALUE As Decimal
End Class
