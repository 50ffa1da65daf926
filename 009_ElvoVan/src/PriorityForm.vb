' Shows a modal dialog that asks for a positive whole-number priority and hands it back to the
' caller. The shadowed ShowDialog blocks until the form closes, then returns PriorityNumber. That
' value is set only when validation passes and the user confirms the save. Captions come from the
' language resource file, and the group box caption comes from the caller.
Imports System.Resources
Imports ElvoVan.Util
Imports System.Windows.Forms
Imports TorreVo.CCLUtilidades

Public Class PriorityForm
    Private ctx As FensaLia.SecurityContext
    Dim ServiceOutbound As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' Stays 0 unless a save is confirmed, so 0 tells the caller the dialog was cancelled or
    ''' closed.
    ''' </summary>
    Dim PriorityNumber As Long = 0

#Region "Resources"
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal TypePriority As String)
        ' This call is required by the designer.
        Me.InitializeComponent()
        ctx = _ctx
        GrpTypePriority.Text = TypePriority
        SetResources()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub SetResources()
        Using s As New ResXResourceSet(My.Resources.langFile)
            Me.Text = s.GetString("TobOutboundOrdersPriorityTitleQueryLbl")
            Me.LblTitle.Text = s.GetString("TobOutboundOrdersPriorityTitleQueryLbl")
            Me.BtnClose.Text = s.GetString("AppCloseBtn")
            Me.BtnSave.Text = s.GetString("AppSaveBtn")
            Me.LblMsgPriority.Text = s.GetString("TobOutboundOrdersPriorityMsgLbl")
            Me.LblPriority.Text = s.GetString("TobOutboundOrdersPriorityLbl")
            Me.LblPathMenu.Text = s.GetString("TobOutboundOrdersPriorityPathMenuLbl")
        End Using
    End Sub
#End Region

    Private Sub OutboundOrdersPriorityForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtPriority.Focus()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

#Region "Methods"
    Private Function ValidateForm() As Boolean
        Try
            ValidateForm = True
            Dim strMessage As String = ""
            Using s As New ResXResourceSet(My.Resources.langFile)
                ' OrElse keeps Long.Parse from running on blank text. Input such as "0" or "-3"
                ' fails the check. Non-numeric or overflowing text makes Long.Parse throw, and the
                ' exception reaches BtnSave_Click's ShowError.
                If TxtPriority.Text.Trim = "" OrElse Long.Parse(TxtPriority.Text) <= 0 Then
                    strMessage = strMessage & s.GetString("TobOutboundOrdersPriorityAlert") & vbLf
                    ValidateForm = False
                End If
                If ValidateForm = False Then
                    MessageBox.Show(strMessage, s.GetString("TobOutboundOrdersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using

            Return ValidateForm
        Catch ex As Exception
            ' Rethrows so BtnSave_Click's handler reports the error instead of this method.
            Throw
        End Try
    End Function

#End Region


    ''' <summary>
    ''' Shadows is not an override, so only calls made through a PriorityForm-typed reference reach
    ''' this method and get the number back.
    ''' </summary>
    Public Shadows Function ShowDialog() As Long
        MyBase.ShowDialog()
        Return PriorityNumber
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If ValidateForm() Then
                Using s As New ResXResourceSet(My.Resources.langFile)
                    If MessageBox.Show(s.GetString("TobOutboundOrdersChangePriorityAlert"), s.GetString("TobOutboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        DialogResult = DialogResult.OK
                        ' Runs only after ValidateForm succeeded and the user answered Yes, so
                        ' CLng gets text that already parsed as a positive Long.
                        PriorityNumber = CLng(TxtPriority.Text)
                        Me.Close()
                    End If
                End Using
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub TxtPriority_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPriority.KeyPress
        e.Handled = TxtOnlyNumber(e.KeyChar, Nothing)
    End Sub
End Class
