' Reads rack positions from the VLY_RACK_POSITIONS_VO1 view of a caller-supplied ContextInventory,
' always limited to one depot and to rows whose RCP_DELETED is "N". GetByFilter and
' GetCountByFilter build the same predicate, so for the same arguments one returns a page of rows
' and the other the total number of matches. The two list methods return fixed dropdown choices
' with localized captions, and their codes are the values GetByFilter accepts for PairOdd and
' TypeRack.
Imports System.Data.Entity

Public Class TlyRackPositionsDao
    Private Context As ContextInventory

    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetByCode(ByVal DepotId As Long, ByVal Code As String) As VLY_RACK_POSITIONS_VO1
        Try
            ' Codes match without regard to case because both sides are upper-cased. If no live
            ' row in the depot matches, the result is Nothing; if several match, FirstOrDefault
            ' returns one of them in no defined order.
            Dim query = (From o In Context.VLY_RACK_POSITIONS_VO1 _
                         .Where(Function(o) o.RCP_CODE.ToUpper = Code.ToUpper AndAlso o.RCP_DELETED = "N" AndAlso o.SEC_DEPOT_ID = DepotId)
                         Select o).FirstOrDefault
            Return query
        Catch ex As Exception
            ' Throw without an argument rethrows the same exception with its original stack trace.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Entries come in a fixed order: a placeholder with an empty code, then "P" and "I".
    ''' GetByFilter reads "P" as even columns and "I" as odd columns.
    ''' </summary>
    Public Function GetPairOddColumns() As List(Of TLY_RACK_POSITIONS_COL_VL)
        Try
            Dim temp As New List(Of TLY_RACK_POSITIONS_COL_VL)
            ' The resource set is opened from My.Resources.langFile on every call. GetString
            ' returns Nothing for a key that is missing.
            Using res As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                Dim elem As New TLY_RACK_POSITIONS_COL_VL
                With elem
                    .CODE = ""
                    .DESCRIPTION = res.GetString("DdlFirstValueName")
                End With
                temp.Add(elem)

                elem = New TLY_RACK_POSITIONS_COL_VL
                With elem
                    .CODE = "P"
                    .DESCRIPTION = res.GetString("TlyRackPositionsColPValue")
                End With
                temp.Add(elem)

                elem = New TLY_RACK_POSITIONS_COL_VL
                With elem
                    .CODE = "I"
                    .DESCRIPTION = res.GetString("TlyRackPositionsColIValue")
                End With
                temp.Add(elem)
            End Using

            Return temp
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The list holds the placeholder, then "A" and "P". These codes are compared to RCP_TYPE when
    ''' passed to GetByFilter as TypeRack.
    ''' </summary>
    Public Function GetTypeRackPosition() As List(Of TLY_RACK_POSITIONS_TYPE_VL)
        Try
            Dim temp As New List(Of TLY_RACK_POSITIONS_TYPE_VL)
            Using res As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                Dim elem As New TLY_RACK_POSITIONS_TYPE_VL
                With elem
                    .CODE = ""
                    .DESCRIPTION = res.GetString("DdlFirstValueName")
                End With
                temp.Add(elem)

                elem = New TLY_RACK_POSITIONS_TYPE_VL
                With elem
                    .CODE = "A"
                    .DESCRIPTION = res.GetString("TlyRackPositionsTypeRackPositionsAValue")
                End With
                temp.Add(elem)

                elem = New TLY_RACK_POSITIONS_TYPE_VL
                With elem
                    .CODE = "P"
                    .DESCRIPTION = res.GetString("TlyRackPositionsTypeRackPositionsPValue")
                End With
                temp.Add(elem)
            End Using

            Return temp
        Catch ex As Exception
            Throw
        End Try
    End Function


    Public Function GetByFilter(ByVal DepotId As Long, ByVal Skip As Long, ByVal Take As Long, SortExpression As String,
                                Optional ByVal SectionId As Long = 0, Optional ByVal LaneId As Long = 0,
                                Optional ByVal Column As Long = 0, Optional ByVal Height As Long = 0, Optional ByVal PairOdd As String = Nothing,
                                Optional ByVal Depth As Long = 0, Optional ByVal TypeRack As String = Nothing,
                                Optional ByVal State As String = Nothing) As List(Of VLY_RACK_POSITIONS_VO1)
        Try
            ' Each numeric filter has the form "(field = value Or value = 0)", so 0 means any
            ' value. State and TypeRack are skipped only when they are Nothing. PairOdd keeps
            ' columns by parity: with "I", column 7 gives 7 Mod 2 = 1 and is kept. Any PairOdd
            ' value other than Nothing, "P" or "I" matches no row.
            Dim query = (From o In Context.VLY_RACK_POSITIONS_VO1 _
                         .Where(Function(o) o.SEC_DEPOT_ID = DepotId _
                                AndAlso o.RCP_DELETED = "N" AndAlso (o.RCP_LANE_ID = LaneId Or LaneId = 0) _
                                AndAlso (o.LAN_SECTION_ID = SectionId Or SectionId = 0) AndAlso (o.RCP_COLUMN = Column Or Column = 0) _
                                AndAlso (o.RCP_HEIGHT = Height Or Height = 0) AndAlso (o.RCP_DEPTH = Depth Or Depth = 0) _
                                AndAlso (PairOdd = Nothing Or (PairOdd = "P" And (o.RCP_COLUMN Mod 2) = 0) _
                                Or (PairOdd = "I" And (o.RCP_COLUMN Mod 2) = 1)) AndAlso (o.RCP_STATE = State Or State Is Nothing) _
                                AndAlso (o.RCP_TYPE = TypeRack Or TypeRack Is Nothing))
                         Select o)


            ' Sorting is applied only when SortExpression is given. LINQ to Entities needs an
            ' ordered query before Skip, so callers that page should pass a sort.
            If Not SortExpression Is Nothing Then query = Util.OrderBy(query, SortExpression)

            ' When Skip and Take are both 0, every match is returned. Otherwise, Skip 20 with Take
            ' 10 returns matches 21 to 30, and Take 0 with a nonzero Skip returns an empty list.
            If Take = 0 AndAlso Skip = 0 Then
                Return query.ToList
            Else
                Return query.Skip(Skip).Take(Take).ToList
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function


    Public Function GetCountByFilter(ByVal DepotId As Long, Optional ByVal SectionId As Long = 0, Optional ByVal LaneId As Long = 0,
                                    Optional ByVal Column As Long = 0, Optional ByVal Height As Long = 0, Optional ByVal PairOdd As String = Nothing,
                                    Optional ByVal Depth As Long = 0, Optional ByVal TypeRack As String = Nothing,
                                    Optional ByVal State As String = Nothing) As Long
        Try
            ' This predicate must stay identical to the one in GetByFilter, or the count will
            ' disagree with the pages.
            Dim query = (From o In Context.VLY_RACK_POSITIONS_VO1 _
                         .Where(Function(o) o.SEC_DEPOT_ID = DepotId _
                               AndAlso o.RCP_DELETED = "N" AndAlso (o.RCP_LANE_ID = LaneId Or LaneId = 0) _
                               AndAlso (o.LAN_SECTION_ID = SectionId Or SectionId = 0) AndAlso (o.RCP_COLUMN = Column Or Column = 0) _
                               AndAlso (o.RCP_HEIGHT = Height Or Height = 0) AndAlso (o.RCP_DEPTH = Depth Or Depth = 0) _
                               AndAlso (PairOdd = Nothing Or (PairOdd = "P" And (o.RCP_COLUMN Mod 2) = 0) _
                               Or (PairOdd = "I" And (o.RCP_COLUMN Mod 2) = 1)) AndAlso (o.RCP_STATE = State Or State Is Nothing) _
                               AndAlso (o.RCP_TYPE = TypeRack Or TypeRack Is Nothing))
                         Select o)

            ' Count runs as a query on the server. Its Integer result is widened to Long.
            Return query.Count
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
