Imports System.Data.SqlClient
Public Class Experts
    ''' <summary>
    ''' Every button handler rebuilds these shared connection, command and reader fields, opens the
    ''' connection itself and closes it at its end, so no handler depends on another leaving them
    ''' open.
    ''' </summary>
    Dim myConn As SqlConnection
    Dim myCmd As SqlCommand
    Dim myReader As SqlDataReader
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Both the name and the position must be filled in; otherwise nothing is inserted and the
        ' grid stays as it is.
        If TextBox1.Text = "" Then Exit Sub
        If TextBox2.Text = "" Then Exit Sub
        myConn = New SqlConnection(WAY(3))
        myCmd = myConn.CreateCommand
        myConn.Open()
        ' New experts are stored with Status '0', so they show up unchecked in column 3 after the
        ' reload below.
        myCmd.CommandText = "INSERT INTO Experts (Name,Position,Status,ORG) VALUES (@Name,@Position,'0',@ORG)"
        myCmd.Parameters.AddWithValue("@Name", TextBox1.Text)
        myCmd.Parameters.AddWithValue("@Position", TextBox2.Text)
        ' The insert uses the same ORG value as the reload's filter, so the new expert appears in
        ' the grid.
        myCmd.Parameters.AddWithValue("@ORG", CP(10, 1).ToString)
        myReader = myCmd.ExecuteReader
        myReader.Read()
        myReader.Close()
        ' The grid is rebuilt from scratch, and g counts rows so that each Rows.Add call pairs
        ' with the row index g it fills.
        DataGridView1.Rows.Clear()
        Dim g = 0
        ' The same command is reused, so the insert's parameters are removed and only @ORG goes
        ' with the SELECT.
        myCmd.Parameters.Clear()
        myCmd.CommandText = "SELECT * FROM Experts WHERE ORG=@ORG"
        myCmd.Parameters.AddWithValue("@ORG", CP(10, 1).ToString)
        myReader = myCmd.ExecuteReader
        While myReader.Read()
            DataGridView1.Rows.Add()
            ' Columns 0 to 2 take the first three fields in table order; column 0 is the ID that
            ' Button2 and Button4 later read back.
            DataGridView1.Item(0, g).Value = myReader.Item(0)
            DataGridView1.Item(1, g).Value = myReader.Item(1)
            DataGridView1.Item(2, g).Value = myReader.Item(2)
            ' The fourth field becomes a checkbox value: 0 gives False, and any other value gives
            ' True.
            If myReader.Item(3) = 0 Then
                DataGridView1.Item(3, g).Value = False
            Else
                DataGridView1.Item(3, g).Value = True
            End If
            g = g + 1
        End While
        TextBox1.Text = ""
        TextBox2.Text = ""
        myReader.Close()
        myConn.Close()
    End Sub
    ''' <summary>
    ''' x holds the index of the last clicked row and stays Nothing until a cell is clicked.
    ''' </summary>
    Friend x
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Button2 reads the ID from hidden column 0 of this row, so an edit always applies to the
        ' last clicked row. A header click on an empty grid has no row.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        x = DataGridView1.CurrentRow.Index
        TextBox1.Text = DataGridView1.Item(1, x).Value
        TextBox2.Text = DataGridView1.Item(2, x).Value
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If TextBox1.Text = "" Then Exit Sub
        If TextBox2.Text = "" Then Exit Sub
        ' Without a clicked row there is no expert to change.
        If x Is Nothing Then Exit Sub
        myConn = New SqlConnection(WAY(3))
        myCmd = myConn.CreateCommand
        myConn.Open()
        myCmd.CommandText = "UPDATE Experts SET Name=@Name, Position=@Position WHERE ID=@ID"
        myCmd.Parameters.AddWithValue("@Name", TextBox1.Text)
        myCmd.Parameters.AddWithValue("@Position", TextBox2.Text)
        ' The row is found by the ID in column 0 of row x. Its name and position come from the
        ' text boxes, which the click may have filled.
        myCmd.Parameters.AddWithValue("@ID", DataGridView1.Item(0, x).Value.ToString)
        myReader = myCmd.ExecuteReader
        myReader.Read()
        myReader.Close()
        ' Reloading the grid the same way as Button1 shows the edited values and then clears the
        ' boxes.
        DataGridView1.Rows.Clear()
        Dim g = 0
        myCmd.Parameters.Clear()
        myCmd.CommandText = "SELECT * FROM Experts WHERE ORG=@ORG"
        myCmd.Parameters.AddWithValue("@ORG", CP(10, 1).ToString)
        myReader = myCmd.ExecuteReader
        While myReader.Read()
            DataGridView1.Rows.Add()
            DataGridView1.Item(0, g).Value = myReader.Item(0)
            DataGridView1.Item(1, g).Value = myReader.Item(1)
            DataGridView1.Item(2, g).Value = myReader.Item(2)
            If myReader.Item(3) = 0 Then
                DataGridView1.Item(3, g).Value = False
            Else
                DataGridView1.Item(3, g).Value = True
            End If
            g = g + 1
        End While
        TextBox1.Text = ""
        TextBox2.Text = ""
        myReader.Close()
        myConn.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If DataGridView1.RowCount < 1 Then Exit Sub
        ' EndEdit commits a checkbox toggle that is still being edited, so the loop below reads
        ' its new value.
        DataGridView1.EndEdit()
        myConn = New SqlConnection(WAY(3))
        myCmd = myConn.CreateCommand
        myConn.Open()
        Dim g = 0, k
        For i = 0 To DataGridView1.RowCount - 1
            If DataGridView1.Item(3, i).Value = CheckState.Unchecked Then g = g + 1
        Next
        g = 0
        For i = 0 To DataGridView1.RowCount - 1
            k = 0
            ' Each row's check state becomes Status 1 or 0, and one UPDATE per row is sent over
            ' the same open connection. A three-row grid issues three updates, whether or not a
            ' row changed.
            If DataGridView1.Item(3, i).Value = True Then
                k = 1
            Else
                k = 0
            End If
            myCmd.CommandText = "UPDATE Experts SET Status='" & k.ToString & "' WHERE ID='" & DataGridView1.Item(0, i).Value.ToString & "'"
            myReader = myCmd.ExecuteReader
            myReader.Read()
            myReader.Close()
        Next
        myConn.Close()
    End Sub

End Class
