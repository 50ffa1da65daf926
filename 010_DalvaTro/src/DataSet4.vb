Partial Public Class DataSet4

End Class
