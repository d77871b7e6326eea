Partial Public Class Category
End Class
