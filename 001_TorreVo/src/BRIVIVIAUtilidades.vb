' Shared helpers for a Windows Forms program that works with Oracle. They turn lists into
' DataTables by reflection, sort types into broad kinds, convert images to and from bytes, show
' message boxes, read resource strings and build Oracle parameters. There is also a DataGridView
' layer. ApplyCustomStyleDColumn enrols a grid with KeepColumnStyles, which saves column state
' across rebinding. PlaceColumnsAsWindowsDoes, run once at start, patches Mono's grid through
' Harmony so DisplayIndex and horizontal scrolling act as on Windows. Both paths reorder columns
' through PutLast, and the Placing flag stops the patched setter from handling its own nested
' calls.
Imports System.Data.OleDb
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing.Imaging
Imports Oracle.DataAccess.Client
Public Module CCLUtilidades
    Public Const EXIT_SUCCESS As String = "EXIT_SUCCESS"

    Public Enum TaskTypes
        CI = 0
        IB = 1
        OB = 2
        PA = 3
        PC = 4
        PK = 5
        PW = 6
        PZ = 7
        RL = 8
        RP = 9
        TR = 10
        WI = 11
    End Enum

    ''' <summary>
    ''' Values start at 1, so the default 0 of an unset variable names no member.
    ''' </summary>
    Public Enum TipoOrdenamiento
        Ascendente = 1
        Descendente = 2

    End Enum
    ''' <summary>
    ''' The kinds TipoDeDato sorts a type into.
    ''' </summary>
    Public Enum TipoDato
        Texto = 1
        Numerico = 2
        Fecha = 3
        FalsoVerdadero = 4
    End Enum


    ''' <summary>
    ''' Show is modeless, so the call returns at once; DoEvents lets the dialog paint before control
    ''' goes back to the caller.
    ''' </summary>
    Public Sub ExportarExcel(ByVal dtDatos As DataTable, ByVal boolVisualizarArchivo As Boolean, ByVal ListView As ListView, ByVal boolDatosAgrupados As Boolean)
        Dim ExportarDatosDialog As New BRIVIVIADatagridControlExportarDatosDialog(dtDatos, boolVisualizarArchivo, ListView, boolDatosAgrupados)
        ExportarDatosDialog.Show()
        Application.DoEvents()

    End Sub

    'Funcion para transform un objeto lista a un datatable
    Public Function ToDataTable(Of T)(ByVal List As List(Of T)) As DataTable
        Dim dt As New DataTable()
        dt.TableName = "Table"
        Dim info() As MemberInfo = GetType(T).GetMembers()

        For Each fieldInfo As MemberInfo In info
            If fieldInfo.MemberType = MemberTypes.Property Then
                Dim ignoreProperty As Boolean = False

                Dim attributes As Object() = fieldInfo.GetCustomAttributes(GetType(BrowsableAttribute), False)
                If attributes.Length > 0 Then
                    If Not CType(attributes(0), BrowsableAttribute).Browsable Then
                        ignoreProperty = True
                    End If
                End If

                If Not ignoreProperty Then
                    Dim columna As DataColumn = Nothing
                    Try
                        ' DataColumn does not accept Nullable types, so the underlying type is
                        ' found through GetTypeFiled. For example, Nullable(Of Decimal) has the
                        ' name "Nullable`1" and its FullName contains "System.Decimal", so the
                        ' column becomes Decimal.
                        If CType(fieldInfo, PropertyInfo).PropertyType.Name.Contains("Nullable") Then
                            columna = New DataColumn(fieldInfo.Name, GetTypeFiled(CType(fieldInfo, PropertyInfo).PropertyType))
                        Else
                            columna = New DataColumn(fieldInfo.Name, CType(fieldInfo, PropertyInfo).PropertyType)
                        End If

                    Catch ex As Exception
                        columna = New DataColumn(fieldInfo.Name, GetType(String))
                    End Try
                    dt.Columns.Add(columna)
                End If
            End If
        Next

        For Each element As T In List
            Dim dr As DataRow = dt.NewRow()
            For Each column As DataColumn In dr.Table.Columns
                ' Looked up by the column's name, which is the property's name.
                Dim member As MemberInfo() = GetType(T).GetMember(column.ColumnName)
                If member.Length > 0 Then
                    ' A property that returns Nothing leaves the cell at its default DBNull.
                    If CType(member(0), PropertyInfo).GetValue(element, Nothing) IsNot Nothing Then
                        dr(column.ColumnName) = CType(member(0), PropertyInfo).GetValue(element, Nothing)
                    End If
                End If
            Next
            dt.Rows.Add(dr)
        Next

        Return dt
    End Function

    ''' <summary>
    ''' Matching is by substring of FullName, so Nullable wrappers fall into the kind of their inner
    ''' type: Nullable(Of Int32) gives Numerico. A type matching none of the checks reaches the end
    ''' and returns the enum's default 0.
    ''' </summary>
    Public Function TipoDeDato(Tipo As Type) As TipoDato
        If Tipo.FullName.Contains("System.Decimal") _
          Or Tipo.FullName.Contains("System.Double") _
          Or Tipo.FullName.Contains("System.Short") _
          Or Tipo.FullName.Contains("System.Integer") _
          Or Tipo.FullName.Contains("System.Long") _
          Or Tipo.FullName.Contains("System.Single") _
          Or Tipo.FullName.Contains("System.UShort") _
          Or Tipo.FullName.Contains("System.UInteger") _
          Or Tipo.FullName.Contains("System.ULong") _
          Or Tipo.FullName.Contains("System.Int32") _
          Or Tipo.FullName.Contains("System.Int16") _
          Or Tipo.FullName.Contains("System.Int64") Then
            Return TipoDato.Numerico
        ElseIf Tipo.FullName.Contains("System.String") _
           Or Tipo.FullName.Contains("System.Char") Then
            Return TipoDato.Texto
        ElseIf Tipo.FullName.Contains("System.DateTime") Then
            Return TipoDato.Fecha
        ElseIf Tipo.FullName.Contains("System.Boolean") Then
            Return TipoDato.FalsoVerdadero
        End If
    End Function

    ''' <summary>
    ''' Returns True only when the type equals one of the types that Type.GetType resolves from the
    ''' listed names, and False for all others.
    ''' </summary>
    Public Function TipoDeDatoTexto(ByVal TipoDato As Type) As Boolean
        Select Case TipoDato
            Case Type.GetType("System.Decimal"), Type.GetType("System.Double"), Type.GetType("System.Short"), Type.GetType("System.Integer"), Type.GetType("System.Long"), Type.GetType("System.Single"), Type.GetType("System.UShort"), Type.GetType("System.UInteger"), Type.GetType("System.ULong"), Type.GetType("System.Int32"), Type.GetType("System.Int16"), Type.GetType("System.Int64")
                Return True
            Case Else
                Return False
        End Select
    End Function


    ''' <summary>
    ''' Checks run in order and the first substring of FullName that matches wins. For example,
    ''' Nullable(Of Int16) contains "System.Int16" and gives Short. An unmatched type returns
    ''' Nothing.
    ''' </summary>
    Public Function GetTypeFiled(TipoDato As Type) As Type
        Dim tipo As Type = Nothing
        Try
            If TipoDato.FullName.Contains("System.Decimal") Then
                tipo = GetType(Decimal)
            ElseIf TipoDato.FullName.Contains("System.Double") Then
                tipo = GetType(Double)
            ElseIf TipoDato.FullName.Contains("System.Short") Then
                tipo = GetType(Short)
            ElseIf TipoDato.FullName.Contains("System.Integer") Then
                tipo = GetType(Integer)
            ElseIf TipoDato.FullName.Contains("System.Long") Then
                tipo = GetType(Long)
            ElseIf TipoDato.FullName.Contains("System.Single") Then
                tipo = GetType(Single)
            ElseIf TipoDato.FullName.Contains("System.UShort") Then
                tipo = GetType(UShort)
            ElseIf TipoDato.FullName.Contains("System.UInteger") Then
                tipo = GetType(UInteger)
            ElseIf TipoDato.FullName.Contains("System.ULong") Then
                tipo = GetType(ULong)
            ElseIf TipoDato.FullName.Contains("System.Int32") Then
                tipo = GetType(Integer)
            ElseIf TipoDato.FullName.Contains("System.Int16") Then
                tipo = GetType(Short)
            ElseIf TipoDato.FullName.Contains("System.Int64") Then
                tipo = GetType(Long)
            ElseIf TipoDato.FullName.Contains("System.String") Then
                tipo = GetType(String)
            ElseIf TipoDato.FullName.Contains("System.Char") Then
                tipo = GetType(Char)
            ElseIf TipoDato.FullName.Contains("System.DateTime") Then
                tipo = GetType(DateTime)
            ElseIf TipoDato.FullName.Contains("System.Boolean") Then
                tipo = GetType(Boolean)
            End If
        Catch ex As Exception
            Throw ex
        End Try


        Return tipo
    End Function


    ''' <summary>
    ''' If saving fails, the error is shown and whatever bytes the stream holds are returned,
    ''' possibly none.
    ''' </summary>
    Public Function imageToByteArray(imageIn As Image, pformato As ImageFormat) As Byte()
        Dim ms As New MemoryStream()
        Try
            imageIn.Save(ms, pformato)
        Catch ex As Exception
            MessageBox.Show("Ocurrió un error " & ex.Message)
        End Try


        Return ms.ToArray()
    End Function

    ''' <summary>
    ''' The stream is not disposed here; an image from Image.FromStream reads from its stream for as
    ''' long as the image lives. On failure the error is shown and Nothing is returned.
    ''' </summary>
    Public Function byteArrayToImage(byteArrayIn As Byte()) As Image
        Dim retorno As Image = Nothing
        Try
            Dim ms As New MemoryStream(byteArrayIn)
            retorno = Image.FromStream(ms)
        Catch ex As Exception
            MessageBox.Show("Ocurrió un error " & ex.Message)
        End Try

        Return retorno
    End Function


    ''' <summary>
    ''' Shows, titles, sizes and places the named column, then enrols the grid so this state
    ''' survives rebinding under Mono. An omitted Color passes the empty Color value as the cell
    ''' background.
    ''' </summary>
    Public Sub ApplyCustomStyleDColumn(ByVal Dgv As Windows.Forms.DataGridView, ByVal ColumnName As String, ByVal Header As String, ByVal Width As Integer, ByVal Index As Integer, Optional ByVal IsReadOnly As Boolean = True,
                                       Optional ByVal Color As Color = Nothing)

        Dgv.Columns(ColumnName).Visible = True
        Dgv.Columns(ColumnName).HeaderText = Header
        Dgv.Columns(ColumnName).Width = Width
        Dgv.Columns(ColumnName).DisplayIndex = Index
        ' Enrolment happens at most once per grid, so calling this for every column adds no extra
        ' handlers.
        KeepColumnStyles(Dgv)
        Dgv.Columns(ColumnName).ReadOnly = IsReadOnly
        Dgv.Columns(ColumnName).DefaultCellStyle.BackColor = Color

    End Sub

    ' Under Mono a grid drops its generated columns on every DataSource change and makes new ones with
    ' the default caption, width, order, visibility, read-only flag and cell style; Windows keeps them.
    ' A grid styled here keeps each bound column it loses and the order of all its columns, and gives
    ' each new generated column the state of the one of its name it replaces, and every column its old
    ' place, when the binding completes.
    Private ReadOnly KeptColumns As New Runtime.CompilerServices.ConditionalWeakTable(Of Windows.Forms.DataGridView, List(Of Windows.Forms.DataGridViewColumn))

    Public Sub KeepColumnStyles(ByVal Dgv As Windows.Forms.DataGridView)
        Dim Order As List(Of Windows.Forms.DataGridViewColumn) = Nothing
        ' A grid already in the table already has its handlers, so it returns before they are
        ' added twice.
        If KeptColumns.TryGetValue(Dgv, Order) Then Return
        ' The ConditionalWeakTable does not keep the grid alive; the list and the closures below
        ' live as long as the grid does.
        Order = KeptColumns.GetValue(Dgv, Function(Grid) New List(Of Windows.Forms.DataGridViewColumn))
        Dim Removed As New List(Of Windows.Forms.DataGridViewColumn), Added As New List(Of Windows.Forms.DataGridViewColumn)
        AddHandler Dgv.ColumnRemoved,
            Sub(sender As Object, e As Windows.Forms.DataGridViewColumnEventArgs)
                ' Unbound columns are not rebuilt by binding, so they are not tracked.
                If Not e.Column.IsDataBound Then Return
                ' A removed column's place counts among the columns still there when it went, so the
                ' order is taken at the first one removed.
                If Removed.Count = 0 Then
                    Order.Clear()
                    Order.AddRange(Dgv.Columns.Cast(Of Windows.Forms.DataGridViewColumn).OrderBy(Function(c) c.DisplayIndex))
                    ' The removed column goes back at its own index, clamped into range. For
                    ' example, with A, B, C at 0, 1, 2 and B removed first, Order is A, C and B is
                    ' inserted at 1, giving A, B, C. Columns removed later in the same batch are
                    ' still in the grid at this point, so they are already in Order.
                    Order.Insert(Math.Min(Math.Max(e.Column.DisplayIndex, 0), Order.Count), e.Column)
                End If
                Removed.Add(e.Column)
            End Sub
        ' New columns are collected only while a removal batch is open, so columns added outside a
        ' rebinding are ignored.
        AddHandler Dgv.ColumnAdded, Sub(sender As Object, e As Windows.Forms.DataGridViewColumnEventArgs) If Removed.Count > 0 Then Added.Add(e.Column)
        AddHandler Dgv.DataBindingComplete,
            Sub(sender As Object, e As Windows.Forms.DataGridViewBindingCompleteEventArgs)
                If Added.Count = 0 Then Return
                Dim Columns As New List(Of Windows.Forms.DataGridViewColumn)
                For Each Column In Order
                    ' A removed column is matched to the first new column with the same name; a
                    ' column that was never removed stands for itself.
                    Dim Now = If(Removed.Contains(Column), Added.FirstOrDefault(Function(c) c.Name = Column.Name), Column)
                    ' Skips removed columns with no same-named replacement and columns no longer
                    ' in this grid.
                    If Now Is Nothing OrElse Now.DataGridView IsNot Dgv Then Continue For
                    If Now IsNot Column Then
                        Now.HeaderText = Column.HeaderText
                        Now.Width = Column.Width
                        Now.Visible = Column.Visible
                        Now.ReadOnly = Column.ReadOnly
                        Now.DefaultCellStyle = Column.DefaultCellStyle
                    End If
                    Columns.Add(Now)
                Next
                ' Moving each column to the end in saved order leaves them in that order. Any new
                ' column with no old counterpart ends up before them.
                PutLast(Dgv, Columns)
                Removed.Clear()
                Added.Clear()
            End Sub
    End Sub

    ' Mono sorts a column given the DisplayIndex of another one and that column by their places in the
    ' collection, and gives the others their new indexes after it; Windows puts the column at the index
    ' given and moves the others. Under Mono the program's start has the setter do as Windows does.
    Public Sub PlaceColumnsAsWindowsDoes()
        ' Mono.Runtime only exists under Mono, so on Windows nothing is patched.
        If Type.GetType("Mono.Runtime") Is Nothing Then Return
        Dim Patch As New HarmonyLib.Harmony("TorreVo.DisplayIndex")
        ' Both methods are Harmony prefixes: __instance is the patched object, and a prefix
        ' returning False skips the original.
        Patch.Patch(HarmonyLib.AccessTools.PropertySetter(GetType(Windows.Forms.DataGridViewColumn), "DisplayIndex"), New HarmonyLib.HarmonyMethod(GetType(CCLUtilidades), NameOf(PlaceColumn)))
        ' This prefix returns nothing, so the original handler always runs, but it reads the
        ' ScrollEventArgs that the prefix replaces through ByRef.
        Patch.Patch(HarmonyLib.AccessTools.Method(GetType(Windows.Forms.DataGridView), "OnHScrollBarScroll"), New HarmonyLib.HarmonyMethod(GetType(CCLUtilidades), NameOf(ScrollShownColumns)))
    End Sub

    ' Mono's grid finds the place of the first column to show by the widths of all its columns, hidden ones
    ' too, in the collection's order, and shows the columns from that place in display order, while its
    ' scroll bar (whose value its resize hands on too) spans the shown ones only: the grid gets the place in
    ' display order of the first shown column that starts at the bar's value or after it, as the widths of
    ' as many columns of the collection.
    Private Sub ScrollShownColumns(ByVal __instance As Windows.Forms.DataGridView, ByRef e As Windows.Forms.ScrollEventArgs)
        ' Offset counts down the bar's value over visible widths in display order. NewValue adds
        ' the widths of the same number of columns taken by collection index. For example, take A
        ' (100, visible), H (50, hidden) and B (80, visible) in both orders, with a bar value of
        ' 100. A brings Offset to 0 and NewValue to 100, H adds 50, and the loop stops at B with
        ' NewValue 150.
        Dim Offset = e.NewValue, NewValue = 0, Place = 0
        For Each Column In __instance.Columns.Cast(Of Windows.Forms.DataGridViewColumn).OrderBy(Function(c) c.DisplayIndex)
            If Column.Visible AndAlso Offset <= 0 Then Exit For
            If Column.Visible Then Offset -= Column.Width
            NewValue += __instance.Columns(Place).Width
            Place += 1
        Next
        e = New Windows.Forms.ScrollEventArgs(e.Type, e.OldValue, NewValue, e.ScrollOrientation)
    End Sub

    Private Placing As Boolean

    ''' <summary>
    ''' Returning True lets the original setter run: during a nested call from PutLast, for a column
    ''' outside a grid, or for an index past the end.
    ''' </summary>
    Private Function PlaceColumn(ByVal __instance As Windows.Forms.DataGridViewColumn, ByVal value As Integer) As Boolean
        Dim Dgv = __instance.DataGridView
        If Placing OrElse Dgv Is Nothing OrElse value >= Dgv.Columns.Count Then Return True
        ' Builds the order Windows would give: the other columns in display order, with this one
        ' inserted at value.
        Dim Order = Dgv.Columns.Cast(Of Windows.Forms.DataGridViewColumn).Where(Function(c) c IsNot __instance).OrderBy(Function(c) c.DisplayIndex).ToList
        Order.Insert(value, __instance)
        Placing = True
        ' Columns before the first one out of place keep their index; the rest go to the end in
        ' turn. For example, with A, B, C, D and D set to 1, the target is A, D, B, C. A matches
        ' its place, so D, B and C are moved to the end one after another.
        PutLast(Dgv, Order.SkipWhile(Function(c, i) c.DisplayIndex = i))
        Placing = False
        ' Returning False skips Mono's own setter, because the order is already in place.
        Return False
    End Function

    ' Each column in turn goes to the last place: a place past the last one under Mono, which would
    ' put it before the last column if that column comes later in the collection.
    Private Sub PutLast(ByVal Dgv As Windows.Forms.DataGridView, ByVal Columns As IEnumerable(Of Windows.Forms.DataGridViewColumn))
        For Each Column In Columns.ToList
            ' This assignment goes through the patched setter; Placing must be set by the caller
            ' or PlaceColumn would re-enter.
            Column.DisplayIndex = Dgv.Columns.Count - 1
            If Column.DisplayIndex < Dgv.Columns.Count - 1 Then Column.DisplayIndex = Dgv.Columns.Count
        Next
    End Sub

#Region "SQL GENERAL"

    Private Function GetFormatException(Message As String)

        Return Message

    End Function

    ''' <summary>
    ''' Follows InnerException down to the innermost exception and returns its message. For example,
    ''' a wrapper around an Oracle error yields the Oracle error's text.
    ''' </summary>
    Public Function GetInnerExceptionMessage(ex As Exception) As String

        If ex.InnerException Is Nothing Then
            Return GetFormatException(ex.Message)
        End If

        If Not ex.InnerException Is Nothing Then
            Return GetInnerExceptionMessage(ex.InnerException)
        End If

        Return GetFormatException(ex.InnerException.Message)

    End Function

#End Region


#Region "MUESTRA MENSAJES"

    Public Function ShowError(strMensaje As String) As System.Windows.Forms.DialogResult
        Return MessageBox.Show(strMensaje, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Function


    ''' <summary>
    ''' Shows the innermost exception's message rather than the outer one's.
    ''' </summary>
    Public Function ShowError(EX As Exception) As System.Windows.Forms.DialogResult
        Return MessageBox.Show(GetInnerExceptionMessage(EX), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Function

    Public Function ShowAlert(strMensaje As String) As System.Windows.Forms.DialogResult
        Return MessageBox.Show(strMensaje, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
    End Function

    ''' <summary>
    ''' The default button is No unless one is passed; only a Yes answer returns True.
    ''' </summary>
    Public Function Confirmacion(strMensaje As String, Optional ByVal DefaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button2) As Boolean
        Dim resultado As DialogResult = MessageBox.Show(strMensaje, "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question, DefaultButton)
        If resultado = DialogResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function


#End Region

    Public Function GetResxMessage(ByVal Key As String) As String

        ' The resx data is loaded again on each call. A key that is not present gives Nothing.
        Using Resource As New Resources.ResXResourceSet(My.Resources.langFile)

            Return Resource.GetString(Key)

        End Using

    End Function



    ''' <summary>
    ''' The value starts as DBNull and is replaced only for Long, Integer, Decimal and String
    ''' values. Zero numbers stay DBNull unless PermiteCero is True, and empty strings always stay
    ''' DBNull. For example, Value 0 without PermiteCero sends NULL, while 0 with PermiteCero sends
    ''' 0. Values of any other type, such as a Date or Double, are left as DBNull.
    ''' </summary>
    Public Function Parameter(ParameterName As String, ParameterDirection As ParameterDirection, OracleDbType As OracleDbType, Optional Value As Object = Nothing, Optional PermiteCero As Boolean = False) As OracleParameter

        Try

            Dim dp As New OracleParameter

            dp = New OracleParameter
            dp.OracleDbType = OracleDbType
            dp.Direction = ParameterDirection
            dp.ParameterName = ParameterName
            dp.Value = DBNull.Value
            If Value IsNot Nothing Then

                ' The type must match exactly, so a Short or a boxed Nullable value falls through
                ' to DBNull.
                If Value.[GetType]() Is GetType(Long) Then
                    If (PermiteCero) Then
                        dp.Value = Value
                    Else
                        If Value <> 0 Then
                            dp.Value = Value
                        End If
                    End If
                End If

                If Value.[GetType]() Is GetType(Integer) Then
                    If (PermiteCero) Then
                        dp.Value = Value
                    Else
                        If Value <> 0 Then
                            dp.Value = Value
                        End If
                    End If
                End If

                If Value.[GetType]() Is GetType(Decimal) Then
                    If (PermiteCero) Then
                        dp.Value = Value
                    Else
                        If Value <> 0 Then
                            dp.Value = Value
                        End If
                    End If
                End If

                If Value.[GetType]() Is GetType(String) Then
                    If Not String.IsNullOrEmpty(Value) Then
                        dp.Value = Value
                    End If
                End If

            End If

            Return dp
        Catch ex As Exception
            Throw ex
        End Try


    End Function

End Module
