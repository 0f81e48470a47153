Partial Public Class duplicatedataset
End Class
