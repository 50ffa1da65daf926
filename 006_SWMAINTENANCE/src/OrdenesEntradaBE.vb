''' <summary>
''' Links an entry-order id to a task id and a delivery-note id, and can carry the related AlbaranBE
''' and TareasBE objects. The constructor fills only the three ids, skipping Nothing and
''' DBNull.Value. The two objects start as Nothing and are assigned through Albaran and Tarea. The
''' read-only properties pass through the document, creation date, user, start and end times, and
''' state, returning String.Empty or Date.MinValue until the matching object is set.
''' </summary>
Public Class OrdenesEntradaBE
    Private _IdOrdenEntrada As Int32
    Private _IdTarea As Int32
    Private _IdAlbaran As Int32

    Sub New(Optional IdOrdenEntrada As Object = Nothing,
            Optional IdTarea As Object = Nothing,
            Optional IdAlbaran As Object = Nothing)        
        If Not IdOrdenEntrada Is Nothing Then
            If Not IdOrdenEntrada Is DBNull.Value Then
                _IdOrdenEntrada = IdOrdenEntrada
            End If
        End If
        If Not IdTarea Is Nothing Then
            If Not IdTarea Is DBNull.Value Then
                _IdTarea = IdTarea
            End If
        End If
        If Not IdAlbaran Is Nothing Then
            If Not IdAlbaran Is DBNull.Value Then
                _IdAlbaran = IdAlbaran
            End If
        End If

    End Sub

    Property IdOrdenEntrada As Int32
        Get
            Return _IdOrdenEntrada
        End Get
        Set(value As Int32)
            _IdOrdenEntrada = value
        End Set
    End Property

    Property IdTarea As Int32
        Get
            Return _IdTarea
        End Get
        Set(value As Int32)
            _IdTarea = value
        End Set
    End Property
    Property IdAlbaran As Int32
        Get
            Return _IdAlbaran
        End Get
        Set(value As Int32)
            _IdAlbaran = value
        End Set
    End Property

    ''' <summary>
    ''' Albaran is independent of IdAlbaran: setting one does not change the other, so the id and
    ''' the object can refer to different records.
    ''' </summary>
    Property Albaran As AlbaranBE
        Get
            Return _Albaran
        End Get
        Set(value As AlbaranBE)
            _Albaran = value
        End Set
    End Property

    Public ReadOnly Property Documento As String
        Get
            If _Albaran IsNot Nothing Then Return _Albaran.Documento
            Return String.Empty
        End Get
    End Property

    Property Tarea As Tareasbe
        Get
            Return _Tarea
        End Get
        Set(value As Tareasbe)
            _Tarea = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Date.MinValue when no task is attached. HoraInicio and HoraFinal below behave the
    ''' same way, so a caller cannot tell a missing task from a task whose stored date is that
    ''' minimum.
    ''' </summary>
    Public ReadOnly Property FechaCreacion As Date
        Get
            If _Tarea IsNot Nothing Then Return _Tarea.FechaCreacion
            Return Date.MinValue
        End Get
    End Property

    Public ReadOnly Property Usuario As String
        Get
            If _Tarea IsNot Nothing Then Return _Tarea.Usuario
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property HoraInicio As Date
        Get
            If _Tarea IsNot Nothing Then Return _Tarea.HoraInicio
            Return Date.MinValue
        End Get
    End Property

    Public ReadOnly Property HoraFinal As Date
        Get
            If _Tarea IsNot Nothing Then Return _Tarea.HoraFinal
            Return Date.MinValue
        End Get
    End Property

    Public ReadOnly Property Estado As String
        Get
            If _Tarea IsNot Nothing Then Return _Tarea.Estado
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' These fields have no initializer, so both start as Nothing. Tareasbe and TareasBE name the
    ''' same type, because VB identifiers ignore case.
    ''' </summary>
    Private _Albaran As AlbaranBE
    Private _Tarea As TareasBE
End Class
