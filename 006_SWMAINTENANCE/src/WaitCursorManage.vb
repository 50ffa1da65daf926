' Wraps a LoadingCircle control and gives it fixed settings for spoke count, thickness, radii and
' rotation speed when constructed.
Imports MRG.Controls.UI

Public Class WaitCursorManage
    Private Circle As LoadingCircle
    Public Sub New(ByVal Circle As LoadingCircle)
        Me.Circle = Circle
        Me.Circle.NumberSpoke = 90
        Me.Circle.SpokeThickness = 3
        Me.Circle.InnerCircleRadius = 20
        Me.Circle.OuterCircleRadius = 25
        Me.Circle.RotationSpeed = 10
    End Sub


    Public Sub ActivateWaitCursor()

    End Sub

    Private Sub Activate()

    End Sub

End Class
