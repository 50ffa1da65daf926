''' <summary>
''' Timer-driven window that stops the app, runs the update, then exits.
''' </summary>
Public Class FormUpdate

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Timer1.Enabled = False
        KillAppExe()
        ProcessUpdate()
        Environment.Exit(1)
    End Sub
End Class
