''' <summary>
''' Declares no members here; RiskMAP's Button1 shows a new one in MainForm's panel.
''' </summary>
Public Class VaR

End Class
