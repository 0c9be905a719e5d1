''' <summary>
''' Declares no members here; RiskLoad fills its DataGridView3 from CRisk's rows.
''' </summary>
Public Class RiskList

End Class
