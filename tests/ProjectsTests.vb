''' <summary>
''' Checks how the main form reacts to choosing a project and to its menu buttons. A project is
''' created through ChooseNewProject from a name, a company and risk rows, and buttons are pressed
''' through Click. Each test then checks what the shared Main form shows: the project labels, the
''' risks in CRisk and the RiskList grid, which form PanelForm.Tag holds, and whether menu buttons
''' are drawn in ButtonFace or greyed in GrayText.
''' </summary>
Public Class ProjectsTests
    <Fact>
    Sub ChoosingAProjectSetsItAndListsOnlyItsRisks()
        ' Another project's risk is created first, so the later count of two rows shows that risks
        ' of other projects are left out.
        ChooseNewProject("Другой", "ООО Другое", {"R9", "Чужой риск", "Рынок", 1, 10})
        Dim id = ChooseNewProject("Склад", "ООО Ромашка", {"R1", "Пожар", "Техника", 8, 60}, {"R2", "Срыв сроков", "Персонал", 3, Nothing})
        Assert.Equal(id, Main.PID.Text)
        Assert.Equal("Склад", Main.Label10.Text)
        Assert.Equal("ООО Ромашка", Main.Label11.Text)
        Assert.Equal("ООО Ромашка", CP(10, 1))
        ' Risks are read from index 1 in the second dimension, so an upper bound of 2 means
        ' exactly the two risks of this project.
        Assert.Equal(2, UBound(CRisk, 2))
        Assert.Equal({"R1", "Пожар", "Техника", 8.0, 60.0}, {CRisk(1, 1), CRisk(3, 1), CRisk(4, 1), CRisk(7, 1), CRisk(9, 1)})
        ' A risk stored without a probability comes back as "-" rather than as a number.
        Assert.Equal({"R2", "-"}, {CRisk(1, 2), CRisk(9, 2)})
        Dim grid = Forms.RiskList.DataGridView3
        Assert.Equal(2, grid.RowCount)
        ' The grid rows begin with an unticked checkbox, then code, name, category, impact as a
        ' Double and probability.
        Assert.Equal({False, "R2", "Срыв сроков", "Персонал", 3.0, "-"}, (From c As DataGridViewCell In grid.Rows(1).Cells Select c.Value).ToArray())
        Assert.Same(Forms.RiskList, Main.PanelForm.Tag)
        Assert.Equal(SystemColors.ButtonFace, Main.Button10.ForeColor)
        Assert.Equal(SystemColors.ButtonFace, Main.Button17.ForeColor)
        Assert.False(Main.Button1.Visible)
    End Sub

    <Fact>
    Sub BackToProjectsGreysTheMenuShowsProjectsAndClearsTheLabels()
        ChooseNewProject("Офис", "ООО Ромашка")
        Click(Main.Button19)
        For Each b In {Main.Button10, Main.Button11, Main.Button14, Main.Button16, Main.Button17}
            Assert.Equal(SystemColors.GrayText, b.ForeColor)
        Next
        Assert.True(Main.Button1.Visible)
        Assert.Equal("", Main.Label10.Text & Main.Label11.Text)
        Assert.Same(Forms.Projects, Main.PanelForm.Tag)
    End Sub

    <Fact>
    Sub WithNoProjectChosenTheProjectButtonsChangeNothing()
        ' PID set to "0" means no project is chosen, and the label is filled by hand so the test
        ' can see that nothing cleared it.
        Main.PID.Text = "0"
        Main.Label10.Text = "Склад"
        Dim shown = Main.PanelForm.Tag
        Click(Main.Button10)
        Click(Main.Button11)
        Click(Main.Button19)
        Assert.Same(shown, Main.PanelForm.Tag)
        Assert.Equal("Склад", Main.Label10.Text)
    End Sub

    <Fact>
    Sub ProjectsTwiceAndEditorThenBackShowTheChosenScreen()
        ' A second click on Projects must leave Projects shown rather than toggle it away.
        Click(Main.Button1)
        Click(Main.Button1)
        Assert.Same(Forms.Projects, ShownForm())
        Click(Main.Button13)
        Assert.Same(Forms.RiskEditor, ShownForm())
        Click(Forms.RiskEditor.Button2)
        Assert.Same(Forms.Projects, ShownForm())
    End Sub
End Class
