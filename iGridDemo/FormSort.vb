' Fills a seven-column grid with 1000 rows of random data, one column for each sort type, and lets
' buttons re-sort the current cell's column by a chosen type. Load builds every column between
' BeginUpdate and EndUpdate. Each sort button goes through Sort, which replaces any sort criteria
' with a single ascending one. The CustomSort handler compares values by text length. Changing the
' current cell highlights that column's header, which marks the column the buttons will sort.
Option Strict On
Option Explicit On

Imports EvteRio.Windows.iGridLib

Public Class FormSort

    Private Sub FormSort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' vbCrLf splits the button caption over two lines.
        fButtonSortByCustom.Text = "Number of Chars" + vbCrLf + "(custom sorting)"

        ' The Finally block calls EndUpdate even if filling the grid throws, so the grid is not
        ' left in update mode.
        fGrid.BeginUpdate()
        Try
            fGrid.Cols.Count = 7
            ' The height is computed once and shared with auto-group rows, so group rows start at
            ' the same height as data rows.
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)
            fGrid.DefaultAutoGroupRow.Height = fGrid.DefaultRow.Height

            fGrid.Rows.Count = 1000

            Dim random As New Random
            Dim cell As iGCell

            With fGrid.Cols(0)
                .SortType = iGSortType.BySelected
                .Text = .SortType.ToString()

                For Each cell In .Cells
                    ' Next(0, 2) returns 0 or 1, so about half the cells are selected. The value
                    ' only fills the cell and is not what this column sorts by.
                    cell.Selected = Convert.ToBoolean(random.Next(0, 2))
                    cell.Value = random.Next(0, 100)
                Next
            End With

            With fGrid.Cols(1)
                .SortType = iGSortType.ByValue
                .Text = .SortType.ToString()

                For Each cell In .Cells
                    cell.Value = random.Next(0, 100)
                Next
            End With

            With fGrid.Cols(2)
                .SortType = iGSortType.ByImageIndex
                .Text = .SortType.ToString()

                For Each cell In .Cells
                    ' Text lengths run from 0 to 9, so some cells hold empty strings. The image
                    ' index runs from 0 to Images.Count - 1 because the upper bound of Next is
                    ' exclusive.
                    cell.Value = GetRandomString(random, random.Next(0, 10))
                    cell.ImageIndex = random.Next(0, fImageList.Images.Count)
                Next
            End With

            With fGrid.Cols(3)
                .SortType = iGSortType.ByTextNoCase
                .Text = .SortType.ToString()

                For Each cell In .Cells
                    ' Single letters of mixed case, so a case-insensitive sort interleaves
                    ' matching upper and lower letters.
                    cell.Value = GetRandomString(random, 1)
                Next
            End With

            With fGrid.Cols(4)
                .SortType = iGSortType.ByForeColor
                .Text = .SortType.ToString()
                .CellStyle.Font = New Font(Font, FontStyle.Bold)

                For Each cell In .Cells
                    ' Only the red channel varies, from 100 to 255, and the cell shows the color's
                    ' text.
                    cell.ForeColor = Color.FromArgb(random.Next(100, 256), 0, 0)
                    cell.Value = cell.ForeColor.ToString()
                Next
            End With

            With fGrid.Cols(5)
                .SortType = iGSortType.ByBackColor
                .Text = .SortType.ToString()
                .CellStyle.ForeColor = Color.White

                For Each cell In .Cells
                    ' Only the blue channel varies, from 128 to 255. The white text set above
                    ' stays readable on these backgrounds.
                    cell.BackColor = Color.FromArgb(100, 100, random.Next(128, 256))
                    cell.Value = cell.BackColor
                Next
            End With

            With fGrid.Cols(6)
                .SortType = iGSortType.ByFont
                .Text = .SortType.ToString()

                For Each cell In .Cells
                    ' Next(16) yields 0 to 15, which covers every combination of the four
                    ' FontStyle flags (1, 2, 4, 8). Sizes run from 10 to 19 points.
                    cell.Font = New Font("Tahoma", CType(random.Next(10, 20), Single), CType(random.Next(16), FontStyle))
                    cell.Value = cell.Font.ToString()
                Next
            End With

            ' Runs after all contents are set, so rows and columns fit the varied fonts and texts.
            fGrid.Rows.AutoHeight()
            fGrid.Cols.AutoWidth()
        Finally
            fGrid.EndUpdate()
        End Try
    End Sub

    Private Function GetRandomString(ByVal random As Random, ByVal length As Integer) As String
        Dim builder As New System.Text.StringBuilder(length)
        Dim charIndex As Integer
        ' With length 0 the loop body never runs and an empty string is returned.
        For charIndex = 0 To length - 1
            If random.Next(0, 2) = 1 Then
                ' Exclusive upper bounds give codes 97 to 121 ('a' to 'y') here and 65 to 89 ('A'
                ' to 'Y') below.
                builder.Append(Chr(random.Next(97, 122)))
            Else
                builder.Append(Chr(random.Next(65, 90)))
            End If
        Next
        Return builder.ToString
    End Function

    Private Sub Sort(ByVal sortType As iGSortType)
        ' With no current cell there is no column to sort, so the call does nothing.
        If Not fGrid.CurCell Is Nothing Then
            ' Clearing first keeps exactly one criterion, the current column, instead of adding to
            ' earlier ones.
            fGrid.SortObject.Clear()
            fGrid.SortObject.Add(fGrid.CurCell.ColIndex, iGSortOrder.Ascending, sortType)
            fGrid.Sort()
        End If
    End Sub

    Private Sub fButtonSortByValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonSortByValue.Click
        Sort(iGSortType.ByValue)
    End Sub

    Private Sub fButtonSortByText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonSortByText.Click
        Sort(iGSortType.ByText)
    End Sub

    Private Sub fButtonSortByTextNoCase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonSortByTextNoCase.Click
        Sort(iGSortType.ByTextNoCase)
    End Sub

    Private Sub fButtonSortByImageIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonSortByImageIndex.Click
        Sort(iGSortType.ByImageIndex)
    End Sub

    Private Sub fButtonSortByCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonSortByCustom.Click
        Sort(iGSortType.Custom)
    End Sub

    Private Sub fButtonSortByForeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonSortByForeColor.Click
        Sort(iGSortType.ByForeColor)
    End Sub

    Private Sub fButtonSortByBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonSortByBackColor.Click
        Sort(iGSortType.ByBackColor)
    End Sub

    Private Sub fButtonSortByFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonSortByFont.Click
        Sort(iGSortType.ByFont)
    End Sub

    Private Sub fButtonSortSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonSortSelected.Click
        Sort(iGSortType.BySelected)
    End Sub

    Private Sub fButtonClearSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonClearSort.Click
        ' Removes all criteria; the repaint makes the change visible.
        fGrid.SortObject.Clear()
        fGrid.Invalidate()
    End Sub

    Private Sub fGrid_CustomSort(ByVal sender As Object, ByVal e As iGCustomSortEventArgs) Handles fGrid.CustomSort
        ' For "abc" against "hello", the lengths are 3 and 5, so CompareTo returns a negative
        ' value and "abc" sorts first. A Nothing value counts as 0 and ties with an empty string.
        Dim result1 As Integer = CountSymbols(e.Value1)
        Dim result2 As Integer = CountSymbols(e.Value2)
        e.Result = result1.CompareTo(result2)
    End Sub

    Private Function CountSymbols(ByVal value As Object) As Integer
        If value Is Nothing Then
            Return 0
        End If
        Return value.ToString.Length
    End Function

    Private Sub fGrid_AfterContentsGrouped(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.AfterContentsGrouped
        Dim row As iGRow
        For Each row In fGrid.Rows
            ' Only auto-group rows whose text cell has its own font are refitted. The others keep
            ' the default height set in Load.
            If row.Type = iGRowType.AutoGroupRow AndAlso row.RowTextCell.Font IsNot Nothing Then
                row.AutoHeight()
            End If
        Next
    End Sub

    Private Sub fGrid_CurCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.CurCellChanged
        If Not fGrid.CurCell Is Nothing Then
            Dim col As iGCol
            For Each col In fGrid.Cols
                If col.Index = fGrid.CurCell.ColIndex Then
                    ' The checks skip headers already in the right colors, so only headers that
                    ' change are restyled and repainted.
                    If col.ColHdrStyle.BackColor <> SystemColors.Highlight Then
                        col.ColHdrStyle.BackColor = SystemColors.Highlight
                        col.ColHdrStyle.ForeColor = SystemColors.HighlightText
                        fGrid.Invalidate(fGrid.Header.Cells(0, col.Index).Bounds)
                    End If
                Else
                    If col.ColHdrStyle.BackColor <> SystemColors.Control Then
                        col.ColHdrStyle.BackColor = SystemColors.Control
                        col.ColHdrStyle.ForeColor = SystemColors.ControlText
                        fGrid.Invalidate(fGrid.Header.Cells(0, col.Index).Bounds)
                    End If
                End If
            Next
        End If
    End Sub

End Class
