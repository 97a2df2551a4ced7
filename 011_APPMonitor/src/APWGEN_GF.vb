Partial Class APWGEN_GF
End Class
