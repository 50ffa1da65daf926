Partial Public Class DataSet9
End Class
