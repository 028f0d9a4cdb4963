' Filters a grid of random strings in one of two ways: with the grid's built-in search-as-type
' filter, or with a loop that hides rows itself. Load builds a two-column grid of 10,000 rows. It
' also sets the built-in search to filter the Name column by substring, with no hint or search
' text shown. The search box and both radio buttons call Filter, which either passes the text to
' the grid or sets each row's visibility. Apply resizes the row set, fills only the added rows and
' filters again.
Imports EvteRio.Windows.iGridLib
Imports System.Text

Public Class FormCustomSearchAsType


    Private Sub FormCustomSearchAsType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.fGrid.BeginUpdate()

        Try

            Dim col As iGCol
            col = Me.fGrid.Cols.Add("Index")
            col.AllowMoving = False
            col.AllowSizing = False

            Me.fGrid.Cols.Add("Name", 800)

            Me.fGrid.DefaultRow.Height = Me.fGrid.GetPreferredRowHeight(True, False)

            Me.fGrid.Rows.AddRange(10000)

            Me.FillCells(0)

            Me.fGrid.Cols(0).AutoWidth()
            Me.fGrid.AutoResizeCols = True

            ' The search text comes only from the form's text box through Filter, so the grid's
            ' own hint and search text display are turned off.
            Me.fGrid.SearchAsType.Mode = iGSearchAsTypeMode.Filter
            Me.fGrid.SearchAsType.MatchRule = iGMatchRule.Contains
            Me.fGrid.SearchAsType.SearchCol = Me.fGrid.Cols(1)
            Me.fGrid.SearchAsType.AutoCancel = False
            Me.fGrid.SearchAsType.FilterKeepCurRow = True
            Me.fGrid.SearchAsType.DisplayKeyboardHint = False
            Me.fGrid.SearchAsType.DisplaySearchText = False

        Finally
            Me.fGrid.EndUpdate()
        End Try

        Me.fTextBoxRowCount.Text = Me.fGrid.Rows.Count.ToString()

    End Sub

    Private Sub FillCells(ByVal startIndex As Integer)

        Dim random As New Random()

        ' Filling from startIndex to the last row lets Apply fill only the rows added by a resize.
        ' Column 0 keeps each row's own index.
        For i As Integer = Me.fGrid.Rows.Count - 1 To startIndex Step -1
            Me.fGrid.Cells(i, 0).Value = i
            Me.fGrid.Cells(i, 1).Value = Me.GetRandomString(random)
        Next i

    End Sub

    Private Function GetRandomString(ByVal random As Random) As String

        Dim length As Integer

        ' Random.Next excludes its upper bound, so lengths run from 10 to 49 and character codes
        ' from 97 to 121, the letters a through y.
        length = random.Next(10, 50)

        Dim sb As New StringBuilder(length)

        For i As Integer = 0 To sb.Capacity - 1
            sb.Append(Chr(random.Next(97, 122)))
        Next i

        Return sb.ToString()

    End Function

    Private Sub fRadioButtonBuiltInCustom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fRadioButtonBuiltIn.CheckedChanged, fRadioButtonCustom.CheckedChanged

        If Me.fRadioButtonBuiltIn.Checked Then
            Me.fGrid.SearchAsType.Mode = iGSearchAsTypeMode.Filter
        Else
            ' Mode None turns off the built-in filter, so only the loop in Filter decides which
            ' rows are visible.
            Me.fGrid.SearchAsType.Mode = iGSearchAsTypeMode.None
        End If

        Me.Filter()

    End Sub

    Private Sub fTextBoxSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fTextBoxSearch.TextChanged

        Me.Filter()

    End Sub

    Private Sub Filter()

        Dim searchText As String = Me.fTextBoxSearch.Text

        If Me.fRadioButtonBuiltIn.Checked Then

            Me.fGrid.SearchAsType.SearchText = searchText

        Else

            Me.fGrid.BeginUpdate()

            Try

                For i As Integer = Me.fGrid.Rows.Count - 1 To 0 Step -1

                    ' IndexOf is case-sensitive here. An empty search text gives 0, so every row
                    ' is shown.
                    If Me.fGrid.Cells(i, 1).Text.IndexOf(searchText) < 0 Then
                        Me.fGrid.Rows(i).Visible = False
                    Else
                        Me.fGrid.Rows(i).Visible = True
                    End If

                Next i

            Finally

                Me.fGrid.EndUpdate()

            End Try

        End If

    End Sub

    Private Sub fButtonApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonApply.Click

        Me.fGrid.BeginUpdate()

        Try

            Dim oldCount As Integer = Me.fGrid.Rows.Count

            ' Non-numeric, empty or negative text is refused with a message; the Finally still ends the update.
            Dim newCount As Integer
            If Not Integer.TryParse(Me.fTextBoxRowCount.Text, newCount) OrElse newCount < 0 Then
                MessageBox.Show("Invalid row count")
                Exit Sub
            End If
            Me.fGrid.Rows.Count = newCount

            ' Values are written only when the count grew, starting at the first new row,
            ' oldCount.
            If oldCount < Me.fGrid.Rows.Count Then

                Me.FillCells(oldCount)

                If Me.fRadioButtonBuiltIn.Checked Then
                    ' The built-in search is cancelled before Filter sets its text again on the
                    ' larger row set.
                    Me.fGrid.SearchAsType.Cancel()
                End If
                ' The search text is applied again, so the added rows are filtered too.
                Me.Filter()

            End If

        Finally
            Me.fGrid.EndUpdate()
        End Try

    End Sub

End Class
