''' <summary>
''' Drives the Experts screen as a user would through App's helpers, and checks both its grid and
''' the Experts table. Each test first adds and chooses its own project, then opens the screen with
''' MainForm's Button14; the screen lists the experts of that project's organisation. Add types a
''' name and position and clicks Button1, and ClickRow selects a row and raises its click, as a
''' Button2 change needs. Names reads column 1 of every row, since column 0 is the hidden ID.
''' Button4 saves the ticks of column 3 as Status.
''' </summary>
Public Class ExpertsTests
    ReadOnly Property Screen As Experts
        Get
            Return Forms.Experts
        End Get
    End Property

    Sub Add(name As String, position As String)
        Screen.TextBox1.Text = name
        Screen.TextBox2.Text = position
        Click(Screen.Button1)
    End Sub

    Sub ClickRow(row As Integer)
        ' CurrentCell is set first, so the grid's current row matches the row the raised CellClick
        ' names, as a real click leaves it.
        Screen.DataGridView1.CurrentCell = Screen.DataGridView1.Item(1, row)
        Raise(Screen.DataGridView1, "OnCellClick", New DataGridViewCellEventArgs(1, row))
    End Sub

    Function Names() As Object()
        Return (From r As DataGridViewRow In Screen.DataGridView1.Rows Select r.Cells(1).Value).ToArray()
    End Function

    <Fact>
    Sub AddSavesANewInactiveExpertOfTheOrganisationOnlyWithBothFields()
        ' A distinct organisation per test keeps counts by ORG free of rows that other tests leave
        ' in the shared database.
        ChooseNewProject("Эксперты 1", "ООО Эксперт-1")
        Click(Main.Button14)
        Assert.Same(Screen, Main.PanelForm.Tag)
        Add("Иванов И.И.", "Инженер")
        Assert.Equal({"Иванов И.И."}, Names())
        Assert.Equal(0L, Sql("SELECT Status FROM Experts WHERE Name=@p0 AND Position=@p1 AND ORG=@p2", "Иванов И.И.", "Инженер", "ООО Эксперт-1"))
        Add("Петров П.П.", "")
        Add("", "Юрист")
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM Experts WHERE ORG=@p0", "ООО Эксперт-1"))
    End Sub

    <Fact>
    Sub TicksSavedWithFinishGiveStatusAlsoRightAfterAnAdd()
        ChooseNewProject("Эксперты 2", "ООО Эксперт-2")
        Click(Main.Button14)
        Add("Сидоров С.С.", "Аналитик")
        Screen.DataGridView1.Item(3, 0).Value = True
        Click(Screen.Button4)
        Assert.Equal(1L, Sql("SELECT Status FROM Experts WHERE Name=@p0", "Сидоров С.С."))
        ' An add between two saves must neither clear Сидоров's saved tick nor tick the new
        ' expert.
        Add("Козлов К.К.", "Экономист")
        Click(Screen.Button4)
        Assert.Equal(1L, Sql("SELECT Status FROM Experts WHERE Name=@p0", "Сидоров С.С."))
        Assert.Equal(0L, Sql("SELECT Status FROM Experts WHERE Name=@p0", "Козлов К.К."))
        Screen.DataGridView1.Item(3, 0).Value = False
        Click(Screen.Button4)
        Assert.Equal(0L, Sql("SELECT Status FROM Experts WHERE Name=@p0", "Сидоров С.С."))
    End Sub

    <Fact>
    Sub AClickedRowEditedWithChangeIsSaved()
        ChooseNewProject("Эксперты 3", "ООО Эксперт-3")
        Sql("INSERT INTO Experts (Name, Position, Status, ORG) VALUES ('Орлов О.О.', 'Инженер', 1, 'ООО Эксперт-3')")
        Sql("INSERT INTO Experts (Name, Position, Status, ORG) VALUES ('Волков В.В.', 'Инженер', 0, 'ООО Эксперт-3')")
        Click(Main.Button14)
        ClickRow(1)
        Assert.Equal("Волков В.В.", Screen.TextBox1.Text)
        Screen.TextBox1.Text = "Волков В.А."
        Screen.TextBox2.Text = "Главный инженер"
        Click(Screen.Button2)
        Assert.Equal("Главный инженер", Sql("SELECT Position FROM Experts WHERE Name=@p0 AND ORG=@p1", "Волков В.А.", "ООО Эксперт-3"))
        Assert.Equal({"Орлов О.О.", "Волков В.А."}, Names())
    End Sub

    <Fact>
    Sub ChangeWithoutAClickedRowChangesNobodyOnAnEmptyOrAFilledList()
        ChooseNewProject("Эксперты 4", "ООО Эксперт-4")
        Click(Main.Button14)
        Screen.TextBox1.Text = "Волков В.В."
        Screen.TextBox2.Text = "Юрист"
        ' With no row clicked, Change must neither alter nor add anyone, first on an empty list
        ' and again after an add.
        Click(Screen.Button2)
        Add("Орлов О.О.", "Инженер")
        Screen.TextBox1.Text = "Волков В.В."
        Screen.TextBox2.Text = "Юрист"
        Click(Screen.Button2)
        Assert.Equal({"Орлов О.О."}, Names())
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM Experts WHERE Name=@p0", "Волков В.В."))
    End Sub

    ' With a pool of one connection, a second Добавить or Изменить waits for the first one's.
    <Fact>
    Sub AddAndChangeGiveTheirConnectionBack()
        ChooseNewProject("Эксперты 5", "ООО Эксперт-5")
        Click(Main.Button14)
        Dim connection = WAY(3)
        WAY(3) = connection & "Max Pool Size=1;Connect Timeout=2;"
        Try
            Add("Орлов О.О.", "Инженер")
            Add("Волков В.В.", "Инженер")
            For Each name In {"Волков В.А.", "Волков В.Б."}
                ClickRow(1)
                Screen.TextBox1.Text = name
                Click(Screen.Button2)
            Next
        Finally
            ' This is restored in Finally because WAY(3) is shared module state, so later tests
            ' never inherit the one-connection pool even when a step fails.
            WAY(3) = connection
        End Try
        Assert.Equal({"Орлов О.О.", "Волков В.Б."}, Names())
    End Sub

    <Fact>
    Sub ExpertGroupNeedsAChosenProject()
        ' PID "0" means no project is chosen, as RiskEditor's save also treats it. The panel's Tag
        ' must then still be the Projects form.
        Main.PID.Text = "0"
        Click(Main.Button1)
        Click(Main.Button14)
        Assert.Same(Forms.Projects, Main.PanelForm.Tag)
    End Sub
End Class
