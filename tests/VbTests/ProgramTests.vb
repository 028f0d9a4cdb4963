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
        Dim noDatabase As New List(Of String)
        For Each t As Type In types
            Dim shown As Form = Nothing
            Errors.Clear()
            Dim boxes As List(Of String) = AnswerBoxes(Sub() shown = DemoTools.ShowForm(t))
            Assert.True(shown.Visible, t.FullName)
            Assert.Equal("&Print", shown.Menu.MenuItems(0).Text)
            ' The Jet database can't be had: those samples end in the code's own message.
            If boxes.Contains("The database connection cannot be initialized.") Then noDatabase.Add(t.Name) Else Assert.Empty(Errors)
            AnswerBoxes(Sub() shown.Close())
        Next
        Assert.Equal(10, noDatabase.Count)
        CloseAll()
        main.Close()
    End Sub

End Class
