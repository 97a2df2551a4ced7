Partial Class DataSetIndirizzi
    Partial Class vw_AnaIndirizziDataTable

    End Class

End Class
