' Sets up a grid whose second column edits dates through a month calendar shown as a combo
' drop-down, with rows loaded from a sample customers query. The nested DropDownCalendar
' implements the grid's drop-down interface. The grid gets the calendar through
' GetDropDownControl, which records the grid and creates the MonthCalendar on first use, and it
' reads and writes the chosen date through SelectedItem. Items and values are the same DateTime
' objects, so lookups pass them through unchanged. Picking a date or pressing Enter commits the
' current cell, and Escape cancels the edit.
Imports System.Drawing
Imports System.Windows.Forms
Imports EvteRio.Windows.iGridLib


Public Class FormDropDownCalendar

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub FormDropDownCalendar_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        fGrid.Cols.Add("Company", "Company")
        With fGrid.Cols.Add("Last contact", "Last Contact")
            .CellStyle.Type = EvteRio.Windows.iGridLib.iGCellType.Combo
            .CellStyle.DropDownControl = New DropDownCalendar
            .CellStyle.FormatString = "{0:d}"
            .CellStyle.TypeFlags = EvteRio.Windows.iGridLib.iGCellTypeFlags.ComboPreferValue
            'Note: without setting TypeFlags here,
            'we can put in the item value, the string value or integer index into SelValue/Item property
        End With
        fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)

        ' The query selects exactly the two columns created above, in the same order.
        fGrid.FillWithData(DemoTools.GetDataTableFromSampleDB( _
            "SELECT [Company], [Last Contact] FROM [Customers]"), True)

        fGrid.Cols.AutoWidth()
    End Sub

    Public Class DropDownCalendar
        Inherits System.ComponentModel.Component
        Implements EvteRio.Windows.iGridLib.IiGDropDownControl

        Private fCalendar As MonthCalendar
        Private fGrid As iGrid

        ''' <summary>
        ''' Each date is its own item, so the value comes back as it is whatever firstByOrder says.
        ''' </summary>
        Public Function GetItemByValue(ByVal value As Object, ByVal firstByOrder As Boolean) As Object Implements EvteRio.Windows.iGridLib.IiGDropDownControl.GetItemByValue
            'Note: Actually the value is the item
            Return value
        End Function

        ''' <summary>
        ''' DateTime.Parse follows the current culture, and any text it rejects yields Nothing
        ''' instead of an exception, so typing "abc" leaves no item.
        ''' </summary>
        Public Function GetItemByText(ByVal [text] As String) As Object Implements EvteRio.Windows.iGridLib.IiGDropDownControl.GetItemByText
            Try
                Return DateTime.Parse([text])
            Catch
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Returning -1 for every item matches ImageList returning Nothing, so no images are shown.
        ''' </summary>
        Public Function GetItemImageIndex(ByVal item As Object) As Integer Implements EvteRio.Windows.iGridLib.IiGDropDownControl.GetItemImageIndex
            Return -1
        End Function

        Public Function GetItemValue(ByVal item As Object) As Object Implements EvteRio.Windows.iGridLib.IiGDropDownControl.GetItemValue
            Return item
        End Function

        ''' <summary>
        ''' The grid stored here is what the DateSelected and KeyDown handlers commit or cancel on,
        ''' so they depend on this call having run first; font and RightToLeft are copied again on
        ''' each request.
        ''' </summary>
        Public Function GetDropDownControl(ByVal grid As EvteRio.Windows.iGridLib.iGrid, ByVal font As System.Drawing.Font, ByVal interfaceType As Type) As System.Windows.Forms.Control Implements EvteRio.Windows.iGridLib.IiGDropDownControl.GetDropDownControl
            fGrid = grid
            Calendar.Font = font
            Calendar.RightToLeft = fGrid.RightToLeft

            Return Calendar
        End Function

        Public Sub OnShow() Implements EvteRio.Windows.iGridLib.IiGDropDownControl.OnShow
        End Sub

        Public Sub OnHide() Implements EvteRio.Windows.iGridLib.IiGDropDownControl.OnHide
        End Sub

        Public ReadOnly Property AutoSubstitution As Boolean = True Implements EvteRio.Windows.iGridLib.IiGDropDownControl.AutoSubstitution

        ''' <summary>
        ''' With MaxSelectionCount set to 1, SelectionStart is the whole selection; setting Nothing
        ''' selects today, and any non-DateTime value such as a String or Integer throws
        ''' ArgumentException.
        ''' </summary>
        Public Property SelectedItem() As Object Implements EvteRio.Windows.iGridLib.IiGDropDownControl.SelectedItem
            Get
                Return Calendar.SelectionStart
            End Get
            Set(ByVal Value As Object)
                If Value Is Nothing Then Value = DateTime.Today
                If Not Value.GetType Is GetType(DateTime) Then
                    Throw New ArgumentException()
                End If

                ' Using the same date for start and end selects a single day.
                Calendar.SetSelectionRange(DirectCast(Value, DateTime), DirectCast(Value, DateTime))
            End Set
        End Property

        ''' <summary>
        ''' DateSelected is raised when the user picks a date with the mouse, so one click commits
        ''' the cell.
        ''' </summary>
        Private Sub fCalendar_DateSelected(ByVal sender As Object, ByVal e As DateRangeEventArgs)
            fGrid.CommitEditCurCell()
        End Sub

        ''' <summary>
        ''' Only Enter and Escape are handled; other keys are left to the calendar for moving
        ''' between dates.
        ''' </summary>
        Private Sub fCalendar_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Enter
                    fGrid.CommitEditCurCell()
                Case Keys.Escape
                    fGrid.CancelEditCurCell()
            End Select
        End Sub

        ''' <summary>
        ''' The calendar is built only when fCalendar is Nothing, so the handlers are attached once
        ''' and the single-day limit is in place before any property uses it.
        ''' </summary>
        Private ReadOnly Property Calendar() As System.Windows.Forms.MonthCalendar
            Get
                If fCalendar Is Nothing Then
                    fCalendar = New MonthCalendar
                    AddHandler fCalendar.DateSelected, AddressOf fCalendar_DateSelected
                    AddHandler fCalendar.KeyDown, AddressOf fCalendar_KeyDown
                    fCalendar.MaxSelectionCount = 1
                End If
                Return fCalendar
            End Get
        End Property

        Public ReadOnly Property MinWidth() As Integer Implements EvteRio.Windows.iGridLib.IiGDropDownControl.MinWidth
            Get
                Return -1
            End Get
        End Property

        Public ReadOnly Property MaxWidth() As Integer Implements EvteRio.Windows.iGridLib.IiGDropDownControl.MaxWidth
            Get
                Return -1
            End Get
        End Property

        Public ReadOnly Property Width() As Integer Implements EvteRio.Windows.iGridLib.IiGDropDownControl.Width
            Get
                ' Width and Height both add 2 pixels to one month's size, so the drop-down shows
                ' exactly one month.
                Return Calendar.SingleMonthSize.Width + 2
            End Get
        End Property

        Public ReadOnly Property Height() As Integer Implements EvteRio.Windows.iGridLib.IiGDropDownControl.Height
            Get
                Return Calendar.SingleMonthSize.Height + 2
            End Get
        End Property

        Public ReadOnly Property ImageList() As System.Windows.Forms.ImageList Implements EvteRio.Windows.iGridLib.IiGDropDownControl.ImageList
            Get
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property Sizeable() As Boolean Implements EvteRio.Windows.iGridLib.IiGDropDownControl.Sizeable
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Returning False here leaves committing to the DateSelected and Enter handlers.
        ''' </summary>
        Public ReadOnly Property CommitOnHide() As Boolean Implements EvteRio.Windows.iGridLib.IiGDropDownControl.CommitOnHide
            Get
                Return False
            End Get
        End Property
    End Class
End Class
