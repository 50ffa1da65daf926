Partial Class CreateEditTobWaybillsForm_Last
    Inherits System.Windows.Forms.Form

End Class
