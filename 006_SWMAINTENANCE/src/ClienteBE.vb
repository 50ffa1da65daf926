' Holds one client record. The constructor turns loosely typed values, such as database column
' values, into typed fields. The related Tercero, Propietario and TipoCliente objects are attached
' afterwards through their properties. Read-only properties then build display text from those
' attached objects and fall back to a fixed string when an object has not been attached. The
' numeric ids and the attached objects are stored separately, so setting one never updates the
' other.
Imports Oracle.DataAccess.Client ' ADD Oracle.DataAccess
Public Class ClienteBE
#Region " Private Fields "
    ''' <summary>
    ''' Every Int32 field defaults to 0 and every String field defaults to Nothing. A 0 id therefore
    ''' means either a real zero or a value the constructor never received.
    ''' </summary>
    Private _IdCliente As Int32
    Private _IdTercero As Int32
    Private _Codigo As String
    Private _Contacto As String
    Private _TelefonoContacto As String
    Private _FaxContacto As String
    Private _EmailContacto As String
    Private _Estado As String
    Private _IdPropietario As Int32
    Private _IdTipoCliente As Int32
    ''' <summary>
    ''' The three object fields below are never filled by the constructor. They stay Nothing until a
    ''' caller assigns them through their properties.
    ''' </summary>
    Private _Propietario As PropietarioBE
    Private _TipoCliente As TipoClienteBE
    Private _Tercero As TerceroBE
#End Region '  Private Fields

#Region " Constructors / Destructors "
    ''' <summary>
    ''' An argument is converted only when it is neither Nothing nor DBNull.Value. Otherwise its
    ''' field keeps its default. CInt rounds halves to even, so 2.5 gives 2 and 3.5 gives 4. CInt
    ''' throws InvalidCastException on text that is not a number. The arguments are only read and
    ''' never assigned, so ByRef passes nothing back to the caller.
    ''' </summary>
    Public Sub New(Optional ByRef IdCliente As Object = Nothing, Optional ByRef IdTercero As Object = Nothing, Optional ByRef Codigo As Object = Nothing,
                Optional ByRef Contacto As Object = Nothing, Optional ByRef TelefonoContacto As Object = Nothing, Optional ByRef FaxContacto As Object = Nothing,
                Optional ByRef EmailContacto As Object = Nothing, Optional ByRef Estado As Object = Nothing, Optional ByRef IdPropietario As Object = Nothing,
                Optional ByRef IdTipoCliente As Object = Nothing)
        ' Nothing is tested first so that an omitted optional argument and a database null are
        ' both skipped by the same nested check.
        If Not IdCliente Is Nothing Then
            If Not IdCliente Is DBNull.Value Then
                _IdCliente = CInt(IdCliente)
            End If
        End If
        If Not IdTercero Is Nothing Then
            If Not IdTercero Is DBNull.Value Then
                _IdTercero = CInt(IdTercero)
            End If
        End If
        If Not Codigo Is Nothing Then
            If Not Codigo Is DBNull.Value Then
                _Codigo = CStr(Codigo)
            End If
        End If
        If Not Contacto Is Nothing Then
            If Not Contacto Is DBNull.Value Then
                _Contacto = CStr(Contacto)
            End If
        End If
        If Not TelefonoContacto Is Nothing Then
            If Not TelefonoContacto Is DBNull.Value Then
                _TelefonoContacto = CStr(TelefonoContacto)
            End If
        End If
        If Not FaxContacto Is Nothing Then
            If Not FaxContacto Is DBNull.Value Then
                _FaxContacto = CStr(FaxContacto)
            End If
        End If
        If Not EmailContacto Is Nothing Then
            If Not EmailContacto Is DBNull.Value Then
                _EmailContacto = CStr(EmailContacto)
            End If
        End If
        If Not Estado Is Nothing Then
            If Not Estado Is DBNull.Value Then
                _Estado = CStr(Estado)
            End If
        End If
        ' Only the owner id is stored here. Propietario stays Nothing, so PropietarioDescriptor
        ' returns an empty string until a caller assigns the object.
        If Not IdPropietario Is Nothing Then
            If Not IdPropietario Is DBNull.Value Then
                _IdPropietario = CInt(IdPropietario)
            End If
        End If
        If Not IdTipoCliente Is Nothing Then
            If Not IdTipoCliente Is DBNull.Value Then
                _IdTipoCliente = CInt(IdTipoCliente)
            End If
        End If
    End Sub
#End Region '  Constructors / Destructors

#Region " Public Properties "

    ''' <summary>
    ''' Returns the attached Tercero's Documento, followed by " - " and Dv when Dv is present. For
    ''' example, Documento "900123" with Dv "7" gives "900123 - 7". With no Tercero attached, the
    ''' result is an empty string.
    ''' </summary>
    Public ReadOnly Property Nit() As String
        Get
            If _Tercero Is Nothing Then
                Return ""
            End If
            Dim resultado As String
            resultado = _Tercero.Documento
            ' The <> Nothing comparison tests against the default value of Dv's type. An empty
            ' string, or zero for a numeric type, therefore counts as absent, and the bare
            ' Documento is returned.
            If _Tercero.Dv <> Nothing Then
                resultado = resultado & " - " & _Tercero.Dv
            End If
            Return resultado
        End Get
    End Property
    ''' <summary>
    ''' Joins first names and both surnames with single spaces and does no trimming. For example,
    ''' "Ana", "Ruiz" and an empty second surname give "Ana Ruiz " with a trailing space.
    ''' </summary>
    Public ReadOnly Property Nombre() As String
        Get
            If _Tercero Is Nothing Then
                Return ""
            Else
                Return _Tercero.Nombres & " " & _Tercero.PrimerApellido & " " & _Tercero.SegundoApellido
            End If
        End Get
    End Property
    Public Property IdCliente() As Int32
        Get
            Return Me._IdCliente
        End Get
        Set(ByVal value As Int32)
            Me._IdCliente = value
        End Set
    End Property
    Public Property IdTercero() As Int32
        Get
            Return Me._IdTercero
        End Get
        Set(ByVal value As Int32)
            Me._IdTercero = value
        End Set
    End Property
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As String)
            Me._Codigo = value
        End Set
    End Property
    Public Property Contacto() As String
        Get
            Return Me._Contacto
        End Get
        Set(ByVal value As String)
            Me._Contacto = value
        End Set
    End Property
    Public Property TelefonoContacto() As String
        Get
            Return Me._TelefonoContacto
        End Get
        Set(ByVal value As String)
            Me._TelefonoContacto = value
        End Set
    End Property
    Public Property FaxContacto() As String
        Get
            Return Me._FaxContacto
        End Get
        Set(ByVal value As String)
            Me._FaxContacto = value
        End Set
    End Property
    Public Property EmailContacto() As String
        Get
            Return Me._EmailContacto
        End Get
        Set(ByVal value As String)
            Me._EmailContacto = value
        End Set
    End Property
    Public Property Estado() As String
        Get
            Return Me._Estado
        End Get
        Set(ByVal value As String)
            Me._Estado = value
        End Set
    End Property
    ''' <summary>
    ''' Nit, Nombre and TerceroDescriptor all read this object. Replacing it changes all three at
    ''' once, and IdTercero is left as it was.
    ''' </summary>
    Public Property Tercero() As TerceroBE
        Get
            Return Me._Tercero
        End Get
        Set(ByVal value As TerceroBE)
            Me._Tercero = value
        End Set
    End Property
    ''' <summary>
    ''' Setting this id neither replaces nor clears the attached Propietario. The id and the object
    ''' can disagree if only one of them is updated.
    ''' </summary>
    Public Property IdPropietario() As Int32
        Get
            Return Me._IdPropietario
        End Get
        Set(ByVal value As Int32)
            Me._IdPropietario = value
        End Set
    End Property
    ''' <summary>
    ''' Returns "No disponible" when no Tercero is attached, where Nit and Nombre return an empty
    ''' string in the same case. Otherwise it uses the attached object's own NombreCompleto instead
    ''' of joining the name parts here.
    ''' </summary>
    Public ReadOnly Property TerceroDescriptor() As String
        Get
            If Me._Tercero Is Nothing Then
                Return "No disponible"
            Else
                Return _Tercero.NombreCompleto
            End If
        End Get
    End Property
    Public Property Propietario() As PropietarioBE
        Get
            Return Me._Propietario
        End Get
        Set(ByVal value As PropietarioBE)
            Me._Propietario = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the attached owner's Nombre, or an empty string before Propietario has been
    ''' assigned.
    ''' </summary>
    Public ReadOnly Property PropietarioDescriptor() As String
        Get
            If Me._Propietario IsNot Nothing Then
                Return Me._Propietario.Nombre
            End If
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' This id and the TipoCliente object are independent. TipoClienteDescriptor reads only the
    ''' object.
    ''' </summary>
    Public Property IdTipoCliente() As Int32
        Get
            Return Me._IdTipoCliente
        End Get
        Set(ByVal value As Int32)
            Me._IdTipoCliente = value
        End Set
    End Property
    Public Property TipoCliente() As TipoClienteBE
        Get
            Return Me._TipoCliente
        End Get
        Set(ByVal value As TipoClienteBE)
            Me._TipoCliente = value
        End Set
    End Property
    ''' <summary>
    ''' Follows the same fallback as PropietarioDescriptor. It reads Denominacion from the attached
    ''' client type and returns an empty string when none is attached.
    ''' </summary>
    Public ReadOnly Property TipoClienteDescriptor() As String
        Get
            If Me._TipoCliente IsNot Nothing Then
                Return Me._TipoCliente.Denominacion
            End If
            Return ""
        End Get
    End Property
#End Region '  Public Properties       
End Class
