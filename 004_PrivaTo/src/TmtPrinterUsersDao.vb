''' <summary>
''' The users of a printer (TMT_PRINTER_USERS). An unlinked user keeps the row, marked deleted, and
''' is revived when linked again. Nothing here saves; the caller saves the context.
''' </summary>
Public Class TmtPrinterUsersDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    Public Function GetUID() As Long
        Return Util.GetSequence("TMT_PRINTER_USERS_SEQ", Context)
    End Function

    ''' <summary>
    ''' The printer's linked users, with the printer's and user's names.
    ''' </summary>
    Public Function GetByPrinterId(ByVal PrinterId As Long) As List(Of VMT_PRINTER_USERS_VO1)
        Return (From o In Context.VMT_PRINTER_USERS_VO1 Where o.PRM_PRINTER_ID = PrinterId AndAlso o.PRM_DELETED = "N" Order By o.USR_NAME Select o).ToList
    End Function

    ''' <summary>
    ''' The row of that printer and user, deleted or not, or Nothing.
    ''' </summary>
    Public Function GetByPrinterAndUser(ByVal PrinterId As Long, ByVal UserId As Long) As TMT_PRINTER_USERS
        Return (From o In Context.TMT_PRINTER_USERS Where o.PRM_PRINTER_ID = PrinterId AndAlso o.PRM_USER_ID = UserId Select o).FirstOrDefault
    End Function

    Public Function Create(ByRef o As TMT_PRINTER_USERS, ByVal UName As String) As TMT_PRINTER_USERS
        If o.PRM_ID = 0 Then o.PRM_ID = GetUID()
        o.PRM_CREATED_BY = UName
        o.PRM_CREATED_ON = Util.GetCurrentDate(Context)
        o.PRM_MODIFIED_BY = UName
        o.PRM_MODIFIED_ON = o.PRM_CREATED_ON
        o.PRM_VERSION = 1
        o.PRM_DELETED = "N"
        Context.TMT_PRINTER_USERS.Add(o)
        Return o
    End Function

    ''' <summary>
    ''' Marks the row modified by UName, live again, and returns it for the caller's changes.
    ''' </summary>
    Public Function Update(ByVal PrinterUserId As Long, ByVal UName As String) As TMT_PRINTER_USERS
        Dim Current As TMT_PRINTER_USERS = Context.TMT_PRINTER_USERS.Find(PrinterUserId)
        Current.PRM_DELETED = "N"
        Current.PRM_MODIFIED_BY = UName
        Current.PRM_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.PRM_VERSION += 1
        Return Current
    End Function

    Public Sub Unlink(ByVal PrinterUserId As Long, ByVal UName As String)
        Dim Current As TMT_PRINTER_USERS = Context.TMT_PRINTER_USERS.Find(PrinterUserId)
        If Current Is Nothing Then Exit Sub
        Current.PRM_DELETED = "Y"
        Current.PRM_DEFAULT = "N"
        Current.PRM_MODIFIED_BY = UName
        Current.PRM_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.PRM_VERSION += 1
    End Sub
End Class
