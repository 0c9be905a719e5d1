''' <summary>
''' Checks the risk map built from the risks ticked in RiskList. The map fills a grid with the high
''' risks, sorts the risks into three levels, draws a picture, and offers Button1 to go on to VaR.
''' The picture is checked by scanning all of its pixels for each level's colour rather than by its
''' layout.
''' </summary>
Public Class RiskMapTests
    ''' <summary>
    ''' Ticks every risk row before opening the map, so that all risks of the project are taken into
    ''' it.
    ''' </summary>
    Sub TickAllAndShowMap()
        For Each row As DataGridViewRow In Forms.RiskList.DataGridView3.Rows
            row.Cells(0).Value = True
        Next
        Click(Main.Button10)
    End Sub

    <Fact>
    Sub MapSortsTheTickedRisksListsTheHighOneAndDrawsEach()
        ChooseNewProject("Карта", "ООО Карта", {"H1", "Пожар", "Техника", 10, 80}, {"M1", "Срыв", "Поставщики", 8, 20},
                         {"N1", "Без оценки", "Рынок", 9, Nothing}, {"L1", "Ошибка", "Персонал", 2, 10})
        TickAllAndShowMap()
        Dim grid = Forms.RiskMAP.DataGridView1
        Assert.Equal(1, grid.RowCount)
        ' A high-risk row holds the code, a rank as the text "1", the category and then the name.
        Assert.Equal({"H1", "1", "Техника", "Пожар"}, (From c As DataGridViewCell In grid.Rows(0).Cells Select c.Value).ToArray())
        Assert.Equal(3, mp(0, 0))
        Assert.Equal({"Высокий", "Средний", "Низкий"}, {mp(1, 9), mp(2, 9), mp(3, 9)})
        Assert.Equal("L1", mp(3, 4))
        Assert.True(Forms.RiskMAP.Button1.Enabled)
        Assert.Same(Forms.RiskMAP, Main.PanelForm.Tag)
        ' Every pixel is read so that each level's colour can be found anywhere in the drawing,
        ' whatever the layout.
        Dim bmp As Bitmap = Forms.RiskMAP.PictureBox1.Image
        Dim colours As New HashSet(Of Integer)
        For x = 0 To bmp.Width - 1
            For y = 0 To bmp.Height - 1
                colours.Add(bmp.GetPixel(x, y).ToArgb())
            Next
        Next
        For i = 1 To 3
            Assert.Contains(CType(mp(i, 8), Color).ToArgb(), colours)
        Next
        ' From the map, Button1 leads on to a VaR form.
        Click(Forms.RiskMAP.Button1)
        Assert.IsType(Of VaR)(Main.PanelForm.Tag)
    End Sub

    <Fact>
    Sub WithNoHighRiskTheListIsEmptyAndItsButtonDisabled()
        ChooseNewProject("Карта без высоких", "ООО Карта", {"M1", "Срыв", "Поставщики", 8, 50}, {"L1", "Ошибка", "Персонал", 4, 10})
        TickAllAndShowMap()
        ' With no risk at the high level the list stays empty, and Button1 is disabled so VaR
        ' cannot be reached from here.
        Assert.Equal(0, Forms.RiskMAP.DataGridView1.RowCount)
        Assert.False(Forms.RiskMAP.Button1.Enabled)
        ' A probability of 50 and an impact of half the largest lie on the lower side.
        Assert.Equal({"Средний", "Низкий"}, {mp(1, 9), mp(2, 9)})
    End Sub

    <Fact>
    Sub CapaPlansShowVaROnceAProjectIsChosen()
        ChooseNewProject("CAPA", "ООО Карта")
        Click(Main.Button11)
        Assert.IsType(Of VaR)(Main.PanelForm.Tag)
    End Sub
End Class
