Imports System.Globalization
Imports System.Linq.Expressions
Imports System.Reflection
Imports System.Resources
Imports System.Text.RegularExpressions
Imports Oracle.DataAccess.Client

''' <summary>
''' Every member is Shared and the class keeps no state; each resource helper opens the language
''' resource set anew on every call and disposes it before returning.
''' </summary>
Public Class Util

#Region "Sequence"

    Public Enum ActionForm
        'Identifica la accion que se realizara con algun formulario
        CREAR
        EDITAR
        QUERY
    End Enum

    Public Enum UomTypes
        ''' <summary>
        ''' Base
        ''' </summary>
        ''' <remarks></remarks>
        T1

        ''' <summary>
        ''' Venta
        ''' </summary>
        ''' <remarks></remarks>
        T5

        ''' <summary>
        ''' Empaquetado
        ''' </summary>
        ''' <remarks></remarks>
        T7
    End Enum

    Public Enum StateLpns
        ''' <summary>
        ''' Disponible
        ''' </summary>
        ''' <remarks></remarks>
        DW

        ''' <summary>
        ''' Ubicado dañado
        ''' </summary>
        ''' <remarks></remarks>
        RT

        ''' <summary>
        ''' Ubicado dañado
        ''' </summary>
        ''' <remarks></remarks>
        RR

        ''' <summary>
        ''' Pendiente por Remover
        ''' </summary>
        ''' <remarks></remarks>
        PG

        ''' <summary>
        ''' Removido
        ''' </summary>
        ''' <remarks></remarks>
        RI

        ''' <summary>
        ''' Transito Salida
        ''' </summary>
        ''' <remarks></remarks>
        TS
    End Enum

    Public Enum ProcessOrderStates
        ''' <summary>
        ''' PE - Pendiente
        ''' </summary>
        ''' <remarks></remarks>
        PE

        ''' <summary>
        ''' PR - En Progreso
        ''' </summary>
        ''' <remarks></remarks>
        PR

        ''' <summary>
        ''' CT - Cortada
        ''' </summary>
        ''' <remarks></remarks>
        CT

        ''' <summary>
        ''' SP - Suspendida
        ''' </summary>
        ''' <remarks></remarks>
        SP

        ''' <summary>
        ''' PA - Planning Approved
        ''' </summary>
        ''' <remarks></remarks>
        PA

        ''' <summary>
        ''' PZ - Picking Planning Pending
        ''' </summary>
        ''' <remarks></remarks>
        PZ

        ''' <summary>
        ''' CP - Completada
        ''' </summary>
        ''' <remarks></remarks>
        CP
    End Enum

    Public Enum StateOutboundOrder
        ''' <summary>
        ''' Pendiente
        ''' </summary>
        ''' <remarks></remarks>
        PE

        ''' <summary>
        ''' Reserva
        ''' </summary>
        ''' <remarks></remarks>
        BK

        ''' <summary>
        ''' Tomada
        ''' </summary>
        ''' <remarks></remarks>
        PR

        ''' <summary>
        ''' Validada
        ''' </summary>
        ''' <remarks></remarks>
        AC

        ''' <summary>
        ''' En Proceso
        ''' </summary>
        ''' <remarks></remarks>
        WP

        ''' <summary>
        ''' Cerrada
        ''' </summary>
        ''' <remarks></remarks>
        CP

        ''' <summary>
        ''' Pegado
        ''' </summary>
        ''' <remarks></remarks>
        PG

        ''' <summary>
        ''' Guía Creada
        ''' </summary>
        ''' <remarks></remarks>
        CO
    End Enum

    Public Enum StateOutbound
        ''' <summary>
        ''' Inactivo
        ''' </summary>
        ''' <remarks></remarks>
        I

        ''' <summary>
        ''' Activo
        ''' </summary>
        ''' <remarks></remarks>
        A
    End Enum


    ''' <summary>
    ''' Valor que se utiliza como identificador de ejecución exitosa
    ''' </summary>
    ''' <remarks></remarks>
    Public Const EXIT_SUCCESS As String = "EXIT_SUCCESS"

    Public Enum TaskTypes
        ''' <summary>
        ''' Cycle Count
        ''' </summary>
        ''' <remarks></remarks>
        CI

        ''' <summary>
        ''' Pre Recibo
        ''' </summary>
        ''' <remarks></remarks>
        IB

        ''' <summary>
        ''' Pre Despacho
        ''' </summary>
        ''' <remarks></remarks>
        OB

        ''' <summary>
        ''' Picking Pendiente
        ''' </summary>
        ''' <remarks></remarks>
        PA

        ''' <summary>
        ''' Picking Confirmado
        ''' </summary>
        ''' <remarks></remarks>
        PC

        ''' <summary>
        ''' Picking Cortado
        ''' </summary>
        ''' <remarks></remarks>
        PK

        ''' <summary>
        ''' Packing Cortado
        ''' </summary>
        ''' <remarks></remarks>
        PW

        ''' <summary>
        ''' Planificación
        ''' </summary>
        ''' <remarks></remarks>
        PZ

        ''' <summary>
        ''' Ubicación cancelada
        ''' </summary>
        ''' <remarks></remarks>
        RL

        ''' <summary>
        ''' Reaprovisionamiento
        ''' </summary>
        ''' <remarks></remarks>
        RP

        ''' <summary>
        ''' Cambio de estado
        ''' </summary>
        ''' <remarks></remarks>
        TR

        ''' <summary>
        ''' Recibo
        ''' </summary>
        ''' <remarks></remarks>
        WI
    End Enum

#End Region

#Region "VIN_SEQUENCES"

    ''' <summary>
    ''' Retorna el nuevo valor de la secuencia que se requiere.
    ''' </summary>
    ''' <param name="Name">Nombre de la secuencia</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetSequence(Name As String, ByRef Context As ContextOutbound) As Long
        ' The name is pasted into the SQL text because a sequence name cannot be sent as a bind
        ' parameter, so this pattern is the only guard. It allows one optional schema prefix, so
        ' SEQ_X and OWNER.SEQ_X pass, while anything with spaces, quotes or a second dot is
        ' rejected before the query runs.
        If Name Is Nothing OrElse Not Regex.IsMatch(Name, "^[A-Za-z][A-Za-z0-9_$#]*(\.[A-Za-z][A-Za-z0-9_$#]*)?$") Then
            Throw New ArgumentException("Nombre de secuencia no válido.", "Name")
        End If
        Dim strQuery As String = String.Format("SELECT {0}.NEXTVAL FROM DUAL", Name)
        ' SELECT from DUAL yields exactly one row, so one MoveNext is enough to reach the value.
        Using iEnumerator = Context.Database.SqlQuery(Of Long)(strQuery).GetEnumerator()
            iEnumerator.MoveNext()
            Return iEnumerator.Current
        End Using
    End Function

    Public Shared Function SP_SEQUENCE_NEXTVAL(p_SEQUENCE_NAME As String, P_INCREMENT As Decimal, ByRef Context As ContextOutbound) As Decimal
        Try
            ' The empty string given as the initial value makes the output parameter a String; the
            ' implicit conversion on return turns it into Decimal and throws if the procedure
            ' hands back text that is not numeric.
            Dim ParameterNextval As ObjectParameter = New ObjectParameter("p_NEXTVAL", "")
            Call Context.PK_UTIL_SP_SEQUENCE_NEXTVAL(p_SEQUENCE_NAME, P_INCREMENT, ParameterNextval)
            Return ParameterNextval.Value
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region


#Region "CREATEDON TSW_WAREHOUSE_SETTINGS"

    ''' <summary>
    ''' Retorna la fecha actual del sistema
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetCurrentDate(ByRef Context As ContextOutbound) As Date
        ' CURRENT_DATE is taken from the database session, not the client clock, so every
        ' workstation gets the same reference date.
        Dim strQuery As String = "SELECT CURRENT_DATE FROM DUAL"
        Using iEnumerator = Context.Database.SqlQuery(Of Date)(strQuery).GetEnumerator()
            iEnumerator.MoveNext()
            Return iEnumerator.Current
        End Using
    End Function

#End Region


#Region "Control de Validaciones"

    ''' <summary>
    ''' Intended for a KeyPress handler: the result is meant for e.Handled, so True discards the
    ''' key. Digits and control keys such as Backspace get through, and so does DecimalChar when
    ''' given. The count of decimal characters already typed is not checked.
    ''' </summary>
    Public Shared Function TxtOnlyNumber(ByVal KeyChar As Char, Optional ByVal DecimalChar As String = Nothing) As Boolean
        If Char.IsDigit(KeyChar) Then Return False
        If Char.IsControl(KeyChar) Then Return False
        If (DecimalChar IsNot Nothing) And (DecimalChar = KeyChar) Then Return False
        Return True
    End Function

#End Region

#Region "Conversion de tipos"

    Public Shared Function CTypeDate(ByVal o As Object, ByVal Optional culture As CultureInfo = Nothing) As Date
        Dim res As Date
        Try
            ' Returning Nothing from a Date function yields Date.MinValue, the same result as text
            ' that fails to parse. Callers cannot tell a missing value from a malformed one.
            If o Is Nothing Then Return Nothing
            ' The es-CO culture reads day before month, so "03/04" is the third of April.
            If culture Is Nothing Then culture = New CultureInfo("es-CO", True)
            res = Date.Parse(CType(o, String), culture)
        Catch ex As Exception
            res = Nothing
        End Try
        Return res
    End Function

#End Region

#Region "Personalizaciones de controles"
    ''' <summary>
    ''' Aplicar estilos a las columnas de un control dataGridView
    ''' </summary>
    ''' <param name="Dgv">Control dataGridView al cual se aplicara el estilo personalizado</param>
    ''' <param name="ColumnName">Nombre de la columna que se aplicara el estilo personalizado</param>
    ''' <param name="Header">Texto de cabecera de la columna</param>
    ''' <param name="Width">Ancho de la columna</param>
    ''' <param name="Index">Orden de las columnas</param>
    ''' <param name="IsReadOnly">Determina si la columna permitira edicion o no</param>
    ''' <param name="Color">Color de fondo</param>
    ''' <remarks></remarks>
    Public Shared Sub ApplyCustomStyleDColumn(ByRef Dgv As DataGridView, ColumnName As String, Header As String, Width As Integer, Index As Integer, Optional IsReadOnly As Boolean = True, Optional Color As Color = Nothing)
        ' ColumnName must name a column already in the grid; the indexer does not create one.
        Dgv.Columns(ColumnName).Visible = True
        Dgv.Columns(ColumnName).HeaderText = Header
        Dgv.Columns(ColumnName).Width = Width
        Dgv.Columns(ColumnName).DisplayIndex = Index
        TorreVo.CCLUtilidades.KeepColumnStyles(Dgv)
        Dgv.Columns(ColumnName).ReadOnly = IsReadOnly
        ' The default Color is Color.Empty, which clears the cell back color so the column takes
        ' the grid's own default.
        Dgv.Columns(ColumnName).DefaultCellStyle.BackColor = Color
    End Sub

    ''' <summary>
    ''' Aplicar estilos a las columnas de un control dataGridView
    ''' </summary>
    ''' <param name="Dgv">Control dataGridView al cual se aplicara el estilo personalizado</param>
    ''' <param name="Ds">DataSource que se utilizara para representar los items de la lista</param>
    ''' <param name="Name">Nombre que se utilizara para identificar la columna</param>
    ''' <param name="DataPropertyName">Indica el nombre de la propiedad que identifica el valor seleccionado</param>
    ''' <param name="Header">Texto de cabecera de la columna</param>
    ''' <param name="DisplayMember">Indica la propiedad que se mostrara en los items del BindingSource</param>
    ''' <param name="ValueMember">Indica la propiedad se utilizara para obtener el valor</param>
    ''' <param name="Width">Ancho de la columna</param>
    ''' <param name="Index">Orden de las columnas</param>
    ''' <param name="IsReadOnly">Determina si la columna permitira edicion o no</param>
    ''' <remarks></remarks>
    Public Shared Sub ApplyCustomStyleComboBoxColumn(ByRef Dgv As DataGridView, Ds As Object, Name As String,
                                                     DataPropertyName As String, Header As String,
                                                     DisplayMember As String, ValueMember As String,
                                                     Width As Integer, Index As Integer, Optional IsReadOnly As Boolean = True)

        Dim cComboBox As New DataGridViewComboBoxColumn
        ' Ds is late bound, so it needs an instance ToArray method such as the one on List(Of T);
        ' extension methods are not found through late binding.
        cComboBox.DataSource = Ds.ToArray()
        cComboBox.DisplayMember = DisplayMember
        cComboBox.ValueMember = ValueMember
        cComboBox.DataPropertyName = DataPropertyName
        cComboBox.Name = Name
        cComboBox.HeaderText = Header
        cComboBox.Width = Width
        cComboBox.DisplayIndex = Index

        If IsReadOnly Then
            cComboBox.ReadOnly = True
            ' With no drop-down button drawn, a read-only combo cell shows only the display text.
            cComboBox.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
        End If

        Dgv.Columns.Add(cComboBox)
    End Sub

    ''' <summary>
    ''' Convierte un objecto en tipo string a un tipo DateTime
    ''' </summary>
    ''' <param name="o">Objetc a convertir</param>
    ''' <returns>Si el Object es distinto de String o no es posible parsearlo a Date se retorna un Nothing en caso contrario retorna un tipo Date</returns>
    ''' <remarks></remarks>
    Public Shared Function CTypeDateString(o As Object, Optional culture As CultureInfo = Nothing) As Object
        Try
            If o Is Nothing Then Return Nothing
            ' The text "/  /" is treated as no date and returns Nothing rather than a parse
            ' failure.
            If o.ToString.Trim = "/  /" Then Return Nothing
            If culture Is Nothing Then culture = New CultureInfo("es-CO", True)
            ' The return type is Object, so a failed parse comes back as Nothing instead of
            ' Date.MinValue.
            Return Date.Parse(CType(o, String), culture)
        Catch
            Return Nothing
        End Try
    End Function

#End Region

#Region "Util.ResX"

    ''' <param name="Key">Clave del mensaje que se desea recuperar </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetResxMessage(Key As String) As String
        Using ResXrs As New ResXResourceSet(My.Resources.Resources.langFile)
            ' A key not found in the resource set gives Nothing, not an exception.
            Return ResXrs.GetString(Key)
        End Using
    End Function

    Public Shared Function DropDownListFirstValue() As String()
        Dim ArrString As String() = New String(2) {}
        Using ResXrs As New ResXResourceSet(My.Resources.Resources.langFile)
            ' Index 0 holds the display text and index 1 the id for the first entry of a drop-down
            ' list.
            ArrString(0) = ResXrs.GetString("DdlFirstValueName")
            ArrString(1) = ResXrs.GetString("DdlFirstValueId")
        End Using
        Return ArrString
    End Function

#End Region

#Region "Creadores de Items y controles"
    Private Shared Function CreateListItem(Name As String, Text As String, Value As Object) As ListViewItem
        Dim ListItem As New ListViewItem
        ' The "I" and "V" prefixes keep the label item and its value subitem under different keys
        ' for the same field.
        ListItem.Name = "I" + Name
        ListItem.Text = Text
        Using ResXrs As New ResXResourceSet(My.Resources.Resources.langFile)
            Dim ListSubItem As ListViewItem.ListViewSubItem
            ListSubItem = New ListViewItem.ListViewSubItem
            ListSubItem.Name = "V" + Name
            ' A missing value shows a localized placeholder instead of an empty cell.
            If Value Is Nothing Then
                ListSubItem.Text = ResXrs.GetString("VinListViewLpnsNothingLbl")
            Else
                ' Assigning a number or date to Text converts it with the current culture.
                ListSubItem.Text = Value
            End If
            ListItem.SubItems.Add(ListSubItem)
        End Using
        Return ListItem
    End Function

    ''' <param name="ListView1">ListView a donde se mostrara la información</param>
    ''' <param name="Item">Objeto que contiene la información</param>
    ''' <remarks></remarks>
    Public Shared Sub ShowItemDetail(ListView1 As ListView, Item As VIN_LPNITEMS_VO1)
        'Limpiar el control por completo
        ListView1.Items.Clear()
        ' Groups are cleared along with items so repeated calls do not pile up duplicate groups.
        ListView1.Groups.Clear()
        Using ResXrs As New ResXResourceSet(My.Resources.Resources.langFile)
            'Adicionar los items con el contenido del item LPN
            ListView1.Items.Add(CreateListItem("MAI_SKU", ResXrs.GetString("VinLpnsVo1SkuLbl"), Item.MAI_SKU))
            ListView1.Items.Add(CreateListItem("MAI_DESCRIPTION", ResXrs.GetString("VinLpnsVo1DescriptionLbl"), Item.MAI_DESCRIPTION))
            ListView1.Items.Add(CreateListItem("MAI_SKU2", ResXrs.GetString("VinLpnsVo1Sku2Lbl"), Item.MAI_SKU2))
            ListView1.Items.Add(CreateListItem("ITT_DESCRIPTION", ResXrs.GetString("VinLpnsVo1IttDescriptionLbl"), Item.ITT_DESCRIPTION))
            ListView1.Items.Add(CreateListItem("LPN_LOCATION", ResXrs.GetString("VinLpnsVo1LpnLocationLbl"), Item.LPN_LOCATION))
            ListView1.Items.Add(CreateListItem("LST_DESCRIPTION", ResXrs.GetString("VinLpnsVo1LocationStateLbl"), Item.LST_DESCRIPTION))
            ListView1.Items.Add(CreateListItem("MAI_SLOTTING_CLASIFICATION", ResXrs.GetString("VinLpnsVo1SlottinClasificationLbl"), Item.MAI_SLOTTING_CLASSIFICATION))
            ListView1.Items.Add(CreateListItem("LPI_QTY", ResXrs.GetString("VinLpnsVo1QtyLbl"), Item.LPI_QTY))
            ListView1.Items.Add(CreateListItem("LPI_QTY_AVAILABLE", ResXrs.GetString("VinLpnsVo1QtyAvailableLbl"), Item.LPI_QTY_AVAILABLE))
            ListView1.Items.Add(CreateListItem("UOM_DESCRIPTION", ResXrs.GetString("VinLpnsVo1UomDescriptionLbl"), Item.UOM_DESCRIPTION))
            ListView1.Items.Add(CreateListItem("UOM_SEC_DESCRIPTION", ResXrs.GetString("VinLpnsVo1UomSecDescriptionLbl"), Item.UOM_SEC_DESCRIPTION))
            ListView1.Items.Add(CreateListItem("MAI_PACKAGING", ResXrs.GetString("VinLpnsVo1PackagingLbl"), Item.MAI_PACKAGING))
            ListView1.Items.Add(CreateListItem("MAI_STATE", ResXrs.GetString("VinLpnsVo1StateLbl"), Item.MAI_STATE))
            ListView1.Items.Add(CreateListItem("MAI_PRICE", ResXrs.GetString("VinLpnsVo1PriceLbl"), Item.MAI_PRICE))
            ListView1.Items.Add(CreateListItem("LPI_SERIAL", ResXrs.GetString("VinLpnsVo1SerialLbl"), Item.LPI_SERIAL))
            ListView1.Items.Add(CreateListItem("LPI_LOT", ResXrs.GetString("VinLpnsVo1LotLbl"), Item.LPI_LOT))
            ListView1.Items.Add(CreateListItem("LPI_EXPIRY_DATE", ResXrs.GetString("VinLpnsVo1ExpiryDateLbl"), Item.LPI_EXPIRY_DATE))
            ListView1.Items.Add(CreateListItem("LPI_CREATED_DATE", ResXrs.GetString("VinLpnsVo1CreatedDateLbl"), Item.LPI_CREATED_DATE))
            ListView1.Items.Add(CreateListItem("LPI_WEIGHT", ResXrs.GetString("VinLpnsVo1WeightLbl"), Item.LPI_WEIGHT))
            '' Seccion de los grupos
            ListView1.Groups.Add(New ListViewGroup(ResXrs.GetString("VinLpnsVo1GrpItemLbl"), HorizontalAlignment.Left))
            ListView1.Groups.Add(New ListViewGroup(ResXrs.GetString("VinLpnsVo1GrpGeneralLbl"), HorizontalAlignment.Left))
            ListView1.Groups.Add(New ListViewGroup(ResXrs.GetString("VinLpnsVo1GrpInventoryLbl"), HorizontalAlignment.Left))
            ListView1.Groups.Add(New ListViewGroup(ResXrs.GetString("VinLpnsVo1GrpSpecifyLbl"), HorizontalAlignment.Left))
            ' The group titled with a single space acts as an untitled trailing section.
            ListView1.Groups.Add(New ListViewGroup(" ", HorizontalAlignment.Left))
            'Agregar los Items a los Grupos
            ListView1.Items.Item(0).Group = ListView1.Groups(0)
            ListView1.Items.Item(1).Group = ListView1.Groups(0)
            ListView1.Items.Item(2).Group = ListView1.Groups(0)
            ListView1.Items.Item(3).Group = ListView1.Groups(0)
            ListView1.Items.Item(4).Group = ListView1.Groups(0)
            ListView1.Items.Item(5).Group = ListView1.Groups(0)
            ListView1.Items.Item(6).Group = ListView1.Groups(0)
            ListView1.Items.Item(7).Group = ListView1.Groups(0)
            ListView1.Items.Item(8).Group = ListView1.Groups(0)
            ListView1.Items.Item(9).Group = ListView1.Groups(1)
            ListView1.Items.Item(10).Group = ListView1.Groups(1)
            ListView1.Items.Item(11).Group = ListView1.Groups(1)
            ListView1.Items.Item(12).Group = ListView1.Groups(1)
            ListView1.Items.Item(13).Group = ListView1.Groups(1)
            ListView1.Items.Item(14).Group = ListView1.Groups(2)
            ListView1.Items.Item(15).Group = ListView1.Groups(2)
            ListView1.Items.Item(16).Group = ListView1.Groups(2)
            ListView1.Items.Item(17).Group = ListView1.Groups(2)
            ListView1.Items.Item(18).Group = ListView1.Groups(2)
            ' Only 19 items are added above (0 to 18), so these run only on a list that holds more.
            If ListView1.Items.Count > 28 Then
                ListView1.Items.Item(19).Group = ListView1.Groups(2)
                ListView1.Items.Item(20).Group = ListView1.Groups(2)
                ListView1.Items.Item(21).Group = ListView1.Groups(2)
                ListView1.Items.Item(22).Group = ListView1.Groups(3)
                ListView1.Items.Item(23).Group = ListView1.Groups(3)
                ListView1.Items.Item(24).Group = ListView1.Groups(3)
                ListView1.Items.Item(25).Group = ListView1.Groups(3)
                ListView1.Items.Item(26).Group = ListView1.Groups(3)
                ListView1.Items.Item(27).Group = ListView1.Groups(4)
                ListView1.Items.Item(28).Group = ListView1.Groups(4)
            End If
        End Using
    End Sub

    ''' <param name="ListView1">ListView a donde se mostrara la información</param>
    ''' <param name="Lpn">Objeto que contiene la información</param>
    ''' <remarks></remarks>
    Public Shared Sub ShowLpn(ListView1 As ListView, Lpn As VIN_LPNS_VO3)
        'Limpiar el control por completo
        ListView1.Items.Clear()
        ListView1.Groups.Clear()
        Using ResXrs As New ResXResourceSet(My.Resources.Resources.langFile)
            'Crear y Agregar los Items a la Vista
            ListView1.Items.Add(CreateListItem("LPN_CODE", ResXrs.GetString("VinLpnsVo1CodeLbl"), Lpn.LPN_CODE))
            ListView1.Items.Add(CreateListItem("LPN_TYPE", ResXrs.GetString("VinLpnsVo1TypeLbl"), Lpn.LPT_DESCRIPTION))
            ListView1.Items.Add(CreateListItem("LPN_STATE", ResXrs.GetString("VinLpnsVo1StateLbl"), Lpn.LPS_DESCRIPTION))
            ListView1.Items.Add(CreateListItem("LPN_INTERFACE", ResXrs.GetString("VinLpnsVo1InterfaceLbl"), Lpn.LPN_INTERFACE))
            ListView1.Items.Add(CreateListItem("LPN_LOCATION_TYPE", ResXrs.GetString("VinLpnsVo1LpnLocationLbl"), Lpn.LPN_LOCATION))
            ListView1.Items.Add(CreateListItem("LPN_LOCATION_ID", ResXrs.GetString("VinLpnsVo1LocationStateLbl"), Lpn.LST_DESCRIPTION))
            ListView1.Items.Add(CreateListItem("LPN_CREATED_BY", ResXrs.GetString("VinLpnsVo1CreatedByLbl"), Lpn.LPN_CREATED_BY))
            ListView1.Items.Add(CreateListItem("LPN_CREATED_ON", ResXrs.GetString("VinLpnsVo1CreatedOnLbl"), Lpn.LPN_CREATED_ON))
            ListView1.Items.Add(CreateListItem("LPN_MODIFIED_BY", ResXrs.GetString("VinLpnsVo1ModifiedByLbl"), Lpn.LPN_MODIFIED_BY))
            ListView1.Items.Add(CreateListItem("LPN_MODIFIED_ON", ResXrs.GetString("VinLpnsVo1ModifiedOnLbl"), Lpn.LPN_MODIFIED_ON))
            '' Seccion de los grupos
            ListView1.Groups.Add(New ListViewGroup(ResXrs.GetString("VinLpnsVo1LPNLbl"), HorizontalAlignment.Left))
            ListView1.Groups.Add(New ListViewGroup(" ", HorizontalAlignment.Left))
            'Agregar los Items a los Grupos
            ListView1.Items.Item(0).Group = ListView1.Groups(0)
            ListView1.Items.Item(1).Group = ListView1.Groups(0)
            ListView1.Items.Item(2).Group = ListView1.Groups(0)
            ListView1.Items.Item(3).Group = ListView1.Groups(0)
            ListView1.Items.Item(4).Group = ListView1.Groups(0)
            ListView1.Items.Item(5).Group = ListView1.Groups(1)
            ListView1.Items.Item(6).Group = ListView1.Groups(1)
            ListView1.Items.Item(7).Group = ListView1.Groups(1)
            ListView1.Items.Item(8).Group = ListView1.Groups(1)
        End Using
    End Sub

    ''' <summary>
    ''' Sorts an IQueryable by a property named at run time. The sort key is built as an expression
    ''' tree so a LINQ provider such as Entity Framework can translate it. For example, "LPN_CODE
    ''' desc" becomes OrderByDescending(Function(x) x.LPN_CODE).
    ''' </summary>
    Public Shared Function OrderBy(Of T)(source As IQueryable(Of T), sortExpression As String) As IQueryable(Of T)
        If source Is Nothing Then
            Throw New ArgumentNullException("source", "source is null.")
        End If

        If String.IsNullOrEmpty(sortExpression) Then
            Throw New ArgumentException("sortExpression is null or empty.", "sortExpression")
        End If

        ' Only the first two words are used. Any further words are ignored.
        Dim parts As String() = sortExpression.Split(" ")
        Dim descending As Boolean = False
        Dim propertyName As String = ""
        Dim tType As Type = GetType(T)

        ' A leading space leaves the first word empty, and the source is then returned unsorted
        ' rather than rejected.
        If parts.Length > 0 AndAlso parts(0) <> "" Then
            propertyName = parts(0)

            If parts.Length > 1 Then
                ' Any second word containing "esc", in any case, sorts descending, so "DESC" and
                ' "descending" both do; "ASC" and anything else sort ascending.
                descending = parts(1).ToLower().Contains("esc")
            End If

            ' Property lookup is case-sensitive and finds only public instance properties.
            Dim prop As PropertyInfo = tType.GetProperty(propertyName)

            If prop Is Nothing Then
                Throw New ArgumentException(String.Format("No property '{0}' on type '{1}'", propertyName, tType.Name))
            End If

            ' The lambda is typed with the property's real type instead of Object. Boxing the key
            ' into Object would add a conversion that the query provider may not translate.
            Dim funcType As Type = GetType(Func(Of ,)).MakeGenericType(tType, prop.PropertyType)
            ' This picks the generic Expression.Lambda(Of TDelegate) overload that takes a body
            ' and a parameter array.
            Dim lambdaBuilder As MethodInfo = GetType(Expression).GetMethods().First(Function(x) x.Name = "Lambda" AndAlso x.ContainsGenericParameters AndAlso x.GetParameters().Length = 2).MakeGenericMethod(funcType)
            Dim parameter As ParameterExpression = Expression.Parameter(tType)
            Dim propExpress As MemberExpression = Expression.[Property](parameter, prop)
            Dim sortLambda As Object = lambdaBuilder.Invoke(Nothing, New Object() {propExpress, New ParameterExpression() {parameter}})
            ' The two-parameter overload excludes the variant that takes an IComparer.
            Dim sortMethod As MethodInfo = GetType(Queryable).GetMethods().FirstOrDefault(Function(x) x.Name = (If(descending, "OrderByDescending", "OrderBy")) AndAlso x.GetParameters().Length = 2)

            Dim method As MethodInfo = sortMethod.MakeGenericMethod(tType, prop.PropertyType)
            Return DirectCast(method.Invoke(Nothing, New Object() {source, sortLambda}), IQueryable(Of T))
        Else
            Return source
        End If

    End Function

#End Region

#Region "Validación de datos"

    ''' <summary>
    ''' Valida si la fecha ingresada es válida para el calendario
    ''' </summary>
    ''' <param name="Dia"></param>
    ''' <param name="Mes"></param>
    ''' <param name="Anio"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ValidarFecha(ByVal Dia As Integer, ByVal Mes As Integer, ByVal Anio As Integer) As Boolean
        Dim valida As Boolean
        Try
            ' DaysInMonth throws for a month outside 1 to 12 or a year outside 1 to 9999, and the
            ' catch turns that into False. For February of a leap year MaxDay is 29, so Dia 29
            ' passes and 30 fails.
            Dim MaxDay = Date.DaysInMonth(Anio, Mes)
            If Dia >= 1 AndAlso Dia <= MaxDay Then
                valida = True
            Else
                valida = False
            End If
        Catch ex As Exception
            valida = False
        End Try
        Return valida
    End Function

#End Region

#Region " Captura de Exceptiones de Oracle"

    ''' <summary>
    ''' Devuelve el mensaje de la excepcion
    ''' </summary>
    ''' <param name="ex"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetInnerExceptionMessage(ByVal ex As Exception) As String
        ' The recursion walks down to the innermost exception, which for database calls carries
        ' the provider's own message.
        If ex.InnerException Is Nothing Then
            Return GetFormatException(ex.Message)
        ElseIf ex.InnerException IsNot Nothing Then
            Return GetInnerExceptionMessage(ex.InnerException)
        Else
            Return GetFormatException(ex.InnerException.Message)
        End If
    End Function
    ''' <summary>
    ''' Devuelve solo el mensaje de error de oracle
    ''' </summary>
    ''' <param name="Message"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function GetFormatException(ByVal Message As String)
        Dim strOra As String = "ORA-"
        ' A "|" already present in the message is also treated as a separator.
        Dim [char] As String = "|"
        Dim mensaje As String = Message.Replace(strOra, [char])
        Select Case mensaje.Split([char]).Length
            Case 0
                Return Nothing
            Case 1
                Return mensaje.Split([char])(0)
            Case Else
                Return strOra + mensaje.Split([char])(1)
        End Select
    End Function

#End Region

#Region "DataBase"

    ''' <summary>
    ''' Establece los valores de los parámetros que requiere la ejecución de lor comandos
    ''' </summary>
    ''' <param name="Comando"></param>
    ''' <param name="ParameterName"></param>
    ''' <param name="ParameterDirection"></param>
    ''' <param name="OracleDbType"></param>
    ''' <param name="Value"></param>
    ''' <remarks></remarks>
    Public Shared Sub SetParameter(ByVal Comando As OracleCommand, ByVal ParameterName As String, _
                        ByVal ParameterDirection As ParameterDirection, _
                        ByVal OracleDbType As OracleDbType, _
                    Optional ByVal Value As Object = Nothing)
        Dim Parameter As OracleParameter
        Try
            Parameter = New OracleParameter()
            Parameter = New OracleParameter()
            Parameter.OracleDbType = OracleDbType
            Parameter.Direction = ParameterDirection
            Parameter.ParameterName = ParameterName
            ' Only Long, Integer, Decimal and String values are ever bound. Zero numbers, empty
            ' strings and values of any other type, such as Date or Boolean, are sent as DBNull,
            ' so a real zero cannot be passed through this helper.
            Parameter.Value = DBNull.Value

            If Value IsNot Nothing Then
                If Value.GetType = GetType(Long) Then
                    If Value <> 0 Then Parameter.Value = Value
                End If
                If Value.GetType = GetType(Integer) Then
                    If Value <> 0 Then Parameter.Value = Value
                End If
                If Value.GetType = GetType(Decimal) Then
                    If Value <> 0 Then Parameter.Value = Value
                End If
                If Value.GetType = GetType(String) Then
                    If Not String.IsNullOrEmpty(Value) Then Parameter.Value = Value
                End If
            End If
            Comando.Parameters.Add(Parameter)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "Datagridview"

    ''' <summary>
    ''' Retorna el valor de una columna
    ''' </summary>
    ''' <param name="dgvc"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetDataGridViewCellValue(dgvc As DataGridViewCell) As Object
        ' Database nulls come back as Nothing, so callers only need one null check.
        If dgvc.Value IsNot DBNull.Value Then
            Return dgvc.Value
        Else
            Return Nothing
        End If
    End Function

#End Region

End Class
