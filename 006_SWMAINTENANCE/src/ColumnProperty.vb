''' <summary>
''' Describes one column through two sets of values: an index with a description and expression, or
''' a label with a .NET type. Each constructor fills only one set, and the other keeps its defaults
''' of Nothing or 0.
''' </summary>
Public Class ColumnProperty
	Private _Index As Integer
	Private _Descripcion As String
	Private _Expresion As String
	Private _ColumnMapping As String
	Private _ColumnLabel As String
	Private _DataType As Type

	Public Sub New(ByVal Index As Integer, ByVal Descripcion As String)
		_Index = Index
		_Descripcion = Descripcion
	End Sub

	''' <summary>
	''' Index stays 0 and Descripcion and Expresion stay Nothing when built this way.
	''' </summary>
	Public Sub New(ByVal ColumnLabel As String, ByVal DataType As Type)
		_ColumnLabel = ColumnLabel
		_DataType = DataType
	End Sub

	''' <summary>
	''' Copies only Index, Descripcion and Expresion from o. ColumnMapping, ColumnLabel and DataType
	''' keep their own values, and a Nothing argument changes nothing.
	''' </summary>
	Public Sub Update(ByVal o As ColumnProperty)
		If o IsNot Nothing Then
			_Index = o.Index
			_Descripcion = o.Descripcion
			_Expresion = o.Expresion
		End If
	End Sub

	Public Property Index As Integer
		Get
			Return _Index
		End Get
		Set(value As Integer)
			_Index = value
		End Set
	End Property

	Public Property Descripcion As String
		Get
			Return _Descripcion
		End Get
		Set(value As String)
			_Descripcion = value
		End Set
	End Property

	Public Property ColumnMapping As String
		Get
			Return _ColumnMapping
		End Get
		Set(value As String)
			_ColumnMapping = value
		End Set
	End Property

	Public Property ColumnLabel As String
		Get
			Return _ColumnLabel
		End Get
		Set(value As String)
			_ColumnLabel = value
		End Set
	End Property

	Public Property Expresion As String
		Get
			Return _Expresion
		End Get
		Set(ByVal value As String)
			_Expresion = value
		End Set
	End Property

	Public Property DataType As Type
		Get
			Return _DataType
		End Get
		Set(value As Type)
			_DataType = value
		End Set
	End Property


End Class
