Public Class loginform

End Class
