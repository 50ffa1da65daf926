''' <summary>
''' Holds one count order of a fiscal inventory: the scalar values passed to the constructor, plus a
''' task, an inventory, a current location and a list of detail lines that callers attach afterwards
''' through the properties. The constructor copies only arguments that are neither Nothing nor
''' DBNull.Value, so raw data-row values can be passed in and any missing column leaves its field at
''' the type default. Usuario, HoraInicio and HoraFinal read through the attached task and fall back
''' to empty text when there is none, so the task must be assigned before they return real data.
''' </summary>
Public Class OrdenInvFiscalBE

    Private _IdOrden As Integer
    Private _IdInventario As Integer
    Private _IdTarea As Integer
    Private _TipoConteo As String
    Private _Conteo As Integer
    Private _IdUbicacionActual As Integer
    Private _Orden As String
    Private _Estado As String

    ''' <summary>
    ''' Not filled by the constructor; it stays Nothing until the Tarea property is set, and nothing
    ''' here checks that it matches _IdTarea.
    ''' </summary>
    Private _Tarea As TareasBE
    Private _Inventario As InventarioFiscalBE
    Private _UbicacionActual As UbicacionBE
    ''' <summary>
    ''' Created empty with each instance, so callers can Add detail lines straight away; the Detalle
    ''' setter can still replace it, including with Nothing.
    ''' </summary>
    Private _Detalle As New List(Of DetOrdenInvFiscalBE)


    ''' <summary>
    ''' Parameters are Object so DBNull.Value can be passed; each assignment converts at run time
    ''' (Option Strict Off), so a value that cannot convert throws InvalidCastException. Integer
    ''' targets round like CInt: Conteo = 2.5 stores 2 and 3.5 stores 4. The ByRef arguments are
    ''' never reassigned here.
    ''' </summary>
    Public Sub New(Optional ByRef IdOrden As Object = Nothing, Optional ByRef IdInventario As Object = Nothing, Optional ByRef IdTarea As Object = Nothing, Optional ByRef TipoConteo As Object = Nothing, Optional ByRef Conteo As Object = Nothing, Optional ByRef IdUbicacionActual As Object = Nothing, Optional ByRef Orden As Object = Nothing, Optional ByRef Estado As Object = Nothing)
        ' Skipping both Nothing and DBNull leaves the default value, which is 0 for the Integer
        ' fields and Nothing for the String ones.
        If IdOrden IsNot Nothing Then
            If IdOrden IsNot DBNull.Value Then Me._IdOrden = IdOrden
        end if
        If IdInventario IsNot Nothing Then
            If IdInventario IsNot DBNull.Value Then Me._IdInventario = IdInventario
        end if
        If IdTarea IsNot Nothing Then
            If IdTarea IsNot DBNull.Value Then Me._IdTarea = IdTarea
        end if
        If TipoConteo IsNot Nothing Then
            If TipoConteo IsNot DBNull.Value Then Me._TipoConteo = TipoConteo
        end if
        If Conteo IsNot Nothing Then
            If Conteo IsNot DBNull.Value Then Me._Conteo = Conteo
        end if
        If IdUbicacionActual IsNot Nothing Then
            If IdUbicacionActual IsNot DBNull.Value Then Me._IdUbicacionActual = IdUbicacionActual
        end if
        If Orden IsNot Nothing Then
            If Orden IsNot DBNull.Value Then Me._Orden = Orden
        end if
        If Estado IsNot Nothing Then
            If Estado IsNot DBNull.Value Then Me._Estado = Estado
        end if
    End Sub

#Region "Propiedades"

    Public Property IdOrden() As Integer
        Get
            Return _IdOrden
        End Get
        Set(value As Integer)
            _IdOrden = value
        End Set
    End Property
    Public Property IdInventario() As Integer
        Get
            Return _IdInventario
        End Get
        Set(value As Integer)
            _IdInventario = value
        End Set
    End Property
    Public Property IdTarea() As Integer
        Get
            Return _IdTarea
        End Get
        Set(value As Integer)
            _IdTarea = value
        End Set
    End Property
    Public Property Conteo() As Integer
        Get
            Return _Conteo
        End Get
        Set(value As Integer)
            _Conteo = value
        End Set
    End Property
    Public Property TipoConteo() As String
        Get
            Return _TipoConteo
        End Get
        Set(value As String)
            _TipoConteo = value
        End Set
    End Property
    Public Property IdUbicacionActual() As Integer
        Get
            Return _IdUbicacionActual
        End Get
        Set(value As Integer)
            _IdUbicacionActual = value
        End Set
    End Property
    Public Property Orden() As String
        Get
            Return _Orden
        End Get
        Set(value As String)
            _Orden = value
        End Set
    End Property
    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property
    Public Property Tarea() As TareasBE
        Get
            Return _Tarea
        End Get
        Set(value As TareasBE)
            _Tarea = value
        End Set
    End Property
    Public Property Inventario() As InventarioFiscalBE
        Get
            Return _Inventario
        End Get
        Set(value As InventarioFiscalBE)
            _Inventario = value
        End Set
    End Property
    Public Property UbicacionActual() As UbicacionBE
        Get
            Return _UbicacionActual
        End Get
        Set(value As UbicacionBE)
            _UbicacionActual = value
        End Set
    End Property
    Public Property Detalle() As List(Of DetOrdenInvFiscalBE)
        Get
            Return _Detalle
        End Get
        Set(value As List(Of DetOrdenInvFiscalBE))
            _Detalle = value
        End Set
    End Property

    ''' <summary>
    ''' Returns String.Empty only when no task is attached; otherwise it returns whatever the task
    ''' reports, which may itself be Nothing.
    ''' </summary>
    Public ReadOnly Property Usuario() As String
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.Usuario
            Else
                Return String.Empty
            End If
        End Get
    End Property
    ''' <summary>
    ''' Same fallback as Usuario: empty text when Tarea is Nothing.
    ''' </summary>
    Public ReadOnly Property HoraInicio() As String
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.HoraInicio
            Else
                Return String.Empty
            End If
        End Get
    End Property
    Public ReadOnly Property HoraFinal() As String
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.HoraFinal
            Else
                Return String.Empty
            End If
        End Get
    End Property

#End Region

End Class
