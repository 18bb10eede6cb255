Partial Class SFBDataSet
End Class
