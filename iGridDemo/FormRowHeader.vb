Imports EvteRio.Windows.iGridLib

Public Class FormRowHeader

    Private Const cMinMax As String = "MinMax"
    Private Const cDynamicBackColor As String = "DynamicBackColor"
    Private Const cCustomBackground As String = "CustomBackground"
    Private Const cCustomForeground As String = "CustomForeground"
    Private Const cProhibitResize As String = "ProhibitResize"

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FormRowHeader_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                   Handles Me.Load
        ' The Try/Finally makes sure EndUpdate still runs if building the rows throws, so the grid
        ' is not left in update mode.
        fGrid.BeginUpdate()

        Try
            ' We will not allow any user modifications, so in order to make the grid look 
            ' more like in Windows Explorer, we'll set the ReadOnly property to true
            fGrid.ReadOnly = True

            ' Show the row header area
            fGrid.RowHeader.Visible = True

            ' Put comments in the first cell of each row, but first let's modify the bahvior 
            ' of the first cell so it acts like a header column

            ' Add a column...
            With fGrid.Cols.Add

                ' (we need to enable word wrapping so iGrid can calculate automatic height 
                ' of rows to fit long comments)
                .CellStyle.TextFormatFlags = iGStringFormatFlags.WordWrap

                ' ...and assign yellow background to make it look like in Windows Explorer
                .CellStyle.BackColor = SystemColors.Info
                .CellStyle.ForeColor = SystemColors.InfoText
            End With
            ' When everything is ready, let's call the AutoResizeCols property to adjust the 
            ' width of the newly created column
            fGrid.AutoResizeCols = True

            With fGrid.Rows.Add

                ' Put comment in the first cell
                .Cells(0).Value = "Double click the bottom edge of this row's header to fit its height to its contents."
                ' This row gets a fixed height of 50 instead of AutoHeight, so the double-click
                ' fit it describes has something to change.
                .Height = 50
            End With
            With fGrid.Rows.Add
                ' Put comment in the first cell
                .Cells(0).Value = "The minimal and maximal heights of this row are 10 and 100 pixels respectively. " & _
                                           "Try to resize it (drag its header edge)."
                ' RequestRowResize limits this row to 10..100 pixels when the user resizes it.
                .Tag = cMinMax
                ' Fit exactly to contents
                .AutoHeight()
            End With

            With fGrid.Rows.Add
                ' Put comment in the first cell
                .Cells(0).Value = "Resizing of this row is prohibited."
                ' Show this text in red foreground color
                .Cells(0).ForeColor = Color.Red
                ' RequestRowResize sets AllowResizing to False for this tag.
                .Tag = cProhibitResize
                ' Fit exactly to contents
                .AutoHeight()
            End With

            With fGrid.Rows.Add
                ' Put comment in the first cell
                .Cells(0).Value = "The background color of this row's header is specified dynamically " & _
                                          "in the RowHdrDynamicBackColor event."
                .Tag = cDynamicBackColor
                ' Fit exactly to contents
                .AutoHeight()
            End With

            With fGrid.Rows.Add
                ' Put comment in the first cell
                .Cells(0).Value = "This row has a custom background. It is drawn in the CustomDrawRowHdrBackground event."
                .Tag = cCustomBackground
                ' Fit exactly to contents
                .AutoHeight()
            End With

            With fGrid.Rows.Add
                ' Put comment in the first cell
                .Cells(0).Value = "This row has a custom image. It is drawn in the CustomDrawRowHdrForeground event."
                .Tag = cCustomForeground
                ' Fit exactly to contents
                .AutoHeight()
            End With

        Finally
            fGrid.EndUpdate()
        End Try
    End Sub

    Private Sub fGrid_RequestRowResize(ByVal sender As Object, ByVal e As iGRequestRowResizeEventArgs) _
                                                                                                 Handles fGrid.RequestRowResize
        ' Tag is compared by reference, so a match needs the same interned constant string that
        ' was assigned at load. A runtime-built string with equal text would not match, so Tag
        ' must always be set from these constants.
        If ReferenceEquals(fGrid.Rows(e.RowIndex).Tag, cMinMax) Then
            ' Specify the minimal and maximal row height
            e.MinHeight = 10
            e.MaxHeight = 100
        ElseIf ReferenceEquals(fGrid.Rows(e.RowIndex).Tag, cProhibitResize) Then
            ' Do not allow this row to be resized
            e.AllowResizing = False
        End If
    End Sub

    Private Sub fGrid_RowHdrDynamicBackColor(ByVal sender As Object, _
                     ByVal e As EvteRio.Windows.iGridLib.iGRowHdrDynamicColorEventArgs) _
                                                              Handles fGrid.RowHdrDynamicBackColor
        If ReferenceEquals(fGrid.Rows(e.RowIndex).Tag, cDynamicBackColor) Then
            ' Specify the back color of the row header as a solid color
            e.Color = Color.SkyBlue
        End If
    End Sub

    Private Sub fGrid_CustomDrawRowHdrBackground(ByVal sender As Object, _
                    ByVal e As iGCustomDrawRowHdrBackgroundEventArgs) _
                                              Handles fGrid.CustomDrawRowHdrBackground
        If ReferenceEquals(fGrid.Rows(e.RowIndex).Tag, cCustomBackground) Then
            ' Select a color for the rectangle
            Dim selectedColor As Color
            ' Default header painting is turned off below, so the selected state has to be shown
            ' here. Otherwise a selected header would look the same as an unselected one.
            If e.Selected Then
                selectedColor = SystemColors.Highlight
            Else
                selectedColor = Color.PeachPuff
            End If

            ' Fill the row header with a hatch pattern
            Dim hatchBrush As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Vertical, _
                                                       Color.RosyBrown, selectedColor)

            Try
                e.Graphics.FillRectangle(hatchBrush, e.Bounds)

            Finally
                ' The brush is disposed even if FillRectangle throws, because this handler runs on
                ' every repaint of the header.
                hatchBrush.Dispose()
            End Try

            ' Prevent default rendering
            e.DoDefault = False
        End If
    End Sub

    Private Sub fGrid_CustomDrawRowHdrForeground(ByVal sender As Object, ByVal e As iGCustomDrawRowHdrForegroundEventArgs) _
                                                                                    Handles fGrid.CustomDrawRowHdrForeground
        If ReferenceEquals(fGrid.Rows(e.RowIndex).Tag, cCustomForeground) Then
            ' CurRow can be Nothing when no row is current, so it is checked before its Index is
            ' read.
            If fGrid.CurRow IsNot Nothing AndAlso fGrid.CurRow.Index = e.RowIndex Then
                fGrid.DrawRowHdrGlyph(e.Graphics, iGRowHdrGlyph.Pencil, _
                           e.GlyphAreaBounds.X, e.GlyphAreaBounds.Y, _
                           e.GlyphAreaBounds.Width, e.GlyphAreaBounds.Height)
            Else
                fGrid.DrawRowHdrGlyph(e.Graphics, iGRowHdrGlyph.AngleUp, _
                            e.GlyphAreaBounds.X, e.GlyphAreaBounds.Y, _
                            e.GlyphAreaBounds.Width, e.GlyphAreaBounds.Height)
            End If

            ' Prevent default rendering
            e.DoDefault = False
        End If
    End Sub


    Private Sub fCheckBoxImmediateRowResizing_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fCheckBoxImmediateRowResizing.CheckedChanged
        ' The designer sets Checked = True after fGrid is created, so this handler already runs
        ' inside InitializeComponent. fGrid must stay ahead of this checkbox there, or this line
        ' hits Nothing.
        fGrid.ImmediateRowResizing = fCheckBoxImmediateRowResizing.Checked
    End Sub

    ''' <summary>
    ''' Switching buttons raises CheckedChanged twice, once for the unchecked button and once for
    ''' the checked one. Reading every button's state, rather than the sender, gives the same result
    ''' both times.
    ''' </summary>
    Private Sub fRadioButtonAppearance_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
                                            Handles fRadioButtonDefault.CheckedChanged, _
                                                      fRadioButtonFlat.CheckedChanged, _
                                                      fRadioButton3D.CheckedChanged
        ' The designer's Checked = True on the Default button runs this during
        ' InitializeComponent, so the grid starts with these settings.
        If fRadioButtonDefault.Checked Then
            fGrid.RowHeader.UseXPStyles = True
            fGrid.RowHeader.Appearance = iGControlPaintAppearance.Default
        ElseIf fRadioButton3D.Checked Then
            fGrid.RowHeader.Appearance = iGControlPaintAppearance.Default
            fGrid.RowHeader.UseXPStyles = False
        ElseIf fRadioButtonFlat.Checked Then
            fGrid.RowHeader.Appearance = iGControlPaintAppearance.Flat
            fGrid.RowHeader.UseXPStyles = False
        End If
    End Sub

    Private Sub fRadioButtonRowResizeArea_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
                                               Handles fRadioButtonRowHeaderAndAllCols.CheckedChanged, _
                                                          fRadioButtonRowHeader.CheckedChanged, _
                                                          fRadioButtonNotAllowed.CheckedChanged
        ' This also runs during InitializeComponent for the designer-checked Row Header button, so
        ' RowHeader is the starting mode.
        If fRadioButtonNotAllowed.Checked Then
            fGrid.RowResizeMode = iGRowResizeMode.None
        ElseIf fRadioButtonRowHeader.Checked Then
            fGrid.RowResizeMode = iGRowResizeMode.RowHeader
        ElseIf fRadioButtonRowHeaderAndAllCols.Checked Then
            fGrid.RowResizeMode = iGRowResizeMode.RowHeaderAndAllCols
        End If
    End Sub

End Class
