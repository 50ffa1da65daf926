''' <summary>
''' Dialog that shows the constructor's TMT_PRINTERS by name and, on OK, returns the chosen one in
''' SelectedValue with DialogResult.OK.
''' </summary>
Public Class FindTmtPrintersForm


    Public Sub New(Printers As List(Of TMT_PRINTERS))

        ' The InitializeComponent() call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Printers = Printers

    End Sub

    Dim Printers As List(Of TMT_PRINTERS)

    Public SelectedValue As TMT_PRINTERS

    Private Sub FindTmtPrintersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LstPrinters.Clear()

        For Each P In Printers

            Dim Item = New ListViewItem(P.PRT_NAME, 0)
            ' Tag holds the printer itself, so OK returns that object directly even when names
            ' repeat.
            Item.Tag = P

            LstPrinters.Items.Add(Item)

        Next

    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click

        ' With nothing selected, OK does nothing and the dialog stays open.
        If LstPrinters.SelectedItems.Count > 0 Then

            SelectedValue = LstPrinters.SelectedItems(0).Tag

            Me.DialogResult = DialogResult.OK

            Me.Close()

        End If

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click

        Me.DialogResult = DialogResult.Cancel

        Me.Close()

    End Sub

End Class
