' Custom-paints the grid's cells and column headers. The background handlers fill each area with a
' diagonal-cross hatch whose color follows the hot or selected state. The foreground handlers
' share DrawForeground, which draws a small ellipse in a state-colored pen. Mouse enter and leave
' handlers invalidate the cell so its hot look repaints, the width handlers report the space the
' drawing needs, and editing is turned off.
Imports EvteRio.Windows.iGridLib

Public Class FormCustomDraw

    Private Sub FormCustomDraw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fGrid.Cols.AutoWidth()
        fGrid.Rows(fGrid.Rows.Count - 1).AutoHeight()
    End Sub

    ''' <summary>
    ''' Returns shared stock pens from the Pens class, so callers must not dispose them. Any state
    ''' outside the four listed gives Nothing.
    ''' </summary>
    Private Function GetPenForState(ByVal state As iGControlState) As Pen
        Select Case state
            Case iGControlState.Normal
                Return Pens.Black
            Case iGControlState.Hot
                Return Pens.White
            Case iGControlState.Selected
                Return Pens.Blue
            Case iGControlState.HotSelected
                Return Pens.DarkBlue
            Case Else
                Return Nothing
        End Select
    End Function

    Private Function GetBrushForState(ByVal state As iGControlState) As Brush
        ' Black is kept only for a state that none of the four cases matches.
        Dim col As System.Drawing.Color = Color.Black
        Select Case state
            Case iGControlState.Normal
                col = Color.LightBlue
            Case iGControlState.Hot
                col = Color.LightPink
            Case iGControlState.Selected
                col = Color.LightBlue
            Case iGControlState.HotSelected
                col = Color.DarkBlue
        End Select
        ' A new brush is made on every call, so each caller wraps it in Using. The state color
        ' forms the hatch lines over the window background color.
        Return New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DiagonalCross, col, SystemColors.Window)
    End Function

    Private Sub fGrid_DrawCellForeground(ByVal sender As Object, ByVal e As iGCustomDrawCellEventArgs) Handles fGrid.CustomDrawCellForeground
        DrawForeground(e.Graphics, e.Bounds, e.State)
    End Sub

    Private Sub fGrid_DrawCellBackground(ByVal sender As Object, ByVal e As iGCustomDrawCellEventArgs) Handles fGrid.CustomDrawCellBackground
        Using brush As Brush = GetBrushForState(e.State)
            e.Graphics.FillRectangle(brush, e.Bounds)
        End Using
    End Sub

    Private Sub fGrid_DrawColHdrBackground(ByVal sender As Object, ByVal e As iGCustomDrawColHdrEventArgs) Handles fGrid.CustomDrawColHdrBackground
        Using brush As Brush = GetBrushForState(e.State)
            e.Graphics.FillRectangle(brush, e.Bounds)
        End Using
    End Sub

    Private Sub fGrid_DrawColHdrForeground(ByVal sender As Object, ByVal e As iGCustomDrawColHdrEventArgs) Handles fGrid.CustomDrawColHdrForeground
        DrawForeground(e.Graphics, e.Bounds, e.State)
    End Sub

    ''' <summary>
    ''' The ellipse is 13 by 13 pixels but shrinks to leave a 5-pixel margin. For example, bounds 10
    ''' wide give w = 5, and bounds 5 or fewer wide give w &lt;= 0, so nothing is drawn.
    ''' </summary>
    Private Sub DrawForeground(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal state As iGControlState)
        Dim w As Integer = 13
        Dim h As Integer = 13
        If bounds.Width - 5 < 13 Then w = bounds.Width - 5
        If bounds.Height - 5 < 13 Then h = bounds.Height - 5
        If w <= 0 Then Exit Sub
        Dim x As Integer
        ' In right-to-left mode the ellipse is mirrored against the right edge. For example, X =
        ' 100 and Width = 40 give Right = 140, so x = 140 - 3 - 13 = 124.
        If fGrid.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
            x = bounds.Right - 3 - w
        Else
            x = bounds.X + 2
        End If
        g.DrawEllipse(GetPenForState(state), x, bounds.Y + 2, w, h)
    End Sub

    Private Sub fGrid_CellMouseEnter(ByVal sender As Object, ByVal e As iGCellMouseEnterLeaveEventArgs) Handles fGrid.CellMouseEnter
        ' The hot state only appears after a repaint, so only this cell's bounds are invalidated
        ' to redraw it with the new state.
        fGrid.Invalidate(e.Bounds)
    End Sub

    Private Sub fGrid_CellMouseLeave(ByVal sender As Object, ByVal e As iGCellMouseEnterLeaveEventArgs) Handles fGrid.CellMouseLeave
        fGrid.Invalidate(e.Bounds)
    End Sub

    Private Sub fGrid_CustomDrawCellGetWidth(ByVal sender As Object, ByVal e As iGCustomDrawCellGetWidthEventArgs) Handles fGrid.CustomDrawCellGetWidth
        ' 18 is the 13-pixel ellipse plus the 5-pixel margin from DrawForeground, so a cell this
        ' wide shows the full ellipse.
        e.Width = 18
    End Sub

    Private Sub fGrid_CustomDrawColHdrGetWidth(ByVal sender As Object, ByVal e As iGCustomDrawColHdrGetWidthEventArgs) Handles fGrid.CustomDrawColHdrGetWidth
        e.Width = 18
    End Sub

    Private Sub fGrid_RequestEdit(ByVal sender As Object, ByVal e As iGRequestEditEventArgs) Handles fGrid.RequestEdit
        ' Turning off the default edit keeps the custom-drawn cells from being edited.
        e.DoDefault = False
    End Sub

End Class
