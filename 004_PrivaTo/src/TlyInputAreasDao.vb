Imports System.Data.Entity

Public Class TlyInputAreasDao

  Private Context As ContextMaintenance

  Public Sub New(ByVal Context As ContextMaintenance)
    Me.Context = Context
  End Sub

  ''' <summary>
  ''' Get the list of CBO
  ''' </summary>
  ''' <param name="State">State</param>
  ''' <returns>List of TLY_INPUT_AREAS_VL</returns>
  Public Function GetCList(Optional ByVal State As String = Nothing) As List(Of TLY_INPUT_AREAS_VL)
    Try
      Dim qry = (From o In Context.TLY_INPUT_AREAS
               Where
               o.INA_DELETED = "N" AndAlso
               (o.INA_STATE <> State Or State = Nothing)
               Order By o.INA_NAME.ToLower
                        Select New With {o.INA_ID, o.INA_NAME})

      Dim lst As New List(Of TLY_INPUT_AREAS_VL)

      Dim obj = New TLY_INPUT_AREAS_VL
      obj.INA_NAME = DropDownListFirstValue()(0)
      obj.INA_ID = CLng(DropDownListFirstValue()(1))
      lst.Add(obj)

      For Each itm In qry
        obj = New TLY_INPUT_AREAS_VL
        obj.INA_ID = itm.INA_ID
        obj.INA_NAME = itm.INA_NAME
        lst.Add(obj)
      Next
      Return lst
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Get all data by filter
  ''' </summary>
  ''' <param name="DepotId">Depot ID</param>
  ''' <param name="SectionId">Section</param>
  ''' <param name="Name">Name</param>
  ''' <param name="State">State</param>
  ''' <param name="Skip">In data by pages, this is the number of item to skip.</param>
  ''' <param name="Take">In data by pages, this is the number of item to take.</param>
  ''' <param name="SortExpression">Sort expression ej: NAME ASC</param>
  ''' <returns>List of VLY_INPUT_AREAS_VO1</returns>
  Public Function GetByFilter(ByVal DepotId As Long, Optional ByVal SectionId As Long = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal State As String = Nothing, Optional ByVal Skip As Long = Nothing, Optional ByVal Take As Long = Nothing,
                         Optional ByVal SortExpression As String = Nothing) As List(Of VLY_INPUT_AREAS_VO1)
    Try
      Dim qry = From o In Context.VLY_INPUT_AREAS_VO1
                        Where
                        o.DPT_ID = DepotId AndAlso
                        o.INA_DELETED = "N" AndAlso
                        (o.INA_SECTION_ID = SectionId Or SectionId = Nothing) AndAlso
                        (o.INA_NAME.ToLower.Contains(Name.ToLower) Or Name Is Nothing) AndAlso
                        (o.INA_STATE = State Or State Is Nothing)
                        Select o
                        Order By o.INA_NAME.ToLower


      If SortExpression IsNot Nothing Then
        qry = qry.OrderBy(SortExpression)
      End If

      If Take = Nothing AndAlso Skip = Nothing Then
        Return qry.ToList
      Else
        Return qry.Skip(CInt(Skip)).Take(CInt(Take)).ToList
      End If
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Get total rows by filter
  ''' </summary>
  ''' <param name="DepotId">Depot ID</param>
  ''' <param name="SectionId">Section</param>
  ''' <param name="Name">Name</param>
  ''' <param name="State">State</param>
  ''' <returns>Number of rows</returns>
  Public Function GetByFilterCount(ByVal DepotId As Long, Optional ByVal SectionId As Long = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal State As String = Nothing) As Long
    Try
      Dim qry = From o In Context.VLY_INPUT_AREAS_VO1
                Where
                o.DPT_ID = DepotId AndAlso
                o.INA_DELETED = "N" AndAlso
                (o.INA_SECTION_ID = SectionId Or SectionId = Nothing) AndAlso
                (o.INA_NAME.ToLower.Contains(Name.ToLower) Or Name Is Nothing) AndAlso
                (o.INA_STATE = State Or State Is Nothing)
                Select o
                Order By o.INA_NAME.ToLower
      Return qry.Count()
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Create object
  ''' </summary>
  ''' <param name="o">TLY_INPUT_AREAS object</param>
  ''' <param name="UName">UserName</param>
  ''' <returns>TLY_INPUT_AREAS object</returns>
  Public Function [Create](ByVal o As TLY_INPUT_AREAS, ByVal UName As String) As TLY_INPUT_AREAS
    Try
      o.INA_ID = GetSequence("TLY_INPUT_AREAS_SEQ", Context)
      o.INA_CREATED_BY = UName
      o.INA_CREATED_ON = GetCurrentDate(Context)
      o.INA_MODIFIED_BY = UName
      o.INA_MODIFIED_ON = o.INA_CREATED_ON
      o.INA_VERSION = 1
      o.INA_DELETED = "N"
      Context.TLY_INPUT_AREAS.Add(o)
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Update object
  ''' </summary>
  ''' <param name="o">TLY_INPUT_AREAS object</param>
  ''' <param name="UName">UserName</param>
  ''' <returns>TLY_INPUT_AREAS object</returns>
  Public Function Update(o As TLY_INPUT_AREAS, ByVal UName As String) As TLY_INPUT_AREAS
    Try
      Dim oData = Context.TLY_INPUT_AREAS.Find(o.INA_ID)
      oData.INA_NAME = o.INA_NAME
      oData.INA_SECTION_ID = o.INA_SECTION_ID
      oData.INA_STATE = o.INA_STATE
      oData.INA_MODIFIED_BY = UName
      oData.INA_MODIFIED_ON = GetCurrentDate(Context)
      oData.INA_VERSION += 1
      Return oData
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  '''Delete Object 
  ''' </summary>
  ''' <param name="Id">Object ID</param>
  ''' <param name="UName">UserName</param>
  Public Function [Delete](ByRef Id As Long, ByVal UName As String)
    Try
      Dim o As TLY_INPUT_AREAS = Context.TLY_INPUT_AREAS.Find(Id)
      With o
        .INA_DELETED = "Y"
        .INA_MODIFIED_BY = UName
        .INA_MODIFIED_ON = GetCurrentDate(Context)
        .INA_VERSION += 1
      End With
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Check if an object can be deleted
  ''' </summary>
  ''' <param name="InputAreasId">Input area ID</param>
  Public Function EnabledToDeleted(ByVal InputAreasId As Long) As Boolean
    Try
      Dim qry = From o In Context.TLY_RACK_POSITIONS
                Where
                o.RCP_INPUT_AREA_ID = InputAreasId AndAlso
                o.RCP_DELETED = "N"
                Select o
      If qry.Count = 0 Then
        Return True
      Else
        Return False
      End If

    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Verify if exist an InputAreas with the same name and Section
  ''' </summary>
  ''' <param name="SectionId">Section</param>
  ''' <param name="Name">Input area name</param>
  Public Function GetByNameAndSection(ByVal SectionId As Long, ByVal Name As String) As TLY_INPUT_AREAS
    Try
      Dim qry = From o In Context.TLY_INPUT_AREAS
                        Where
                        o.INA_SECTION_ID = SectionId AndAlso
                        o.INA_NAME.ToUpper = Name.ToUpper AndAlso
                        o.INA_DELETED = "N"
                        Select o

      Return qry.FirstOrDefault
    Catch ex As Exception
      Throw
    End Try
  End Function
End Class
