Imports System.Reflection
''' <summary>
''' The program as the tests drive it: its main form shown once, as at start, clicks raised as a
''' user's would be, and SQL on the program's own database.
''' </summary>
Module App
    ReadOnly Property Main As MainForm
        Get
            Dim f = Global.RiskLab.My.MyProject.Forms.MainForm
            If Not f.Visible Then f.Show()
            Return f
        End Get
    End Property

    ReadOnly Property Forms As Global.RiskLab.My.MyProject.MyForms
        Get
            Return Global.RiskLab.My.MyProject.Forms
        End Get
    End Property

    ' Raises a control's event through its protected On... method, as a user's action does.
    Sub Raise(c As Control, method As String, e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Sub Click(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ' Adds a project with its risks (code, name, source, impact, probability or Nothing) and
    ' chooses it as a user does: К проектам where one is chosen, Проекты, a double-click on its row.
    Function ChooseNewProject(name As String, org As String, ParamArray risks()() As Object) As String
        Sql("INSERT INTO Projects (Name, ORG) VALUES (@p0, @p1)", name, org)
        Dim id = Sql("SELECT MAX(ID) FROM Projects").ToString
        For Each r In risks
            Sql("INSERT INTO Risks (PID, Code, Name, Source, Impact, Probability) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", id, r(0), r(1), r(2), r(3), If(r(4), DBNull.Value))
        Next
        Click(Main.Button19)
        Click(Main.Button1)
        For Each row As DataGridViewRow In Forms.Projects.DataGridView1.Rows
            If row.Cells(0).Value.ToString = id Then Raise(Forms.Projects.DataGridView1, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, row.Index))
        Next
        Return id
    End Function

    ' Runs a statement with @p0, @p1 ... on the program's database and returns the first value.
    Function Sql(text As String, ParamArray values() As Object) As Object
        Dim started = Main ' WAY(3) is set when the main form loads.
        Using conn As New SqlClient.SqlConnection(WAY(3))
            conn.Open()
            Dim cmd = conn.CreateCommand()
            cmd.CommandText = text
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Module
