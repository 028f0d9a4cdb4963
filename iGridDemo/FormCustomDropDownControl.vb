''' <summary>
''' Sets up a grid with a company column and a date column whose cell editor is a drop-down month
''' calendar, then loads customer rows from the sample database. The nested DropDownCalendar gives
''' the grid a MonthCalendar that is created on first use. When the grid asks for the control, it
''' records the grid and copies the grid's font and right-to-left setting. The selected date is read
''' and written through SelectedItem, and picking a date, Enter or Escape calls back into the grid
''' to commit or cancel the edit. An item and its value are the same DateTime, so lookup by value
''' passes it through and lookup by text parses the string.
''' </summary>
Public Class FormCustomDropDownControl

    Private Sub FormCustomDropDownControl_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        fGrid.Cols.Add("Company", "Company")
        Dim col As EvteRio.Windows.iGridLib.iGCol = fGrid.Cols.Add("Last contact", "Last Contact")
        ' Each edit of this column shows the calendar from this one DropDownCalendar instance, so
        ' the lazily created MonthCalendar is reused between edits.
        col.CellStyle.DropDownControl = New DropDownCalendar
        col.CellStyle.FormatString = "{0:d}"
        col.CellStyle.TypeFlags = CType(12, EvteRio.Windows.iGridLib.iGCellTypeFlags)
        col = Nothing
        ' The row height is set before filling so that rows created by FillWithData take it from
        ' DefaultRow.
        fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)
        fGrid.FillWithData(DemoTools.GetDataTableFromSampleDB("SELECT [Company], [Last Contact] FROM [Customers]"), True)
        ' Widths are fitted after the data is loaded so they match the longest company name and
        ' formatted date.
        fGrid.Cols.AutoWidth()
    End Sub

    Public Class DropDownCalendar
        Inherits System.ComponentModel.Component
        Implements EvteRio.Windows.iGridLib.IiGDropDownControl

        Public Function GetItemByValue(ByVal value As Object, ByVal firstByOrder As Boolean) As Object Implements EvteRio.Windows.iGridLib.IiGDropDownControl.GetItemByValue
            Return value
        End Function

        Public Function GetItemByText(ByVal text As String) As Object Implements EvteRio.Windows.iGridLib.IiGDropDownControl.GetItemByText
            Try
                ' Parsing follows the current culture, so text typed in the cell's short date
                ' format maps back to a DateTime; anything unparsable, such as "abc", yields
                ' Nothing instead of an exception.
                Return DateTime.Parse(text)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Public Function GetItemImageIndex(ByVal item As Object) As Integer Implements EvteRio.Windows.iGridLib.IiGDropDownControl.GetItemImageIndex
            Return -1
        End Function

        Public Function GetItemValue(ByVal item As Object) As Object Implements EvteRio.Windows.iGridLib.IiGDropDownControl.GetItemValue
            Return item
        End Function

        Public Function GetDropDownControl(ByVal grid As EvteRio.Windows.iGridLib.iGrid, ByVal font As System.Drawing.Font, ByVal interfaceType As Type) As System.Windows.Forms.Control Implements EvteRio.Windows.iGridLib.IiGDropDownControl.GetDropDownControl
            ' The grid is stored here because the DateSelected and KeyDown handlers need it to
            ' commit or cancel the edit.
            fGrid = grid
            Calendar.Font = font
            Calendar.RightToLeft = fGrid.RightToLeft
            Return Calendar
        End Function

        Public Sub OnShow() Implements EvteRio.Windows.iGridLib.IiGDropDownControl.OnShow
        End Sub

        Public Sub OnHide() Implements EvteRio.Windows.iGridLib.IiGDropDownControl.OnHide
        End Sub

        Public Property SelectedItem() As Object Implements EvteRio.Windows.iGridLib.IiGDropDownControl.SelectedItem
            Get
                Return Calendar.SelectionStart
            End Get
            Set(ByVal value As Object)
                ' A null cell value, such as an empty database field, opens the calendar on
                ' today's date.
                If value Is Nothing Then
                    value = DateTime.Today
                End If
                ' Only an exact DateTime is accepted; a string or other type raises
                ' ArgumentException rather than being converted.
                If value.GetType IsNot GetType(DateTime) Then
                    Throw New ArgumentException
                End If
                ' Start and end are the same date, which matches the single-day limit set when the
                ' calendar is created.
                Calendar.SetSelectionRange(DirectCast(value, DateTime), DirectCast(value, DateTime))
            End Set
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
                ' The control is sized to one month plus 2 pixels, so a 178-pixel month gives a
                ' 180-pixel width.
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

        Public ReadOnly Property CommitOnHide() As Boolean Implements EvteRio.Windows.iGridLib.IiGDropDownControl.CommitOnHide
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property AutoSubstitution() As Boolean Implements EvteRio.Windows.iGridLib.IiGDropDownControl.AutoSubstitution
            Get
                Return True
            End Get
        End Property

        Private fCalendar As System.Windows.Forms.MonthCalendar
        Private fGrid As EvteRio.Windows.iGridLib.iGrid

        Private ReadOnly Property Calendar() As System.Windows.Forms.MonthCalendar
            Get
                ' Creating the calendar only once means the handlers are attached a single time,
                ' however often the property is read.
                If fCalendar Is Nothing Then
                    fCalendar = New System.Windows.Forms.MonthCalendar
                    AddHandler fCalendar.DateSelected, AddressOf fCalendar_DateSelected
                    AddHandler fCalendar.KeyDown, AddressOf fCalendar_KeyDown
                    fCalendar.MaxSelectionCount = 1
                End If
                Return fCalendar
            End Get
        End Property

        Private Sub fCalendar_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs)
            ' Choosing a date commits at once, so one click both selects and ends editing.
            fGrid.CommitEditCurCell()
        End Sub

        Private Sub fCalendar_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            ' Other keys are left to the calendar for moving between dates.
            Select Case e.KeyCode
                Case Keys.Enter
                    fGrid.CommitEditCurCell()
                Case Keys.Escape
                    fGrid.CancelEditCurCell()
            End Select
        End Sub

    End Class
End Class
