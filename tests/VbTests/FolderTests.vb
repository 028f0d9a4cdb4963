Imports System.IO

' Folder Size Manager as FormMain opens it, with its first drive row pointed at a folder tree the test makes:
' the row's path (its row text) is what the form lists when the row is expanded.
Public Class FolderTests

    Private fRoot As String = Path.Combine(Path.GetTempPath(), "FolderTests" & Process.GetCurrentProcess().Id)

    ' root: c (1.5 MB), a (512 bytes), b (x: 3 KB, y: 1 KB); opens the form and expands the root by its tree button.
    Private Function OpenOnTree() As iGrid
        For Each f As KeyValuePair(Of String, Integer) In New Dictionary(Of String, Integer) From {
                {"c/f", 1536 * 1024}, {"a/f", 512}, {"b/x/f", 3072}, {"b/y/f", 1024}}
            Dim file As String = Path.Combine(fRoot, f.Key)
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            System.IO.File.WriteAllBytes(file, New Byte(f.Value - 1) {})
        Next
        Dim grid As iGrid = GridOf(Open(GetType(FormFolderSizeManager)))
        grid.Rows(0).RowTextCell.Value = fRoot
        ClickTreeButton(grid, grid.Rows(0))
        Return grid
    End Function

    Private Sub ClickTreeButton(ByVal grid As iGrid, ByVal row As iGRow)
        Dim b As Rectangle = row.Cells("Name").Bounds
        Click(grid, New Point(b.X + row.Level * 16 + 7, b.Y + b.Height \ 2))
    End Sub

    Private Sub Finish()
        CloseAll()
        Directory.Delete(fRoot, True)
    End Sub

    ' The Size column's style formats byte counts through SizeFormatProvider; folders show "---" capacity.
    <Fact>
    Public Sub SizesShowInTheLargestFittingUnit()
        Dim grid As iGrid = OpenOnTree()
        Dim texts As New List(Of String)
        For i As Integer = 1 To 3
            texts.Add(grid.Cells(i, "Name").Text & ": " & grid.Cells(i, "Size").Text & ", " & grid.Cells(i, "Capacity").Text)
        Next
        Assert.Equal({"a: 512 bytes, ---", "b: 4 KB, ---", "c: 1.5 MB, ---"}, texts)
        Finish()
    End Sub

    ' Expanding folders lists their subfolders sorted by name, each with its size and share of its parent.
    <Fact>
    Public Sub ExpandedFoldersShowSizesAndSharesOfTheirParent()
        Dim grid As iGrid = OpenOnTree()
        ClickTreeButton(grid, grid.Rows(2))
        Dim rows As New List(Of String)
        For i As Integer = 1 To grid.Rows.Count - 1
            rows.Add(grid.Rows(i).Level & " " & grid.Cells(i, "Name").Text & " " & CStr(grid.Cells(i, "Size").Value))
        Next
        Assert.Equal({"1 a 512", "1 b 4096", "2 x 3072", "2 y 1024", "1 c 1572864"}, rows)
        Assert.Equal({0.75, 0.25}, {grid.Cells(3, "UsedSpace").Value, grid.Cells(4, "UsedSpace").Value})
        Finish()
    End Sub

End Class
