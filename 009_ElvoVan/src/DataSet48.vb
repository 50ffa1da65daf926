Partial Class DataSet48
End Class
