''' <summary>
''' Holds a Tercero record: document type id, Documento, Dv, two surnames, Nombres, a free-text
''' Descripcion and Estado, and derives display text from them. The constructor stores each untyped
''' argument only when it is neither Nothing nor DBNull.Value, so a missing String stays Nothing and
''' a missing id stays 0. NombreCompleto and Nit build the text that PropietarioBE and ProveedorBE
''' expose. TipoDocumentoDescriptor depends on a TipoDocumentoBE that the constructor never loads
''' and callers must assign.
''' </summary>
Public Class TerceroBE

    Private _IdTercero As Integer
    Private _IdTipoDocumento As Integer
    Private _Documento As String
    Private _Dv As String
    Private _PrimerApellido As String
    Private _SegundoApellido As String
    Private _Nombres As String
    Private _Descripcion As String
    Private _Estado As String
    ''' <summary>
    ''' Set only through the TipoDocumento property; it is not derived from _IdTipoDocumento, and
    ''' the two are never checked for agreement.
    ''' </summary>
    Private _TipoDocumento As TipoDocumentoBE

    Sub New(Optional IdTercero As Object = Nothing, Optional IdTipoDocumento As Object = Nothing, Optional Documento As Object = Nothing, Optional Dv As Object = Nothing, Optional PrimerApellido As Object = Nothing, Optional SegundoApellido As Object = Nothing, Optional Nombres As Object = Nothing, Optional Descripcion As Object = Nothing, Optional Estado As Object = Nothing)

        If Not IsNothing(IdTercero) Then
            If IdTercero IsNot DBNull.Value Then _IdTercero = IdTercero
        End If
        If Not IsNothing(IdTipoDocumento) Then
            If IdTipoDocumento IsNot DBNull.Value Then _IdTipoDocumento = IdTipoDocumento
        End If
        If Not IsNothing(Documento) Then
            If Documento IsNot DBNull.Value Then _Documento = Documento
        End If
        If Not IsNothing(Dv) Then
            If Dv IsNot DBNull.Value Then _Dv = Dv
        End If

        If Not IsNothing(PrimerApellido) Then
            If PrimerApellido IsNot DBNull.Value Then _PrimerApellido = PrimerApellido
        End If

        If Not IsNothing(SegundoApellido) Then
            If SegundoApellido IsNot DBNull.Value Then _SegundoApellido = SegundoApellido
        End If

        If Not IsNothing(Nombres) Then
            If Nombres IsNot DBNull.Value Then _Nombres = Nombres
        End If

        If Not IsNothing(Descripcion) Then
            If Descripcion IsNot DBNull.Value Then _Descripcion = Descripcion
        End If

        If Not IsNothing(Estado) Then
            If Estado IsNot DBNull.Value Then _Estado = Estado
        End If

    End Sub

    Public Property IdTercero As Integer
        Get
            Return _IdTercero
        End Get
        Set(value As Integer)
            _IdTercero = value
        End Set
    End Property

    Public Property IdTipoDocumento As Integer
        Get
            Return _IdTipoDocumento
        End Get
        Set(value As Integer)
            _IdTipoDocumento = value
        End Set
    End Property

    Public Property TipoDocumento As TipoDocumentoBE
        Get
            Return _TipoDocumento
        End Get
        Set(value As TipoDocumentoBE)
            _TipoDocumento = value
        End Set
    End Property


    Public Property Documento As String
        Get
            Return _Documento
        End Get
        Set(value As String)
            _Documento = value
        End Set
    End Property

    ''' <summary>
    ''' The Dv is read by Nit here and by TransportadoraBE.Documento, which repeats the same suffix
    ''' rule.
    ''' </summary>
    Public Property Dv As String
        Get
            Return _Dv
        End Get
        Set(value As String)
            _Dv = value
        End Set
    End Property


    Public Property PrimerApellido As String
        Get
            Return _PrimerApellido
        End Get
        Set(value As String)
            _PrimerApellido = value
        End Set
    End Property

    Public Property SegundoApellido As String
        Get
            Return _SegundoApellido
        End Get
        Set(value As String)
            _SegundoApellido = value
        End Set
    End Property

    Public Property Nombres As String
        Get
            Return _Nombres
        End Get
        Set(value As String)
            _Nombres = value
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

    Public Property Estado As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property

    Public ReadOnly Property NombreCompleto As String
        Get
            ' Concatenation with & treats Nothing as "", so a missing part leaves its spaces
            ' behind. For example, Nombres "N", PrimerApellido Nothing and SegundoApellido "S"
            ' give "N  S".
            Return _Nombres & " " & _PrimerApellido & " " & _SegundoApellido
        End Get
    End Property

    Public ReadOnly Property Nit As String
        Get
            ' Reads through the Documento property rather than the field; both return _Documento.
            Dim Ndoc As String = Documento
            ' _Dv <> Nothing is a string comparison in which Nothing equals "", so both Nothing
            ' and an empty Dv skip the suffix. Documento "900" with Dv "1" gives "900 - 1". A
            ' Nothing Documento with Dv "1" gives " - 1".
            If _Dv <> Nothing Then
                Ndoc &= " - " & _Dv
            End If
            Return Ndoc
        End Get
    End Property

    Public ReadOnly Property TipoDocumentoDescriptor As String
        Get
            ' Shows the document type's Codigo, or "" while TipoDocumento has not been assigned.
            If _TipoDocumento IsNot Nothing Then
                Return _TipoDocumento.Codigo
            Else
                Return ""
            End If
        End Get
    End Property


End Class
