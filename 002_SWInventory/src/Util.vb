' Shared helpers for the inventory forms. They read Oracle sequence values and the database date
' through a ContextInventory, filter typed keys, turn text into dates, style grid columns and fill
' detail ListViews from a ResX language file. They also sort an IQueryable by a property named in
' text, and pull a short Oracle message out of nested exceptions. ShowItemDetail and ShowLpn build
' every row through CreateListItem, and ShowLpn maps its interface code with
' GetInterfaceDescription. GetInnerExceptionMessage hands the innermost message to
' GetFormatException. No state is shared: each member is Shared, and each resource lookup opens
' and disposes its own ResXResourceSet.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Linq.Expressions
Imports System.Reflection
Imports System.Resources
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports MachineId

Public Class Util
    Public Enum StatePositions
        [DO] = 0
        RE = 1
        DL = 2
        BL = 3
    End Enum

    Public Enum StateLpns
        DW = 0
        RT = 1
        RR = 2
        PG = 3
        RI = 4
        TS = 5
    End Enum

    ''' <summary>
    ''' Explicit values pin CREAR to 0 and EDITAR to 1, so stored or compared integers keep their
    ''' meaning if the members are reordered.
    ''' </summary>
    Public Enum ActionForm
        CREAR = 0
        EDITAR = 1
    End Enum

    ''' <summary>
    ''' Returns the next value of the named Oracle sequence, so each call advances it. The value is
    ''' read as the first row of a raw SELECT run through the context's Database.
    ''' </summary>
    Public Shared Function GetSequence(Name As String, ByRef Context As ContextInventory) As Long
        ' The name is pasted into the SQL text, so it must start with a letter and hold only
        ' letters, digits, _, $, # or dots (a dot permits schema.sequence). Nothing becomes an
        ' empty string and is rejected here.
        If Not Regex.IsMatch(If(Name, ""), "^[A-Za-z][A-Za-z0-9_$#.]*$") Then
            Throw New ArgumentException("Invalid sequence name.", "Name")
        End If
        Dim sql = String.Format("SELECT {0}.NEXTVAL FROM DUAL", Name)
        Using items = Context.Database.SqlQuery(Of Long)(sql).GetEnumerator()
            items.MoveNext()
            Return items.Current
        End Using
    End Function

    ''' <summary>
    ''' Takes CURRENT_DATE from the Oracle session rather than the local clock, so the date follows
    ''' the database session, not the workstation.
    ''' </summary>
    Public Shared Function GetCurrentDate(ByRef Context As ContextInventory) As Date
        Dim sql = "SELECT CURRENT_DATE FROM DUAL"
        Using items = Context.Database.SqlQuery(Of Date)(sql).GetEnumerator()
            items.MoveNext()
            Return items.Current
        End Using
    End Function
    ''' <summary>
    ''' True means the key is none of the allowed ones, so a caller can assign it to a KeyPress
    ''' e.Handled to block it. Digits, control keys such as backspace, and the optional decimal
    ''' separator return False. For example, '7' gives False, 'x' gives True, and ',' gives False
    ''' only when DecimalChar is ",".
    ''' </summary>
    Public Shared Function TxtOnlyNumber(ByVal KeyChar As Char, Optional DecimalChar As String = Nothing) As Boolean
        If Char.IsDigit(KeyChar) Then Return False
        If Char.IsControl(KeyChar) Then Return False
        'Record del separador decimal
        If (Not IsNothing(DecimalChar)) And (DecimalChar = KeyChar) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Nothing, and any value that cannot be converted or parsed, all come back as New Date(), the
    ''' minimum Date value. Callers therefore cannot tell a missing value from a bad one.
    ''' </summary>
    Public Shared Function CTypeDate(o As Object, Optional culture As CultureInfo = Nothing) As Date

        Try

            ' Establece la logica de verificación de Dbnull
            If (o Is Nothing) Then
                Return New Date()
            End If

            ' Establece la origen de datos para obtener la cultura local
            If (culture Is Nothing) Then
                ' With no culture given, text is read using es-CO formats; the True argument lets
                ' user overrides of that culture apply.
                culture = New CultureInfo("es-CO", True)
            End If

            ' Retorna el dato tipo date con el formato cultura indicado
            Return Date.Parse(o, culture)

        Catch ex As Exception

            '  Retorna la variable vacía para tipo date
            Return New Date()

        End Try

    End Function

    ''' <summary>
    ''' Shows the named column and sets its header, pixel width and visual position from the
    ''' arguments. Columns stay read-only unless IsReadOnly is False.
    ''' </summary>
    Public Shared Sub ApplyCustomStyleDColumn(Dgv As DataGridView, ColumnName As String, Header As String, Width As Integer, Index As Integer, Optional IsReadOnly As Boolean = True)

        Dgv.Columns.Item(ColumnName).Visible = True
        Dgv.Columns.Item(ColumnName).HeaderText = Header
        Dgv.Columns.Item(ColumnName).Width = Width
        Dgv.Columns.Item(ColumnName).DisplayIndex = Index
        ' Runs after header, width and position are set but before ReadOnly, so ReadOnly is the
        ' last value this method assigns.
        TorreVo.CCLUtilidades.KeepColumnStyles(Dgv)
        Dgv.Columns.Item(ColumnName).ReadOnly = IsReadOnly

    End Sub

    ''' <summary>
    ''' Each call opens the language file, reads one key and disposes the set. ResourceSet.GetString
    ''' gives Nothing for an unknown key.
    ''' </summary>
    Public Shared Function GetResxMessage(Key As String) As String
        Using Messages = New ResXResourceSet(My.Resources.langFile)
            GetResxMessage = Messages.GetString(Key)
        End Using
    End Function

    Public Shared Function DropDownListFirstValue() As String()
        ' VB's bound is the upper index, so this array has three slots. Only slots 0 and 1 get the
        ' placeholder name and id, so slot 2 stays Nothing.
        Dim lsArray(2) As String
        Using mRes = New ResXResourceSet(My.Resources.langFile)
            lsArray(0) = mRes.GetString("DdlFirstValueName")
            lsArray(1) = mRes.GetString("DdlFirstValueId")
        End Using
        DropDownListFirstValue = lsArray
    End Function

    ''' <summary>
    ''' Builds one two-column row. The item is keyed "I" plus Name and the value subitem "V" plus
    ''' Name, so both can be found by key. Because SubItems already holds the item's own text at
    ''' index 0, the value lands at index 1.
    ''' </summary>
    Private Shared Function CreateListItem(Name As String, Text As String, Value As Object) As ListViewItem

        Dim li As ListViewItem = New ListViewItem()
        li.Name = "I" & Name
        li.Text = Text

        Dim mRes = New ResXResourceSet(My.Resources.langFile)
        Dim sub_li As ListViewItem.ListViewSubItem
        Try
            sub_li = New ListViewItem.ListViewSubItem()
            sub_li.Name = "V" & Name
            ' A missing value shows the language file's placeholder text instead of an empty cell.
            If Value Is Nothing Then
                sub_li.Text = mRes.GetString("VinListViewLpnsNothingLbl")
            Else
                ' Non-string values such as numbers or dates are converted to text with the
                ' current culture's formatting.
                sub_li.Text = CType(Value, String)
            End If

            li.SubItems.Add(sub_li)
        Finally
            If Not (mRes Is Nothing) Then mRes.Dispose()
        End Try

        Return li

    End Function
    ''' <summary>
    ''' Fills the ListView with twelve rows for one item and splits them into two groups. Rows 0 to
    ''' 6 go to the first group and rows 7 to 11 to the second.
    ''' </summary>
    Public Shared Sub ShowItemDetail(ListView1 As ListView, ByRef Item As VIN_LPNITEMS_VO4)

        ' Clearing both lists first keeps repeated calls from piling up rows and makes Groups(0)
        ' and Groups(1) below refer to the new groups.
        ListView1.Items.Clear()
        ListView1.Groups.Clear()

        Using mRes = New ResXResourceSet(My.Resources.langFile)
            ListView1.Items.Add(CreateListItem("MAI_SKU", mRes.GetString("VinLpnsVo1SkuLbl"), Item.MAI_SKU))
            ListView1.Items.Add(CreateListItem("MAI_DESCRIPTION", mRes.GetString("VinLpnsVo1DescriptionLbl"), Item.MAI_DESCRIPTION))
            ListView1.Items.Add(CreateListItem("ITT_DESCRIPTION", mRes.GetString("VinLpnsVo1IttDescriptionLbl"), Item.ITT_DESCRIPTION))
            ListView1.Items.Add(CreateListItem("LPI_QTY", mRes.GetString("VinLpnsVo1QtyLbl"), Item.LPI_QTY))
            ListView1.Items.Add(CreateListItem("LPI_QTY_BOOKING", mRes.GetString("VinLpnsVo1QtBookingLbl"), Item.LPI_QTY_BOOKING))
            ' Available quantity is derived, not stored: LPI_QTY 10 with LPI_QTY_BOOKING 3 shows
            ' 7.
            ListView1.Items.Add(CreateListItem("LPI_QTY_AVAILABLE", mRes.GetString("VinLpnsVo1QtyAvailableLbl"), (Item.LPI_QTY - Item.LPI_QTY_BOOKING)))
            ListView1.Items.Add(CreateListItem("UOM_DESCRIPTION", mRes.GetString("VinLpnsVo1UomDescriptionLbl"), Item.UOM_DESCRIPTION))
            ' These row keys keep MAI_ prefixes while their values come from LPI_ fields; any code
            ' that looks rows up by key must use these names.
            ListView1.Items.Add(CreateListItem("MAI_SERIAL_NUMBER", mRes.GetString("VinLpnsVo1SerialLbl"), Item.LPI_SERIAL))
            ListView1.Items.Add(CreateListItem("MAI_LOT", mRes.GetString("VinLpnsVo1LotLbl"), Item.LPI_LOT))
            ListView1.Items.Add(CreateListItem("MAI_EXPIRY_DATE", mRes.GetString("VinLpnsVo1ExpiryDateLbl"), Item.LPI_EXPIRY_DATE))
            ListView1.Items.Add(CreateListItem("MAI_CREATED_DATE", mRes.GetString("VinLpnsVo1CreatedDateLbl"), Item.LPI_CREATED_DATE))
            ListView1.Items.Add(CreateListItem("MAI_WEIGHING", mRes.GetString("VinLpnsVo1WeightLbl"), Item.LPI_WEIGHT))

            'Add Group
            ListView1.Groups.Add(
                            New ListViewGroup(mRes.GetString("VinLpnsVo1GrpGeneralLbl"), HorizontalAlignment.Left)
            )
            ListView1.Groups.Add(
                            New ListViewGroup(mRes.GetString("VinLpnsVo1GrpInventoryLbl"), HorizontalAlignment.Left)
            )

            ' Grouping is by position, so the order of the Add calls above decides each row's
            ' group; inserting a row shifts every later index.
            ListView1.Items(0).Group = ListView1.Groups(0)
            ListView1.Items(1).Group = ListView1.Groups(0)
            ListView1.Items(2).Group = ListView1.Groups(0)
            ListView1.Items(3).Group = ListView1.Groups(0)
            ListView1.Items(4).Group = ListView1.Groups(0)
            ListView1.Items(5).Group = ListView1.Groups(0)
            ListView1.Items(6).Group = ListView1.Groups(0)

            ListView1.Items(7).Group = ListView1.Groups(1)
            ListView1.Items(8).Group = ListView1.Groups(1)
            ListView1.Items(9).Group = ListView1.Groups(1)
            ListView1.Items(10).Group = ListView1.Groups(1)
            ListView1.Items(11).Group = ListView1.Groups(1)

        End Using

    End Sub

    ''' <summary>
    ''' Shows six rows for one LPN, with the interface code turned into text by
    ''' GetInterfaceDescription.
    ''' </summary>
    Public Shared Sub ShowLpn(ListView1 As ListView, Lpn As VIN_LPNS_VO6)

        ListView1.Items.Clear()
        ListView1.Groups.Clear()

        Using mRes = New ResXResourceSet(My.Resources.langFile)

            ListView1.Items.Add(CreateListItem("LPN_CODE", mRes.GetString("VinLpnsVo1CodeLbl"), Lpn.LPN_CODE))
            ListView1.Items.Add(CreateListItem("LPN_TYPE", mRes.GetString("VinLpnsVo1TypeLbl"), Lpn.LPT_DESCRIPTION))
            ListView1.Items.Add(CreateListItem("LPN_STATE", mRes.GetString("VinLpnsVo1StateLbl"), Lpn.LPS_DESCRIPTION))
            ListView1.Items.Add(CreateListItem("LPN_INTERFACE", mRes.GetString("VinLpnsVo1InterfaceLbl"), GetInterfaceDescription(Lpn.LPN_INTERFACE)))
            ListView1.Items.Add(CreateListItem("LPN_CHILDS", mRes.GetString("VinLpnsVo3ChildsLbl"), Lpn.LPN_CHILDS))
            ListView1.Items.Add(CreateListItem("LPN_LOCATION", mRes.GetString("VinLpnsVo1LpnLocationLbl"), Lpn.LPN_LOCATION))

            'Add Group
            ListView1.Groups.Add(
                New ListViewGroup(mRes.GetString("VinLpnsVo1LPNLbl"), HorizontalAlignment.Left)
            )
            ListView1.Groups.Add(
                New ListViewGroup(mRes.GetString("VinLpnsVo3LPNLocationLbl"), HorizontalAlignment.Left)
            )

            ListView1.Items(0).Group = ListView1.Groups(0)
            ListView1.Items(1).Group = ListView1.Groups(0)
            ListView1.Items(2).Group = ListView1.Groups(0)
            ListView1.Items(3).Group = ListView1.Groups(0)
            ListView1.Items(4).Group = ListView1.Groups(0)

            ' Only the sixth row, the location, goes in the second group; rows 0 to 4 share the
            ' first.
            ListView1.Items(5).Group = ListView1.Groups(1)

        End Using

    End Sub

    ''' <summary>
    ''' Only the exact codes "OI" and "CI" get a label; any other code, including Nothing, yields an
    ''' empty string.
    ''' </summary>
    Public Shared Function GetInterfaceDescription(Code As String) As String

        Select Case Code
            Case "OI"
                Return "Abierta"
            Case "CI"
                Return "Cerrada"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Returns a Date, or Nothing when there is no usable value. Nothing, text that trims to the
    ''' bare separators "/  /", and anything that fails to parse all give Nothing. Unlike CTypeDate,
    ''' this lets callers tell a real date from a missing one.
    ''' </summary>
    Public Shared Function CTypeDateString(o As Object, Optional culture As CultureInfo = Nothing) As Object

        Try

            ' Establece la logica de verificación de Dbnull
            If (o Is Nothing) Then
                Return Nothing
            ElseIf o.ToString().Trim() = "/  /" Then
                Return Nothing
            End If
            ' Establece la origen de datos para obtener la cultura local
            If (culture Is Nothing) Then
                culture = New CultureInfo("es-CO", True)
            End If

            ' Retorna el dato tipo date con el formato cultura indicado
            Return Date.Parse(o, culture)

        Catch ex As Exception

            '  Retorna la variable vacía para tipo date
            Return Nothing

        End Try


    End Function


    ''' <summary>
    ''' Sorts by a property named in text, such as "PRT_NAME DESC". The method builds the lambda x
    ''' =&gt; x.PRT_NAME and calls Queryable.OrderByDescending through reflection. The result stays
    ''' an IQueryable, so a LINQ provider can run the sort.
    ''' </summary>
    Public Shared Function OrderBy(Of T)(ByVal source As IQueryable(Of T),
                              ByVal sortExpression As String) As IQueryable(Of T)
        If source Is Nothing Then
            Throw New ArgumentNullException("source", "source is null.")
        End If

        If String.IsNullOrEmpty(sortExpression) Then
            Throw New ArgumentException("sortExpression is null or empty.", "sortExpression")
        End If

        ' The split uses single spaces, so "Name  desc" with two spaces leaves an empty second
        ' part and sorts ascending.
        Dim parts As String() = sortExpression.Split(New Char() {" "c})
        Dim isDescending As Boolean = False
        Dim propertyName As String = ""
        Dim tType As Type = GetType(T)

        ' A leading space makes the first part empty, so the source comes back unsorted.
        If parts.Length > 0 AndAlso parts(0) <> "" Then
            propertyName = parts(0)

            If parts.Length > 1 Then
                ' Descending is chosen when the second word contains "esc", so "DESC" and "desc"
                ' match while "asc" or any other word sorts ascending.
                isDescending = parts(1).ToLower().Contains("esc")
            End If

        ' GetProperty matches the name case-sensitively, so "prt_name" will not find PRT_NAME and
        ' throws below.
        Dim prop As PropertyInfo = tType.GetProperty(propertyName)

        If prop Is Nothing Then
            Throw New ArgumentException(String.Format("No property '{0}' on type '{1}'",
                                                        propertyName, tType.Name))
        End If

        Dim funcType As Type = GetType(Func(Of ,)) _
            .MakeGenericType(tType, prop.PropertyType)

        ' Picks the generic Expression.Lambda overload that takes a body and parameters. Either
        ' two-parameter generic overload accepts the ParameterExpression array passed, and it is
        ' closed over Func(Of T, property type).
        Dim lambdaBuilder As MethodInfo = GetType(Expression).GetMethods(). _
                                            First(Function(x) _
                                                x.Name = "Lambda" AndAlso _
                                                x.ContainsGenericParameters AndAlso _
                                                x.GetParameters().Length = 2) _
                                            .MakeGenericMethod(funcType)

        Dim parameter As ParameterExpression = Expression.Parameter(tType)

        Dim propExpress As MemberExpression = Expression.[Property](parameter, prop)

        Dim sortLambda As Object = lambdaBuilder.Invoke(Nothing,
                                                            New Object() {propExpress,
                                                                            New ParameterExpression() {parameter}})

        ' Queryable's OrderBy and OrderByDescending taking a source and a key selector are the
        ' two-parameter overloads; the comparer versions take three. The chosen one is closed over
        ' T and the property type.
        Dim sorter As MethodInfo = GetType(Queryable).GetMethods(). _
                                        FirstOrDefault(Function(x) _
                                                            x.Name = (If(isDescending, "OrderByDescending", "OrderBy")) AndAlso _
                                                            x.GetParameters().Length = 2). _
                                        MakeGenericMethod(tType, prop.PropertyType)

        Return DirectCast(sorter.Invoke(Nothing, New Object() {source, sortLambda}), IQueryable(Of T))
        End If

        Return source
    End Function

    ''' <summary>
    ''' Follows InnerException down to the deepest exception and formats only its message, so the
    ''' text of the outer wrappers is dropped.
    ''' </summary>
    Public Shared Function GetInnerExceptionMessage(ex As Exception) As String
        If ex.InnerException Is Nothing Then
            Return GetFormatException(ex.Message)
        ElseIf Not ex.InnerException Is Nothing Then
            Return GetInnerExceptionMessage(ex.InnerException)
        Else
            Return GetFormatException(ex.InnerException.Message)
        End If

    End Function

    ''' <summary>
    ''' Every "ORA-" becomes a "|" marker and the text is split there. A message without the marker
    ''' comes back whole. Otherwise the result is "ORA-" plus the text between the first and second
    ''' markers, so "x ORA-A: one ORA-B: two" gives "ORA-A: one ".
    ''' </summary>
    Private Shared Function GetFormatException(Message As String)
        Dim result As String
        Dim pres As String = "ORA-"
        Dim post As String = "|"
        result = Message.Replace(pres, post)

        Dim lstr As String() = result.Split(post)

        Select Case lstr.Length
            Case 0
                Return Nothing
            Case 1
                Return lstr(0)
            Case Else
                Return pres & lstr(1)
        End Select

    End Function

End Class
