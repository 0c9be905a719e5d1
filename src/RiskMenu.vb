''' <summary>
''' Declares no members in this part of the class, so adds no behaviour.
''' </summary>
Public Class RiskMenu

End Class
