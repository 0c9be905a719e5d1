Public Class Projects

End Class
