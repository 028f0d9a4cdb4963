' J0: every sample that FormMain lists opens through DemoTools.ShowForm.
Public Class ProgramTests

    <Fact>
    Public Sub EverySampleOfFormMainOpensThroughShowForm()
        UseProgramFolder()
        Dim main As New FormMain()
        main.Show()
        Application.DoEvents()
        Dim grid As iGrid = GridOf(main)
        Dim types As New List(Of Type)
        For Each row As iGRow In grid.Rows
            If TypeOf row.Tag Is Type Then types.Add(DirectCast(row.Tag, Type))
        Next
        Assert.Equal(46, types.Count)
        For Each t As Type In types
            Dim shown As Form = Nothing
            AnswerBoxes(Sub() shown = DemoTools.ShowForm(t))
            Assert.True(shown.Visible, t.FullName)
            Assert.Equal("&Print", shown.Menu.MenuItems(0).Text)
            AnswerBoxes(Sub() shown.Close())
        Next
        CloseAll()
        main.Close()
    End Sub

End Class
