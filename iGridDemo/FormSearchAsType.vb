Imports System.Globalization
Imports EvteRio.Windows.iGridLib
Public Class FormSearchAsType

    Private Sub FormSearchAsType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' BeginUpdate comes before Try and EndUpdate sits in Finally, so redrawing resumes even if
        ' loading fails.
        fGrid.BeginUpdate()

        Try

            ' Disable editing in the grid
            fGrid.ReadOnly = True

            ' Add columns with match rule specified for search-as-type
            fGrid.Cols.Add("Starts With").Width = 120
            fGrid.Cols.Add("Contains").Width = 120

            ' ... also add a column for int values
            With fGrid.Cols.Add("Greater than", 80)
                .CellStyle.TextAlign = iGContentAlignment.TopRight
            End With

            ' Set before rows are added so every new row gets this height.
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)

            ' Add rows with culture names and random values
            Dim cultures As CultureInfo() = CultureInfo.GetCultures(CultureTypes.AllCultures)
            Dim i As Integer
            For i = 0 To cultures.Length - 1
                ' Both text columns get the same name, so the two match rules can be compared on
                ' the same text.
                With fGrid.Rows.Add()
                    .Cells(1).Value = cultures(i).DisplayName
                    .Cells(0).Value = cultures(i).DisplayName
                End With
            Next i
            Dim r As New Random()
            Dim cell As iGCell
            ' Three ranges give values of 0-999, 0-99 and 0-9.
            For Each cell In fGrid.Cols(2).Cells
                Select Case r.Next(3)
                    Case 0
                        cell.Value = r.Next(1000)
                    Case 1
                        cell.Value = r.Next(100)
                    Case Else
                        cell.Value = r.Next(10)
                End Select
            Next cell

            ' Sort by culture name column
            fGrid.SortObject.Add(0)
            ' Sorting by name makes StartsWith seeking land on neighbouring rows.
            fGrid.Sort()

            ' Set the Search-as-Type mode to Seek
            fGrid.SearchAsType.Mode = iGSearchAsTypeMode.Seek

        Finally

            fGrid.EndUpdate()

        End Try

    End Sub

    ' Sets the match rule to comare values depending on the column index of the found column
    Private Sub fGrid_RequestSearchAsTypeMatchRule(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGRequestSearchAsTypeMatchRuleEventArgs) Handles fGrid.RequestSearchAsTypeMatchRule

        ' Columns not listed keep the grid's default rule. Only column 2 is decided by
        ' fGrid_SearchAsTypeCustomCompare.
        Select Case e.ColIndex
            Case 0
                e.MatchRule = iGMatchRule.StartsWith
            Case 1
                e.MatchRule = iGMatchRule.Contains
            Case 2
                e.MatchRule = iGMatchRule.Custom
        End Select

    End Sub

#Region "Radio buttons and checkboxes"

    ''' <summary>
    ''' CheckedChanged fires on both buttons, the one losing the check and the one gaining it. The
    ''' mode is therefore read from the Checked state, not from sender.
    ''' </summary>
    Private Sub fRadioButtonSeekFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fRadioButtonSeek.CheckedChanged, fRadioButtonFilter.CheckedChanged

        If fRadioButtonSeek.Checked Then
            fGrid.SearchAsType.Mode = iGSearchAsTypeMode.Seek
        ElseIf fRadioButtonFilter.Checked Then
            fGrid.SearchAsType.Mode = iGSearchAsTypeMode.Filter
        End If

    End Sub

    Private Sub fCheckBoxKeyboardHint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fCheckBoxKeyboardHint.CheckedChanged

        fGrid.SearchAsType.DisplayKeyboardHint = fCheckBoxKeyboardHint.Checked

    End Sub

    Private Sub fCheckBoxStartFromCurRow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fCheckBoxStartFromCurRow.CheckedChanged

        fGrid.SearchAsType.StartFromCurRow = fCheckBoxStartFromCurRow.Checked

    End Sub

#End Region

#Region "Custom Compare"

    ' Keep last search text and parsed number globally to avoid multiple parsing
    Dim fLastSearchText As String
    Dim fLastSearchNumber As Integer
    Dim fLastSearchNumberIsIncorrect As Boolean

    Private Sub fGrid_SearchAsTypeCustomCompare(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGSearchAsTypeCustomCompareEventArgs) Handles fGrid.SearchAsTypeCustomCompare

        ' Parse searck text to int only once
        ' The SearchText change indicates when the searchText has changed and should be parsed
        If e.SearchText <> fLastSearchText Then
            ' The cache starts as Nothing, so the first call always parses.
            fLastSearchText = e.SearchText
            Try
                ' Empty, non-numeric or out-of-range text throws and sets the incorrect flag.
                fLastSearchNumber = Integer.Parse(e.SearchText)
                fLastSearchNumberIsIncorrect = False
            Catch
                fLastSearchNumberIsIncorrect = True
            End Try
        End If


        If fLastSearchNumberIsIncorrect Then
            ' If search text is incorrect number, no rows can match
            e.Match = False
        Else
            ' Matching is strictly greater. For example, typing "50" keeps 99 and 873 and rejects
            ' 50 and 7.
            Dim cellValue As Object = fGrid.Cells(e.RowIndex, e.ColIndex).Value
            If cellValue Is Nothing Then
                e.Match = False
            Else
                ' Return true if the cell value is greater than the search value
                e.Match = Convert.ToDecimal(cellValue) > fLastSearchNumber
            End If
        End If

    End Sub

#End Region

End Class
