' Supplies data for reports. Two queries read the view rows of one process from the
' ContextOutbound kept by the constructor. A third method builds a fixed list of result-count
' choices with captions from the language resource file. Each query runs at once with ToList, so
' its rows are loaded before the method returns.
Imports Microsoft.Reporting.WinForms
Imports ElvoVan.Helper
Imports System.Resources

Public Class ReportsDao

    Private Context As ContextOutbound

    Sub New(ByVal Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Returns every view row whose PRO_ID equals ProId. An id with no rows gives an empty list.
    ''' </summary>
    Function RptOutboundLinesProcessGetList(ProId As Long) As List(Of RPT_OUTBOUNDLINES_PROCESS_VO1)

        Try
            Dim query = From e In Context.RPT_OUTBOUNDLINES_PROCESS_VO1
                        Where e.PRO_ID = ProId
                        Select e

            Return query.ToList()
        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Same filter as RptOutboundLinesProcessGetList, applied to the order-lines view.
    ''' </summary>
    Function VobProcessOrderLineGetList(ProId As Long) As List(Of VOB_PROCESS_ORDERLINES_VO2)

        Try
            Dim query = From e In Context.VOB_PROCESS_ORDERLINES_VO2
                        Where e.PRO_ID = ProId
                        Select e

            Return query.ToList()
        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Builds four entries in a fixed order: 50, 100, 200, then 0. Each caption is read from the
    ''' language resource set. Code "0" carries the all-values caption.
    ''' </summary>
    Function GetResults() As List(Of TMT_GET_RESULTS_VL)

        Try
            Dim _Result As New List(Of TMT_GET_RESULTS_VL)

            ' The resource set is disposed when the block ends, after all four captions have been
            ' read.
            Using resxFiles = New ResXResourceSet(My.Resources.langFile)
                Dim item1 As New TMT_GET_RESULTS_VL()
                item1.CODE = "50"
                item1.DESCRIPTION = resxFiles.GetString("Ddl50ValuesName")
                _Result.Add(item1)

                Dim item2 As New TMT_GET_RESULTS_VL()
                item2.CODE = "100"
                item2.DESCRIPTION = resxFiles.GetString("Ddl100ValuesName")
                _Result.Add(item2)

                Dim item3 As New TMT_GET_RESULTS_VL()
                item3.CODE = "200"
                item3.DESCRIPTION = resxFiles.GetString("Ddl200ValuesName")
                _Result.Add(item3)

                Dim item4 As New TMT_GET_RESULTS_VL()
                item4.CODE = "0"
                item4.DESCRIPTION = resxFiles.GetString("DdlAllValuesName")
                _Result.Add(item4)

            End Using


            Return _Result
        Catch
            Throw
        End Try

    End Function

End Class
