''' <summary>
''' About box: the program's title, version, copyright, company and description from its assembly.
''' </summary>
Public Class AboutBoxFrm
    Inherits Form

    ''' <summary>
    ''' The button's OK DialogResult closes the form when it is shown with ShowDialog.
    ''' </summary>
    Friend WithEvents BtnOk As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK, .Location = New Point(292, 150)}

    Public Sub New()
        Dim info = My.Application.Info
        ' When the assembly has no Title, the assembly file name without its extension is used
        ' instead.
        Dim title As String = If(info.Title <> "", info.Title, System.IO.Path.GetFileNameWithoutExtension(info.AssemblyName))
        Text = "Acerca de " & title
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(380, 186)
        Dim lines As String() = {info.ProductName, "Versión " & info.Version.ToString(), info.Copyright, info.CompanyName, info.Description}
        ' Each label sits 26 pixels below the one before. The fifth starts at y = 16 + 4 * 26 =
        ' 120, above the button at 150.
        For i As Integer = 0 To lines.Length - 1
            Controls.Add(New Label With {.Text = lines(i), .Location = New Point(16, 16 + i * 26), .AutoSize = True})
        Next
        Controls.Add(BtnOk)
        AcceptButton = BtnOk
    End Sub
End Class
