' Lists the machine's logical drives in an iGrid tree and loads subfolder rows only when a row is
' first expanded, showing each folder's size, a drive's capacity and a bar with its share of the
' parent's size. Sizes come from a late-bound Scripting.FileSystemObject created on first use.
' FillCells sets the name, the path and the tree button, then hands off to FillSizeCells for the
' numbers. The tree is a flat row list where each row's Level gives its depth, so a row's
' descendants are the run of deeper rows after it; the expand handler, RemoveRow and
' RecalculateDrive all walk that run. Row.Tag marks rows whose children are loaded, and fHotRow
' tracks the row under the mouse for the underline and bar outline.
Imports System.IO
Imports EvteRio.Windows.iGridLib

Public Class FormFolderSizeManager
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Status text shown while a row's children load; AddSubDirectories clears it afterwards only
    ''' if the cell still holds exactly this text.
    ''' </summary>
    Private Const cCalculating As String = "Calculating..."
    ''' <summary>
    ''' Status text for folders whose listing or size could not be read; unlike cCalculating it
    ''' stays in the cell.
    ''' </summary>
    Private Const cUnavailable As String = "Unavailable"

#Region " Construction / Destruction "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region " Implementation "

    ''' <summary>
    ''' BeginUpdate/EndUpdate in Finally stops a repaint per row and makes sure painting resumes
    ''' even when an exception is swallowed.
    ''' </summary>
    Private Sub FormFolderSizeManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fGrid.BeginUpdate()
        Try
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)

            Dim drives As String() = System.Environment.GetLogicalDrives()

            fGrid.Cols(0).DefaultCellImageIndex = 0

            Dim dir As DirectoryInfo
            Dim drive As String

            For Each drive In drives
                dir = New DirectoryInfo(drive)

                If ShowDrive(dir) Then
                    ' Drives are level 0 and get the whole-drive used/total ratio, so the parent
                    ' size of 0 is not used for them.
                    FillCells(fGrid.Rows.Add(), dir, 0, True)
                End If
            Next drive

            fGrid.Cols("Name").DefaultCellImageIndex = 1

            Dim styleSize As New iGCellStyle
            With styleSize
                ' Size and Capacity stay Double byte counts so they sort as numbers; the size
                ' specifier hands the text conversion to SizeFormatProvider.
                .FormatString = "{0:size}"
                .FormatProvider = New SizeFormatProvider()
                .TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleRight
            End With

            fGrid.Cols("Size").CellStyle = styleSize
            fGrid.Cols("Capacity").CellStyle = styleSize

            fGrid.SortObject.Add(0)
            fGrid.Sort()
        Catch
            'Ignore any exception
        Finally
            fGrid.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the immediate subfolders of path as rows directly below rowIndex, one level deeper,
    ''' and measures each child against the parent's Size cell for its UsedSpace bar.
    ''' </summary>
    Private Sub AddSubDirectories(ByVal rowIndex As Integer, ByVal level As Integer, ByVal path As String)
        If Not (Directory.Exists(path)) Then
            fGrid.Rows(rowIndex).TreeButton = iGTreeButtonState.Hidden
            Exit Sub
        End If

        fStatusBar.Text = "Calculating folder sizes..."

        Dim cellStatus As iGCell

        cellStatus = fGrid.Cells(rowIndex, "Status")
        cellStatus.Value = cCalculating
        ' Repaints now, before BeginUpdate suspends drawing for the slow part, so the user sees
        ' the Calculating status.
        fGrid.Update()


        fGrid.BeginUpdate()
        Try
            ' Inserted rows take their Level from DefaultRow, so every new child ends up one level
            ' deeper than the expanded row.
            fGrid.DefaultRow.Level = level + 1

            ' CreateDirectory returns a DirectoryInfo for the folder, which was checked to exist
            ' above.
            Dim dir As DirectoryInfo = Directory.CreateDirectory(path)
            Dim dirs As DirectoryInfo()

            Try
                dirs = dir.GetDirectories()
            Catch
                With fGrid.Rows(rowIndex)
                    .TreeButton = iGTreeButtonState.Hidden
                    .Cells("Name").ImageIndex = 2
                    .Cells("Status").Value = cUnavailable
                End With
                ' Exit Sub still runs the Finally block, so drawing resumes; the status keeps
                ' Unavailable because it no longer equals cCalculating.
                Exit Sub
            End Try


            If dirs.Length = 0 Then
                fGrid.Rows(rowIndex).TreeButton = iGTreeButtonState.Hidden
            Else
                ' Empty rows are inserted first and filled in place, so child i lands at rowIndex
                ' + i + 1.
                fGrid.Rows.InsertRange(rowIndex + 1, dirs.Length)

                ' Widens Name for the new level's indent plus an image. Example: expanding a
                ' level-1 row with 16-pixel images gives (1 + 2) * 19 + 16 = 73; MinWidth only
                ' grows, and Width is raised only when it is smaller.
                Dim nameWidth As Integer = (level + 2) * 19 + fImageList.ImageSize.Width
                With fGrid.Cols("Name")
                    If .MinWidth < nameWidth Then
                        If .Width < nameWidth Then
                            .Width = nameWidth
                        End If
                        .MinWidth = nameWidth
                    End If
                End With

                ' The parent's byte count becomes the denominator of each child's UsedSpace ratio.
                Dim parentSize As Double = fGrid.Cells(rowIndex, "Size").Value


                Dim i As Integer
                For i = 0 To dirs.Length - 1
                    FillCells(fGrid.Rows(rowIndex + i + 1), dirs(i), parentSize, False)
                Next i
            End If
        Finally
            fGrid.EndUpdate()
            fStatusBar.Text = Nothing

            If cellStatus.Value = cCalculating Then
                cellStatus.Value = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the size written by FillSizeCells, or 0 for a missing folder. The full path stored
    ''' in the row text cell is what later handlers read back to load, open, delete or recalculate
    ''' the folder.
    ''' </summary>
    Private Function FillCells(ByVal row As iGRow, ByVal dir As DirectoryInfo, ByVal parentSize As Double, ByVal isDrive As Boolean) As Double
        row.RowTextCell.Value = dir.FullName
        row.Cells("Name").Value = dir.Name

        If dir.Exists Then
            ' Rows start collapsed, so the first expand raises AfterRowStateChanged and triggers
            ' loading.
            row.Expanded = False

            Dim numSubdirs As Integer
            Try
                ' The count only decides whether an expand button shows; a folder that cannot be
                ' listed counts as having none.
                numSubdirs = dir.GetDirectories().Length
            Catch
                numSubdirs = 0
            End Try

            If numSubdirs = 0 Then
                row.TreeButton = iGTreeButtonState.Hidden
            End If

            Return FillSizeCells(row, dir, parentSize, isDrive)
        Else
            row.TreeButton = iGTreeButtonState.Hidden
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Writes Size, Capacity and UsedSpace and returns the size, which RecalculateDrive reuses as
    ''' the parent size for the next level. Drives use total minus free space against total
    ''' capacity; folders use their FileSystemObject size and show --- for capacity. Example: a 40
    ''' GB folder under a 160 GB parent gets UsedSpace 0.25, drawn as 25.00%.
    ''' </summary>
    Private Function FillSizeCells(ByVal row As iGRow, ByVal dir As DirectoryInfo, ByVal parentSize As Double, ByVal isDrive As Boolean) As Double
        If dir.Exists Then
            Dim size As Double

            If isDrive Then
                size = DriveSize(dir)
            Else
                Try
                    size = DirSize(dir)
                Catch
                    With row
                        .TreeButton = EvteRio.Windows.iGridLib.iGTreeButtonState.Hidden
                        .Cells("Name").ImageIndex = 2
                        .Cells("Status").Value = cUnavailable
                    End With
                    Return 0
                End Try
            End If
            row.Cells("Size").Value = size

            If isDrive Then
                row.Cells("Capacity").Value = DriveCapacity(dir)
            Else
                ' A plain format overrides the column's size style so the dash text prints
                ' unchanged.
                row.Cells("Capacity").FormatString = "{0}"
                row.Cells("Capacity").Value = "---"
            End If

            If isDrive Then
                row.Cells("UsedSpace").Value = size / row.Cells("Capacity").Value
            Else
                ' A zero parent size would make the ratio a division by zero, so the child shows
                ' an empty bar instead.
                If parentSize = 0 Then
                    row.Cells("UsedSpace").Value = 0
                Else
                    row.Cells("UsedSpace").Value = size / parentSize
                End If
            End If
            Return size
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Runs on expand or collapse. On the first expand (Tag is Nothing) the children are loaded,
    ''' only the new block is sorted and Tag marks the row; later toggles just count the existing
    ''' descendants. That count drives auto-sizing of Name and the scrolling below.
    ''' </summary>
    Private Sub fGrid_AfterRowStateChanged(ByVal sender As Object, ByVal e As iGAfterRowStateChangedEventArgs) _
        Handles fGrid.AfterRowStateChanged
        Dim row As iGRow = fGrid.Rows(e.RowIndex)

        Dim numAdded As Integer
        If row.Tag Is Nothing Then
            ' The row count before and after loading gives how many children were inserted.
            numAdded = fGrid.Rows.Count
            AddSubDirectories(row.Index, row.Level, row.RowTextCell.Value.ToString())
            numAdded = fGrid.Rows.Count - numAdded
            fGrid.Sort(row.Index + 1, numAdded)
            row.Tag = True
        Else
            numAdded = 0
            Dim i As Integer
            ' Descendants are the contiguous deeper rows after this one; the first row at the same
            ' or a shallower level ends the run.
            For i = row.Index + 1 To fGrid.Rows.Count - 1
                If fGrid.Rows(i).Level <= row.Level Then
                    Exit For
                End If
                numAdded = numAdded + 1
            Next i
        End If

        If e.RowIndex < (fGrid.Rows.Count - 1) Then
            fGrid.Cols("Name").AutoWidth(e.RowIndex + 1, numAdded, False)
        End If

        ' Scrolling to the last descendant and then to the row itself shows as many children as
        ' fit while keeping the row on screen.
        fGrid.Rows(row.Index + numAdded).EnsureVisible()
        row.EnsureVisible()
    End Sub

    ''' <summary>
    ''' Draws UsedSpace as a bar: a light background, a part filled in proportion to the stored
    ''' fraction, a border, an extra border on the hot row and the centred percentage. Example: 0.25
    ''' in a 100-pixel inner rectangle fills 25 pixels and shows 25.00%.
    ''' </summary>
    Private Sub fGrid_CustomDrawCellForeground(ByVal sender As Object, ByVal e As iGCustomDrawCellEventArgs) Handles fGrid.CustomDrawCellForeground
        Dim value As Object = fGrid.Cells(e.RowIndex, e.ColIndex).Value
        If value Is Nothing Then
            Exit Sub
        End If

        Dim rect As Rectangle = e.Bounds
        ' Shrinking by 2 per side and 1 more leaves room for the hot-row outline drawn after
        ' Inflate(1, 1).
        rect.Inflate(-2, -2)
        rect.Width -= 1
        rect.Height -= 1

        If rect.Width > 0 Then
            e.Graphics.FillRectangle(Brushes.Bisque, rect)

            Dim pct As Double = CDbl(value)
            Dim w As Integer = CInt(rect.Width * pct)

            e.Graphics.FillRectangle(Brushes.SandyBrown, rect.X, rect.Y, w, rect.Height)
            e.Graphics.DrawRectangle(Pens.SaddleBrown, rect)

            If e.RowIndex = fHotRow Then
                rect.Inflate(1, 1)
                e.Graphics.DrawRectangle(Pens.SaddleBrown, rect)
            End If


            Dim sf As New StringFormat
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center

            e.Graphics.DrawString(String.Format("{0:F2}%", (pct * 100.0)), Me.Font, SystemBrushes.ControlText, rect, sf)
            sf.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Height of the custom-drawn content is the font height plus 4 pixels of padding.
    ''' </summary>
    Private Sub fGrid_CustomDrawCellGetHeight(ByVal sender As System.Object, ByVal e As iGCustomDrawCellGetHeightEventArgs) Handles fGrid.CustomDrawCellGetHeight
        e.Height = Me.Font.Height + 4
    End Sub

    ''' <summary>
    ''' Total bytes through the late-bound drive object, or 0 when FileSystemObject does not know
    ''' the drive.
    ''' </summary>
    Private Function DriveCapacity(ByVal dir As DirectoryInfo) As Double
        Dim drive As Object

        If FileSystemObject.DriveExists(dir.FullName) Then
            drive = FileSystemObject.GetDrive(dir.FullName)

            Return drive.TotalSize
        End If
        Return 0
    End Function

    Private Function DriveSize(ByVal dir As DirectoryInfo) As Double
        Dim drive As Object

        If FileSystemObject.DriveExists(dir.FullName) Then
            drive = FileSystemObject.GetDrive(dir.FullName)

            Return (drive.TotalSize - drive.FreeSpace)
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Shows a wait cursor while FileSystemObject adds up the folder contents, then restores the
    ''' previous cursor. An exception from Size is caught by FillSizeCells, which marks the row
    ''' Unavailable.
    ''' </summary>
    Private Function DirSize(ByVal dir As DirectoryInfo) As Double
        Dim currentCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        Dim Size As Double

        If FileSystemObject.FolderExists(dir.FullName) Then
            Size = FileSystemObject.GetFolder(dir.FullName).Size
        Else
            Size = 0
        End If

        Cursor.Current = currentCursor
        DirSize = Size
    End Function

    ''' <summary>
    ''' Only drives whose FileSystemObject DriveType equals 2 get a top-level row.
    ''' </summary>
    Private Function ShowDrive(ByVal dir As DirectoryInfo) As Boolean
        If FileSystemObject.DriveExists(dir.FullName) Then
            If FileSystemObject.GetDrive(dir.FullName).DriveType = 2 Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Created by the property below on first use and reused for every later call.
    ''' </summary>
    Private fFileSystemObject As Object

    ''' <summary>
    ''' Members called on this Object are resolved at run time, which needs Option Strict off.
    ''' </summary>
    Public ReadOnly Property FileSystemObject() As Object
        Get
            If fFileSystemObject Is Nothing Then
                fFileSystemObject = CreateObject("Scripting.FileSystemObject")
            End If
            Return fFileSystemObject
        End Get
    End Property


    ''' <summary>
    ''' Index of the row under the mouse, or -1 when there is none; cell drawing and dynamic
    ''' formatting both read it.
    ''' </summary>
    Private fHotRow As Integer = -1
    ''' <summary>
    ''' Underlined copy of the grid font, built once by GetHotFont.
    ''' </summary>
    Private fHotFont As Font

    Private Sub fGrid_CellMouseEnter(ByVal sender As Object, ByVal e As iGCellMouseEnterLeaveEventArgs) Handles fGrid.CellMouseEnter
        If e.RowIndex <> fHotRow Then
            fHotRow = e.RowIndex

            ' Repaints only the full-width strip of the newly hot row.
            fGrid.Invalidate(New Rectangle(0, e.Bounds.Y, fGrid.Width, e.Bounds.Height))
        End If
    End Sub

    Private Sub fGrid_CellMouseLeave(ByVal sender As Object, ByVal e As iGCellMouseEnterLeaveEventArgs) Handles fGrid.CellMouseLeave
        fHotRow = -1

        fGrid.Invalidate(New Rectangle(0, e.Bounds.Y, fGrid.Width, e.Bounds.Height))
    End Sub


    Private Sub fGrid_CellDynamicFormatting(ByVal sender As Object, ByVal e As iGCellDynamicFormattingEventArgs) Handles fGrid.CellDynamicFormatting
        ' Underlines the Name cell of the hot row.
        If e.RowIndex = fHotRow And fGrid.Cols(e.ColIndex).Key = "Name" Then
            e.Font = GetHotFont()
        End If
    End Sub

    Private Function GetHotFont() As Font
        If fHotFont Is Nothing Then
            fHotFont = New Font(fGrid.Font, FontStyle.Underline)
        End If

        Return fHotFont
    End Function

    Private Sub fGrid_CellMouseUp(ByVal sender As Object, ByVal e As iGCellMouseUpEventArgs) Handles fGrid.CellMouseUp
        ' The row is selected first because the menu commands act on CurRow.
        If e.Button = MouseButtons.Right Then
            fGrid.SetCurRow(e.RowIndex)
            fContextMenu.Show(Me, e.MousePos)
        End If
    End Sub

    ''' <summary>
    ''' Opens the path with its shell open action; a failure to start is ignored.
    ''' </summary>
    Private Sub GoToLink(ByVal link As String)
        Dim p As Process = New Process()
        p.StartInfo.Verb = "open"
        p.StartInfo.FileName = link
        p.StartInfo.CreateNoWindow = True
        Try
            p.Start()
        Catch
            'Ignore
        End Try
    End Sub


    Private Sub fMenuItemLocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fMenuItemLocate.Click
        GoToLink(fGrid.CurRow.RowTextCell.Value)
    End Sub

    ''' <summary>
    ''' Deletes the current row's folder recursively after a Yes answer and then removes its rows;
    ''' on an error the message is shown and the grid is not touched.
    ''' </summary>
    Private Sub fMenuItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fMenuItemDelete.Click
        Dim toDelete As String = fGrid.CurRow.RowTextCell.Value

        If MessageBox.Show("Are you shure you want to remove the folder '" & toDelete & "'", "FolderSizeManager", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                Directory.Delete(toDelete, True)

                RemoveRow(fGrid.CurRow.Index)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "FolderSizeManager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Removes a row with all its descendants, hides the parent's expand button when no sibling is
    ''' left, then recalculates the figures of the drive that held it.
    ''' </summary>
    Private Sub RemoveRow(ByVal index As Integer)
        fGrid.BeginUpdate()
        Try
            Dim level As Integer = fGrid.Rows(index).Level

            Dim i As Integer = index + 1
            ' RemoveAt(i) shifts the next row into position i, so i is not advanced.
            Do While i < fGrid.Rows.Count
                If fGrid.Rows(i).Level <= level Then
                    Exit Do
                End If
                fGrid.Rows.RemoveAt(i)
            Loop
            fGrid.Rows.RemoveAt(index)

            ' A sibling remains if the row now at index has the same level, or the row above is at
            ' least as deep.
            Dim ok As Boolean = False
            If index < fGrid.Rows.Count Then
                ok = fGrid.Rows(index).Level = level
            End If

            If Not ok And index > 0 Then
                ok = fGrid.Rows(index - 1).Level >= level
            End If

            ' A deeper row above belongs to a sibling. If no sibling is left, the row above is the
            ' parent, and it loses its expand button.
            If Not ok And index > 0 Then
                fGrid.Rows(index - 1).TreeButton = iGTreeButtonState.Hidden
            End If

            Dim rowIndexDrive As Integer
            ' Only a drive can be at row 0, so the next drive, which moved into its place, is
            ' recalculated.
            If index = 0 Then
                rowIndexDrive = 0
            Else
                rowIndexDrive = FindDriveByRow(index - 1)
            End If
            RecalculateDrive(rowIndexDrive)

            fGrid.Sort()
        Finally
            fGrid.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Walks upward to the nearest level-0 row, the drive that holds the row at index.
    ''' </summary>
    Private Function FindDriveByRow(ByVal index As Integer) As Integer
        Do While index >= 0
            If fGrid.Rows(index).Level = 0 Then
                Return index
            End If
            index = index - 1
        Loop
        Throw New System.Exception("Invalid tree")
    End Function

    ''' <summary>
    ''' Recomputes one drive row and all rows under it in a single top-down pass, stopping at the
    ''' next level-0 row. parentSizes(k) holds the last size returned at level k, so a level-n row
    ''' uses its nearest ancestor. Example: drive 100, folder A of 40 at level 1, A's child of 10
    ''' gets 10 / 40 = 0.25.
    ''' </summary>
    Private Sub RecalculateDrive(ByVal rowIndexDrive As Integer)
        fGrid.BeginUpdate()
        Try
            Dim parentSizes As ArrayList = New ArrayList()
            Dim level As Integer = 0

            Dim i As Integer
            For i = rowIndexDrive To fGrid.Rows.Count - 1
                Dim row As iGRow = fGrid.Rows(i)
                level = row.Level

                If level = 0 And i <> rowIndexDrive Then
                    ' Exit Sub still runs Finally, so EndUpdate is called.
                    Exit Sub
                End If

                Dim parentSize As Double
                If level = 0 Then
                    parentSize = 0
                Else
                    parentSize = parentSizes(level - 1)
                End If

                ' Grows the list on first reaching a new depth; an entry left from an earlier
                ' branch is overwritten before any deeper row reads it, because rows come in tree
                ' order.
                If level >= parentSizes.Count Then
                    parentSizes.Add(0.0)
                End If

                parentSizes(level) = FillSizeCells(row, New DirectoryInfo(row.RowTextCell.Value), parentSize, level = 0)
            Next i
        Finally
            fGrid.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Reduces the tree to drive rows, recomputes their figures and clears Tag so the next expand
    ''' reads subfolders from disk again.
    ''' </summary>
    Private Sub fMenuItemRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fMenuItemRefresh.Click
        fGrid.BeginUpdate()
        Try
            Dim i As Integer

            i = 0
            Do While i < fGrid.Rows.Count
                If fGrid.Rows(i).Level > 0 Then
                    fGrid.Rows.RemoveAt(i)
                Else
                    i = i + 1
                End If
            Loop

            Dim row As iGRow
            For Each row In fGrid.Rows
                FillCells(row, New DirectoryInfo(row.RowTextCell.Value), 0, True)
                row.Tag = Nothing
            Next row

            fGrid.Sort()
        Finally
            fGrid.EndUpdate()
        End Try
    End Sub
#End Region

End Class
