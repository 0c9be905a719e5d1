Imports System.Reflection
Imports System.Runtime.InteropServices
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

    Declare Function XOpenDisplay Lib "libX11" (name As IntPtr) As IntPtr
    Declare Function XDefaultRootWindow Lib "libX11" (display As IntPtr) As IntPtr
    Declare Function XTranslateCoordinates Lib "libX11" (display As IntPtr, src As IntPtr, dest As IntPtr, x As Integer, y As Integer, ByRef destX As Integer, ByRef destY As Integer, ByRef child As IntPtr) As Boolean
    Declare Function XCloseDisplay Lib "libX11" (display As IntPtr) As Integer

    ' The child form of PanelForm that the X server shows at the panel's centre: the deepest window
    ' there, as the user sees it, walked up to the panel.
    Function ShownForm() As Control
        Application.DoEvents()
        Dim display = XOpenDisplay(IntPtr.Zero), root = XDefaultRootWindow(display)
        Dim centre = Main.PanelForm.PointToScreen(New Point(Main.PanelForm.Width \ 2, Main.PanelForm.Height \ 2))
        Dim window = Main.PanelForm.Handle, child As IntPtr, x, y As Integer
        Do While XTranslateCoordinates(display, root, window, centre.X, centre.Y, x, y, child) AndAlso child <> IntPtr.Zero
            window = child
        Loop
        XCloseDisplay(display)
        Dim shown = Control.FromChildHandle(window)
        Do Until shown Is Nothing OrElse shown.Parent Is Main.PanelForm
            shown = shown.Parent
        Loop
        Return shown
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
