' Maps rows of the VIN_INTENTORY_HISTORY_VOLUME_V2 table and fixes the JSON names of the same
' fields, so one class serves both database mapping and serialization. Each property carries a
' Column and a JsonProperty attribute with its own name, so the column and JSON names stay the
' same if a property is renamed. Compared with the V1 shape, it adds the SKU and DESCRIPCION text
' fields.
Imports Newtonsoft.Json
Imports System.ComponentModel.DataAnnotations.Schema

''' <summary>
''' The Table attribute binds the class to this table name for mappers that read data annotations,
''' such as Entity Framework.
''' </summary>
<Table("VIN_INTENTORY_HISTORY_VOLUME_V2")>
Public Class VIN_INTENTORY_HISTORY_VOLUME_V2
    <Column("LIH_OWNER_ID")>
    <JsonProperty("LIH_OWNER_ID")>
    Public Property LIH_OWNER_ID As Long
    <Column("LIH_DEPOT_ID")>
    <JsonProperty("LIH_DEPOT_ID")>
    Public Property LIH_DEPOT_ID As Long
    <Column("LIH_DATE")>
    <JsonProperty("LIH_DATE")>
    Public Property LIH_DATE As Date
    <Column("SKU")>
    <JsonProperty("SKU")>
    Public Property SKU As String
    <JsonProperty("DESCRIPCION")>
    <Column("DESCRIPCION")>
    Public Property DESCRIPCION As String
    <JsonProperty("CANTIDAD_REFERENCIAS")>
    <Column("CANTIDAD_REFERENCIAS")>
    Public Property CANTIDAD_REFERENCIAS As Decimal
    <Column("PRECIO")>
    <JsonProperty("PRECIO")>
    Public Property PRECIO As Decimal
    <JsonProperty("CANTIDAD_BODEGA")>
    <Column("CANTIDAD_BODEGA")>
    Public Property CANTIDAD_BODEGA As Decimal
    <JsonProperty("PRECIO_X_CANTIDAD")>
    <Column("PRECIO_X_CANTIDAD")>
    Public Property PRECIO_X_CANTIDAD As Decimal
    <Column("VOLUMEN")>
    <JsonProperty("VOLUMEN")>
    Public Property VOLUMEN As Decimal
    <Column("VOLUMEN_X_CANTIDAD")>
    <JsonProperty("VOLUMEN_X_CANTIDAD")>
    Public Property VOLUMEN_X_CANTIDAD As Decimal
    <JsonProperty("VALORTOTALM3")>
    <Column("VALORTOTALM3")>
    Public Property VALORTOTALM3 As Decimal


End Class
