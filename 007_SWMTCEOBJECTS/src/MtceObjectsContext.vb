Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure

''' <summary>
''' Entity Framework context of SW_MTCE_OBJECTS over the customers, the state list and the
''' city / plant / depot / owner rows. Its model is the embedded MtceObjectsContext.csdl, .ssdl and
''' .msl named by the MtceObjectsContext connection string.
''' </summary>
Public Class MtceObjectsContext
    Inherits DbContext

    Public Sub New()
        MyBase.New("name=MtceObjectsContext")
    End Sub

    Protected Overrides Sub OnModelCreating(ByVal modelBuilder As DbModelBuilder)
        Throw New UnintentionalCodeFirstException()
    End Sub

    Public Property VMT_CUSTOMERS_VO1 As DbSet(Of VMT_CUSTOMERS_VO1)
    Public Property TLY_STATE_TYPES As DbSet(Of TLY_STATE_TYPES_VL)
    Public Property TMT_CITIES As DbSet(Of FensaLia.TMT_CITIES)
    Public Property TMT_PLANTS As DbSet(Of FensaLia.TMT_PLANTS)
    Public Property TMT_DEPOTS As DbSet(Of FensaLia.TMT_DEPOTS)
    Public Property TMT_OWNERS As DbSet(Of FensaLia.TMT_OWNERS)
    Public Property TMT_OWNER_DEPOTS As DbSet(Of TMT_OWNER_DEPOTS)
End Class
