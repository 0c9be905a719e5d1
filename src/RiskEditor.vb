Public Class RiskEditor

End Class
