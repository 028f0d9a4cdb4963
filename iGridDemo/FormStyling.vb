' Shows a grid of 100 rows grouped by random values, whose headers, row headers, group box, check
' boxes and combo/ellipsis buttons are painted through Krypton palettes chosen with radio buttons.
' On load, the form builds a CustomStyler and then fills the grid. The styler registers itself as
' the grid's custom control painter and dynamic-formatting handler. Each radio button sets the
' styler's Style. Setting Style swaps the palette, recomputes the two colours and invalidates the
' grid, which repaints through the IiGControlPaint callbacks.
Option Strict On
Option Explicit On 

Imports EvteRio.Windows.iGridLib
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports ComponentFactory.Krypton.Toolkit


Public Partial Class FormStyling
	Inherits Form
	Public Sub New()
		InitializeComponent()
	End Sub

    ''' <summary>
    ''' Created in FormStyling_Load; the radio-button handlers dereference it, so it must exist
    ''' before any of them first runs.
    ''' </summary>
    Private myStyler As CustomStyler
    ''' <summary>
    ''' BeginUpdate and EndUpdate bracket column creation, row filling, grouping and the first style
    ''' change, so the grid does not redraw partway through.
    ''' </summary>
    Private Sub FormStyling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Initialize custom styler
        myStyler = New CustomStyler(fGrid)

        ' Populate grid with data
        fGrid.BeginUpdate()

        ' The row header and group box are shown here so that DrawRowHdr and
        ' DrawGroupBoxBackground have something to paint once a non-default style is active.
        fGrid.RowHeader.Visible = True
        fGrid.GroupBox.Visible = True
        Dim col As iGCol
        ' The same col variable is reused for each new column, and each column's cell style is
        ' adjusted right after it is added.
        col = fGrid.Cols.Add("Group col", "Group value")
        col = fGrid.Cols.Add("Text")
        col.CellStyle.TypeFlags = iGCellTypeFlags.Multiline
        col = fGrid.Cols.Add("Check")
        col.CellStyle.Type = iGCellType.Check
        col.CellStyle.ImageAlign = iGContentAlignment.CenterCenter
        ' The combo column is 100 pixels wide, and its cells open iGDropDownList1, which the loop
        ' below fills.
        col = fGrid.Cols.Add("Combo", 100)
        col.CellStyle.DropDownControl = iGDropDownList1


        ' Adds 15 entries, Item-0 through Item-14.
        Dim i As Integer
        For i = 0 To 14
            iGDropDownList1.Items.Add(String.Format("Item-{0}", i))
        Next

        fGrid.Rows.Count = 100
        
        ' The fixed seed makes every run produce the same values. Next(10) gives 0 to 9, so
        ' grouping yields at most ten groups.
        Dim rnd As New Random(100)
        For Each cell As iGCell In fGrid.Cols("Group col").Cells
            cell.Value = rnd.Next(10)
        Next

        ' Grouping runs only after every "Group col" cell has a value, so the rows are split by
        ' the values just assigned.
        fGrid.GroupObject.Add("Group col")
        fGrid.Group()

        ' Check first style radio button
        Me.fRadioButtonStyleOffice2007Blue.Checked = True

        'Adjust header height to the content
        fGrid.Header.AutoHeight()

        fGrid.EndUpdate()
    End Sub

    ''' <summary>
    ''' Each handler runs both when its button becomes checked and when it becomes unchecked, so
    ''' unchecking also assigns that button's style. The newly checked button's handler then sets
    ''' the final style.
    ''' </summary>
    Private Sub fRadioButtonStyleDefault_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fRadioButtonStyleDefault.CheckedChanged
        myStyler.Style = CustomStyler.CustomStyle.Default
    End Sub
    Private Sub fRadioButtonStyleOffice2007Blue_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fRadioButtonStyleOffice2007Blue.CheckedChanged
        myStyler.Style = CustomStyler.CustomStyle.Office2007Blue
    End Sub
    Private Sub fRadioButtonStyleOffice2007Silver_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fRadioButtonStyleOffice2007Silver.CheckedChanged
        myStyler.Style = CustomStyler.CustomStyle.Office2007Silver
    End Sub
    Private Sub fRadioButtonStyleOffice2003_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fRadioButtonStyleOffice2003.CheckedChanged
        myStyler.Style = CustomStyler.CustomStyle.Office2003
    End Sub

    Private Sub linkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLabel1.LinkClicked
        LinkManager.GoToLink("http://www.componentfactory.com/")
    End Sub

    ''' <summary>
    ''' Implements the grid's custom-paint interface using Krypton renderers. The palette fields
    ''' form a redirect chain rebuilt by SetPalette, and the draw methods map iGrid control states
    ''' onto PaletteState values.
    ''' </summary>
    Private Class CustomStyler
        Implements IiGControlPaint

        Private fGrid As iGrid

        ''' <summary>
        ''' _palette supplies the renderer. The back, border and content redirects wrap
        ''' _paletteRedirect, so setting their Style chooses which palette style they read from. The
        ''' check-box redirect wraps _palette directly.
        ''' </summary>
        Private _palette As IPalette
        Private _paletteRedirect As PaletteRedirect
        Private _paletteBack As PaletteBackInheritRedirect
        Private _paletteBorder As PaletteBorderInheritRedirect
        Private _paletteContent As PaletteContentInheritRedirect
        Private _paletteCheckBox As PaletteRedirectCheckBox
        ''' <summary>
        ''' Memento returned by DrawBack and passed back in on the next call. Header and button
        ''' drawing share this single field.
        ''' </summary>
        Private _mementoBack As IDisposable
        Public Enum CustomStyle
            [Default]
            Office2007Blue
            Office2007Silver
            Office2003
        End Enum

        ''' <summary>
        ''' Holds the enum's first value, Default, until Style is first assigned.
        ''' </summary>
        Private fStyle As CustomStyle

        ''' <summary>
        ''' Main colour is the back colour for normal rows and the start of the group-box gradient.
        ''' The dark variant fills the sort arrows.
        ''' </summary>
        Private fStyleMainColor As Color
        Private fStyleMainColorDark As Color


        Public Sub New(ByVal grid As iGrid)
            Me.fGrid = grid
            ' From here on, the grid asks this object which functions it paints
            ' (SupportedFunctions) and calls the matching Draw and Get members.
            Me.fGrid.CustomControlPaint = Me
            AddHandler Me.fGrid.CellDynamicFormatting, New iGCellDynamicFormattingEventHandler(AddressOf Me.fGrid_CellDynamicFormatting)

            ' Starts from the global palette; the Style setter later replaces it for every style
            ' except Default.
            SetPalette(KryptonManager.CurrentGlobalPalette)
        End Sub


        ''' <summary>
        ''' Group rows keep their own colour; only rows of type Normal get the main colour, and only
        ''' while a non-default style is active.
        ''' </summary>
        Private Sub fGrid_CellDynamicFormatting(ByVal sender As Object, ByVal e As iGCellDynamicFormattingEventArgs)
            If Style <> CustomStyle.Default Then
                If fGrid.Rows(e.RowIndex).Type = iGRowType.Normal Then
                    e.BackColor = fStyleMainColor
                End If
            End If
        End Sub

        ''' <summary>
        ''' Rebuilds the whole redirect chain for the new palette. This keeps every drawing call
        ''' reading from the same palette after a style change.
        ''' </summary>
        Private Sub SetPalette(ByVal palette As IPalette)
            _palette = palette
            _paletteRedirect = New PaletteRedirect(_palette)
            _paletteBack = New PaletteBackInheritRedirect(_paletteRedirect)
            _paletteBorder = New PaletteBorderInheritRedirect(_paletteRedirect)
            _paletteContent = New PaletteContentInheritRedirect(_paletteRedirect)
            _paletteCheckBox = New PaletteRedirectCheckBox(_palette, New CheckBoxImages(Nothing))
        End Sub

        Public Property Style() As CustomStyle
            Get
                Return Me.fStyle
            End Get
            Set(ByVal Value As CustomStyle)
                fStyle = Value

                ' Default has no case, so the previous palette and main colour stay in place. The
                ' dark colour is still recomputed from them.
                Select Case Me.fStyle
                    Case CustomStyle.Office2007Blue
                        SetPalette(KryptonManager.PaletteOffice2007Blue)
                        Me.fStyleMainColor = Color.FromArgb(227, 239, 255)
                    Case CustomStyle.Office2007Silver
                        SetPalette(KryptonManager.PaletteOffice2007Silver)
                        Me.fStyleMainColor = Color.Silver
                    Case CustomStyle.Office2003
                        SetPalette(KryptonManager.PaletteProfessionalOffice2003)
                        Me.fStyleMainColor = Color.FromArgb(221, 221, 233)
                End Select
                ' Each channel is moved four times farther from 255. Office2007Blue (227,239,255)
                ' gives (143,191,255); Silver (192,192,192) gives (3,3,3); Office2003
                ' (221,221,233) gives (119,119,167). Color.FromArgb throws on negative values, so
                ' every main colour must keep each channel at 192 or above.
                Me.fStyleMainColorDark = Color.FromArgb(255 - (255 - Me.fStyleMainColor.R) * 4, 255 - (255 - Me.fStyleMainColor.G) * 4, 255 - (255 - Me.fStyleMainColor.B) * 4)
                fGrid.Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Returning None for Default leaves all painting to the grid. Other styles claim buttons,
        ''' check boxes, the group box, headers and row headers.
        ''' </summary>
        Public ReadOnly Property SupportedFunctions() As iGControlPaintFunctions Implements IiGControlPaint.SupportedFunctions
            Get
                If Style = CustomStyle.Default Then
                    Return iGControlPaintFunctions.None
                Else
                    Return iGControlPaintFunctions.DrawComboButton Or iGControlPaintFunctions.DrawEllipsisButton Or iGControlPaintFunctions.DrawCheckBox Or iGControlPaintFunctions.DrawGroupBoxBackground Or iGControlPaintFunctions.DrawHeader Or iGControlPaintFunctions.DrawRowHeader
                End If
            End Get
        End Property

        ''' <summary>
        ''' Asks for the preferred size of a checked, enabled box that is not hot or pressed.
        ''' Size.Empty is returned when no palette is set.
        ''' </summary>
        Public Function GetCheckBoxSize() As Size Implements IiGControlPaint.GetCheckBoxSize
            ' Query renderer for preferred check box size
            If _palette IsNot Nothing Then
                Dim renderer As IRenderer = _palette.GetRenderer()
                Using context As New ViewLayoutContext(fGrid, renderer)
                    Return renderer.RenderGlyph.GetCheckBoxPreferredSize(context, _paletteCheckBox, True, CheckState.Checked, _
                                                                         False, False)
                End Using
            End If
            Return Size.Empty
        End Function

        ''' <summary>
        ''' Enabled means anything but Disabled, and Hot maps to tracking. Both Pressed and Focused
        ''' draw the box pressed.
        ''' </summary>
        Public Sub DrawCheckBox(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal checkState As CheckState, ByVal controlState As iGControlState) Implements IiGControlPaint.DrawCheckBox
            If _palette IsNot Nothing Then
                Dim renderer As IRenderer = _palette.GetRenderer()
                Using context As New RenderContext(fGrid, g, New Rectangle(x, y, width, height), renderer)
                    renderer.RenderGlyph.DrawCheckBox(context, New Rectangle(x, y, width, height), _paletteCheckBox, (controlState <> iGControlState.Disabled), checkState, (controlState = iGControlState.Hot), ((controlState = iGControlState.Pressed) Or (controlState = iGControlState.Focused)))
                End Using

            End If
        End Sub

        ''' <summary>
        ''' Uses three pixels on every side, whatever the text direction. GetRowHdrIndent reuses
        ''' this value.
        ''' </summary>
        Public Function GetHeaderIndent(ByVal rightToLeft As Boolean) As iGIndent Implements IiGControlPaint.GetHeaderIndent
            Return New iGIndent(3, 3, 3, 3)
        End Function

        ''' <summary>
        ''' Sized to hold the 10-pixel-wide, 5-pixel-tall triangles that DrawHeader fills.
        ''' </summary>
        Public Function GetHeaderSortIconSize() As Size Implements IiGControlPaint.GetHeaderSortIconSize
            Return New Size(11, 6)
        End Function

        Public Sub DrawHeader(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal headerPart As iGHeaderPart, ByVal controlState As iGControlState, ByVal rightToLeft As Boolean) Implements IiGControlPaint.DrawHeader
            Select Case headerPart
                ' The apex sits 3 pixels above the centre, and the base lies 5 pixels lower and
                ' spans 10 pixels. The smoothing mode is restored afterwards so later drawing on
                ' the shared Graphics is unaffected.
                Case iGHeaderPart.SortUp
                    Dim prevMode As SmoothingMode = g.SmoothingMode

                    g.SmoothingMode = SmoothingMode.AntiAlias

                    Dim p1 As Point = New Point(x + width \ 2, y + height \ 2 - 3)
                    Dim p2 As Point = New Point(p1.X - 5, p1.Y + 5)
                    Dim p3 As Point = New Point(p1.X + 5, p2.Y)
                    Dim points As Point() = {p1, p2, p3}
                    Using sBrush As SolidBrush = New SolidBrush(Me.fStyleMainColorDark)
                        g.FillPolygon(sBrush, points, FillMode.Winding)
                    End Using

                    g.SmoothingMode = prevMode
                ' Mirror of SortUp: the apex sits 3 pixels below the centre and the base 5 pixels
                ' above it, giving a downward arrow.
                Case iGHeaderPart.SortDown
                    Dim prevMode As SmoothingMode = g.SmoothingMode

                    g.SmoothingMode = SmoothingMode.AntiAlias

                    Dim p1 As Point = New Point(x + width \ 2, y + height \ 2 + 3)
                    Dim p2 As Point = New Point(p1.X - 5, p1.Y - 5)
                    Dim p3 As Point = New Point(p1.X + 5, p2.Y)
                    Dim points As Point() = {p1, p2, p3}
                    Using sBrush As SolidBrush = New SolidBrush(Me.fStyleMainColorDark)
                        g.FillPolygon(sBrush, points, FillMode.Winding)
                    End Using

                    g.SmoothingMode = prevMode
                ' Every other header part is drawn as a standalone button. It is drawn only if the
                ' palette enables background drawing in the Normal state.
                Case Else
                    If _palette IsNot Nothing Then

                        Dim renderer As IRenderer = _palette.GetRenderer()
                        Using context As New RenderContext(Me.fGrid, g, New Rectangle(x, y, width, height), renderer)
                            _paletteBack.Style = PaletteBackStyle.ButtonStandalone
                            _paletteBorder.Style = PaletteBorderStyle.ButtonStandalone
                            If _paletteBack.GetBackDraw(PaletteState.Normal) = InheritBool.True Then
                                Dim state As PaletteState = PaletteState.Normal
                                Select Case controlState
                                    Case iGControlState.Normal
                                        state = PaletteState.Normal
                                    Case iGControlState.Hot
                                        state = PaletteState.Tracking
                                    ' Focused headers share the pressed look, matching the mapping
                                    ' used for buttons and check boxes.
                                    Case iGControlState.Pressed, iGControlState.Focused
                                        state = PaletteState.Pressed
                                    Case iGControlState.Disabled
                                        state = PaletteState.Disabled
                                End Select

                                ' Create the background path and draw it
                                Using path As GraphicsPath = renderer.RenderStandardBorder.GetBackPath(context, New Rectangle(x, y, width, height), _paletteBorder, VisualOrientation.Top, state)
                                    ' The background fills the exact cell rectangle. The border
                                    ' below starts one pixel up and left and is one pixel larger,
                                    ' unlike DrawStyledButton, which uses the exact rectangle.
                                    _mementoBack = renderer.RenderStandardBack.DrawBack(context, New Rectangle(x, y, width, height), path, _paletteBack, VisualOrientation.Top, state, _mementoBack)

                                    ' Draw the border on top
                                    renderer.RenderStandardBorder.DrawBorder(context, New Rectangle(x - 1, y - 1, width + 1, height + 1), _paletteBorder, VisualOrientation.Top, state)
                                End Using
                            End If
                        End Using
                    End If
            End Select
        End Sub

        ''' <summary>
        ''' Row headers reuse the Normal header part, so they get the same button look as column
        ''' headers.
        ''' </summary>
        Public Sub DrawRowHdr(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal controlState As iGControlState, ByVal rightToLeft As Boolean) Implements IiGControlPaint.DrawRowHdr
            DrawHeader(g, x, y, width, height, iGHeaderPart.Normal, controlState, rightToLeft)
        End Sub

        Public Function GetRowHdrIndent(ByVal rightToLeft As Boolean) As iGIndent Implements IiGControlPaint.GetRowHdrIndent
            Return Me.GetHeaderIndent(rightToLeft)
        End Function

        ''' <summary>
        ''' The button face is always drawn. The arrow, 6 pixels wide and 3 tall and centred 2
        ''' pixels below the middle, is skipped when the area is narrower than 7 or shorter than 6
        ''' pixels.
        ''' </summary>
        Public Sub DrawComboButton(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal controlState As iGControlState) Implements IiGControlPaint.DrawComboButton
            Me.DrawStyledButton(g, x, y, width, height, controlState)
            If width < 7 Or height < 6 Then
                Return
            End If

            Dim prevMode As SmoothingMode = g.SmoothingMode

            g.SmoothingMode = SmoothingMode.AntiAlias

            Dim p1 As Point = New Point(x + width \ 2, y + height \ 2 + 2)
            Dim p2 As Point = New Point(p1.X - 3, p1.Y - 3)
            Dim p3 As Point = New Point(p1.X + 3, p2.Y)
            Dim points As Point() = {p1, p2, p3}
            g.FillPolygon(Brushes.Black, points, FillMode.Winding)

            g.SmoothingMode = prevMode
        End Sub

        ''' <summary>
        ''' The dots are drawn in black on top of the styled button, whatever the palette.
        ''' </summary>
        Public Sub DrawEllipsisButton(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal controlState As iGControlState) Implements IiGControlPaint.DrawEllipsisButton
            Me.DrawStyledButton(g, x, y, width, height, controlState)
            Me.DrawEllipsisOnButton(g, Color.Black, x, y, width, height)
        End Sub

        ''' <summary>
        ''' The gradient runs at 45 degrees from the main colour to white across the group box area.
        ''' </summary>
        Public Sub DrawGroupBoxBackground(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal rightToLeft As Boolean) Implements IiGControlPaint.DrawGroupBoxBackground
            Using br As New LinearGradientBrush(New Rectangle(x, y, width, height), Me.fStyleMainColor, Color.White, 45.0F)
                g.FillRectangle(br, x, y, width, height)

            End Using
        End Sub


        ''' <summary>
        ''' Colours reported for controls come from system colours rather than the palette, so they
        ''' do not change with Style.
        ''' </summary>
        Public ReadOnly Property ControlsForeColor() As Color Implements IiGControlPaint.ControlsForeColor
            Get
                Return SystemColors.ControlText
            End Get
        End Property

        Public ReadOnly Property ControlsBackColor() As Color Implements IiGControlPaint.ControlsBackColor
            Get
                Return SystemColors.Control
            End Get
        End Property

        Public ReadOnly Property ControlsDisabledForeColor() As Color Implements IiGControlPaint.ControlsDisabledForeColor
            Get
                Return SystemColors.ControlDark
            End Get
        End Property

        ''' <summary>
        ''' Scroll bars, custom scroll buttons, the size box and tree buttons are not among the
        ''' SupportedFunctions flags, and these members draw nothing.
        ''' </summary>
        Public Sub DrawScrollBar(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal scrollPart As iGScrollBarPart, ByVal controlState As iGControlState) Implements IiGControlPaint.DrawScrollBar
        End Sub

        Public Sub DrawScrollBarCustomButton(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal controlState As iGControlState) Implements IiGControlPaint.DrawScrollBarCustomButton
        End Sub

        Public Sub DrawSizeBox(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal align As iGSizeBoxAlign) Implements IiGControlPaint.DrawSizeBox
        End Sub

        Public Sub DrawTreeButton(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal expanded As Boolean) Implements IiGControlPaint.DrawTreeButton

        End Sub

        Public ReadOnly Property GetScrollBarCustomButtonIndent() As iGIndent Implements IiGControlPaint.GetScrollBarCustomButtonIndent
            Get
            End Get
        End Property

        Public Function GetTreeButtonSize() As Size Implements IiGControlPaint.GetTreeButtonSize
        End Function

        Public ReadOnly Property OffsetScrollBarCustomButtonImageWhenPressed() As Boolean Implements IiGControlPaint.OffsetScrollBarCustomButtonImageWhenPressed
            Get
            End Get
        End Property

        Public Sub OnSettingChange() Implements IiGControlPaint.OnSettingChange

        End Sub

        ''' <summary>
        ''' Uses the InputControlStandalone style, so combo and ellipsis buttons differ from the
        ''' ButtonStandalone headers. Unlike DrawHeader, it does not check GetBackDraw before
        ''' drawing.
        ''' </summary>
        Private Sub DrawStyledButton(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal controlState As iGControlState)
            If _palette IsNot Nothing Then

                Dim renderer As IRenderer = _palette.GetRenderer()
                Using context As New RenderContext(Me.fGrid, g, New Rectangle(x, y, width, height), renderer)
                    _paletteBack.Style = PaletteBackStyle.InputControlStandalone
                    _paletteBorder.Style = PaletteBorderStyle.InputControlStandalone
                    Dim state As PaletteState = PaletteState.Normal
                    Select Case controlState
                        Case iGControlState.Normal
                            state = PaletteState.Normal
                        Case iGControlState.Hot
                            state = PaletteState.Tracking
                        Case iGControlState.Pressed, iGControlState.Focused
                            state = PaletteState.Pressed
                        Case iGControlState.Disabled
                            state = PaletteState.Disabled
                    End Select

                    ' Create the background path and draw it
                    Using path As GraphicsPath = renderer.RenderStandardBorder.GetBackPath(context, New Rectangle(x, y, width, height), _paletteBorder, VisualOrientation.Top, state)
                        _mementoBack = renderer.RenderStandardBack.DrawBack(context, New Rectangle(x, y, width, height), path, _paletteBack, VisualOrientation.Top, state, _mementoBack)

                        ' Draw the border on top
                        renderer.RenderStandardBorder.DrawBorder(context, New Rectangle(x, y, width, height), _paletteBorder, VisualOrientation.Top, state)
                    End Using
                End Using
            End If
        End Sub

        ''' <summary>
        ''' Three square dots, spaced one dot apart, are centred in a 3-pixel inset at two thirds of
        ''' the height. For width 21, dotsWidth is 15 and dots are 3 pixels at x+3, x+9 and x+15.
        ''' Widths under 11 give dot size 0 and draw nothing.
        ''' </summary>
        Private Sub DrawEllipsisOnButton(ByVal g As Graphics, ByVal color As Color, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)

            Dim dotsWidth As Integer = width - 6

            Dim left As Integer = x + 3

            Dim dotSquareSize As Integer = dotsWidth \ 5
            If dotSquareSize <= 0 Then
                Return
            End If

            Dim top As Integer = y + (2 * height \ 3)
            ' Half of the leftover width (dotsWidth Mod 5) shifts the dots right to centre them.
            ' For width 17, dotsWidth is 11, so the leftover is 1 and the shift is 0.
            left += (dotsWidth Mod 5) \ 2

            Using dotBrush As SolidBrush = New SolidBrush(color)
                Dim index As Integer = 0
                Do While index < 3

                    g.FillRectangle(dotBrush, left, top, dotSquareSize, dotSquareSize)
                    left += 2 * dotSquareSize
                    index += 1
                Loop
            End Using
        End Sub

    End Class

End Class
