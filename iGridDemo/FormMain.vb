' Builds the demo launcher window: a one-column tree grid whose group rows hold sample categories
' and whose child rows hold a clickable title plus a description, each child tagged with the form
' type to open. The load handler fills the grid, restores each group's expanded state and the
' scroll position, and the close handler writes those same values back before calling
' SaveProperties. Mouse enter and leave handlers keep a hot-row index that the custom background
' painter reads, and also switch the status bar text. A WndProc override limits window resizing to
' the top and bottom edges, which fits the form keeping only its height between sessions.
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports EvteRio.Windows.iGridLib

Partial Public Class FormMain
    Inherits Form

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Main "

    ''' <summary>
    ''' Program entry point; the grid and its libraries expect a single-threaded apartment on the UI
    ''' thread.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Points the working directory at the executable's folder, so relative file paths used
        ' later resolve there rather than wherever the program was launched from.
        Environment.CurrentDirectory = Application.StartupPath
        Application.EnableVisualStyles()
        Application.Run(New FormMain)
    End Sub

#End Region

#Region " Event Handlers "

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the height is restored, from the value FormMain_Closed writes into MainFormHeight;
        ' the width stays as designed because WndProc blocks horizontal resizing.
        Me.ClientSize = New Size(Me.ClientSize.Width, MainFormHeight)
        Me.Icon = AppIcon

        With fGrid
            ' Suspends grid redraws while dozens of rows are added; the Finally block guarantees
            ' EndUpdate runs even if adding or restoring rows throws, so the grid never stays
            ' frozen.
            .BeginUpdate()
            Try
                .Header.Visible = False
                .GridLines.Mode = iGGridLinesMode.None
                .SelectionMode = iGSelectionMode.None
                .FocusRect = False
                .VScrollBar.Visibility = iGScrollBarVisibility.ShowAlways
                ' Button order matters: Collapse All is added first and becomes index 0, which
                ' fGrid_VScrollBarCustomButtonMouseEnter relies on to pick the status text.
                .VScrollBar.CustomButtons.Add(iGScrollBarCustomButtonAlign.BottomRight, iGActions.CollapseAll, "Collapse All")
                .VScrollBar.CustomButtons.Add(iGScrollBarCustomButtonAlign.BottomRight, iGActions.ExpandAll, "Expand All")

                ' Row mode plus visible row text gives each row a second, full-width text cell
                ' under the column cells; AddSample puts the description there and the title in
                ' column 0.
                .RowMode = True
                .RowTextVisible = True

                ' The grid has exactly one real column, which is why AddSample writes Cells(0) and
                ' the event handlers treat ColIndex 0 as the clickable sample title.
                .Cols.Add()

                ' Rows must be added in display order: each AddSampleGroup row (level 0) becomes
                ' the tree parent of the level-1 sample rows that follow it until the next group.
                AddSampleGroup("Full-featured Demos")
                AddSample("My Customers", "The My Customers sample demonstrates an approach you can use to view and edit the data from an XML file in iGrid. You can also manipulate this data with iGrid built-in features.", GetType(FormMyCustomers))
                AddSample("Outlook View", "This sample demonstrates how to emulate MS Outlook functionality with iGrid.", GetType(FormOutlookView))
                AddSample("Folder Size Manager", "Use it to see how much memory each folder eats on your hard drive.", GetType(FormFolderSizeManager))
                AddSample("Property Grid", "An example of how iGrid.NET can be used to create a property grid.", GetType(FormPropertyGrid))
                AddSampleGroup("What's New in the Latest Versions")
                AddSample("Colorizing Drop-Down Lists (v2.5)", "Now you can colorize drop-down list items and even make them disabled.", GetType(FormDropDownColors))
                AddSample("Styling iGrid.NET (v2.5)", "See different visual styles you can use in iGrid.NET.", GetType(FormStyling))
                AddSample("Row Header (v2.0)", "This sample shows the main features of the row header.", GetType(FormRowHeader))
                AddSample("Selection Modes (v2.0)", "Demonstrates the selection modes of iGrid.NET.", GetType(FormSelectionModes))
                AddSample("Search-as-Type (v2.0)", "Demonstrates the main features of the search-as-type functionality, among them are navigating to matching rows, filtering, custom search criteria etc.", GetType(FormSearchAsType))
                AddSample("Auto-Complete (v2.0)", "In this sample you can see different ways of using auto-complete functionality.", GetType(FormAutoComplete))
                AddSample("Drag-and-Drop (v1.7)", "This sample shows you how to implement drag-and-drop functionality.", GetType(FormDragDrop))
                AddSample("Printing Basics (v1.6)", "Explains how to print iGrid.NET with an extra component iGPrintManager.", GetType(FormPrintingBasics))
                AddSample("Custom Print Preview (v1.6)", "In this example you can see how to display iGrid.NET in a custom print preview control and play with printing adjustments.", GetType(FormCustomPrintPreview))
                AddSampleGroup("Ideas for Your Apps")
                AddSample("Bind to DataTable", "Implements binding of iGrid's data to a DataTable.", GetType(FormBindToDataTable))
                AddSample("Custom Row & Column Headers", "Demonstrates how to implement customizable row and column headers with a hot-tracking effect.", GetType(FormCustRowColHdrs))
                AddSample("Custom Search-as-Type", "In this sample you can see how iGrid rows can be filtered on the fly.", GetType(FormCustomSearchAsType))
                AddSample("Multithreading", "This example shows you how iGrid.NET can be used in multithreaded applications.", GetType(FormMultithreading))
                AddSampleGroup("Using Particular Features")
                AddSample("Columns Layout", "Shows how to save and restore the columns layout in iGrid.", GetType(FormLayout))
                AddSample("Actions of Scroll Bar Custom Buttons", "This sample demonstrates the usage of the Action property of the scroll bar custom button.", GetType(FormScrollBarBtnAction))
                AddSample("Editing Modes", "The purpose of this sample is to show how iGrid works in different editing modes.", GetType(FormEditingModes))
                AddSample("Grid Lines Demo", "This sample demonstrates various styles of the grid lines.", GetType(FormGridLines))
                AddSample("Ellipsis Buttons", "Illustrates the ellipsis button functionality in various types of cells. In this sample you can also learn how to create custom draw ellipsis buttons.", GetType(FormEllipsisButtons))
                AddSample("Colors", "This example shows you how the color of separate iGrid.NET elements can be changed.", GetType(FormColors))
                AddSample("Custom Draw Cells", "In iGrid you can draw the contents of a cell or column header by yourself using GDI+. See how to change the background and/or foreground of cells with custom drawing in this sample.", GetType(FormCustomDraw))
                AddSample("Custom Drop-Down Control", "iGrid allows you to use any control as a drop-down part of a combo box cell. This sample demonstrates how to create a drop-down calendar to edit date values in cells.", GetType(FormCustomDropDownControl))
                AddSample("Formatting Sample", "Allows you to learn how to apply custom formatting to iGrid cells.", GetType(FormFormatting))
                AddSample("Row & Column Keys", "iGrid rows and columns can have string keys. See how to use these keys to locate cells in the grid.", GetType(FormRowColKeys))
                AddSample("RightToLeft Property", "iGrid supports the right-to-left mode. Test how it works here.", GetType(FormRightToLeft))
                AddSample("Scroll Bar Custom Buttons", "iGrid allows you to add your own buttons to its scroll bars. This sample shows this ability and allows you to experiment with it.", GetType(FormScrollBarCustomButtons))
                AddSample("Non-Selectable Columns & Cells", "iGrid columns or individual cells can be marked as ""non-selectable"". Know more about this feature in this sample form.", GetType(FormNonSelectable))
                AddSample("Stay Sorted Sample", "iGrid can automatically resort its contents when you edit a cell in any column the grid is sorted by. See how this feature works here.", GetType(FormStaySorted))
                AddSample("Custom Editing", "If iGrid built-in editors do not provide you with a required set of features, you can use other external controls to edit its cells. The Custom Editing sample demonstrates this approach.", GetType(FormCustomEdit))
                AddSampleGroup("Populating iGrid with Data")
                AddSample("Sample #1", "Demonstrates the basic technique you can use to populate iGrid.NET with data from a real database.", GetType(iGridDemo.FillWithData.Form1))
                AddSample("Sample #2", "Explains how to format all the cells in a column with the column cell style object after you have populated the grid with data.", GetType(iGridDemo.FillWithData.Form2))
                AddSample("Sample #3", "In this sample we demonstrate how to apply the same formatting to several columns using iGrid cell style object.", GetType(iGridDemo.FillWithData.Form3))
                AddSample("Sample #4", "Practically the preceding sample, but it allows you to change on the fly the view of the cells formatted with a predefined style. Also demonstrates how to use cell styles created at design-time.", GetType(iGridDemo.FillWithData.Form4))
                AddSample("Sample #5", "This sample uses such iGrid events as DynamicBackColor and DynamicFont to highlight cells with different values.", GetType(iGridDemo.FillWithData.Form5))
                AddSample("Sample #6", "Demonstrates how to format individual cells thru their properties.", GetType(iGridDemo.FillWithData.Form6))
                AddSample("Sample #7", "Implements the task from the previous sample, but does it much more effectively with iGrid cell style object.", GetType(iGridDemo.FillWithData.Form7))
                AddSampleGroup("Exploring iGrid")
                AddSample("Cell, Col and Row Properties", "Explore the properties of iGrid cells, columns and rows and change them at run-time to learn how they work.", GetType(FormCellProperties))
                AddSample("Watching iGrid Events", "See how and when the most of iGrid events are fired.", GetType(FormWatchingEvents))
                AddSample("Sort Sample", "Demonstrates different sorting criteria you can use in iGrid.", GetType(FormSort))
                AddSampleGroup("How to Start")
                AddSample("Sample #1", "This sample demonstrates how to start with iGrid.NET if you need to represent to the user table information, and the data needn't to be stored in a database. In this unbound mode you simply deal with a cell matrix, and this is the main mode iGrid.NET works in.", GetType(iGridDemo.Tutorials.Form1))
                AddSample("Sample #2", "In this sample you'll learn how to format the iGrid.NET cells. In iGrid.NET you can easily format each cell individually or apply the same formatting for such group of cells like all the cells in one column.", GetType(iGridDemo.Tutorials.Form2))
                AddSample("Sample #3", "This tutorial explains when and how you can change the settings of the entire grid. It also contains a typical code used to populate iGrid.NET.", GetType(iGridDemo.Tutorials.Form3))
                AddSample("Sample #4", "You can easily create and use combo box cells in iGrid.NET, and this sample shows it.", GetType(iGridDemo.Tutorials.Form4))

                ' Column sizing and row auto-height run only after every row exists, so widths and
                ' heights fit the longest title and the wrapped description texts.
                .AutoResizeCols = True
                .Rows.AutoHeight()
                Dim r As iGRow
                ' Group expansion is looked up by the group's title text, so renaming a group
                ' loses its saved state and two groups with the same title would share one.
                For Each r In .Rows
                    If r.Type = iGRowType.Group Then
                        r.Expanded = GetGroupExpanded(r.RowTextCell.Value.ToString)
                    End If
                Next
            Finally
                .EndUpdate()
            End Try
        End With

        ' Set after EndUpdate, once all rows are sized and groups expanded or collapsed, so the
        ' restored scroll position is applied against the final scroll range.
        fGrid.VScrollBar.Value = MainFormVScrollBarValue
        ShowMainFormHelp(Me)
    End Sub

    Private Sub FormMain_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed
        Dim r As iGRow
        ' Saves each group's expanded state under its title, matching the lookup done in
        ' MainForm_Load.
        For Each r In fGrid.Rows
            If r.Type = iGRowType.Group Then
                SetGroupExpanded(r.RowTextCell.Value.ToString, r.Expanded)
            End If
        Next r

        ' These assignments must precede SaveProperties so that the values it saves are the
        ' current height and scroll position rather than those loaded at startup.
        MainFormHeight = Me.ClientSize.Height
        MainFormVScrollBarValue = fGrid.VScrollBar.Value
        SaveProperties()
        DemoTools.Dispose()
    End Sub

    ''' <summary>
    ''' Adds a level-0 group row that shows its title in the row text cell and a visible tree
    ''' button, so the following sample rows can collapse under it.
    ''' </summary>
    Private Sub AddSampleGroup(ByVal groupTitle As String)
        Dim groupRow As iGRow = fGrid.Rows.Add()
        groupRow.Type = iGRowType.Group
        groupRow.RowTextCell.Value = groupTitle
        groupRow.RowTextCell.Style = fCellStyleSampleGroup
        groupRow.TreeButton = iGTreeButtonState.Visible
        groupRow = Nothing
    End Sub

    ''' <summary>
    ''' Adds a level-1 sample row: the title goes into column 0, the description into the row text
    ''' cell, and the form Type into Tag, where fGrid_CellClick reads it back.
    ''' </summary>
    Private Sub AddSample(ByVal title As String, ByVal desc As String, ByVal formType As Type)
        Dim sampleRow As iGRow = fGrid.Rows.Add()
        sampleRow.Cells(0).Value = title
        sampleRow.Cells(0).Style = fCellStyleSample
        sampleRow.RowTextCell.Value = desc
        sampleRow.RowTextCell.Style = fCellStyleSampleDesc
        sampleRow.Level = 1
        sampleRow.Tag = formType
        sampleRow = Nothing
    End Sub

    ''' <summary>
    ''' Paints cell backgrounds itself: column 0 gets a vertical gradient that switches colors when
    ''' the row equals fHotRowIndex, and every other cell gets a gradient band with dark top and
    ''' bottom lines.
    ''' </summary>
    Private Sub fGrid_CustomDrawCellBackground(ByVal sender As System.Object, ByVal e As EvteRio.Windows.iGridLib.iGCustomDrawCellEventArgs) Handles fGrid.CustomDrawCellBackground
        If e.ColIndex = 0 Then
            Dim cbr As Rectangle = e.Bounds
            ' The brush rectangle is one pixel taller on each side than the filled bounds, so the
            ' fill lies inside one gradient span and the tiling brush does not wrap a line of the
            ' end color at the edges.
            cbr.Inflate(0, 1)
            Dim lgb As Drawing2D.LinearGradientBrush
            If e.RowIndex = fHotRowIndex Then
                lgb = New Drawing2D.LinearGradientBrush(cbr, Color.FromArgb(200, 254, 230, 196), Color.FromArgb(150, 255, 183, 135), 90.0F)
            Else
                lgb = New Drawing2D.LinearGradientBrush(cbr, Color.FromArgb(150, 255, 237, 212), Color.FromArgb(200, 251, 205, 174), 90.0F)
            End If
            Try
                e.Graphics.FillRectangle(lgb, e.Bounds)
            Finally
                ' Each brush is created per paint call and disposed in Finally, so GDI+ handles
                ' are released even if FillRectangle throws.
                lgb.Dispose()
            End Try
        Else
            Dim r As Rectangle = e.Bounds
            ' Shrinking by one pixel keeps the bottom line drawn at r.Bottom - 1 inside the cell,
            ' so adjacent cells do not overlap their separator lines.
            r.Height -= 1
            Dim lgb As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(r, Color.FromArgb(150, 224, 224, 255), Color.FromArgb(200, 192, 192, 255), 90.0F)
            Try
                e.Graphics.FillRectangle(lgb, r)
            Finally
                lgb.Dispose()
            End Try
            e.Graphics.DrawLine(Pens.DimGray, r.Left, r.Top, r.Right - 1, r.Top)
            e.Graphics.DrawLine(Pens.DimGray, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
        End If
    End Sub

    ''' <summary>
    ''' Row index of the title cell under the mouse, or -1 when none; read by the background painter
    ''' to choose the hot gradient.
    ''' </summary>
    Private fHotRowIndex As Integer = -1

    ''' <summary>
    ''' Hovering column 0 marks its row hot and shows a hand cursor; otherwise the status text
    ''' depends on whether the cell belongs to a sample row or a group row.
    ''' </summary>
    Private Sub fGrid_CellMouseEnter(ByVal sender As System.Object, ByVal e As EvteRio.Windows.iGridLib.iGCellMouseEnterLeaveEventArgs) Handles fGrid.CellMouseEnter
        If e.ColIndex = 0 Then
            ' The index is updated before Invalidate so the repaint of just this cell's bounds
            ' already sees the new hot row.
            fHotRowIndex = e.RowIndex
            fGrid.Cursor = Cursors.Hand
            fGrid.Invalidate(e.Bounds)
            SetStatusBarSampleCell()
        ElseIf fGrid.Rows(e.RowIndex).Type = iGRowType.Normal Then
            SetStatusBarSampleDescription()
        Else
            SetStatusBarGroupRow()
        End If
    End Sub

    Private Sub fGrid_CellMouseLeave(ByVal sender As System.Object, ByVal e As EvteRio.Windows.iGridLib.iGCellMouseEnterLeaveEventArgs) Handles fGrid.CellMouseLeave
        ' Only leaving a title cell clears the hot row and cursor, but the status text always goes
        ' back to the default hint.
        If e.ColIndex = 0 Then
            fGrid.Cursor = Cursors.Default
            fHotRowIndex = -1
            fGrid.Invalidate(e.Bounds)
        End If
        SetStatusBarDefault()
    End Sub

    Private Sub fGrid_VScrollBarCustomButtonClick(ByVal sender As System.Object, ByVal e As EvteRio.Windows.iGridLib.iGScrollBarCustomButtonClickEventArgs) Handles fGrid.VScrollBarCustomButtonClick
        PlaySound(Sound.ExpandCollapse)
    End Sub

    Private Sub fGrid_CellClick(ByVal sender As System.Object, ByVal e As EvteRio.Windows.iGridLib.iGCellClickEventArgs) Handles fGrid.CellClick
        ' Only title cells launch anything; the Type cast works because AddSample stored the
        ' sample's form Type in the row's Tag.
        If e.ColIndex = 0 Then ShowForm(DirectCast(fGrid.Rows(e.RowIndex).Tag, Type))
    End Sub

    ''' <summary>
    ''' After a group expands, scrolls so that as much of the group as possible is visible, then
    ''' plays the expand/collapse sound for both expanding and collapsing.
    ''' </summary>
    Private Sub fGrid_AfterRowStateChanged(ByVal sender As Object, ByVal e As iGAfterRowStateChangedEventArgs) Handles fGrid.AfterRowStateChanged
        If e.Expanded Then
            Dim i As Integer
            ' Walks forward until the next row is level 0 (the next group), leaving i on the
            ' group's last child. Example: group at row 5 with children 6 to 8 and the next group
            ' at 9 stops with i = 8. If the group is last, the loop finishes with i = Count - 1;
            ' if it is the final row with no children, the body never runs and i stays at
            ' RowIndex.
            For i = e.RowIndex To fGrid.Rows.Count - 2
                If fGrid.Rows(i + 1).Level = 0 Then Exit For
            Next
            ' Showing the last child first and the group row second means that when the group does
            ' not fit, the group header wins and stays on screen.
            fGrid.Rows(i).EnsureVisible()
            fGrid.Rows(e.RowIndex).EnsureVisible()
        End If
        PlaySound(Sound.ExpandCollapse)
    End Sub

    Private Sub fGrid_VScrollBarCustomButtonMouseEnter(ByVal sender As System.Object, ByVal e As EvteRio.Windows.iGridLib.iGScrollBarCustomButtonMouseEnterLeaveEventArgs) Handles fGrid.VScrollBarCustomButtonMouseEnter
        ' Index 0 is the Collapse All button and any other index is Expand All, following the
        ' order of the Add calls in MainForm_Load.
        If e.Index = 0 Then SetStatusBarCollapseAll() Else SetStatusBarExpandAll()
    End Sub

    Private Sub fGrid_VScrollBarCustomButtonMouseLeave(ByVal sender As System.Object, ByVal e As EvteRio.Windows.iGridLib.iGScrollBarCustomButtonMouseEnterLeaveEventArgs) Handles fGrid.VScrollBarCustomButtonMouseLeave
        SetStatusBarDefault()
    End Sub

    Private Sub fLinkLabelExtraSamples_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles fLinkLabelExtraSamples.LinkClicked
        LinkManager.GoToLink("http://www.vendor.example/Home/Products/dotNET/iGrid.NET/ExtraSamples.aspx")
    End Sub

#End Region

#Region " Status Bar "

    Private Sub SetStatusBarGroupRow()
        fStatusBar.Panels(0).Text = "Double click to expand/collapse group of the samples."
    End Sub

    Private Sub SetStatusBarDefault()
        fStatusBar.Panels(0).Text = "Click a sample name to launch the sample."
    End Sub

    Private Sub SetStatusBarSampleCell()
        fStatusBar.Panels(0).Text = "Click to launch."
    End Sub

    Private Sub SetStatusBarSampleDescription()
        fStatusBar.Panels(0).Text = "The short description of the sample."
    End Sub

    Private Sub SetStatusBarExpandAll()
        fStatusBar.Panels(0).Text = "Click to expand all the groups."
    End Sub

    Private Sub SetStatusBarCollapseAll()
        fStatusBar.Panels(0).Text = "Click to collapse all the groups."
    End Sub

#End Region

#Region " Resizing Control "

    ''' <summary>
    ''' Standard Win32 non-client hit-test message and the hit-test codes it can return.
    ''' </summary>
    Private Const WM_NCHITTEST = &H84
    Private Const HTNOWHERE = 0
    Private Const HTCLIENT = 1
    Private Const HTCAPTION = 2
    Private Const HTSYSMENU = 3
    Private Const HTGROWBOX = 4
    Private Const HTSIZE = 4
    Private Const HTMENU = 5
    Private Const HTHSCROLL = 6
    Private Const HTVSCROLL = 7
    Private Const HTMINBUTTON = 8
    Private Const HTMAXBUTTON = 9
    Private Const HTLEFT = 10
    Private Const HTRIGHT = 11
    Private Const HTTOP = 12
    Private Const HTTOPLEFT = 13
    Private Const HTTOPRIGHT = 14
    Private Const HTBOTTOM = 15
    Private Const HTBOTTOMLEFT = 16
    Private Const HTBOTTOMRIGHT = 17
    Private Const HTBORDER = 18

    ''' <summary>
    ''' Runs the default handling first so m.Result holds the system's hit-test code, then reports
    ''' left, right and every corner edge as HTBORDER, a border that cannot resize. HTTOP and
    ''' HTBOTTOM are left as they are, so the user can only change the window's height.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        MyBase.WndProc(m)
        If m.Msg = WM_NCHITTEST Then
            Select Case m.Result.ToInt32()
                Case HTLEFT, HTRIGHT, HTTOPLEFT, HTTOPRIGHT, HTBOTTOMLEFT, HTBOTTOMRIGHT
                    m.Result = New IntPtr(HTBORDER)
            End Select
        End If
    End Sub

#End Region

End Class
