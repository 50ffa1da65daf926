''' <summary>
''' The class body declares no fields, properties or methods of its own.
''' </summary>
Public Class PickingTaskLineCtrl

End Class
