Public Class Projects
    ''' <summary>
    ''' Choosing a project: its ID, name and organisation go to MainForm, its risks are loaded, the
    ''' project's menu buttons light up (the reverse of К проектам) and the risk list is shown.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        MainForm.PID.Text = DataGridView1.Item(0, e.RowIndex).Value.ToString
        MainForm.Label10.Text = DataGridView1.Item(1, e.RowIndex).Value.ToString
        MainForm.Label11.Text = DataGridView1.Item(2, e.RowIndex).Value.ToString
        CP(10, 1) = DataGridView1.Item(2, e.RowIndex).Value
        RiskLoad()
        MainForm.Button10.ForeColor = SystemColors.ButtonFace
        MainForm.Button11.ForeColor = SystemColors.ButtonFace
        MainForm.Button14.ForeColor = SystemColors.ButtonFace
        MainForm.Button16.ForeColor = SystemColors.ButtonFace
        MainForm.Button17.ForeColor = SystemColors.ButtonFace
        MainForm.Button1.Visible = False
        MainForm.FormToPanel(RiskList)
    End Sub
End Class
