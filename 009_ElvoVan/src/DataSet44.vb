Partial Class DataSet44
End Class
