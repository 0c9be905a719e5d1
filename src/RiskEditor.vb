''' <summary>
''' Edits the chosen project's risks: column 0 holds the hidden ID, empty on a new row. RiskLoad
''' fills the grid whenever a project's risks are loaded.
''' </summary>
Public Class RiskEditor
    Dim myConn As SqlClient.SqlConnection
    Dim myCmd As SqlClient.SqlCommand

    ' Writes the edited rows back and inserts the new ones for the chosen project, then reloads
    ' CRisk, RiskList and this grid. An empty cell is saved as NULL.
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If MainForm.PID.Text = "0" Then Exit Sub
        DataGridView1.EndEdit()
        myConn = New SqlClient.SqlConnection(WAY(3))
        myCmd = myConn.CreateCommand
        myConn.Open()
        For Each row As DataGridViewRow In DataGridView1.Rows
            If row.IsNewRow Then Continue For
            myCmd.Parameters.Clear()
            If IsNothing(row.Cells(0).Value) Then
                myCmd.CommandText = "INSERT INTO Risks (PID,Code,Name,Source,Impact,Probability) VALUES (@PID,@Code,@Name,@Source,@Impact,@Probability)"
                myCmd.Parameters.AddWithValue("@PID", MainForm.PID.Text)
            Else
                myCmd.CommandText = "UPDATE Risks SET Code=@Code, Name=@Name, Source=@Source, Impact=@Impact, Probability=@Probability WHERE ID=@ID"
                myCmd.Parameters.AddWithValue("@ID", row.Cells(0).Value)
            End If
            Dim i = 1
            For Each field In {"@Code", "@Name", "@Source", "@Impact", "@Probability"}
                Dim v = row.Cells(i).Value
                myCmd.Parameters.AddWithValue(field, If(IsNothing(v) OrElse v.ToString = "", DBNull.Value, v))
                i = i + 1
            Next
            myCmd.ExecuteNonQuery()
        Next
        myConn.Close()
        RiskLoad()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        MainForm.FormToPanel(MainForm.backform)
    End Sub
End Class
