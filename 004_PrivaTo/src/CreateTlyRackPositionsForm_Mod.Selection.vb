' Handles the selection controls on the rack-position form: picking or clearing an owner and item,
' the multireference radio buttons, and the input, supply and picking area lookups. The handlers
' share the form's oOwner and oItem fields and the owner and item labels. After each change they
' call ShowCharBtns with a Util.TlyRackPositionActions value to set which buttons are available.
' The multireference choice and a selected item exclude each other, and that rule is checked from
' both sides.
Imports TorreVo
Imports FensaLia

Partial Public Class CreateTlyRackPositionsForm_Mod
    Inherits System.Windows.Forms.Form

    Private Sub BtnItems_Click(sender As Object, e As EventArgs) Handles BtnItems.Click
        Try
            ' A multireference position cannot be tied to a single item, so the item search is
            ' refused with a localized alert. RbtYes_Click keeps the same rule from the other
            ' side.
            If RbtYes.Checked Then
                Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
                    MessageBox.Show(
                    rm.GetString("TlyRackPositionsMultireferenceNotValid"),
                    rm.GetString("TlyRackPositionsMsgBoxNotValidAlert"),
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Asterisk,
                    MessageBoxDefaultButton.Button1)
                End Using
            Else
                ' The item search gets the current owner along with the shared context.
                Dim frm As FindTmtItemsForm = New FindTmtItemsForm(ctx, oOwner)
                oItem = CType(frm.ShowDialog(), SWInventory.VMT_ITEMS_VO1)
                ' An item is recorded only when one comes back with an OK result. Otherwise the
                ' buttons fall back to the owner-selected state.
                If oItem IsNot Nothing AndAlso frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    LblItemValue.Text = oItem.MAI_SKU & "-" & oItem.MAI_DESCRIPTION
                    ShowCharBtns(Util.TlyRackPositionActions.Item)
                Else
                    ShowCharBtns(Util.TlyRackPositionActions.Owner)
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnOwnersSupr_Click(sender As Object, e As EventArgs) Handles BtnOwnersSupr.Click
        ' Clearing the owner also drops the item, because an item is chosen under an owner. oOwner
        ' is reset to a new empty instance, not Nothing.
        oOwner = New TMT_OWNERS
        oItem = Nothing
        LblOwnerValue.Text = ""
        LblItemValue.Text = ""
        ShowCharBtns(Util.TlyRackPositionActions.OwnerSupr)
    End Sub

    Private Sub BtnItemsSupr_Click(sender As Object, e As EventArgs) Handles BtnItemsSupr.Click
        oItem = Nothing
        LblItemValue.Text = ""
        ShowCharBtns(Util.TlyRackPositionActions.Owner)
    End Sub

    Private Sub RbtYes_Click(sender As Object, e As EventArgs) Handles RbtYes.Click
        If Not oItem Is Nothing Then
            Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
                MessageBox.Show(
                rm.GetString("TlyRackPositionsItemNotValid"),
                rm.GetString("TlyRackPositionsMsgBoxNotValidAlert"),
                MessageBoxButtons.OK,
                MessageBoxIcon.Asterisk,
                MessageBoxDefaultButton.Button1)
                ' Switching back to RbtNo means a selected item and the multireference choice are
                ' never active together.
                RbtNo.Checked = True
            End Using
        End If
    End Sub

    Private Sub BtnInputArea_Click(sender As Object, e As EventArgs) Handles BtnInputArea.Click
        Try
            Dim frm As FindTlyInputAreasForm = New FindTlyInputAreasForm(ctx)
            ' When the search dialog returns, the combo is reloaded from its source, so it shows
            ' the current areas.
            If frm.ShowDialog() Then
                GetCmbInputArea()
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnSupplyArea_Click(sender As Object, e As EventArgs) Handles BtnSupplyArea.Click
        Try
            Dim frm As FindTlySupplyAreasForm = New FindTlySupplyAreasForm(ctx)
            If frm.ShowDialog() Then
                GetCmbSupplyArea()
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnPickingArea_Click(sender As Object, e As EventArgs) Handles BtnPickingArea.Click
        Try
            Dim frm As FindTlyPickingAreasForm = New FindTlyPickingAreasForm(ctx)
            If frm.ShowDialog() Then
                GetCmbPickingArea()
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
End Class
