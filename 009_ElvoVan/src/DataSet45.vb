Partial Class DataSet45
    Partial Public Class VOB_OUTBOUND_TASKS_VO5DataTable

    End Class
End Class
