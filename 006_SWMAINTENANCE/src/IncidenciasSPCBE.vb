' Holds one incident tied to an order: its id, a type id, the order id, a quantity kept as text
' and the incident text, converted from loosely typed inputs. It has the same shape as
' IncidenciasPCKBE but carries IdOrden in place of IdDetOPCK.
Imports Oracle.DataAccess.Client ' ADD Oracle.DataAccess
Public Class IncidenciasSPCBE

    #Region " Private Fields "
	Private _IdIncidencia as Int32
	Private _IdTipo as Int32
	Private _IdOrden as Int32
	Private _Cantidad as String 
	Private _Incidencia as String 
	#End Region '  Private Fields
	#Region " Constructors / Destructors "
	    ''' <summary>
	    ''' Each argument goes through the same two checks, Nothing and then DBNull.Value, before
	    ''' conversion. Skipped values leave 0 for the ids and Nothing for the strings.
	    ''' </summary>
	    Public Sub New(Optional ByRef IdIncidencia As Object = Nothing, Optional ByRef IdTipo As Object = Nothing, Optional ByRef IdOrden As Object = Nothing, 
			            Optional ByRef Cantidad As Object = Nothing, Optional ByRef Incidencia As Object = Nothing)
            If Not IdIncidencia Is Nothing Then
                If Not IdIncidencia Is DBNull.Value Then
                    _IdIncidencia = CInt(IdIncidencia)
                End If
            End If
            If Not IdTipo Is Nothing Then
                If Not IdTipo Is DBNull.Value Then
                    _IdTipo = CInt(IdTipo)
                End If
            End If
            If Not IdOrden Is Nothing Then
                If Not IdOrden Is DBNull.Value Then
                    _IdOrden = CInt(IdOrden)
                End If
            End If
            ' CStr on a number depends on the current culture, so 1234.5 may be stored as "1234.5"
            ' or "1234,5". Text inputs are kept unchanged.
            If Not Cantidad Is Nothing Then
                If Not Cantidad Is DBNull.Value Then
                    _Cantidad = CStr(Cantidad)
                End If
            End If
            If Not Incidencia Is Nothing Then
                If Not Incidencia Is DBNull.Value Then
                    _Incidencia = CStr(Incidencia)
                End If
            End If
        End Sub
	#End Region '  Constructors / Destructors
	#Region " Public Properties "
	    Public Property IdIncidencia() As Int32
		    Get
			    Return Me._IdIncidencia 
		    End Get
		    Set(ByVal value As Int32)
			    Me._IdIncidencia = value 
		    End Set
	    End Property 
	    Public Property IdTipo() As Int32
		    Get
			    Return Me._IdTipo 
		    End Get
		    Set(ByVal value As Int32)
			    Me._IdTipo = value 
		    End Set
	    End Property 
	    ''' <summary>
	    ''' This is 0 whenever the constructor got Nothing or DBNull for the order, so 0 also means
	    ''' that no order was supplied.
	    ''' </summary>
	    Public Property IdOrden() As Int32
		    Get
			    Return Me._IdOrden 
		    End Get
		    Set(ByVal value As Int32)
			    Me._IdOrden = value 
		    End Set
	    End Property 
	    Public Property Cantidad() As String 
		    Get
			    Return Me._Cantidad 
		    End Get
		    Set(ByVal value As String)
			    Me._Cantidad = value 
		    End Set
	    End Property 
	    Public Property Incidencia() As String 
		    Get
			    Return Me._Incidencia 
		    End Get
		    Set(ByVal value As String)
			    Me._Incidencia = value 
		    End Set
	    End Property 
#End Region '  Public Properties

End Class
