Public Class RiskMAP

End Class
