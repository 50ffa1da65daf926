''' <summary>
''' Holds one entry's stored value and its displayed text, both as strings.
''' </summary>
Public Class ComboBoxItem
	Public Property ValueMember As String

	Public Property DisplayMember As String
End Class
