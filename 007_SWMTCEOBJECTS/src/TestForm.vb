' A maximized test form whose button opens a customer search dialog with the stored security
' context and shows the chosen customer's name.
Imports SW_MTCE_OBJECTS.VMT_CUSTOMERS_VO1
Imports FensaLia

Public Class TestForm
    Private ctx As FensaLia.SecurityContext
    Private service As IService
    Private chkChange As Boolean
    Private cmbChange As Boolean
    Public Sub New(ByRef ctx As SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        Me.service = New Service()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim frm As New TmtCustomersFindForm(ctx)
        Dim cst As VMT_CUSTOMERS_VO1 = frm.ShowDialog()
        ' Cleared before the check so the box stays empty when the dialog returns Nothing.
        TextBox1.Text = String.Empty
        If Not cst Is Nothing Then
            TextBox1.Text = cst.CST_NAME
        End If
    End Sub
   
End Class
