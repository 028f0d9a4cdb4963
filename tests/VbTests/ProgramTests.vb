' Every sample that FormMain lists opens through DemoTools.ShowForm.
Public Class ProgramTests

    <Fact>
    Public Sub EverySampleOfFormMainOpensThroughShowForm()
        ' Copies the program's data and makes the current directory the one from which the
        ' program's ..\..\Data paths resolve.
        UseProgramFolder()
        Dim main As New FormMain()
        main.Show()
        ' DoEvents lets the form's load code fill the grid before it is read.
        Application.DoEvents()
        Dim grid As iGrid = GridOf(main)
        Dim types As New List(Of Type)
        For Each row As iGRow In grid.Rows
            ' Only rows whose Tag is a Type are samples, and the other rows, such as groups, are
            ' skipped.
            If TypeOf row.Tag Is Type Then types.Add(DirectCast(row.Tag, Type))
        Next
        Assert.Equal(46, types.Count)
        Dim noDatabase As New List(Of String)
        For Each t As Type In types
            Dim shown As Form = Nothing
            ' Cleared for each sample, so the exceptions collected during ShowForm belong to this
            ' sample.
            Errors.Clear()
            Dim boxes As List(Of String) = AnswerBoxes(Sub() shown = DemoTools.ShowForm(t))
            Assert.True(shown.Visible, t.FullName)
            ' Every sample must get a first menu titled "&Print".
            Assert.Equal("&Print", shown.Menu.MenuItems(0).Text)
            ' The Jet database can't be had: those samples end in the code's own message.
            If boxes.Contains("The database connection cannot be initialized.") Then noDatabase.Add(t.Name) Else Assert.Empty(Errors)
            AnswerBoxes(Sub() shown.Close())
        Next
        ' Exactly 10 of the 46 samples must end in the database message.
        Assert.Equal(10, noDatabase.Count)
        CloseAll()
        ' Closed last because CloseAll leaves FormMain open.
        main.Close()
    End Sub

    ' FormMain restores its groups' Expanded attributes from DemoTools.xml, falls back to the height 433 when the
    ' Height node is missing, and on closing writes the groups' states back to the file.
    <Fact>
    Public Sub FormMainKeepsItsGroupsInDemoToolsXml()
        ' A per-process folder laid out as in UseProgramFolder, with bin\Debug two levels down and
        ' Data beside bin.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ProgramTests" & Process.GetCurrentProcess().Id)
        Dim file As String = IO.Path.Combine(folder, "Data", "DemoTools.xml")
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "bin", "Debug"))
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
        ' The file has no Height node and no entry for the group "Ideas for Your Apps", which must
        ' then start collapsed.
        IO.File.WriteAllText(file, "<DemoTools><FormMain><Groups><Group Name=""How to Start"" Expanded=""True"" />" &
                             "<Group Name=""Exploring iGrid"" Expanded=""False"" /></Groups></FormMain></DemoTools>")
        Environment.CurrentDirectory = IO.Path.Combine(folder, "bin", "Debug")
        ' DemoTools keeps the file it read first; dropping it makes it read this one.
        Dim doc As Reflection.FieldInfo = GetType(DemoTools).GetField("fDoc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        doc.SetValue(Nothing, Nothing)
        Dim main As New FormMain()
        main.Show()
        Application.DoEvents()
        Dim groups As New Dictionary(Of String, iGRow)
        For Each row As iGRow In GridOf(main).Rows
            ' Groups are keyed by their text, so two groups with the same text would make Add
            ' throw.
            If row.Type = iGRowType.Group Then groups.Add(CStr(row.RowTextCell.Value), row)
        Next
        Assert.Equal({True, False, False}, {groups("How to Start").Expanded, groups("Exploring iGrid").Expanded, groups("Ideas for Your Apps").Expanded})
        Assert.Equal(433, main.ClientSize.Height)
        For Each title As String In {"How to Start", "Exploring iGrid"}
            Dim b As Rectangle = groups(title).RowTextCell.Bounds
            ' Clicks 7 pixels into each group's text cell, which must toggle the group: How to
            ' Start becomes collapsed and Exploring iGrid becomes expanded.
            Click(GridOf(main), New Point(b.X + 7, b.Y + b.Height \ 2))
        Next
        ' Closing is what writes the states back to the file.
        main.Close()
        Dim saved As New Xml.XmlDocument()
        saved.Load(file)
        Dim states As New List(Of String)
        For Each g As Xml.XmlElement In saved.SelectNodes("/DemoTools/FormMain/Groups/Group")
            states.Add(g.GetAttribute("Name") & "=" & g.GetAttribute("Expanded"))
        Next
        ' Only the two Group elements in the file are expected, in file order. Closing adds none
        ' for the third group.
        Assert.Equal({"How to Start=False", "Exploring iGrid=True"}, states)
        ' Dropping the cached document again and going back to the program copy keeps later tests
        ' off this file. The current directory also has to leave the folder before the folder is
        ' deleted.
        doc.SetValue(Nothing, Nothing)
        UseProgramFolder()
        IO.Directory.Delete(folder, True)
    End Sub

End Class
