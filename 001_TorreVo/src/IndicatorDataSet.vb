' The data of an indicator tile (BRIVIVIAIndicatorControl): one row per name and value.
Public Class IndicatorDataSet
    Inherits DataSet

    Public Class DatosDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Datos")
            Me.Columns.Add("Nombre", GetType(String))
            Me.Columns.Add("Valor", GetType(Decimal))
        End Sub

        ''' <summary>
        ''' Rows.Add fills columns by position, so the arguments land in Nombre then Valor, and the
        ''' new row is returned to the caller.
        ''' </summary>
        Public Function AddDatosRow(ByVal Nombre As String, ByVal Valor As Decimal) As DataRow
            Return Me.Rows.Add(Nombre, Valor)
        End Function
    End Class

    Public ReadOnly Property Datos As New DatosDataTable

    ''' <summary>
    ''' The Datos table is already created by its property initializer, so this adds it to Tables
    ''' once and the set holds just that table.
    ''' </summary>
    Public Sub New()
        Me.DataSetName = "IndicatorDataSet"
        Me.Tables.Add(Datos)
    End Sub
End Class
