''' <summary>
''' Shared state of the program: the lines of Setting.dat, the Starter row, the current
''' organisation, the chosen project's risks and the risk map's rows.
''' </summary>
Public Module MainModule
    ' WAY(1) .. : the lines of Setting.dat; WAY(3) is the connection string.
    Public WAY(10)
    ' The update source's address, its user and password, and the program's version (Starter).
    Public ADR, UN, UP, VER
    ' CP(10, 1) is the current organisation.
    Public CP(10, 1)
    ' CRisk(field, row): the chosen project's risks, rows from 1.
    Public CRisk(11, 0)
    ' mp(row, field): the risks on the map; mp(0, 0) holds the count of rows.
    Public mp(0, 10)
    ' A colour per risk of the list.
    Public clr1(0) As Color

    ''' <summary>
    ''' Loads the Projects table into the Projects screen's grid; column 0 holds the hidden ID.
    ''' </summary>
    Sub ProjLoad()
        Dim myConn As New SqlClient.SqlConnection(WAY(3))
        Dim myCmd = myConn.CreateCommand
        myConn.Open()
        myCmd.CommandText = "SELECT ID, Name, ORG FROM Projects"
        Dim myReader = myCmd.ExecuteReader
        Projects.DataGridView1.Rows.Clear()
        While myReader.Read()
            Projects.DataGridView1.Rows.Add(myReader.Item(0), myReader.Item(1), myReader.Item(2))
        End While
        myReader.Close()
        myConn.Close()
    End Sub

    ''' <summary>
    ''' Loads the chosen project's risks into CRisk (rows from 1) and into RiskList in the same
    ''' order, so grid row i is CRisk row i + 1. A risk without probability gets "-". RiskEditor
    ''' gets them as they stand in the database, with the hidden ID that its Сохранить writes back to.
    ''' </summary>
    Sub RiskLoad()
        Dim myConn As New SqlClient.SqlConnection(WAY(3))
        Dim myCmd = myConn.CreateCommand
        myConn.Open()
        myCmd.CommandText = "SELECT ID, Code, Name, Source, Impact, Probability FROM Risks WHERE PID=@PID ORDER BY ID"
        myCmd.Parameters.AddWithValue("@PID", MainForm.PID.Text)
        Dim myReader = myCmd.ExecuteReader
        RiskList.DataGridView3.Rows.Clear()
        RiskEditor.DataGridView1.Rows.Clear()
        Dim n = 0
        ReDim CRisk(11, 0)
        While myReader.Read()
            n = n + 1
            ReDim Preserve CRisk(11, n)
            CRisk(0, n) = myReader.Item(0)
            CRisk(1, n) = myReader.Item(1)
            CRisk(3, n) = myReader.Item(2)
            CRisk(4, n) = myReader.Item(3)
            CRisk(7, n) = myReader.Item(4)
            CRisk(9, n) = If(IsDBNull(myReader.Item(5)), "-", myReader.Item(5))
            RiskList.DataGridView3.Rows.Add(False, CRisk(1, n), CRisk(3, n), CRisk(4, n), CRisk(7, n), CRisk(9, n))
            RiskEditor.DataGridView1.Rows.Add(myReader.Item(0), myReader.Item(1), myReader.Item(2), myReader.Item(3), myReader.Item(4), myReader.Item(5))
        End While
        myReader.Close()
        myConn.Close()
        ' One map row and one colour per risk at most.
        ReDim mp(n, 10)
        ReDim clr1(n)
    End Sub

    ''' <summary>
    ''' Loads the experts of the current organisation CP(10, 1) into the Experts screen, as its own
    ''' reload does: 0 the hidden ID, 1 name, 2 position, 3 the active tick from Status.
    ''' </summary>
    Sub Expertselect()
        Dim myConn As New SqlClient.SqlConnection(WAY(3))
        Dim myCmd = myConn.CreateCommand
        myConn.Open()
        myCmd.CommandText = "SELECT * FROM Experts WHERE ORG=@ORG"
        myCmd.Parameters.AddWithValue("@ORG", CP(10, 1).ToString)
        Dim myReader = myCmd.ExecuteReader
        Experts.DataGridView1.Rows.Clear()
        While myReader.Read()
            Experts.DataGridView1.Rows.Add(myReader.Item(0), myReader.Item(1), myReader.Item(2), myReader.Item(3) <> 0)
        End While
        ' A row clicked before points into another list: Изменить waits for a new click.
        Experts.x = Nothing
        myReader.Close()
        myConn.Close()
    End Sub

    ''' <summary>
    ''' Draws the risk map of mp(1 .. mp(0, 0)) on RiskMAP: impact mp(i, 3) across, probability
    ''' mp(i, 2) from 0 to 100 up, the dividing lines at half the largest impact and at 50, and each
    ''' risk as a mark in its colour mp(i, 8) with its number i.
    ''' </summary>
    Sub MAPC()
        Dim w = RiskMAP.PictureBox1.Width, h = RiskMAP.PictureBox1.Height, m = 30
        Dim c1 = 0.0
        For i = 1 To mp(0, 0)
            If Val(mp(i, 3)) > c1 Then c1 = Val(mp(i, 3))
        Next
        If c1 = 0 Then c1 = 1
        Dim bmp As New Bitmap(w, h)
        Dim g = Graphics.FromImage(bmp)
        g.Clear(Color.White)
        g.DrawRectangle(Pens.Black, m, m, w - 2 * m, h - 2 * m)
        g.DrawLine(Pens.Gray, m + (w - 2 * m) \ 2, m, m + (w - 2 * m) \ 2, h - m)
        g.DrawLine(Pens.Gray, m, h \ 2, w - m, h \ 2)
        g.DrawString("Влияние", RiskMAP.Font, Brushes.Black, w \ 2 - 25, h - m + 5)
        g.DrawString("Вероятность, %", RiskMAP.Font, Brushes.Black, m, 5)
        For i = 1 To mp(0, 0)
            Dim x = m + CInt(Val(mp(i, 3)) / c1 * (w - 2 * m))
            Dim y = h - m - CInt(Val(mp(i, 2)) / 100 * (h - 2 * m))
            Using mark As New SolidBrush(mp(i, 8))
                g.FillEllipse(mark, x - 8, y - 8, 16, 16)
            End Using
            g.DrawString(i.ToString, RiskMAP.Font, Brushes.Black, x + 9, y - 8)
        Next
        g.Dispose()
        RiskMAP.PictureBox1.Image?.Dispose()
        RiskMAP.PictureBox1.Image = bmp
    End Sub

    ''' <summary>
    ''' Ends the program, so that Updater.exe can put the update's files in its place.
    ''' </summary>
    Sub Prog_end()
        Application.Exit()
    End Sub
End Module
