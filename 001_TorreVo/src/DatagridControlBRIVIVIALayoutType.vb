' Holds a data grid's layout settings: a default CCLLayoutType, one group column name and an array
' of total-group column names, all set together by the constructor.
Imports TorreVo.Controls
Public Class DatagridControlCCLLayoutType

	''' <summary>
	''' These initial values are always replaced, since the only constructor assigns all three
	''' fields.
	''' </summary>
	Private _BRIVIVIALayoutTypeDefault As CCLLayoutType = CCLLayoutType.Grid
	Private _BRIVIVIALayoutColumnNameGroup As String = String.Empty
       Private _BRIVIVIALayoutColumnNameTotalGroup() As String

       Public Sub New(ByVal LayoutTypeDefault As CCLLayoutType, ByVal LayoutColumnNameGroup As String, ByVal LayoutColumnNameTotalGroup() As String)
           _BRIVIVIALayoutTypeDefault = LayoutTypeDefault
		_BRIVIVIALayoutColumnNameGroup = LayoutColumnNameGroup
		' The caller's array is stored by reference, so later changes to its elements show through
		' the property.
		_BRIVIVIALayoutColumnNameTotalGroup = LayoutColumnNameTotalGroup
	End Sub



       Public Property BRIVIVIALayoutTypeDefault() As CCLLayoutType
           Set(ByVal value As CCLLayoutType)
               _BRIVIVIALayoutTypeDefault = value
           End Set
           Get
               Return _BRIVIVIALayoutTypeDefault
           End Get
       End Property


	Public Property BRIVIVIALayoutColumnNameGroup() As String
		Set(ByVal value As String)
			_BRIVIVIALayoutColumnNameGroup = value
		End Set
		Get
			Return _BRIVIVIALayoutColumnNameGroup
		End Get
	End Property


       ''' <summary>
       ''' Returns the stored array itself, or Nothing if Nothing was passed in.
       ''' </summary>
       Public Property BRIVIVIALayoutColumnNameTotalGroup() As String()
           Set(ByVal value As String())
               _BRIVIVIALayoutColumnNameTotalGroup = value
           End Set
           Get
               Return _BRIVIVIALayoutColumnNameTotalGroup
           End Get

       End Property


   End Class
