Partial Class form8ddataset
End Class
