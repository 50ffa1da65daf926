''' <summary>
''' Holds one row that ties an order, a location and a pallet together by id, along with the
''' UbicacionBE and PaletaBE objects, which are set only through their properties because the
''' constructor fills just the ids and the label type. All ordering works through the attached
''' UbicacionBE. CompareTo uses the aisle code alone, while the comparers returned by SortAscending
''' and SortDescending break ties by height, column and depth. Pasillo, Columna and Altura read and
''' write straight through to that location and fall back to an empty string when it is missing, so
''' Ubicacion must be set before sorting or calling ToString.
''' </summary>
Public Class DetOrdenInvFiscalBE
    Implements IComparable
    Private _Id As Integer
    Private _IdOrden As Integer
    Private _IdUbicacion As Integer
    Private _IdPaleta As Integer
    Private _TipoEtiqueta As String
    ''' <summary>
    ''' Backing field of the Etiqueta property; only that setter writes it, so it stays Nothing
    ''' after construction.
    ''' </summary>
    Private _Paleta As PaletaBE
    ''' <summary>
    ''' Every comparer and ToString dereference this without a null check, so sorting or printing an
    ''' instance whose Ubicacion was never set throws NullReferenceException.
    ''' </summary>
    Private _Ubicacion As UbicacionBE
    ''' <summary>
    ''' An argument that is Nothing or DBNull.Value leaves its field at the default (0 for ids,
    ''' Nothing for TipoEtiqueta), so a missing column reads back like a stored 0. Any other value
    ''' is converted implicitly, and one that cannot become an Integer throws InvalidCastException.
    ''' </summary>
    Sub New(Optional ByRef Id As Object = Nothing, Optional ByRef IdOrden As Object = Nothing, Optional ByRef IdUbicacion As Object = Nothing,
            Optional ByRef IdPaleta As Object = Nothing, Optional ByRef TipoEtiqueta As Object = Nothing)
        If Id IsNot Nothing Then
            If Not Id Is DBNull.Value Then _Id = Id
        End If
        If IdOrden IsNot Nothing Then
            If Not IdOrden Is DBNull.Value Then _IdOrden = IdOrden
        End If
        If IdUbicacion IsNot Nothing Then
            If Not IdUbicacion Is DBNull.Value Then _IdUbicacion = IdUbicacion
        End If
        If IdPaleta IsNot Nothing Then
            If Not IdPaleta Is DBNull.Value Then _IdPaleta = IdPaleta
        End If
        If TipoEtiqueta IsNot Nothing Then
            If Not TipoEtiqueta Is DBNull.Value Then _TipoEtiqueta = TipoEtiqueta
        End If
    End Sub
    ''' <summary>
    ''' Orders by CodigoPasillo alone with culture-sensitive String.Compare, so two rows in the same
    ''' aisle compare equal whatever their height, column or depth. obj must be a
    ''' DetOrdenInvFiscalBE or DirectCast throws.
    ''' </summary>
    Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
        Dim temp As DetOrdenInvFiscalBE = DirectCast(obj, DetOrdenInvFiscalBE)
        Return String.Compare(Me.Ubicacion.CodigoPasillo, temp.Ubicacion.CodigoPasillo)
    End Function
    Public Shared Function SortAscending() As IComparer
        Return New SortAscendingH()
    End Function
    Public Shared Function SortDescending() As IComparer
        Return New SortDescendingH()
    End Function
    Private Class SortAscendingH
        Implements IComparer
        ''' <summary>
        ''' Compares the location keys in the order CodigoPasillo, Altura, Columna, Profundidad and
        ''' returns the first non-zero result, so a later key matters only when all earlier ones
        ''' tie. DefaultInvariant uses the invariant culture and puts a Nothing value before any
        ''' non-null one.
        ''' </summary>
        Public Function Compare(a As Object, b As Object) As Integer Implements IComparer.Compare
            Dim x As DetOrdenInvFiscalBE = DirectCast(a, DetOrdenInvFiscalBE)
            Dim y As DetOrdenInvFiscalBE = DirectCast(b, DetOrdenInvFiscalBE)

            Dim retval As Integer

            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.CodigoPasillo, y._Ubicacion.CodigoPasillo)
            If retval <> 0 Then
                Return retval
            End If

            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.Altura, y._Ubicacion.Altura)
            If retval <> 0 Then
                Return retval
            End If

            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.Columna, y._Ubicacion.Columna)
            If retval <> 0 Then
                Return retval
            End If

            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.Profundidad, y._Ubicacion.Profundidad)
            If retval <> 0 Then
                Return retval
            End If

            ' All four keys tie; the two rows count as equal and the sort may leave them in either
            ' order.
            Return 0

        End Function
    End Class
    Private Class SortDescendingH
        Implements IComparer
        ''' <summary>
        ''' Aisle and height stay ascending (multiplying by 1 keeps the sign); only column and depth
        ''' are inverted. Example: two rows in the same aisle and height with columns 2 and 5 come
        ''' out 5 then 2, while rows at heights 1 and 2 still come out 1 then 2.
        ''' </summary>
        Public Function Compare(a As Object, b As Object) As Integer Implements IComparer.Compare
            Dim x As DetOrdenInvFiscalBE = DirectCast(a, DetOrdenInvFiscalBE)
            Dim y As DetOrdenInvFiscalBE = DirectCast(b, DetOrdenInvFiscalBE)

            Dim retval As Integer

            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.CodigoPasillo, y._Ubicacion.CodigoPasillo)
            If retval <> 0 Then
                Return retval * 1
            End If

            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.Altura, y._Ubicacion.Altura)
            If retval <> 0 Then
                Return retval * 1
            End If

            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.Columna, y._Ubicacion.Columna)
            If retval <> 0 Then
                Return retval * -1 'Invertir
            End If

            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.Profundidad, y._Ubicacion.Profundidad)
            If retval <> 0 Then
                Return retval * -1 'Invertir
            End If

            Return 0

        End Function
    End Class
    ''' <summary>
    ''' Same lookup as SortAscendingH but checks Columna before Altura, so within an aisle rows are
    ''' grouped by column and then ordered by height.
    ''' </summary>
    Private Class SortByColumns
        Implements System.Collections.IComparer

        Public Function Compare(ByVal a As Object, ByVal b As Object) As Integer _
               Implements IComparer.Compare
            ' compare a and b. 
            ' Cast a and b to the types of the elements of the array.
            Dim x As DetOrdenInvFiscalBE = DirectCast(a, DetOrdenInvFiscalBE)
            Dim y As DetOrdenInvFiscalBE = DirectCast(b, DetOrdenInvFiscalBE)
            Dim retval As Integer
            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.CodigoPasillo, y._Ubicacion.CodigoPasillo)

            If retval <> 0 Then
                Return retval
            End If
            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.Columna, y._Ubicacion.Columna)
            If retval <> 0 Then
                Return retval
            End If
            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.Altura, y._Ubicacion.Altura)
            If retval <> 0 Then
                Return retval
            End If
            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.Profundidad, y._Ubicacion.Profundidad)
            If retval <> 0 Then
                Return retval
            End If
            Return 0
        End Function
    End Class
    ''' <summary>
    ''' Same key order as SortAscendingH (aisle, height, column, depth), so within an aisle rows are
    ''' grouped by height level first.
    ''' </summary>
    Private Class SortByLevels
        Implements System.Collections.IComparer

        Public Function Compare(ByVal a As Object, ByVal b As Object) As Integer _
               Implements IComparer.Compare
            ' compare a and b. 
            ' Cast a and b to the types of the elements of the array.
            Dim x As DetOrdenInvFiscalBE = DirectCast(a, DetOrdenInvFiscalBE)
            Dim y As DetOrdenInvFiscalBE = DirectCast(b, DetOrdenInvFiscalBE)
            Dim retval As Integer
            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.CodigoPasillo, y._Ubicacion.CodigoPasillo)

            If retval <> 0 Then
                Return retval
            End If
            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.Altura, y._Ubicacion.Altura)
            If retval <> 0 Then
                Return retval
            End If
            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.Columna, y._Ubicacion.Columna)
            If retval <> 0 Then
                Return retval
            End If
            retval = Collections.Comparer.DefaultInvariant.Compare(x._Ubicacion.Profundidad, y._Ubicacion.Profundidad)
            If retval <> 0 Then
                Return retval
            End If
            Return 0
        End Function

    End Class
    ''' <summary>
    ''' Appends the pallet code in brackets only when a pallet is attached. Example: a location
    ''' printing as L1 with pallet code P9 gives "L1 [P9]"; without a pallet it gives just "L1".
    ''' </summary>
    Public Overrides Function ToString() As String
        If Etiqueta IsNot Nothing Then
            Return Ubicacion.ToString & " [" & Etiqueta.Codigo & "]"
        Else
            Return Ubicacion.ToString
        End If

    End Function
#Region "Props"
    Public Property Id As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)
            _Id = value
        End Set
    End Property

    Public Property IdOrden As Integer
        Get
            Return _IdOrden
        End Get
        Set(value As Integer)
            _IdOrden = value
        End Set
    End Property

    Public Property IdUbicacion As Integer
        Get
            Return _IdUbicacion
        End Get
        Set(value As Integer)
            _IdUbicacion = value
        End Set
    End Property

    Public Property IdPaleta As Integer
        Get
            Return _IdPaleta
        End Get
        Set(value As Integer)
            _IdPaleta = value
        End Set
    End Property

    Public Property TipoEtiqueta As String
        Get
            Return _TipoEtiqueta
        End Get
        Set(value As String)
            _TipoEtiqueta = value
        End Set
    End Property

    Public Property Etiqueta As PaletaBE
        Get
            Return _Paleta
        End Get
        Set(value As PaletaBE)
            _Paleta = value
        End Set
    End Property

    Public Property Ubicacion As UbicacionBE
        Get
            Return _Ubicacion
        End Get
        Set(value As UbicacionBE)
            _Ubicacion = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the Codigo of the location's Pasillo object, not the CodigoPasillo the comparers use.
    ''' Returns an empty string when the location or its Pasillo is missing.
    ''' </summary>
    Public Property Pasillo As String
        Get
            If _Ubicacion IsNot Nothing Then
                If _Ubicacion.Pasillo IsNot Nothing Then
                    Return _Ubicacion.Pasillo.Codigo
                End If
            End If
            Return ""
        End Get
        Set(value As String)
            ' Writes into the referenced UbicacionBE, so the change shows through every other
            ' reference to that instance. The value is dropped without error when the location or
            ' its Pasillo is missing.
            If _Ubicacion IsNot Nothing AndAlso _Ubicacion.Pasillo IsNot Nothing Then _Ubicacion.Pasillo.Codigo = value
        End Set
    End Property

    Public Property Columna As String
        Get
            If _Ubicacion IsNot Nothing Then
                Return _Ubicacion.Columna
            End If
            Return ""
        End Get
        Set(value As String)
            If _Ubicacion IsNot Nothing Then _Ubicacion.Columna = value
        End Set
    End Property


    ''' <summary>
    ''' Like Columna, this edits the attached location, so changing either one shifts the sort keys
    ''' above and an already sorted list must be sorted again.
    ''' </summary>
    Public Property Altura As String
        Get
            If _Ubicacion IsNot Nothing Then
                Return _Ubicacion.Altura
            End If
            Return ""
        End Get
        Set(value As String)
            If _Ubicacion IsNot Nothing Then _Ubicacion.Altura = value
        End Set
    End Property

#End Region
End Class
