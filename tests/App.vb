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

    Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ' Runs a statement with @p0, @p1 ... on the program's database and returns the first value.
    Function Sql(text As String, ParamArray values() As Object) As Object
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
