' Sets up grid cells that edit Color values. Each cell stores its color wrapped in a ColorWrapper,
' displays it as text through a formatter built on the Color type converter, and shows a swatch
' from its own image list. One shared drop-down of every KnownColor, with one swatch per item, is
' built on the first InitializeCell call and reused by all cells, as is one shared ColorDialog.
' After a value changes, AdjustCellImageAfterEdit redraws the swatch.
Imports EvteRio.Windows.iGridLib
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel

Friend Class ColorManager

    ''' <summary>
    ''' Shared by all color cells; its Items stay empty until the first InitializeCell call fills
    ''' them.
    ''' </summary>
    Private Shared fDropDownListColors As New iGDropDownList
    Private Shared fColorDialog As New ColorDialog


    Shared Sub New()
        fDropDownListColors.MaxVisibleRowCount = 15

    End Sub

    ''' <summary>
    ''' Fills a swatch of the list's ImageSize with the color and outlines it in black; the outline
    ''' ends at Width-1 and Height-1 because DrawRectangle spans one pixel past its size, so a 16x13
    ''' image outlines pixels 0..15 by 0..12.
    ''' </summary>
    Private Shared Sub AddColorToImageList(ByVal imageList As ImageList, ByVal color As Color)

        Dim imgSize As Size = imageList.ImageSize

        Dim image As Image = New Bitmap(imgSize.Width, imgSize.Height)
        Dim grx As Graphics = Graphics.FromImage(image)

        Try
            grx.Clear(color)
            grx.DrawRectangle(Pens.Black, 0, 0, imgSize.Width - 1, imgSize.Height - 1)
        Finally
            grx.Dispose()
        End Try

        imageList.Images.Add(image)

    End Sub

    ''' <summary>
    ''' Images are added in the order of colors, so image j shows colors(j); InitializeCell relies
    ''' on this when it gives item j image index j.
    ''' </summary>
    Private Shared Function CreateImageListFromColors(ByVal colors() As Color) As ImageList

        Dim imageList As New ImageList
        imageList.ImageSize = New Size(16, 13)
        imageList.ColorDepth = ColorDepth.Depth24Bit

        Dim c As Color
        For Each c In colors
            AddColorToImageList(imageList, c)
        Next

        ' Create the handle 
        Dim dummy As IntPtr = imageList.Handle

        Return imageList

    End Function

    Private Shared Function GetColorsFromKnownColors(ByVal knownColors() As KnownColor) As Color()
        ' Sizing with Length-1 gives exactly Length slots, and an empty input yields an empty
        ' array.
        Dim colors(knownColors.Length - 1) As Color

        For i = 0 To knownColors.Length - 1
            colors(i) = Color.FromKnownColor(knownColors(i))
        Next
        Return colors
    End Function

    Public Shared Sub InitializeCell(ByVal cell As iGCell, ByVal value As Color)

        ' An empty item list marks the first call, so the enum scan and swatch drawing happen once
        ' for all cells.
        If fDropDownListColors.Items.Count = 0 Then
            fDropDownListColors.MinWidth = 80
            Dim knownColors() As KnownColor = [Enum].GetValues(GetType(KnownColor))
            Dim colors() As Color = GetColorsFromKnownColors(knownColors)
            fDropDownListColors.ImageList = CreateImageListFromColors(colors)
            For j = 0 To colors.Length - 1
                ' Each item's value is a new ColorWrapper, its text is the KnownColor name, and
                ' its image index j matches the image list order.
                fDropDownListColors.Items.Add(ColorToCellValue(colors(j)), knownColors(j).ToString, j)
            Next
            fDropDownListColors.SearchAsType.MatchRule = iGMatchRule.Start
        End If

        cell.DropDownControl = fDropDownListColors

        ' Each cell gets its own image list, so AdjustCellImageAfterEdit can clear it without
        ' touching other cells.
        Dim imageList As ImageList = New ImageList()
        imageList.ImageSize = New Size(16, 13)
        imageList.ColorDepth = ColorDepth.Depth24Bit

        cell.ImageList = imageList
        cell.Value = ColorToCellValue(value)
        ' IsColorCell identifies color cells by this ValueType.
        cell.ValueType = GetType(Color)

        cell.TypeFlags = iGCellTypeFlags.HasEllipsisButton

        cell.ImageAlign = iGContentAlignment.MiddleLeft
        cell.FormatProvider = New ColorFormatProvider
        cell.FormatString = "{0}"

        AdjustCellImageAfterEdit(cell)

    End Sub

    Public Shared Function IsColorCell(ByVal cell As iGCell) As Boolean
        Return (cell.ValueType Is GetType(Color))
    End Function

    ''' <summary>
    ''' Expects the image list and ColorWrapper value that InitializeCell sets; replaces the list's
    ''' contents with one swatch of the current color.
    ''' </summary>
    Public Shared Sub AdjustCellImageAfterEdit(ByVal cell As iGCell)

        If cell.ImageList.Images.Count > 0 Then
            cell.ImageList.Images.Clear() ' Provide only single image !!!
        End If

        AddColorToImageList(cell.ImageList, CellValueToColor(cell))

        cell.ImageIndex = 0 ' The image's index in the list !!!

    End Sub

    ''' <summary>
    ''' Seeds the shared dialog with the cell's color. On OK it stores the chosen color, refocuses
    ''' the grid and returns True; otherwise it leaves the value alone and returns False. It does
    ''' not redraw the swatch.
    ''' </summary>
    Public Shared Function EditCellWithDialog(ByVal grid As iGrid, ByVal cell As iGCell) As Boolean

        fColorDialog.Color = CellValueToColor(cell)

        If fColorDialog.ShowDialog(grid) = DialogResult.OK Then
            cell.Value = ColorToCellValue(fColorDialog.Color)
            grid.Focus()
            Return True
        End If
        Return False

    End Function

    Public Class ColorWrapper
        Implements IComparable

        Public fColor As Color

        Public Sub New(ByVal color As Color)
            fColor = color
        End Sub

        ''' <summary>
        ''' Orders by ARGB first. On a tie where at least one side is a known color, two known
        ''' colors compare by their KnownColor values; otherwise the named side sorts after. For
        ''' example, FromArgb with Red's ARGB compared with Color.Red returns -1.
        ''' </summary>
        Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo

            Dim otherColor As ColorWrapper = CType(obj, ColorWrapper)

            Dim tmp As Integer = fColor.ToArgb.CompareTo(otherColor.fColor.ToArgb)
            If tmp = 0 Then
                If fColor.IsKnownColor OrElse otherColor.fColor.IsKnownColor Then
                    If fColor.IsKnownColor = False OrElse _
                        otherColor.fColor.IsKnownColor = False Then
                        If fColor.IsNamedColor Then
                            Return 1
                        End If
                        Return -1
                    Else
                        Return fColor.ToKnownColor.CompareTo(otherColor.fColor.ToKnownColor)
                    End If
                End If

            End If
            Return tmp

        End Function

    End Class

    ''' <summary>
    ''' GetFormat returns itself for any type, so the cell's "{0}" format sends every value through
    ''' Format.
    ''' </summary>
    Private Class ColorFormatProvider
        Implements ICustomFormatter, IFormatProvider

        Public Function GetFormat(ByVal formatType As Type) As Object Implements System.IFormatProvider.GetFormat
            Return Me
        End Function

        Public Function Format(ByVal fmt As String, ByVal arg As Object, ByVal formatProvider As System.IFormatProvider) As String Implements System.ICustomFormatter.Format

            ' arg must be a ColorWrapper; the text comes from the same Color converter that
            ' ParseValue uses to read text back.
            Dim color As Color = CType(arg, ColorWrapper).fColor
            Return CStr(TypeDescriptor.GetConverter(GetType(Color)).ConvertTo(color, GetType(String)))

        End Function

    End Class

    Public Shared Function CellValueToColor(ByVal cell As iGCell) As Color
        Return CellValueToColor(cell.Value)
    End Function

    Public Shared Function CellValueToColor(ByVal value As Object) As Color
        Return CType(value, ColorWrapper).fColor
    End Function

    Public Shared Function ColorToCellValue(ByVal color As Color) As Object
        Return New ColorWrapper(color)
    End Function

    ''' <summary>
    ''' Parses with the Color type converter and wraps the result like every other cell value;
    ''' conversion errors are not caught here.
    ''' </summary>
    Public Shared Function ParseValue(ByVal text As String) As Object
        Return ColorToCellValue(CType(TypeDescriptor.GetConverter(GetType(Color)).ConvertFrom(text), Color))
    End Function

End Class
