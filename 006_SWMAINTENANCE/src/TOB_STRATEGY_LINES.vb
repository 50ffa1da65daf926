''' <summary>
''' A class which represents the TOB_STRATEGY_LINES table.
''' </summary>
Public Class TOB_STRATEGY_LINES
    Public Property SST_ID As Long
    Public Property SST_STRATEGY_ID As Long
    Public Property SST_LINE_ID As Long
    Public Property SST_SEQUENCE As Long
    ''' <summary>
    ''' Nullable, so either bound can be left as Nothing, unlike SST_CREATED_ON and SST_MODIFIED_ON,
    ''' which read as DateTime.MinValue when never set.
    ''' </summary>
    Public Property SST_FROM As Nullable(Of Date)
    Public Property SST_TO As Nullable(Of Date)
    Public Property SST_CREATED_BY As String
    Public Property SST_CREATED_ON As DateTime
    Public Property SST_MODIFIED_BY As String
    Public Property SST_MODIFIED_ON As DateTime
    Public Property SST_VERSION As Long
    Public Property SST_DELETED As String
    ''' <summary>
    ''' Two separate references sit side by side, and nothing in this class keeps SST_STRATEGY_ID in
    ''' step with either.
    ''' </summary>
    Public Overridable Property TMT_STRATEGIES As TMT_STRATEGIES
    Public Overridable Property TOB_STRATEGIES As TOB_STRATEGIES

End Class
