Public Class FormColors

    Protected Overrides Sub ScaleCore(ByVal dx As Single, ByVal dy As Single)
        MyBase.ScaleCore(dx, dy)
        Me.fGrid.BeginUpdate()
        Try
            Dim row As EvteRio.Windows.iGridLib.iGRow
            For Each row In Me.fGrid.Rows
                ' CType rounds the scaled height to the nearest whole pixel, e.g. 12 at dy 1.25 gives 15.
                row.Height = CType(row.Height * dy, Integer)
            Next row
            Dim col As EvteRio.Windows.iGridLib.iGCol
            For Each col In Me.fGrid.Cols
                col.Width = CType(col.Width * dx, Integer)
            Next col
        Finally
            ' Every BeginUpdate is matched here, even when a resize throws.
            Me.fGrid.EndUpdate()
        End Try
    End Sub

End Class
