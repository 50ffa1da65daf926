''' <summary>
''' What a pick button pair of a search form shows (ShowCharBtns): Search the picker button (1), View
''' the clear button once something is chosen (2), as the other forms pass 1 and 2.
''' </summary>
Public Enum FormActionsTypes As Long
    Search = 1
    View = 2
End Enum
