' Builds a demo grid of 10 columns and 50 rows filled with random integers, groups it by the first
' column, then attaches custom scroll bar buttons that each run a built-in grid action. Both
' scroll bars are forced visible so these buttons stay reachable even when the content fits.
Imports EvteRio.Windows.iGridLib

Partial Public Class FormScrollBarBtnAction

    Private Sub FormScrollBarBtnAction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lCol As iGCol
        Dim lCell As iGCell
        Dim lRandom As New Random()

        fGrid.Cols.AddRange(10)
        ' Rows and group rows share one preferred height, so grouped and ordinary rows line up
        ' evenly.
        fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)
        fGrid.DefaultAutoGroupRow.Height = fGrid.DefaultRow.Height
        fGrid.Rows.AddRange(50)
        For Each lCol In fGrid.Cols
            lCol.Text = "Col" + lCol.Index.ToString
        Next
        For Each lCell In fGrid.Cells
            ' Random.Next(20) gives values from 0 to 19, so column 0 has few distinct values and
            ' forms few, sizable groups.
            lCell.Value = lRandom.Next(20)
        Next

        fGrid.GroupObject.Add(0)
        ' Group must follow adding column 0 to GroupObject, otherwise there is nothing to group
        ' by.
        fGrid.Group()

        With fGrid.VScrollBar
            .Visibility = iGScrollBarVisibility.Always
            With .CustomButtons
                ' Top and Bottom choose which end of the bar the button sits at; the string is the
                ' text attached to each button.
                .Add(iGScrollBarCustomButtonAlign.Top, iGActions.FirstRow, "Go first row")
                .Add(iGScrollBarCustomButtonAlign.Top, iGActions.PreviousPage, "Go previous page")
                .Add(iGScrollBarCustomButtonAlign.Bottom, iGActions.NextPage, "Go next page")
                .Add(iGScrollBarCustomButtonAlign.Bottom, iGActions.LastRow, "Go last row")
                .Add(iGScrollBarCustomButtonAlign.Bottom, iGActions.CollapseAll, "Collapse all")
                .Add(iGScrollBarCustomButtonAlign.Bottom, iGActions.ExpandAll, "Expand all")
                .Add(iGScrollBarCustomButtonAlign.Bottom, iGActions.SelectAll, "Select all")
                .Add(iGScrollBarCustomButtonAlign.Bottom, iGActions.DeselectAll, "Deselect all")
            End With
        End With

        With fGrid.HScrollBar
            .Visibility = iGScrollBarVisibility.Always
            .CustomButtons.Add(iGScrollBarCustomButtonAlign.Top, iGActions.FirstColumn, "Go first column")
            .CustomButtons.Add(iGScrollBarCustomButtonAlign.Bottom, iGActions.LastColumn, "Go last column")
        End With
    End Sub

End Class
