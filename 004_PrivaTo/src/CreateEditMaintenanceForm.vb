Imports System.Resources
Imports FensaLia

''' <summary>
''' The create/edit dialog the maintenance tables share: one labelled input per field of the row,
''' filled from the grid row in edit mode; Save checks the required fields and the table's own
''' rules, then creates or updates the row through the service.
''' </summary>
Public MustInherit Class CreateEditMaintenanceForm(Of T As New)
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The session context: subclasses read Owner, Depot and UserName from it for their checks, the
    ''' owner and depot stamps and the audit user.
    ''' </summary>
    Protected ctx As SecurityContext
    ''' <summary>
    ''' Each dialog makes its own service instance. AddState and every subclass's CheckRules and
    ''' Save go through it.
    ''' </summary>
    Protected Service As IServiceMaintenance = New ServiceMaintenance
    ''' <summary>
    ''' CREAR or EDITAR. It decides whether the grid row is loaded, which title and success-message
    ''' keys are read, and whether Save and SaveThroughContext insert or update.
    ''' </summary>
    Protected Action As Util.ActionForm
    ''' <summary>
    ''' The one object the inputs are filled from on Load and written back to on Save. CheckRules
    ''' and Save then read and persist it.
    ''' </summary>
    Protected Entity As T
    Protected WithEvents BtnSave As New Button With {.Width = 90, .Height = 28, .Name = "BtnSave"}
    Protected WithEvents BtnClose As New Button With {.Width = 90, .Height = 28}
    ''' <summary>
    ''' Two columns: the label goes in the fixed 160-pixel column and the input in the stretching
    ''' one. Each AddField call adds one pair, so each field takes one row.
    ''' </summary>
    Private ReadOnly Fields As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .AutoScroll = True, .Padding = New Padding(8)}
    ''' <summary>
    ''' Property name and input, in the order the fields were added. Load, BtnSave_Click and the
    ''' edit path of SaveThroughContext all walk this list, so only properties with an input are
    ''' read from or copied to the row.
    ''' </summary>
    Private ReadOnly Inputs As New List(Of KeyValuePair(Of String, Control))
    ''' <summary>
    ''' Maps a property name to its label caption, so the missing-fields message shows the same text
    ''' the user sees beside the input.
    ''' </summary>
    Private ReadOnly Required As New Dictionary(Of String, String)
    ''' <summary>
    ''' Resource key prefix of the table. For example, "TmtCities" gives "TmtCitiesTitleEditLbl" and
    ''' "TmtCitiesCreatedAlert".
    ''' </summary>
    Private ReadOnly Prefix As String

    ''' <summary>
    ''' Subclasses call this first and then add their fields. All fields therefore exist before the
    ''' Load event fills them.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow, Prefix As String)
        ctx = _ctx
        Me.Action = Action
        Me.Prefix = Prefix
        ' The row's columns become the entity only when editing with a row. CREAR, or EDITAR with
        ' Nothing, starts from a new T.
        Entity = If(Action = Util.ActionForm.EDITAR AndAlso Row IsNot Nothing, RowToObject(Of T)(Row), New T)
        ClientSize = New Drawing.Size(480, 360)
        StartPosition = FormStartPosition.CenterParent
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft}
        ' Right-to-left flow puts the first control at the right edge, so Close sits rightmost
        ' with Save to its left.
        buttons.Controls.AddRange(New Control() {BtnClose, BtnSave})
        Fields.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 160))
        Fields.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        ' Fields is added before the bottom panel. WinForms docks the later-added panel first, so
        ' Fill takes only the space left above the buttons.
        Controls.Add(Fields)
        Controls.Add(buttons)
        Using rm As New ResXResourceSet(My.Resources.langFile)
            ' For example, "TlySections" with EDITAR reads "TlySectionsTitleEditLbl".
            Text = rm.GetString(Prefix & If(Action = Util.ActionForm.EDITAR, "TitleEditLbl", "TitleCreateLbl"))
            BtnSave.Text = rm.GetString("AppSaveBtn")
            BtnClose.Text = rm.GetString("AppCloseBtn")
        End Using
    End Sub

    ''' <summary>
    ''' Puts the caption label in the first column and the input in the second, then registers the
    ''' input under its property name. The property name must match a property of T exactly, because
    ''' Load and Save look it up by reflection.
    ''' </summary>
    Private Function AddField(Prop As String, LabelKey As String, Input As Control, IsRequired As Boolean) As Control
        Dim caption = Util.GetResxMessage(LabelKey)
        Fields.Controls.Add(New Label With {.Text = caption, .AutoSize = True, .Margin = New Padding(3, 8, 3, 3)})
        Input.Width = 260
        Input.Name = Prop
        Fields.Controls.Add(Input)
        Inputs.Add(New KeyValuePair(Of String, Control)(Prop, Input))
        ' The caption is kept here only for required fields. Optional fields can be left empty
        ' without a message.
        If IsRequired Then Required(Prop) = caption
        Return Input
    End Function

    ''' <summary>
    ''' A free-text input. On save its trimmed text is converted to the property's type.
    ''' </summary>
    Protected Function AddText(Prop As String, LabelKey As String, Optional IsRequired As Boolean = False) As TextBox
        Return CType(AddField(Prop, LabelKey, New TextBox, IsRequired), TextBox)
    End Function

    ''' <summary>A text box that takes digits (and the decimal separator when Decimals).</summary>
    Protected Function AddNumber(Prop As String, LabelKey As String, Optional IsRequired As Boolean = False, Optional Decimals As Boolean = False) As TextBox
        Dim t = AddText(Prop, LabelKey, IsRequired)
        ' Setting Handled to the result of TxtOnlyNumber cancels the key when that returns True.
        ' The current culture's decimal separator is passed only when Decimals is set, otherwise
        ' Nothing.
        AddHandler t.KeyPress, Sub(s, e) e.Handled = Util.TxtOnlyNumber(e.KeyChar, If(Decimals, Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, Nothing))
        Return t
    End Function

    ''' <summary>
    ''' DropDownList lets the user pick only listed items. SelectedValue is the ValueMember column,
    ''' which is what Load sets and Save stores in the property.
    ''' </summary>
    Protected Function AddCombo(Prop As String, LabelKey As String, Items As IEnumerable, Display As String, Value As String, Optional IsRequired As Boolean = False) As ComboBox
        Dim c As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .DisplayMember = Display, .ValueMember = Value}
        c.DataSource = Items
        Return CType(AddField(Prop, LabelKey, c, IsRequired), ComboBox)
    End Function

    ''' <summary>
    ''' State is always required. Its list comes from TlyStateTypes_AC, with CODE stored and
    ''' DESCRIPTION shown.
    ''' </summary>
    Protected Function AddState(Prop As String, LabelKey As String) As ComboBox
        Return AddCombo(Prop, LabelKey, Service.TlyStateTypes_AC(), "DESCRIPTION", "CODE", True)
    End Function

    ''' <summary>The table's own checks (e.g. a code already in use): the message, or "".</summary>
    Protected MustOverride Function CheckRules() As String
    ''' <summary>Creates (CREAR) or updates (EDITAR) the row through the service.</summary>
    Protected MustOverride Sub Save()

    ''' <summary>
    ''' Runs after the subclass constructor has added every input, so each one is filled from
    ''' Entity. A property name that T lacks makes GetProperty return Nothing, and GetValue then
    ''' throws.
    ''' </summary>
    Private Sub CreateEditMaintenanceForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each kv In Inputs
            Dim v = GetType(T).GetProperty(kv.Key).GetValue(Entity)
            If TypeOf kv.Value Is ComboBox Then
                ' A Nothing value leaves the combo on whatever the data binding selected.
                If v IsNot Nothing Then CType(kv.Value, ComboBox).SelectedValue = v
            Else
                ' Nothing shows as an empty box; any other value shows through ToString.
                kv.Value.Text = If(v Is Nothing, "", v.ToString)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes every input into Entity first, even when required fields are missing. It then reports
    ''' missing fields, then the table rules, and saves only when both are clear.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            Dim missing As String = ""
            For Each kv In Inputs
                Dim p = GetType(T).GetProperty(kv.Key)
                ' Text boxes are trimmed, so a box holding only spaces counts as empty.
                Dim raw As Object = If(TypeOf kv.Value Is ComboBox, CType(kv.Value, ComboBox).SelectedValue, kv.Value.Text.Trim)
                ' A combo also counts as empty when its value equals element (1) of
                ' Util.DropDownListFirstValue().
                Dim empty = raw Is Nothing OrElse raw.ToString = "" OrElse (TypeOf kv.Value Is ComboBox AndAlso raw.ToString = Util.DropDownListFirstValue()(1))
                If empty AndAlso Required.ContainsKey(kv.Key) Then missing &= "- " & Required(kv.Key) & vbLf
                ' Nullable(Of Decimal) gives Decimal; a plain Long stays Long.
                Dim target = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                ' An empty input gives Nothing for String and for nullable types, and the default
                ' (for example 0 for Long) for plain value types. Otherwise Convert.ChangeType
                ' converts using the current culture. For example, "12,5" becomes Decimal 12.5
                ' where the separator is a comma. A failed conversion throws and reaches the
                ' Catch.
                p.SetValue(Entity, If(empty, If(target Is GetType(String), Nothing, If(p.PropertyType Is target, Activator.CreateInstance(target), Nothing)), Convert.ChangeType(If(target Is GetType(String), raw.ToString, raw), target)))
            Next
            Using rm As New ResXResourceSet(My.Resources.langFile)
                ' CheckRules runs only when no required field is missing, so overrides can rely on
                ' the required values being set.
                Dim message = If(missing <> "", rm.GetString("TmtInterfaceRequiredAlert") & vbLf & missing, CheckRules())
                If message <> "" Then
                    ' The dialog stays open with the user's edits, and Save is not called.
                    MessageBox.Show(message, rm.GetString(Prefix & "MsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub
                End If
                ' Any exception from Save goes to the Catch, so DialogResult stays unset and the
                ' dialog stays open.
                Save()
                MessageBox.Show(rm.GetString(Prefix & If(Action = Util.ActionForm.EDITAR, "EditedAlert", "CreatedAlert")), rm.GetString("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Using
            ' OK tells the caller of ShowDialog that a row was created or updated.
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            ' Conversion, reflection, service and context errors all end here and show their
            ' innermost message.
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the row straight through the context, for the tables the service has no create or
    ''' update for: a new row takes the next id of its sequence and the audit fields; an existing
    ''' one gets the edited fields and the modification audit.
    ''' </summary>
    Protected Sub SaveThroughContext(KeyProperty As String, Sequence As String, Optional Defaults As Action(Of T) = Nothing)
        ' One context per save; the insert or update is written by the single SaveChanges at the
        ' end.
        Using Context As New ContextMaintenance
            ' The text before the first underscore of the key: "CST_ID" gives "CST", so audit
            ' columns are looked up as "CST_CREATED_BY" and so on.
            Dim pfx = KeyProperty.Split("_"c)(0)
            ' One date, read through the context, serves as both created and modified time.
            Dim now = Util.GetCurrentDate(Context)
            Dim kp = GetType(T).GetProperty(KeyProperty)
            ' Sets each named audit property only if T has it, so a table without some audit
            ' column simply skips it.
            Dim Audit = Sub(o As T, Names As String(), Value As Object)
                            For Each n In Names
                                Dim p = GetType(T).GetProperty(pfx & n)
                                If p IsNot Nothing Then p.SetValue(o, Value)
                            Next
                        End Sub
            If Action = Util.ActionForm.CREAR Then
                ' The new key is the next value of the named sequence, for example
                ' "TLY_PLATFORMS_SEQ".
                kp.SetValue(Entity, Util.GetSequence(Sequence, Context))
                ' Defaults run after the key is set and before the audit fields. Platforms use
                ' them to stamp the depot.
                If Defaults IsNot Nothing Then Defaults(Entity)
                Audit(Entity, {"_CREATED_BY", "_MODIFIED_BY"}, ctx.UserName)
                Audit(Entity, {"_CREATED_ON", "_MODIFIED_ON"}, now)
                Audit(Entity, {"_DELETED"}, "N")
                Audit(Entity, {"_VERSION"}, 1L)
                ' The entity is added as it stands, with form values, key, defaults and audit.
                Context.Set(GetType(T)).Add(Entity)
            Else
                ' Loads the stored row by the edited entity's key. If no row is found, the
                ' SetValue calls below fail and the error is shown by BtnSave_Click.
                Dim Current = Context.Set(GetType(T)).Find(kp.GetValue(Entity))
                For Each kv In Inputs
                    Dim p = GetType(T).GetProperty(kv.Key)
                    ' Only the form's properties are copied, so every other column, including the
                    ' creation audit, keeps its stored value.
                    p.SetValue(Current, p.GetValue(Entity))
                Next
                Audit(Current, {"_MODIFIED_BY"}, ctx.UserName)
                Audit(Current, {"_MODIFIED_ON"}, now)
            End If
            ' Writes either the insert or the update of the tracked row.
            Context.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Closes without saving; DialogResult is not set to OK.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub
End Class
