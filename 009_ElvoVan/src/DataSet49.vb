Partial Class DataSet49
End Class
