' Exposes an inventory database to the rest of the program through one Entity Framework context:
' typed entity sets for querying and saving rows, and one wrapper method per database routine.
' Each wrapper follows the same path: every input argument becomes a named ObjectParameter,
' missing values become typed nulls, caller-supplied output parameters are passed along unchanged,
' and the call goes through the underlying ObjectContext by function-import name. The model is
' never built from these classes: it must come from the mapping that the named connection string
' points to. Entity sets and routine wrappers share the same connection and change tracker of a
' single context instance.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects

''' <summary>
''' DbContext is IDisposable and owns its connection and change tracker, so callers should hold one
''' instance per unit of work and dispose it, typically in a Using block; entities read from one
''' instance are not tracked by another.
''' </summary>
Public Class ContextInventory
    Inherits DbContext

    ''' <summary>
    ''' Takes no arguments, so the connection string and model metadata can only be changed through
    ''' the application configuration, not per instance.
    ''' </summary>
    Public Sub New()
        ' The "name=" form makes Entity Framework look the string up by that key in the
        ' application configuration and throw if the key is absent, instead of treating the text
        ' as a database name or a literal connection string.
        MyBase.New("name=ContextInventory")
    End Sub

    ''' <summary>
    ''' OnModelCreating only runs when Entity Framework builds the model from the classes
    ''' themselves; when the connection string carries mapping metadata, the model is loaded from
    ''' that metadata and this method is never reached.
    ''' </summary>
    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        ' Throwing here stops the context from inventing a model by convention when the configured
        ' connection string lacks the mapping, so a misconfigured connection fails at first use
        ' rather than running against a guessed schema.
        Throw New UnintentionalCodeFirstException()
    End Sub

    ''' <summary>
    ''' DbContext sets each public DbSet property with a setter when the instance is created, so
    ''' these sets are ready to query without explicit assignment; each entity type must exist in
    ''' the loaded mapping, and adding a property here alone does not add a table to the model.
    ''' </summary>
    Public Property TIN_LPN_TYPES As DbSet(Of TIN_LPN_TYPES)
    Public Property TIN_LPNS As DbSet(Of TIN_LPNS)
    Public Property TMT_LPNS_STATES As DbSet(Of TMT_LPNS_STATES)
    Public Property TMT_PRINTER_USERS As DbSet(Of TMT_PRINTER_USERS)
    Public Property TMT_PRINTERS As DbSet(Of TMT_PRINTERS)
    Public Property TSC_USERS As DbSet(Of TSC_USERS)
    Public Property TLY_LOCATION_TYPES As DbSet(Of TLY_LOCATION_TYPES)
    Public Property TLY_LANES As DbSet(Of TLY_LANES)
    Public Property TLY_TRAFFIC_AREAS As DbSet(Of TLY_TRAFFIC_AREAS)
    Public Property TLY_PLATFORMS As DbSet(Of TLY_PLATFORMS)
    Public Property TIN_UOM_FC As DbSet(Of TIN_UOM_FC)
    Public Property TIN_UOMS As DbSet(Of TIN_UOMS)
    Public Property TMT_ITEM_LISTS As DbSet(Of TMT_ITEM_LISTS)
    Public Property TLY_LOCATION_STATES As DbSet(Of TLY_LOCATION_STATES)
    Public Property TLY_SECTIONS As DbSet(Of TLY_SECTIONS)
    Public Property TLY_PLATFORMS_AREAS As DbSet(Of TLY_PLATFORMS_AREAS)
    ''' <summary>
    ''' Sets from this point on are queried exactly like the earlier ones; whether SaveChanges can
    ''' write to any of them depends on how its entity is mapped, not on anything in this class.
    ''' </summary>
    Public Property VIN_LPNS_VO3 As DbSet(Of VIN_LPNS_VO3)
    Public Property TMT_ITEM_TYPES As DbSet(Of TMT_ITEM_TYPES)
    Public Property TMT_OWNER_DEPOTS As DbSet(Of TMT_OWNER_DEPOTS)
    Public Property TMT_OWNERS As DbSet(Of TMT_OWNERS)
    Public Property VIN_INVENTORIES_VO1 As DbSet(Of VIN_INVENTORIES_VO1)
    Public Property TMT_CITIES As DbSet(Of TMT_CITIES)
    Public Property TMT_DEPOTS As DbSet(Of TMT_DEPOTS)
    Public Property TMT_PLANTS As DbSet(Of TMT_PLANTS)
    Public Property TMT_COUNTRIES As DbSet(Of TMT_COUNTRIES)
    Public Property TMT_DEPARTMENTS As DbSet(Of TMT_DEPARTMENTS)
    Public Property TIN_LPNITEMS As DbSet(Of TIN_LPNITEMS)
    Public Property TMT_ITEMS As DbSet(Of TMT_ITEMS)
    Public Property VMT_ITEMS_VO1 As DbSet(Of VMT_ITEMS_VO1)
    Public Property VIN_LPNS_VO6 As DbSet(Of VIN_LPNS_VO6)
    Public Property TLY_RACK_POSITIONS As DbSet(Of TLY_RACK_POSITIONS)
    Public Property VIN_LPNITEMS_VO1 As DbSet(Of VIN_LPNITEMS_VO1)
    Public Property VIN_LPNITEMS_VO2 As DbSet(Of VIN_LPNITEMS_VO2)
    Public Property VIN_LPNITEMS_VO3 As DbSet(Of VIN_LPNITEMS_VO3)
    Public Property VIN_LPNITEMS_VO4 As DbSet(Of VIN_LPNITEMS_VO4)
    Public Property VLY_RACK_POSITIONS_VO1 As DbSet(Of VLY_RACK_POSITIONS_VO1)

    ''' <summary>
    ''' Runs the SP_MOVES function import with eight inputs and no output parameters, so the caller
    ''' gets back only the integer that ExecuteFunction returns, which is the affected-row count
    ''' reported by the provider, not a result code from the routine. Overridable, as are all
    ''' wrappers here, so a derived context can replace the database call.
    ''' </summary>
    Public Overridable Function SP_MOVES(p_SRCID As Nullable(Of Decimal), p_SRCTYPE As String, p_DSTID As Nullable(Of Decimal), p_DSTTYPE As String, p_QUANTITY As Nullable(Of Decimal), p_USER As String, p_OWNERID As Nullable(Of Decimal), p_DEPOTID As Nullable(Of Decimal)) As Integer
        ' A Nullable without a value becomes a parameter that carries only its type, so the
        ' routine receives a typed null; for example p_SRCID = 5 gives P_SRCID = 5, while p_SRCID
        ' = Nothing gives a Decimal null, and 0 is passed as the value 0, not as null.
        Dim p_SRCIDParameter As ObjectParameter = If(p_SRCID.HasValue, New ObjectParameter("P_SRCID", p_SRCID), New ObjectParameter("P_SRCID", GetType(Decimal)))

        ' IsNot Nothing is a reference test, so an empty string is sent as an empty string value
        ' and only Nothing becomes a typed String null; the same rule holds for every String
        ' argument in this class.
        Dim p_SRCTYPEParameter As ObjectParameter = If(p_SRCTYPE IsNot Nothing, New ObjectParameter("P_SRCTYPE", p_SRCTYPE), New ObjectParameter("P_SRCTYPE", GetType(String)))

        Dim p_DSTIDParameter As ObjectParameter = If(p_DSTID.HasValue, New ObjectParameter("P_DSTID", p_DSTID), New ObjectParameter("P_DSTID", GetType(Decimal)))

        Dim p_DSTTYPEParameter As ObjectParameter = If(p_DSTTYPE IsNot Nothing, New ObjectParameter("P_DSTTYPE", p_DSTTYPE), New ObjectParameter("P_DSTTYPE", GetType(String)))

        Dim p_QUANTITYParameter As ObjectParameter = If(p_QUANTITY.HasValue, New ObjectParameter("P_QUANTITY", p_QUANTITY), New ObjectParameter("P_QUANTITY", GetType(Decimal)))

        Dim p_USERParameter As ObjectParameter = If(p_USER IsNot Nothing, New ObjectParameter("P_USER", p_USER), New ObjectParameter("P_USER", GetType(String)))

        Dim p_OWNERIDParameter As ObjectParameter = If(p_OWNERID.HasValue, New ObjectParameter("P_OWNERID", p_OWNERID), New ObjectParameter("P_OWNERID", GetType(Decimal)))

        Dim p_DEPOTIDParameter As ObjectParameter = If(p_DEPOTID.HasValue, New ObjectParameter("P_DEPOTID", p_DEPOTID), New ObjectParameter("P_DEPOTID", GetType(Decimal)))

        ' Parameter names such as "P_SRCID" must match the names declared on the function import
        ' in the mapping, and the first argument must match the import name exactly; a mismatch
        ' fails at call time, not at compile time.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("SP_MOVES", p_SRCIDParameter, p_SRCTYPEParameter, p_DSTIDParameter, p_DSTTYPEParameter, p_QUANTITYParameter, p_USERParameter, p_OWNERIDParameter, p_DEPOTIDParameter)
    End Function

    ''' <summary>
    ''' Takes the same first six inputs as SP_MOVES but no owner or depot, and adds p_MSG, an
    ''' ObjectParameter the caller creates with the name and type the function import declares and
    ''' then reads through its Value property after the call returns.
    ''' </summary>
    Public Overridable Function SP_VALIDATE_MOVES(p_SRCID As Nullable(Of Decimal), p_SRCTYPE As String, p_DSTID As Nullable(Of Decimal), p_DSTTYPE As String, p_QUANTITY As Nullable(Of Decimal), p_USER As String, p_MSG As ObjectParameter) As Integer
        Dim p_SRCIDParameter As ObjectParameter = If(p_SRCID.HasValue, New ObjectParameter("P_SRCID", p_SRCID), New ObjectParameter("P_SRCID", GetType(Decimal)))

        Dim p_SRCTYPEParameter As ObjectParameter = If(p_SRCTYPE IsNot Nothing, New ObjectParameter("P_SRCTYPE", p_SRCTYPE), New ObjectParameter("P_SRCTYPE", GetType(String)))

        Dim p_DSTIDParameter As ObjectParameter = If(p_DSTID.HasValue, New ObjectParameter("P_DSTID", p_DSTID), New ObjectParameter("P_DSTID", GetType(Decimal)))

        Dim p_DSTTYPEParameter As ObjectParameter = If(p_DSTTYPE IsNot Nothing, New ObjectParameter("P_DSTTYPE", p_DSTTYPE), New ObjectParameter("P_DSTTYPE", GetType(String)))

        Dim p_QUANTITYParameter As ObjectParameter = If(p_QUANTITY.HasValue, New ObjectParameter("P_QUANTITY", p_QUANTITY), New ObjectParameter("P_QUANTITY", GetType(Decimal)))

        Dim p_USERParameter As ObjectParameter = If(p_USER IsNot Nothing, New ObjectParameter("P_USER", p_USER), New ObjectParameter("P_USER", GetType(String)))

        ' p_MSG is forwarded as given, not wrapped, so it can carry a value back from the routine;
        ' passing Nothing here, or a parameter with the wrong name, is not checked by this method.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("SP_VALIDATE_MOVES", p_SRCIDParameter, p_SRCTYPEParameter, p_DSTIDParameter, p_DSTTYPEParameter, p_QUANTITYParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps a relocation check: two pairs of a type string and a numeric id, one for the LPN and
    ''' one for the location, plus the caller-owned p_MSG output; the method itself changes no
    ''' tracked entities.
    ''' </summary>
    Public Overridable Function PK_INVENTORY_SP_VALIDATE_RELOCATION(p_LPNTYPE As String, p_LPNID As Nullable(Of Decimal), p_LOCATIONTYPE As String, p_LOCATIONID As Nullable(Of Decimal), p_MSG As ObjectParameter) As Integer
        Dim p_LPNTYPEParameter As ObjectParameter = If(p_LPNTYPE IsNot Nothing, New ObjectParameter("P_LPNTYPE", p_LPNTYPE), New ObjectParameter("P_LPNTYPE", GetType(String)))

        Dim p_LPNIDParameter As ObjectParameter = If(p_LPNID.HasValue, New ObjectParameter("P_LPNID", p_LPNID), New ObjectParameter("P_LPNID", GetType(Decimal)))

        Dim p_LOCATIONTYPEParameter As ObjectParameter = If(p_LOCATIONTYPE IsNot Nothing, New ObjectParameter("P_LOCATIONTYPE", p_LOCATIONTYPE), New ObjectParameter("P_LOCATIONTYPE", GetType(String)))

        Dim p_LOCATIONIDParameter As ObjectParameter = If(p_LOCATIONID.HasValue, New ObjectParameter("P_LOCATIONID", p_LOCATIONID), New ObjectParameter("P_LOCATIONID", GetType(Decimal)))

        ' The integer result says nothing about whether the check passed; any verdict has to be
        ' read from p_MSG.Value once the call completes.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVENTORY_SP_VALIDATE_RELOCATION", p_LPNTYPEParameter, p_LPNIDParameter, p_LOCATIONTYPEParameter, p_LOCATIONIDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Passes owner, depot, type, count and user name, and returns its output through p_LPNSEQ,
    ''' which the caller must construct beforehand with the name and type the import expects and
    ''' read afterwards.
    ''' </summary>
    Public Overridable Function PK_INVENTORY_PK_CREATE_TIN_LPNS(p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_TYPE As String, p_COUNT As Nullable(Of Decimal), p_UNAME As String, p_LPNSEQ As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_TYPEParameter As ObjectParameter = If(p_TYPE IsNot Nothing, New ObjectParameter("P_TYPE", p_TYPE), New ObjectParameter("P_TYPE", GetType(String)))

        ' p_COUNT is Decimal, so fractional or negative values reach the routine unchanged; this
        ' wrapper applies no range check of its own.
        Dim p_COUNTParameter As ObjectParameter = If(p_COUNT.HasValue, New ObjectParameter("P_COUNT", p_COUNT), New ObjectParameter("P_COUNT", GetType(Decimal)))

        Dim p_UNAMEParameter As ObjectParameter = If(p_UNAME IsNot Nothing, New ObjectParameter("P_UNAME", p_UNAME), New ObjectParameter("P_UNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVENTORY_PK_CREATE_TIN_LPNS", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_TYPEParameter, p_COUNTParameter, p_UNAMEParameter, p_LPNSEQ)
    End Function

    ''' <summary>
    ''' Wraps the routine that takes an LPN id, a location type and id, and a user name, with p_MSG
    ''' as the caller-owned output. Tracked TIN_LPNS entities already loaded in this context are not
    ''' refreshed by the call, so reload them if the routine changes their rows.
    ''' </summary>
    Public Overridable Function PK_INVENTORY_SP_LPN_UPDLOCATION(p_LPN_ID As Nullable(Of Decimal), p_LOCATIONTYPE As String, p_LOCATIONID As Nullable(Of Decimal), p_UNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_LPN_IDParameter As ObjectParameter = If(p_LPN_ID.HasValue, New ObjectParameter("P_LPN_ID", p_LPN_ID), New ObjectParameter("P_LPN_ID", GetType(Decimal)))

        Dim p_LOCATIONTYPEParameter As ObjectParameter = If(p_LOCATIONTYPE IsNot Nothing, New ObjectParameter("P_LOCATIONTYPE", p_LOCATIONTYPE), New ObjectParameter("P_LOCATIONTYPE", GetType(String)))

        Dim p_LOCATIONIDParameter As ObjectParameter = If(p_LOCATIONID.HasValue, New ObjectParameter("P_LOCATIONID", p_LOCATIONID), New ObjectParameter("P_LOCATIONID", GetType(Decimal)))

        Dim p_UNAMEParameter As ObjectParameter = If(p_UNAME IsNot Nothing, New ObjectParameter("P_UNAME", p_UNAME), New ObjectParameter("P_UNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVENTORY_SP_LPN_UPDLOCATION", p_LPN_IDParameter, p_LOCATIONTYPEParameter, p_LOCATIONIDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Sends only an LPN id and a user name, plus the p_MSG output; it has the same shape as the
    ''' open wrapper that follows, differing only in the import name passed to ExecuteFunction.
    ''' </summary>
    Public Overridable Function PK_INVENTORY_SP_LPN_CLOSEINTERFACE(p_LPN_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_LPN_IDParameter As ObjectParameter = If(p_LPN_ID.HasValue, New ObjectParameter("P_LPN_ID", p_LPN_ID), New ObjectParameter("P_LPN_ID", GetType(Decimal)))

        Dim p_UNAMEParameter As ObjectParameter = If(p_UNAME IsNot Nothing, New ObjectParameter("P_UNAME", p_UNAME), New ObjectParameter("P_UNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVENTORY_SP_LPN_CLOSEINTERFACE", p_LPN_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Counterpart of the close wrapper above; because the two share identical parameters, calling
    ''' the wrong one compiles and runs without complaint, so the import name string is the only
    ''' thing telling them apart.
    ''' </summary>
    Public Overridable Function PK_INVENTORY_SP_LPN_OPENINTERFACE(p_LPN_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_LPN_IDParameter As ObjectParameter = If(p_LPN_ID.HasValue, New ObjectParameter("P_LPN_ID", p_LPN_ID), New ObjectParameter("P_LPN_ID", GetType(Decimal)))

        Dim p_UNAMEParameter As ObjectParameter = If(p_UNAME IsNot Nothing, New ObjectParameter("P_UNAME", p_UNAME), New ObjectParameter("P_UNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVENTORY_SP_LPN_OPENINTERFACE", p_LPN_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps a quantity transfer between a source LPN item and a destination LPN for a given owner
    ''' and depot. All ids are Decimal here, unlike PK_INVENTORY_SP_TRANSFER2 further down, which
    ''' takes Integer ids and one packed data string instead of single source ids.
    ''' </summary>
    Public Overridable Function PK_INVENTORY_SP_TRANSFER(p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_SRC_LPN_ID As Nullable(Of Decimal), p_SRC_LPNITEM_ID As Nullable(Of Decimal), p_DST_LPN_ID As Nullable(Of Decimal), p_QTY As Nullable(Of Decimal), p_USER As String, p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_SRC_LPN_IDParameter As ObjectParameter = If(p_SRC_LPN_ID.HasValue, New ObjectParameter("P_SRC_LPN_ID", p_SRC_LPN_ID), New ObjectParameter("P_SRC_LPN_ID", GetType(Decimal)))

        Dim p_SRC_LPNITEM_IDParameter As ObjectParameter = If(p_SRC_LPNITEM_ID.HasValue, New ObjectParameter("P_SRC_LPNITEM_ID", p_SRC_LPNITEM_ID), New ObjectParameter("P_SRC_LPNITEM_ID", GetType(Decimal)))

        Dim p_DST_LPN_IDParameter As ObjectParameter = If(p_DST_LPN_ID.HasValue, New ObjectParameter("P_DST_LPN_ID", p_DST_LPN_ID), New ObjectParameter("P_DST_LPN_ID", GetType(Decimal)))

        ' p_QTY without a value is sent as a typed Decimal null, not as zero; what the routine
        ' does with a null quantity is decided in the database.
        Dim p_QTYParameter As ObjectParameter = If(p_QTY.HasValue, New ObjectParameter("P_QTY", p_QTY), New ObjectParameter("P_QTY", GetType(Decimal)))

        Dim p_USERParameter As ObjectParameter = If(p_USER IsNot Nothing, New ObjectParameter("P_USER", p_USER), New ObjectParameter("P_USER", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVENTORY_SP_TRANSFER", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_SRC_LPN_IDParameter, p_SRC_LPNITEM_IDParameter, p_DST_LPN_IDParameter, p_QTYParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps a relocation that, beyond the LPN and target location, carries owner, depot, a
    ''' free-text reason and the user; output arrives through p_MSG as with the other write
    ''' wrappers.
    ''' </summary>
    Public Overridable Function PK_INVENTORY_SP_RELOCATE(p_LPN_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_LOCATION_TYPE As String, p_LOCATION_ID As Nullable(Of Decimal), p_REASON As String, p_USER As String, p_MSG As ObjectParameter) As Integer
        Dim p_LPN_IDParameter As ObjectParameter = If(p_LPN_ID.HasValue, New ObjectParameter("P_LPN_ID", p_LPN_ID), New ObjectParameter("P_LPN_ID", GetType(Decimal)))

        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_LOCATION_TYPEParameter As ObjectParameter = If(p_LOCATION_TYPE IsNot Nothing, New ObjectParameter("P_LOCATION_TYPE", p_LOCATION_TYPE), New ObjectParameter("P_LOCATION_TYPE", GetType(String)))

        Dim p_LOCATION_IDParameter As ObjectParameter = If(p_LOCATION_ID.HasValue, New ObjectParameter("P_LOCATION_ID", p_LOCATION_ID), New ObjectParameter("P_LOCATION_ID", GetType(Decimal)))

        Dim p_REASONParameter As ObjectParameter = If(p_REASON IsNot Nothing, New ObjectParameter("P_REASON", p_REASON), New ObjectParameter("P_REASON", GetType(String)))

        Dim p_USERParameter As ObjectParameter = If(p_USER IsNot Nothing, New ObjectParameter("P_USER", p_USER), New ObjectParameter("P_USER", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVENTORY_SP_RELOCATE", p_LPN_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_LOCATION_TYPEParameter, p_LOCATION_IDParameter, p_REASONParameter, p_USERParameter, p_MSG)
    End Function
    ''' <summary>
    ''' Wraps a bulk edit of LPN items with thirty-three inputs and the p_MSG output. Most values
    ''' come in pairs with a companion _CHANGE string, and the five custom fields each add a type
    ''' string and a list id; the wrapper never relates a value to its flag, so their meaning is
    ''' left entirely to the routine.
    ''' </summary>
    Public Overridable Function PK_INVENTORY_SP_EDIT_TIN_LPNITEMS(p_LIST As String, p_CHAR As String, p_SERIAL_CHANGE As String, p_SERIAL As String, p_LOT_CHANGE As String, p_LOT As String, p_EXPIRY_DATE_CHANGE As String, p_EXPIRY_DATE As String, p_CREATED_DATE_CHANGE As String, p_CREATED_DATE As String, p_WEIGHT_CHANGE As String, p_WEIGHT As Nullable(Of Decimal), p_FIELD1_CHANGE As String, p_FIELD1 As String, p_FIELD1_TYPE As String, p_FIELD1_LIST_ID As Nullable(Of Decimal), p_FIELD2_CHANGE As String, p_FIELD2 As String, p_FIELD2_TYPE As String, p_FIELD2_LIST_ID As Nullable(Of Decimal), p_FIELD3_CHANGE As String, p_FIELD3 As String, p_FIELD3_TYPE As String, p_FIELD3_LIST_ID As Nullable(Of Decimal), p_FIELD4_CHANGE As String, p_FIELD4 As String, p_FIELD4_TYPE As String, p_FIELD4_LIST_ID As Nullable(Of Decimal), p_FIELD5_CHANGE As String, p_FIELD5 As String, p_FIELD5_TYPE As String, p_FIELD5_LIST_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As ObjectParameter) As Integer
        ' p_LIST and p_CHAR are plain strings passed through untouched; this method neither splits
        ' nor validates them.
        Dim p_LISTParameter As ObjectParameter = If(p_LIST IsNot Nothing, New ObjectParameter("P_LIST", p_LIST), New ObjectParameter("P_LIST", GetType(String)))

        Dim p_CHARParameter As ObjectParameter = If(p_CHAR IsNot Nothing, New ObjectParameter("P_CHAR", p_CHAR), New ObjectParameter("P_CHAR", GetType(String)))

        ' Each _CHANGE flag is wrapped independently of its value, so sending a value with a null
        ' flag, or a flag with a null value, both reach the routine exactly as given.
        Dim p_SERIAL_CHANGEParameter As ObjectParameter = If(p_SERIAL_CHANGE IsNot Nothing, New ObjectParameter("P_SERIAL_CHANGE", p_SERIAL_CHANGE), New ObjectParameter("P_SERIAL_CHANGE", GetType(String)))

        Dim p_SERIALParameter As ObjectParameter = If(p_SERIAL IsNot Nothing, New ObjectParameter("P_SERIAL", p_SERIAL), New ObjectParameter("P_SERIAL", GetType(String)))

        Dim p_LOT_CHANGEParameter As ObjectParameter = If(p_LOT_CHANGE IsNot Nothing, New ObjectParameter("P_LOT_CHANGE", p_LOT_CHANGE), New ObjectParameter("P_LOT_CHANGE", GetType(String)))

        Dim p_LOTParameter As ObjectParameter = If(p_LOT IsNot Nothing, New ObjectParameter("P_LOT", p_LOT), New ObjectParameter("P_LOT", GetType(String)))

        Dim p_EXPIRY_DATE_CHANGEParameter As ObjectParameter = If(p_EXPIRY_DATE_CHANGE IsNot Nothing, New ObjectParameter("P_EXPIRY_DATE_CHANGE", p_EXPIRY_DATE_CHANGE), New ObjectParameter("P_EXPIRY_DATE_CHANGE", GetType(String)))

        ' Expiry and creation dates travel as strings, so no DateTime conversion or culture
        ' formatting happens here; the caller must supply text in whatever format the routine
        ' parses.
        Dim p_EXPIRY_DATEParameter As ObjectParameter = If(p_EXPIRY_DATE IsNot Nothing, New ObjectParameter("P_EXPIRY_DATE", p_EXPIRY_DATE), New ObjectParameter("P_EXPIRY_DATE", GetType(String)))

        Dim p_CREATED_DATE_CHANGEParameter As ObjectParameter = If(p_CREATED_DATE_CHANGE IsNot Nothing, New ObjectParameter("P_CREATED_DATE_CHANGE", p_CREATED_DATE_CHANGE), New ObjectParameter("P_CREATED_DATE_CHANGE", GetType(String)))

        Dim p_CREATED_DATEParameter As ObjectParameter = If(p_CREATED_DATE IsNot Nothing, New ObjectParameter("P_CREATED_DATE", p_CREATED_DATE), New ObjectParameter("P_CREATED_DATE", GetType(String)))

        Dim p_WEIGHT_CHANGEParameter As ObjectParameter = If(p_WEIGHT_CHANGE IsNot Nothing, New ObjectParameter("P_WEIGHT_CHANGE", p_WEIGHT_CHANGE), New ObjectParameter("P_WEIGHT_CHANGE", GetType(String)))

        ' Weight is the only numeric value among the edited attributes; a missing weight becomes a
        ' typed Decimal null while its flag, p_WEIGHT_CHANGE, is still sent as supplied.
        Dim p_WEIGHTParameter As ObjectParameter = If(p_WEIGHT.HasValue, New ObjectParameter("P_WEIGHT", p_WEIGHT), New ObjectParameter("P_WEIGHT", GetType(Decimal)))

        Dim p_FIELD1_CHANGEParameter As ObjectParameter = If(p_FIELD1_CHANGE IsNot Nothing, New ObjectParameter("P_FIELD1_CHANGE", p_FIELD1_CHANGE), New ObjectParameter("P_FIELD1_CHANGE", GetType(String)))

        Dim p_FIELD1Parameter As ObjectParameter = If(p_FIELD1 IsNot Nothing, New ObjectParameter("P_FIELD1", p_FIELD1), New ObjectParameter("P_FIELD1", GetType(String)))

        Dim p_FIELD1_TYPEParameter As ObjectParameter = If(p_FIELD1_TYPE IsNot Nothing, New ObjectParameter("P_FIELD1_TYPE", p_FIELD1_TYPE), New ObjectParameter("P_FIELD1_TYPE", GetType(String)))

        ' Field list ids follow the same Nullable rule as the other numeric inputs, so an id of 0
        ' is sent as 0 and only an empty Nullable becomes null.
        Dim p_FIELD1_LIST_IDParameter As ObjectParameter = If(p_FIELD1_LIST_ID.HasValue, New ObjectParameter("P_FIELD1_LIST_ID", p_FIELD1_LIST_ID), New ObjectParameter("P_FIELD1_LIST_ID", GetType(Decimal)))

        Dim p_FIELD2_CHANGEParameter As ObjectParameter = If(p_FIELD2_CHANGE IsNot Nothing, New ObjectParameter("P_FIELD2_CHANGE", p_FIELD2_CHANGE), New ObjectParameter("P_FIELD2_CHANGE", GetType(String)))

        Dim p_FIELD2Parameter As ObjectParameter = If(p_FIELD2 IsNot Nothing, New ObjectParameter("P_FIELD2", p_FIELD2), New ObjectParameter("P_FIELD2", GetType(String)))

        Dim p_FIELD2_TYPEParameter As ObjectParameter = If(p_FIELD2_TYPE IsNot Nothing, New ObjectParameter("P_FIELD2_TYPE", p_FIELD2_TYPE), New ObjectParameter("P_FIELD2_TYPE", GetType(String)))

        Dim p_FIELD2_LIST_IDParameter As ObjectParameter = If(p_FIELD2_LIST_ID.HasValue, New ObjectParameter("P_FIELD2_LIST_ID", p_FIELD2_LIST_ID), New ObjectParameter("P_FIELD2_LIST_ID", GetType(Decimal)))

        Dim p_FIELD3_CHANGEParameter As ObjectParameter = If(p_FIELD3_CHANGE IsNot Nothing, New ObjectParameter("P_FIELD3_CHANGE", p_FIELD3_CHANGE), New ObjectParameter("P_FIELD3_CHANGE", GetType(String)))

        Dim p_FIELD3Parameter As ObjectParameter = If(p_FIELD3 IsNot Nothing, New ObjectParameter("P_FIELD3", p_FIELD3), New ObjectParameter("P_FIELD3", GetType(String)))

        Dim p_FIELD3_TYPEParameter As ObjectParameter = If(p_FIELD3_TYPE IsNot Nothing, New ObjectParameter("P_FIELD3_TYPE", p_FIELD3_TYPE), New ObjectParameter("P_FIELD3_TYPE", GetType(String)))

        Dim p_FIELD3_LIST_IDParameter As ObjectParameter = If(p_FIELD3_LIST_ID.HasValue, New ObjectParameter("P_FIELD3_LIST_ID", p_FIELD3_LIST_ID), New ObjectParameter("P_FIELD3_LIST_ID", GetType(Decimal)))

        Dim p_FIELD4_CHANGEParameter As ObjectParameter = If(p_FIELD4_CHANGE IsNot Nothing, New ObjectParameter("P_FIELD4_CHANGE", p_FIELD4_CHANGE), New ObjectParameter("P_FIELD4_CHANGE", GetType(String)))

        Dim p_FIELD4Parameter As ObjectParameter = If(p_FIELD4 IsNot Nothing, New ObjectParameter("P_FIELD4", p_FIELD4), New ObjectParameter("P_FIELD4", GetType(String)))

        Dim p_FIELD4_TYPEParameter As ObjectParameter = If(p_FIELD4_TYPE IsNot Nothing, New ObjectParameter("P_FIELD4_TYPE", p_FIELD4_TYPE), New ObjectParameter("P_FIELD4_TYPE", GetType(String)))

        Dim p_FIELD4_LIST_IDParameter As ObjectParameter = If(p_FIELD4_LIST_ID.HasValue, New ObjectParameter("P_FIELD4_LIST_ID", p_FIELD4_LIST_ID), New ObjectParameter("P_FIELD4_LIST_ID", GetType(Decimal)))

        Dim p_FIELD5_CHANGEParameter As ObjectParameter = If(p_FIELD5_CHANGE IsNot Nothing, New ObjectParameter("P_FIELD5_CHANGE", p_FIELD5_CHANGE), New ObjectParameter("P_FIELD5_CHANGE", GetType(String)))

        Dim p_FIELD5Parameter As ObjectParameter = If(p_FIELD5 IsNot Nothing, New ObjectParameter("P_FIELD5", p_FIELD5), New ObjectParameter("P_FIELD5", GetType(String)))

        Dim p_FIELD5_TYPEParameter As ObjectParameter = If(p_FIELD5_TYPE IsNot Nothing, New ObjectParameter("P_FIELD5_TYPE", p_FIELD5_TYPE), New ObjectParameter("P_FIELD5_TYPE", GetType(String)))

        Dim p_FIELD5_LIST_IDParameter As ObjectParameter = If(p_FIELD5_LIST_ID.HasValue, New ObjectParameter("P_FIELD5_LIST_ID", p_FIELD5_LIST_ID), New ObjectParameter("P_FIELD5_LIST_ID", GetType(Decimal)))

        Dim p_UNAMEParameter As ObjectParameter = If(p_UNAME IsNot Nothing, New ObjectParameter("P_UNAME", p_UNAME), New ObjectParameter("P_UNAME", GetType(String)))

        ' The argument order of this long list follows the declaration order of the parameters
        ' above; since every item is built the same way, a field added to the routine needs a new
        ' parameter, a new wrapped value and a new entry here.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVENTORY_SP_EDIT_TIN_LPNITEMS", p_LISTParameter, p_CHARParameter, p_SERIAL_CHANGEParameter, p_SERIALParameter, p_LOT_CHANGEParameter, p_LOTParameter, p_EXPIRY_DATE_CHANGEParameter, p_EXPIRY_DATEParameter, p_CREATED_DATE_CHANGEParameter, p_CREATED_DATEParameter, p_WEIGHT_CHANGEParameter, p_WEIGHTParameter, p_FIELD1_CHANGEParameter, p_FIELD1Parameter, p_FIELD1_TYPEParameter, p_FIELD1_LIST_IDParameter, p_FIELD2_CHANGEParameter, p_FIELD2Parameter, p_FIELD2_TYPEParameter, p_FIELD2_LIST_IDParameter, p_FIELD3_CHANGEParameter, p_FIELD3Parameter, p_FIELD3_TYPEParameter, p_FIELD3_LIST_IDParameter, p_FIELD4_CHANGEParameter, p_FIELD4Parameter, p_FIELD4_TYPEParameter, p_FIELD4_LIST_IDParameter, p_FIELD5_CHANGEParameter, p_FIELD5Parameter, p_FIELD5_TYPEParameter, p_FIELD5_LIST_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Runs an import that takes no parameters at all, so it cannot be limited to an owner, depot
    ''' or LPN from this side; only the affected-row count comes back.
    ''' </summary>
    Public Overridable Function PK_INVENTORY_SP_UNSUSCRIBE_LPNS() As Integer
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVENTORY_SP_UNSUSCRIBE_LPNS")
    End Function

    ''' <summary>
    ''' Single-LPN variant: one LPN id and a user name in, p_MSG out.
    ''' </summary>
    Public Overridable Function PK_INVENTORY_SP_UNSUSCRIBE_LPN(p_LPN_ID As Nullable(Of Decimal), p_USER As String, p_MSG As ObjectParameter) As Integer
        Dim p_LPN_IDParameter As ObjectParameter = If(p_LPN_ID.HasValue, New ObjectParameter("P_LPN_ID", p_LPN_ID), New ObjectParameter("P_LPN_ID", GetType(Decimal)))

        Dim p_USERParameter As ObjectParameter = If(p_USER IsNot Nothing, New ObjectParameter("P_USER", p_USER), New ObjectParameter("P_USER", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVENTORY_SP_UNSUSCRIBE_LPN", p_LPN_IDParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Owner-and-depot variant: it sends both ids and the user, with p_MSG for feedback; a null
    ''' owner or depot id is sent as a typed null, and how the routine scopes a null id is decided
    ''' in the database.
    ''' </summary>
    Public Overridable Function PK_INVENTORY_SP_UNSUSCRIBE_ALL_LPNS(p_OWNERID As Nullable(Of Decimal), p_DEPOTID As Nullable(Of Decimal), p_USER As String, p_MSG As ObjectParameter) As Integer
        Dim p_OWNERIDParameter As ObjectParameter = If(p_OWNERID.HasValue, New ObjectParameter("P_OWNERID", p_OWNERID), New ObjectParameter("P_OWNERID", GetType(Decimal)))

        Dim p_DEPOTIDParameter As ObjectParameter = If(p_DEPOTID.HasValue, New ObjectParameter("P_DEPOTID", p_DEPOTID), New ObjectParameter("P_DEPOTID", GetType(Decimal)))

        Dim p_USERParameter As ObjectParameter = If(p_USER IsNot Nothing, New ObjectParameter("P_USER", p_USER), New ObjectParameter("P_USER", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVENTORY_SP_UNSUSCRIBE_ALL_LPNS", p_OWNERIDParameter, p_DEPOTIDParameter, p_USERParameter, p_MSG)
    End Function
    ''' <summary>
    ''' Takes an inventory task id, a location type, a locations string and the creating user, and
    ''' returns two outputs, p_RETURNVALUE and p_MSG, both created and read by the caller;
    ''' p_LOCATIONS is sent as one string, so any list format is the caller's concern.
    ''' </summary>
    Public Overridable Function PK_INVT_INVENTORIES_TIN_INVTASKLINES_CREATE_ALL(p_INVENTORY_TASK_ID As Nullable(Of Decimal), p_LOCATION_TYPE As String, p_LOCATIONS As String, p_CREATED_BY As String, p_RETURNVALUE As ObjectParameter, p_MSG As ObjectParameter) As Integer
        Dim p_INVENTORY_TASK_IDParameter As ObjectParameter = If(p_INVENTORY_TASK_ID.HasValue, New ObjectParameter("P_INVENTORY_TASK_ID", p_INVENTORY_TASK_ID), New ObjectParameter("P_INVENTORY_TASK_ID", GetType(Decimal)))

        Dim p_LOCATION_TYPEParameter As ObjectParameter = If(p_LOCATION_TYPE IsNot Nothing, New ObjectParameter("P_LOCATION_TYPE", p_LOCATION_TYPE), New ObjectParameter("P_LOCATION_TYPE", GetType(String)))

        Dim p_LOCATIONSParameter As ObjectParameter = If(p_LOCATIONS IsNot Nothing, New ObjectParameter("P_LOCATIONS", p_LOCATIONS), New ObjectParameter("P_LOCATIONS", GetType(String)))

        Dim p_CREATED_BYParameter As ObjectParameter = If(p_CREATED_BY IsNot Nothing, New ObjectParameter("P_CREATED_BY", p_CREATED_BY), New ObjectParameter("P_CREATED_BY", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_INVENTORIES_TIN_INVTASKLINES_CREATE_ALL", p_INVENTORY_TASK_IDParameter, p_LOCATION_TYPEParameter, p_LOCATIONSParameter, p_CREATED_BYParameter, p_RETURNVALUE, p_MSG)
    End Function

    ''' <summary>
    ''' Sends an inventory id and user name and, like the task-line wrapper above, hands back both
    ''' p_RETURNVALUE and p_MSG; read both after the call, since the integer result is only the row
    ''' count.
    ''' </summary>
    Public Overridable Function PK_INVT_INVENTORIES_TIN_INVENTORIES_CLOSE_ADJUST(p_INVENTORY_ID As Nullable(Of Decimal), p_USERNAME As String, p_RETURNVALUE As ObjectParameter, p_MSG As ObjectParameter) As Integer
        Dim p_INVENTORY_IDParameter As ObjectParameter = If(p_INVENTORY_ID.HasValue, New ObjectParameter("P_INVENTORY_ID", p_INVENTORY_ID), New ObjectParameter("P_INVENTORY_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_INVENTORIES_TIN_INVENTORIES_CLOSE_ADJUST", p_INVENTORY_IDParameter, p_USERNAMEParameter, p_RETURNVALUE, p_MSG)
    End Function

    ''' <summary>
    ''' Takes owner, depot, LPN type, count and user name, and returns its results through two
    ''' caller-owned outputs, p_KEYS and p_MSG; compare PK_INVENTORY_PK_CREATE_TIN_LPNS above, which
    ''' takes similar inputs but returns a single p_LPNSEQ.
    ''' </summary>
    Public Overridable Function PK_INVT_MAIN_SP_TIN_LPNS_GENERATE(p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_LPN_TYPE As String, p_COUNT As Nullable(Of Decimal), p_USERNAME As String, p_KEYS As ObjectParameter, p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_LPN_TYPEParameter As ObjectParameter = If(p_LPN_TYPE IsNot Nothing, New ObjectParameter("P_LPN_TYPE", p_LPN_TYPE), New ObjectParameter("P_LPN_TYPE", GetType(String)))

        Dim p_COUNTParameter As ObjectParameter = If(p_COUNT.HasValue, New ObjectParameter("P_COUNT", p_COUNT), New ObjectParameter("P_COUNT", GetType(Decimal)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_MAIN_SP_TIN_LPNS_GENERATE", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_LPN_TYPEParameter, p_COUNTParameter, p_USERNAMEParameter, p_KEYS, p_MSG)
    End Function

    ''' <summary>
    ''' Wraps a paged report query over LPN items. Results do not come back as rows of a result set:
    ''' the routine's outputs are delivered through p_QUERY_RESULT and p_COUNT_QUERY, which the
    ''' caller supplies, so both must be created with the import's names and types before the call.
    ''' </summary>
    Public Overridable Function PK_INVT_MAIN_SP_RPT_LPNITEMS(p_LPN_OWNER_ID As Nullable(Of Decimal), p_LPN_DEPOT_ID As Nullable(Of Decimal), p_QUERY_RESULT As ObjectParameter, p_COUNT_QUERY As ObjectParameter, p_SORT_EXPRESSION As String, p_SKIP As Nullable(Of Decimal), p_TAKE As Nullable(Of Decimal), p_LPN_CODE As String, p_MAI_SKU As String, p_MAI_SKU2 As String, p_MAI_DESCRIPTION As String, p_LPI_QA_STATE_ID As Nullable(Of Decimal), p_LPI_LOT As String, p_LPI_SERIAL As String, p_MAI_ID As Nullable(Of Decimal), p_LOCATION As String) As Integer
        Dim p_LPN_OWNER_IDParameter As ObjectParameter = If(p_LPN_OWNER_ID.HasValue, New ObjectParameter("P_LPN_OWNER_ID", p_LPN_OWNER_ID), New ObjectParameter("P_LPN_OWNER_ID", GetType(Decimal)))

        Dim p_LPN_DEPOT_IDParameter As ObjectParameter = If(p_LPN_DEPOT_ID.HasValue, New ObjectParameter("P_LPN_DEPOT_ID", p_LPN_DEPOT_ID), New ObjectParameter("P_LPN_DEPOT_ID", GetType(Decimal)))

        Dim p_SORT_EXPRESSIONParameter As ObjectParameter = If(p_SORT_EXPRESSION IsNot Nothing, New ObjectParameter("P_SORT_EXPRESSION", p_SORT_EXPRESSION), New ObjectParameter("P_SORT_EXPRESSION", GetType(String)))

        ' Skip and take are Decimal and independently nullable; for example p_SKIP = 20 with
        ' p_TAKE = 10 sends 20 and 10, while leaving either empty sends a typed null rather than a
        ' default page size.
        Dim p_SKIPParameter As ObjectParameter = If(p_SKIP.HasValue, New ObjectParameter("P_SKIP", p_SKIP), New ObjectParameter("P_SKIP", GetType(Decimal)))

        Dim p_TAKEParameter As ObjectParameter = If(p_TAKE.HasValue, New ObjectParameter("P_TAKE", p_TAKE), New ObjectParameter("P_TAKE", GetType(Decimal)))

        ' The text filters, from LPN code through location, are wrapped one by one with the usual
        ' null rule, so an empty string filter is sent as a value rather than as an absent filter.
        Dim p_LPN_CODEParameter As ObjectParameter = If(p_LPN_CODE IsNot Nothing, New ObjectParameter("P_LPN_CODE", p_LPN_CODE), New ObjectParameter("P_LPN_CODE", GetType(String)))

        Dim p_MAI_SKUParameter As ObjectParameter = If(p_MAI_SKU IsNot Nothing, New ObjectParameter("P_MAI_SKU", p_MAI_SKU), New ObjectParameter("P_MAI_SKU", GetType(String)))

        Dim p_MAI_SKU2Parameter As ObjectParameter = If(p_MAI_SKU2 IsNot Nothing, New ObjectParameter("P_MAI_SKU2", p_MAI_SKU2), New ObjectParameter("P_MAI_SKU2", GetType(String)))

        Dim p_MAI_DESCRIPTIONParameter As ObjectParameter = If(p_MAI_DESCRIPTION IsNot Nothing, New ObjectParameter("P_MAI_DESCRIPTION", p_MAI_DESCRIPTION), New ObjectParameter("P_MAI_DESCRIPTION", GetType(String)))

        Dim p_LPI_QA_STATE_IDParameter As ObjectParameter = If(p_LPI_QA_STATE_ID.HasValue, New ObjectParameter("P_LPI_QA_STATE_ID", p_LPI_QA_STATE_ID), New ObjectParameter("P_LPI_QA_STATE_ID", GetType(Decimal)))

        Dim p_LPI_LOTParameter As ObjectParameter = If(p_LPI_LOT IsNot Nothing, New ObjectParameter("P_LPI_LOT", p_LPI_LOT), New ObjectParameter("P_LPI_LOT", GetType(String)))

        Dim p_LPI_SERIALParameter As ObjectParameter = If(p_LPI_SERIAL IsNot Nothing, New ObjectParameter("P_LPI_SERIAL", p_LPI_SERIAL), New ObjectParameter("P_LPI_SERIAL", GetType(String)))

        Dim p_MAI_IDParameter As ObjectParameter = If(p_MAI_ID.HasValue, New ObjectParameter("P_MAI_ID", p_MAI_ID), New ObjectParameter("P_MAI_ID", GetType(Decimal)))

        Dim p_LOCATIONParameter As ObjectParameter = If(p_LOCATION IsNot Nothing, New ObjectParameter("P_LOCATION", p_LOCATION), New ObjectParameter("P_LOCATION", GetType(String)))

        ' The two output parameters sit third and fourth in the argument list, between the owner
        ' and depot ids and the sort expression, so keep them there when editing this call.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVT_MAIN_SP_RPT_LPNITEMS", p_LPN_OWNER_IDParameter, p_LPN_DEPOT_IDParameter, p_QUERY_RESULT, p_COUNT_QUERY, p_SORT_EXPRESSIONParameter, p_SKIPParameter, p_TAKEParameter, p_LPN_CODEParameter, p_MAI_SKUParameter, p_MAI_SKU2Parameter, p_MAI_DESCRIPTIONParameter, p_LPI_QA_STATE_IDParameter, p_LPI_LOTParameter, p_LPI_SERIALParameter, p_MAI_IDParameter, p_LOCATIONParameter)
    End Function

    ''' <summary>
    ''' Unlike the other wrappers, the ids here are Nullable(Of Integer), and the null case uses
    ''' GetType(Integer); these types must match the types declared on the function import, so
    ''' changing them on one side alone will fail at call time.
    ''' </summary>
    Public Overridable Function PK_INVENTORY_SP_TRANSFER2(p_OWNER_ID As Nullable(Of Integer), p_DEPOT_ID As Nullable(Of Integer), p_DATA As String, p_DST_LPN_ID As Nullable(Of Integer), p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Integer)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Integer)))

        ' p_DATA carries the transfer details as a single string; the wrapper does no parsing or
        ' checking, so its format is agreed only between the caller and the routine.
        Dim p_DATAParameter As ObjectParameter = If(p_DATA IsNot Nothing, New ObjectParameter("P_DATA", p_DATA), New ObjectParameter("P_DATA", GetType(String)))

        Dim p_DST_LPN_IDParameter As ObjectParameter = If(p_DST_LPN_ID.HasValue, New ObjectParameter("P_DST_LPN_ID", p_DST_LPN_ID), New ObjectParameter("P_DST_LPN_ID", GetType(Integer)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        ' Returns the affected-row count like every other wrapper here; the routine's message
        ' comes back through p_MSG, read after the call.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INVENTORY_SP_TRANSFER2", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_DATAParameter, p_DST_LPN_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

End Class
