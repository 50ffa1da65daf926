''' <summary>
''' Picks a printer of the user's plant by name (the printer users screen); ShowDialog returns it,
''' or Nothing when cancelled.
''' </summary>
Public Class FindTmtPrintersExceptForm
    Inherits PickListForm

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As Util.ActionForm)
        MyBase.New("TmtPrintersNameFrm", "TmtPrinterNameLbl", Searcher(_ctx), False,
                   "PRT_NAME", "TmtPrinterNameLbl", "PRT_DESCRIPTION", "TmtPrintersDescriptionLbl", "PLT_NAME", "TmtPlantsNameLbl")
    End Sub

    Private Shared Function Searcher(c As FensaLia.SecurityContext) As Func(Of String, IEnumerable)
        Return Function(n) New ServiceMaintenance().TmtPrintersFindExcept(If(c.Plant Is Nothing, 0, c.Plant.PLT_ID), n, 0, Nothing)
    End Function

    Public Shadows Function ShowDialog() As VMT_PRINTERS_VO1
        MyBase.ShowDialog()
        Return Picked.Cast(Of VMT_PRINTERS_VO1).FirstOrDefault
    End Function
End Class
