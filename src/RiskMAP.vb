Public Class RiskMAP
    ' The high risks call for a CAPA plan: shown in MainForm's panel, as «CAPA - планы» does.
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MainForm.FormToPanel(New VaR)
    End Sub
End Class
