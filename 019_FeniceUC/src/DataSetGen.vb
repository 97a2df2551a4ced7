Partial Class DataSetGen
End Class
