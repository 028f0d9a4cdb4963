Option Strict On
Option Explicit On

Imports EvteRio.Windows.iGridLib

''' <summary>
''' A list of letters as MS Outlook shows it: icons for importance, attachment, state and flag;
''' the letters arranged in groups by the date received or by size; unread letters in bold until
''' they are selected.
''' </summary>
Public Class FormOutlookView

    ' Indexes in fGrid.ImageList. A letter type or flag adds its value to the first index.
    Private Const cImageHigh As Integer = 0
    Private Const cImageLow As Integer = 1
    Private Const cImageAttachment As Integer = 2
    Private Const cImageFirstType As Integer = 3
    Private Const cImageFirstFlag As Integer = 7
    Private Const cImageCount As Integer = 12

    Private Shared ReadOnly fSenders() As String = {"Anna Berg", "Carlos Diaz", "Helen Moore", "John Smith", "Marie Dubois", "Peter Novak", "Sales Team", "Support"}
    Private Shared ReadOnly fSubjects() As String = {"Meeting on Friday", "Invoice", "Project plan", "Photos from the trip", "Re: Budget", "Weekly report", "Order confirmation", "Lunch?", "New price list", "Fw: Presentation"}

    ' Upper limits of the LetterSizeCategory values Tiny to Huge, in bytes; larger letters are Enormous.
    Private Shared ReadOnly fSizeLimits() As Integer = {10 * 1024, 25 * 1024, 100 * 1024, 500 * 1024, 1024 * 1024, 5 * 1024 * 1024}

    Private fBoldFont As Font

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FormOutlookView_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        fBoldFont = New Font(fGrid.Font, FontStyle.Bold)

        fGrid.BeginUpdate()
        Try
            fGrid.ImageList = CreateImageList()
            fGrid.Header.ImageList = fGrid.ImageList
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)
            fCellStyleSize.FormatProvider = New SizeFormatProvider()
            ' The category columns are only grouped by.
            fGrid.Cols("ReceivedCategory").Visible = False
            fGrid.Cols("SizeCategory").Visible = False

            ' The fixed seed gives the same letters on every run; the times count back from now.
            Dim rnd As New Random(100)
            Dim now As DateTime = DateTime.Now
            Dim i As Integer
            For i = 1 To 80
                Dim importance As LetterImportance = LetterImportance.Normal
                Select Case rnd.Next(8)
                    Case 0
                        importance = LetterImportance.High
                    Case 1
                        importance = LetterImportance.Low
                End Select
                Dim flag As LetterFlag = LetterFlag.Clear
                If rnd.Next(3) = 0 Then flag = CType(rnd.Next(LetterFlag.Clear), LetterFlag)
                ' Sizes spread evenly over the powers of ten from 1 KB to 10 MB.
                Dim size As Integer = CInt(Math.Pow(10, 3 + 4 * rnd.NextDouble()))
                ' Squaring crowds the letters towards now, as in a real inbox; the oldest is 90 days old.
                Dim received As DateTime = now.AddMinutes(-Math.Pow(rnd.NextDouble(), 2) * 90 * 24 * 60)

                With fGrid.Rows.Add()
                    .Cells("Importance").Value = importance
                    If importance = LetterImportance.High Then .Cells("Importance").ImageIndex = cImageHigh
                    If importance = LetterImportance.Low Then .Cells("Importance").ImageIndex = cImageLow
                    ' Letters of 100 KB and more carry attachments.
                    If size >= 100 * 1024 Then
                        .Cells("Attachment").Value = LetterAttachment.Exists
                        .Cells("Attachment").ImageIndex = cImageAttachment
                    Else
                        .Cells("Attachment").Value = LetterAttachment.None
                    End If
                    Dim type As LetterType = CType(rnd.Next(4), LetterType)
                    .Cells("Type").Value = type
                    .Cells("Type").ImageIndex = cImageFirstType + type
                    .Cells("Flag").Value = flag
                    If flag <> LetterFlag.Clear Then .Cells("Flag").ImageIndex = cImageFirstFlag + flag
                    .Cells("From").Value = fSenders(rnd.Next(fSenders.Length))
                    .Cells("Subject").Value = fSubjects(rnd.Next(fSubjects.Length))
                    .Cells("Received").Value = received
                    .Cells("Size").Value = size
                    .Cells("ReceivedCategory").Value = GetReceivedCategory(received, now)
                    .Cells("SizeCategory").Value = GetSizeCategory(size)
                End With
            Next

            ' Within a group the newest letters come first.
            fGrid.SortObject.Add(fGrid.Cols("Received").Index, iGSortOrder.Descending, iGSortType.ByValue)

            ' Groups the letters through fRadioButtonArrangeBy_CheckedChanged.
            fRadioButtonReceived.Checked = True
        Finally
            fGrid.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires for the button being cleared, so only the checked one regroups.
    ''' The category columns are Descending, so the newest and the largest groups come first.
    ''' </summary>
    Private Sub fRadioButtonArrangeBy_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fRadioButtonReceived.CheckedChanged, fRadioButtonSize.CheckedChanged
        If Not DirectCast(sender, RadioButton).Checked Then Return
        fGrid.BeginUpdate()
        Try
            fGrid.GroupObject.Clear()
            If fRadioButtonReceived.Checked Then
                fGrid.GroupObject.Add("ReceivedCategory")
            Else
                fGrid.GroupObject.Add("SizeCategory")
            End If
            fGrid.Group()
        Finally
            fGrid.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the group's category in words, e.g. "Received: Two Weeks Ago".
    ''' </summary>
    Private Sub fGrid_AfterAutoGroupRowCreated(ByVal sender As Object, ByVal e As iGAfterAutoGroupRowCreatedEventArgs) Handles fGrid.AfterAutoGroupRowCreated
        Dim category As String = fGrid.Cells(e.GroupedRowIndex, e.GroupedColIndex).Value.ToString()
        fGrid.RowTextCol.Cells(e.AutoGroupRowIndex).Value = String.Format("{0}: {1}", fGrid.Cols(e.GroupedColIndex).Text, _
            System.Text.RegularExpressions.Regex.Replace(category, "\B([A-Z])", " $1"))
    End Sub

    Private Sub fGrid_CellDynamicFormatting(ByVal sender As Object, ByVal e As iGCellDynamicFormattingEventArgs) Handles fGrid.CellDynamicFormatting
        If e.RowIndex >= 0 AndAlso fGrid.Rows(e.RowIndex).Type = iGRowType.Normal AndAlso _
           CType(fGrid.Cells(e.RowIndex, "Type").Value, LetterType) = LetterType.Unread Then
            e.Font = fBoldFont
        End If
    End Sub

    ''' <summary>
    ''' Selecting an unread letter marks it as read.
    ''' </summary>
    Private Sub fGrid_CurRowChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGrid.CurRowChanged
        Dim row As iGRow = fGrid.CurRow
        If row IsNot Nothing AndAlso row.Type = iGRowType.Normal AndAlso _
           CType(row.Cells("Type").Value, LetterType) = LetterType.Unread Then
            row.Cells("Type").Value = LetterType.Read
            row.Cells("Type").ImageIndex = cImageFirstType + LetterType.Read
        End If
    End Sub

    ''' <summary>
    ''' Today, Yesterday, the other days of this week (weeks start on Monday), Last Week to Three
    ''' Weeks Ago, Earlier This Month, Last Month, then Older.
    ''' </summary>
    Private Shared Function GetReceivedCategory(ByVal received As DateTime, ByVal now As DateTime) As ReceivedCategory
        Dim day As DateTime = received.Date
        Dim today As DateTime = now.Date
        ' (DayOfWeek + 6) Mod 7 counts the days since Monday: 0 for Monday to 6 for Sunday.
        Dim weekStart As DateTime = today.AddDays(-((today.DayOfWeek + 6) Mod 7))
        Dim monthStart As New DateTime(today.Year, today.Month, 1)

        If day = today Then Return ReceivedCategory.Today
        If day = today.AddDays(-1) Then Return ReceivedCategory.Yesterday
        If day >= weekStart Then Return CType(ReceivedCategory.Monday + (day.DayOfWeek + 6) Mod 7, ReceivedCategory)
        If day >= weekStart.AddDays(-7) Then Return ReceivedCategory.LastWeek
        If day >= weekStart.AddDays(-14) Then Return ReceivedCategory.TwoWeeksAgo
        If day >= weekStart.AddDays(-21) Then Return ReceivedCategory.ThreeWeeksAgo
        If day >= monthStart Then Return ReceivedCategory.EarlierThisMonth
        If day >= monthStart.AddMonths(-1) Then Return ReceivedCategory.LastMonth
        Return ReceivedCategory.Older
    End Function

    Private Shared Function GetSizeCategory(ByVal size As Integer) As LetterSizeCategory
        Dim category As Integer = 0
        While category < fSizeLimits.Length AndAlso size >= fSizeLimits(category)
            category += 1
        End While
        Return CType(category, LetterSizeCategory)
    End Function

    ''' <summary>
    ''' Draws the icons: high and low importance, attachment, an envelope for each LetterType and
    ''' a flag for each LetterFlag but Clear (Complete is a check mark).
    ''' </summary>
    Private Shared Function CreateImageList() As ImageList
        Dim list As New ImageList()
        list.ColorDepth = ColorDepth.Depth32Bit
        list.ImageSize = New Size(16, 16)
        Dim flagColors() As Color = {Color.Red, Color.Blue, Color.Gold, Color.Green}
        Dim i As Integer
        For i = 0 To cImageCount - 1
            Dim bmp As New Bitmap(16, 16)
            Using g As Graphics = Graphics.FromImage(bmp)
                If i = cImageHigh Then
                    g.FillRectangle(Brushes.Red, 7, 1, 3, 9)
                    g.FillRectangle(Brushes.Red, 7, 12, 3, 3)
                ElseIf i = cImageLow Then
                    g.FillRectangle(Brushes.Blue, 6, 2, 5, 5)
                    g.FillPolygon(Brushes.Blue, New Point() {New Point(3, 7), New Point(13, 7), New Point(8, 14)})
                ElseIf i = cImageAttachment Then
                    g.DrawLines(Pens.DimGray, New Point() {New Point(10, 5), New Point(10, 12), New Point(8, 14), New Point(6, 12), _
                        New Point(6, 3), New Point(8, 1), New Point(12, 3), New Point(12, 10)})
                ElseIf i < cImageFirstFlag Then
                    ' An unread letter is a yellow envelope; replied adds a left arrow, forwarded a right one.
                    Dim type As LetterType = CType(i - cImageFirstType, LetterType)
                    g.FillRectangle(If(type = LetterType.Unread, Brushes.Khaki, Brushes.White), 1, 3, 14, 10)
                    g.DrawRectangle(Pens.Gray, 1, 3, 14, 10)
                    g.DrawLines(Pens.Gray, New Point() {New Point(1, 3), New Point(8, 9), New Point(15, 3)})
                    If type = LetterType.Replied Then g.FillPolygon(Brushes.Purple, New Point() {New Point(0, 12), New Point(5, 8), New Point(5, 15)})
                    If type = LetterType.Forwarded Then g.FillPolygon(Brushes.Blue, New Point() {New Point(15, 12), New Point(10, 8), New Point(10, 15)})
                ElseIf i - cImageFirstFlag = LetterFlag.Complete Then
                    Using pen As New Pen(Color.Green, 2)
                        g.DrawLines(pen, New Point() {New Point(3, 8), New Point(6, 12), New Point(13, 3)})
                    End Using
                Else
                    g.DrawLine(Pens.Black, 3, 1, 3, 15)
                    Using brush As New SolidBrush(flagColors(i - cImageFirstFlag))
                        g.FillRectangle(brush, 4, 1, 10, 7)
                    End Using
                End If
            End Using
            list.Images.Add(bmp)
        Next
        Return list
    End Function

End Class
