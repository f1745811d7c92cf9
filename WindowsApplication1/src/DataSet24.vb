Partial Class DataSet24
End Class
