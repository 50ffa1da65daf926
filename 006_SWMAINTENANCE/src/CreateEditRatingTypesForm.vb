''' <summary>
''' A maintenance form for creating or editing one rating type record, which holds a name, a
''' description and a color. The constructor stores the security context, the create-or-update mode
''' and an optional source row, then sets captions to match the mode. On load, create mode builds a
''' fresh value object stamped with the context's depot and owner, while update mode fills the
''' controls from the row. Save validates the fields, asks for confirmation, copies the controls and
''' the color dialog's color into the value object, and calls the service to insert or update. After
''' an insert the form stays open for another entry; after an update it closes.
''' </summary>
Public Class CreateEditRatingTypesForm

    Dim ctx As FensaLia.SecurityContext
    Dim service As IService

    Dim action As Util.ActionForm
    Dim o As New VMT_RATING_TYPES_VO1

    Dim _Row As DataRow = Nothing
    ''' <summary>
    ''' The row is optional, but the load handler and the update branch of save read it, so it must
    ''' be supplied for any mode other than CREATE.
    ''' </summary>
    Sub New(ByRef ctx As FensaLia.SecurityContext, action As Util.ActionForm, Optional Row As DataRow = Nothing)
        InitializeComponent()

        Me.WindowState = FormWindowState.Maximized
        service = New Service()

        Me.ctx = ctx
        Me.action = action
        _Row = Row

        SetResources()
    End Sub


    Private Sub CreateObject()
        o = New VMT_RATING_TYPES_VO1

        o.RTYP_DEPOT_ID = ctx.Depot.DPT_ID
        o.RTYP_OWNER_ID = ctx.Owner.OWN_ID

    End Sub

    ''' <summary>
    ''' A failure here, such as a missing column or an unparseable color string, is shown as an
    ''' error box and the form stays open.
    ''' </summary>
    Private Sub CreateEditQualityStatesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If action = Util.ActionForm.CREATE Then
                CreateObject()
            Else

                TxtName.Text = _Row("RTYP_NAME")
                TxtDescription.Text = _Row("RTYP_DESCRIPTION")
                TxtColor.Text = _Row("RTYP_COLOR_NAME")
                ' The stored value is the "#AARRGGBB" text written by ToHex, so ToColor turns it
                ' back into the same color.
                PanShowColor.BackColor = ToColor(_Row("RTYP_COLOR_ARGB"))
                ' Save reads the dialog's color, not the panel's, so without this line an edit
                ' that never opens the picker would save the dialog's default color instead of the
                ' stored one.
                ColorDialog1.Color = PanShowColor.BackColor
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SetResources()

        If action = Util.ActionForm.CREATE Then
            Me.Text = Util.GetResxMessage("TmtRatingTypesCreateFrm")
            LblTitle.Text = Util.GetResxMessage("TmtRatingTypesCreateFrm")
        Else
            Me.Text = Util.GetResxMessage("TmtRatingTypesUpdateFrm")
            LblTitle.Text = Util.GetResxMessage("TmtRatingTypesUpdateFrm")
        End If


        LblName.Text = Util.GetResxMessage("AppNameLbl")
        LblDescription.Text = Util.GetResxMessage("AppDescriptionLbl")
        LblColorName.Text = Util.GetResxMessage("AppColorNameLbl")

        BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        BtnClose.Text = Util.GetResxMessage("AppCloseBtn")


        GrpInformacion.Text = Util.GetResxMessage("AppInformationGrp")
    End Sub


    Private Function ValidateFields()
        Try

            If (TxtName.Text = String.Empty) Then
                MessageBox.Show(Util.GetResxMessage("TmtRatingTypesValidateName"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' In Visual Basic, comparing a string to Nothing with = also matches an empty string,
            ' so a blank description is rejected here.
            If (TxtDescription.Text = Nothing) Then
                MessageBox.Show(Util.GetResxMessage("TmtRatingTypesValidateDescription"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If (TxtColor.Text = Nothing) Then
                MessageBox.Show(Util.GetResxMessage("TmtRatingTypesValidateColor"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If ValidateFields() Then

                If action = Util.ActionForm.CREATE Then
                    If MessageBox.Show(Util.GetResxMessage("TmtRatingTypesCreateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                        o.RTYP_NAME = TxtName.Text
                        o.RTYP_DESCRIPTION = TxtDescription.Text
                        ' The color is saved both as ARGB hex for ToColor to read back and as the
                        ' Color name for display.
                        o.RTYP_COLOR_ARGB = ToHex(ColorDialog1.Color)
                        o.RTYP_COLOR_NAME = ColorDialog1.Color.Name

                        service.TmtRatingTypesInsert(o, ctx.UserName)

                        MessageBox.Show(Util.GetResxMessage("TmtRatingTypesCreateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                        ' A new object re-stamps depot and owner, and Clean empties name and
                        ' description so the next entry starts fresh; the chosen color stays in
                        ' the dialog and the text box.
                        CreateObject()
                        Me.Clean()

                    End If
                Else
                    If MessageBox.Show(Util.GetResxMessage("TmtRatingTypesUpdateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                        ' The key comes from the source row, because the object is not loaded from
                        ' the database in update mode.
                        o.RTYP_ID = _Row("RTYP_ID")
                        o.RTYP_NAME = TxtName.Text
                        o.RTYP_DESCRIPTION = TxtDescription.Text
                        o.RTYP_COLOR_ARGB = ToHex(ColorDialog1.Color)
                        o.RTYP_COLOR_NAME = ColorDialog1.Color.Name

                        service.TmtRatingTypesUpdate(o, ctx.UserName)

                        MessageBox.Show(Util.GetResxMessage("TmtRatingTypesUpdateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                        Me.Close()

                    End If
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub Clean()
        TxtName.Text = String.Empty
        TxtDescription.Text = String.Empty
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' The dialog result is not checked, so cancelling still refills the text and panel from
        ' the dialog's current color.
        ColorDialog1.ShowDialog()

        TxtColor.Text = String.Empty

        ' The text box shows the color's name and its hex value on separate lines; validation only
        ' requires that it is not empty.
        TxtColor.Text &= ColorDialog1.Color.Name & vbCrLf
        TxtColor.Text &= ToHex(ColorDialog1.Color) & vbCrLf

        PanShowColor.BackColor = ColorDialog1.Color
    End Sub

    ''' <summary>
    ''' Each channel is written as two uppercase hex digits in alpha, red, green, blue order, so
    ''' opaque red (255, 255, 0, 0) becomes "#FFFF0000".
    ''' </summary>
    Private Function ToHex(ByVal color As Color) As String
        Return "#" & color.A.ToString("X2") & color.R.ToString("X2") & color.G.ToString("X2") & color.B.ToString("X2")
    End Function

    Private Function ToColor(ByVal hex As String) As Color
        Return New ColorConverter().ConvertFromString(hex)
    End Function
End Class
