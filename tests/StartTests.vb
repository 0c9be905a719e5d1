''' <summary>
''' Checks the start of the main form: the values it reads from the starter, the ProjRisk panel it
''' shows, and its maximise and restore buttons. The last test starts a fresh MainForm from a
''' temporary folder whose Setting.dat names a port where nothing answers. It expects the load to
''' end in a SqlException caught through Application.ThreadException.
''' </summary>
Public Class StartTests
    <Fact>
    Sub MainFormReadsStarterAndFillsWorkingArea()
        Dim f = Main
        Assert.Equal("1.0", VER)
        Assert.Equal("http://127.0.0.1:8731", ADR)
        Assert.Equal("risklab", UN)
        Assert.Equal("risklab", UP)
        Assert.Single(f.PanelForm.Controls.OfType(Of ProjRisk)())
        Assert.Equal(Screen.PrimaryScreen.WorkingArea, f.Bounds)
        Assert.True(f.PRestore.Visible)
    End Sub

    <Fact>
    Sub RestoreGoesBackToBoundsThatLoadSavedAndMaxFillsWorkingArea()
        Dim f = Main
        Click(f.PRestore)
        Dim saved = f.Size
        ' Restore must give a size other than the working area, which shows it is the size saved
        ' at load and not the maximised one.
        Assert.NotEqual(Screen.PrimaryScreen.WorkingArea.Size, saved)
        Assert.True(f.PMax.Visible)
        ' Moving the form before maximising shows that restore brings back the position held just
        ' before maximising.
        f.Location = New Point(30, 40)
        Click(f.PMax)
        Assert.Equal(Screen.PrimaryScreen.WorkingArea, f.Bounds)
        Click(f.PRestore)
        Assert.Equal(New Rectangle(New Point(30, 40), saved), f.Bounds)
        ' Leaves the shared form maximised again, the state the first test expects.
        Click(f.PMax)
    End Sub

    <Fact>
    Sub StartWithNoServerAnsweringEndsInSqlException()
        ' WAY(3) and the working folder are kept and put back in Finally, so other tests see them
        ' unchanged whatever the new form does to them.
        Dim way3 = WAY(3), folder = CurDir()
        Dim temp = Path.Combine(Path.GetTempPath(), "risklab-noserver")
        Directory.CreateDirectory(temp)
        File.WriteAllText(Path.Combine(temp, "Setting.dat"), "127.0.0.1,1" & vbCrLf)
        ' Under Mono an exception in Load reaches Application.ThreadException.
        Dim thrown As Exception = Nothing
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(s, e) thrown = e.Exception
        AddHandler Application.ThreadException, handler
        Try
            ChDir(temp)
            Call New MainForm().Show()
            Assert.IsType(Of SqlClient.SqlException)(thrown)
        Finally
            RemoveHandler Application.ThreadException, handler
            ChDir(folder)
            WAY(3) = way3
        End Try
    End Sub
End Class
