''' <summary>
''' Covers the risk editor opened by Main.Button13. Edits in its DataGridView1 are saved with
''' Button1 and checked twice: in the Risks table through Sql, and in the reloaded CRisk array and
''' RiskList grid. Button2 returns to whichever screen was shown before the editor.
''' </summary>
Public Class RiskEditorTests
    <Fact>
    Sub SavingWritesAChangedProbabilityAndANewRiskAndReloadsTheList()
        Dim id = ChooseNewProject("Редактор", "ООО Редактор", {"E1", "Пожар", "Техника", 5, 40})
        Click(Main.Button13)
        Assert.Same(Forms.RiskEditor, Main.PanelForm.Tag)
        Dim grid = Forms.RiskEditor.DataGridView1
        ' Column 5 holds the probability, and the text "75" is expected back as the Double 75.0.
        grid.Item(5, 0).Value = "75"
        ' The empty probability cell must be stored as NULL, as the second query checks.
        grid.Rows.Add(Nothing, "E2", "Паводок", "Природа", "6", "")
        Click(Forms.RiskEditor.Button1)
        Assert.Equal(75.0, Sql("SELECT Probability FROM Risks WHERE PID=@p0 AND Code='E1'", id))
        Assert.Equal("Паводок", Sql("SELECT Name FROM Risks WHERE PID=@p0 AND Code='E2' AND Impact=6 AND Probability IS NULL", id))
        Assert.Equal({75.0, "E2", "-"}, {CRisk(9, 1), CRisk(1, 2), CRisk(9, 2)})
        Assert.Equal(2, Forms.RiskList.DataGridView3.RowCount)
        Assert.Equal(75.0, Forms.RiskList.DataGridView3.Item(5, 0).Value)
        ' After saving and reloading, the new row's first cell is no longer Nothing.
        Assert.NotNull(grid.Item(0, 1).Value)
    End Sub

    <Fact>
    Sub BackShowsTheScreenThatWasCurrentBefore()
        ChooseNewProject("Редактор назад", "ООО Редактор")
        Click(Main.Button10)
        Click(Main.Button13)
        Click(Forms.RiskEditor.Button2)
        Assert.Same(Forms.RiskMAP, Main.PanelForm.Tag)
    End Sub

    <Fact>
    Sub WithNoProjectChosenNothingIsSaved()
        ChooseNewProject("Редактор без проекта", "ООО Редактор", {"E1", "Пожар", "Техника", 5, 40})
        ' The editor still holds the project's rows, but a PID of "0" must stop both the changed
        ' probability and the new row from being written.
        Main.PID.Text = "0"
        Dim count = Sql("SELECT COUNT(*) FROM Risks")
        Forms.RiskEditor.DataGridView1.Item(5, 0).Value = "90"
        Forms.RiskEditor.DataGridView1.Rows.Add(Nothing, "E3", "Оползень", "Природа", "4", "10")
        Click(Forms.RiskEditor.Button1)
        Assert.Equal(count, Sql("SELECT COUNT(*) FROM Risks"))
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM Risks WHERE Probability=90"))
    End Sub
End Class
