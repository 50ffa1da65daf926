' Declares an empty class with no members, importing System.Windows.Forms.
Imports System.Windows.Forms
Public Class BRIVIVIAPruebas

End Class
