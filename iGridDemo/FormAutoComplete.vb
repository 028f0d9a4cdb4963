' Sets up a grid of four columns that show different ways of editing a cell with a drop-down list
' and auto-complete while typing. The load handler fills two lists, builds the columns, adds ten
' rows and then sets the radio buttons from the culture list's current search settings. Each pair
' of radio buttons writes its choice to both lists, so the two lists always share the same seek or
' filter modes and match rule. The auto-complete request handler lets the last column offer one
' list while typing and a different control when dropped down.
Imports System.Globalization
Imports EvteRio.Windows.iGridLib

Partial Public Class FormAutoComplete

       Public Sub New()
           InitializeComponent()
       End Sub

	Private Sub FormAutoComplete_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		' The update is closed in Finally so the grid redraws even if setup throws.
		fGrid.BeginUpdate()
		Try
			Dim cultures As CultureInfo() = CultureInfo.GetCultures(CultureTypes.AllCultures)
			Dim displayNames As String() = New String(cultures.Length - 1) {}
			For i As Integer = 0 To cultures.Length - 1
				displayNames(i) = cultures(i).DisplayName
			Next i
			' Only the names are sorted; the list holds strings, not CultureInfo objects.
			Array.Sort(displayNames)
			For i As Integer = 0 To cultures.Length - 1
				fCultureList.Items.Add(displayNames(i))
			Next
			fCultureList.MaxVisibleRowCount = 20

			Dim contentAlignments As ContentAlignment() = DirectCast([Enum].GetValues(GetType(iGContentAlignment)), ContentAlignment())
			For i As Integer = 0 To contentAlignments.Length - 1
				' Values equal to zero are left out of the auto-complete list.
				If contentAlignments(i) <> 0 Then
					fContentAlignmentAutoCompleteList.Items.Add(contentAlignments(i))
				End If
			Next

               fGrid.DefaultCol.Width = 130
			Dim col As iGCol
			col = fGrid.Cols.Add("Text")
			col.CellStyle.DropDownControl = fCultureList
			col.CellStyle.TypeFlags = CType(32, iGCellTypeFlags)
			col.CellStyle.ValueType = GetType(System.String)
			' The first name in sorted order is the default, which needs at least one culture.
			col.DefaultCellValue = displayNames(0)

			col = fGrid.Cols.Add("Drop-Down")
			col.CellStyle.DropDownControl = fCultureList
			col.CellStyle.TypeFlags = iGCellTypeFlags.NoTextEdit
			col.CellStyle.ValueType = GetType(System.String)
			col.DefaultCellValue = displayNames(0)

			col = fGrid.Cols.Add("Combo")
			col.CellStyle.DropDownControl = fCultureList
			col.CellStyle.ValueType = GetType(System.String)
			col.DefaultCellValue = displayNames(0)

			' This column's drop-down is fContentAlignmentDropDown, while typing uses
			' fContentAlignmentAutoCompleteList, which the RequestAutoCompleteControl handler
			' supplies.
			col = fGrid.Cols.Add("Different Auto-Complete" & vbCrLf & "and Drop-Down Lists")
			col.CellStyle.DropDownControl = fContentAlignmentDropDown
			col.DefaultCellValue = ContentAlignment.TopLeft
			col.CellStyle.ValueType = GetType(ContentAlignment)
			col.AutoWidth()

			' The height is taken after all columns are built and set before the rows are added,
			' so each of the ten rows gets it.
			fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)
               fGrid.Rows.AddRange(10)
           Finally
               fGrid.EndUpdate()
           End Try

		' Setting Checked raises the CheckedChanged handlers below, which copy the culture list's
		' setting to the content alignment list as well.
		If fCultureList.SearchAsType.AutoCompleteMode = iGSearchAsTypeMode.Seek Then
			fRadioButtonAutoCompleteSeek.Checked = True
		Else
			fRadioButtonAutoCompleteFilter.Checked = True
		End If

		If fCultureList.SearchAsType.DropDownMode = iGSearchAsTypeMode.Seek Then
			fRadioButtonDropDownSeek.Checked = True
		Else
			fRadioButtonDropDownFilter.Checked = True
		End If

		If fCultureList.SearchAsType.MatchRule = iGMatchRule.StartsWith Then
			fRadioButtonStartsWith.Checked = True
		Else
			fRadioButtonContains.Checked = True
		End If
	End Sub

	Private Sub fGrid_RequestAutoCompleteControl(ByVal sender As Object, ByVal e As iGRequestAutoCompleteControlEventArgs) Handles fGrid.RequestAutoCompleteControl
		' The column is recognised by the reference to its drop-down control, not by its index or
		' title.
		If Object.ReferenceEquals(fGrid.Cols(e.ColIndex).CellStyle.DropDownControl, fContentAlignmentDropDown) Then
			e.Control = fContentAlignmentAutoCompleteList
		End If
	End Sub

	Private Sub fRadioButtonAutoCompleteMode_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fRadioButtonAutoCompleteSeek.CheckedChanged, fRadioButtonAutoCompleteFilter.CheckedChanged
		' Both buttons of the pair share this handler, and it reads only the Seek button, so
		' either event gives the same result.
		If fRadioButtonAutoCompleteSeek.Checked Then
			fCultureList.SearchAsType.AutoCompleteMode = iGSearchAsTypeMode.Seek
			fContentAlignmentAutoCompleteList.SearchAsType.AutoCompleteMode = iGSearchAsTypeMode.Seek
		Else
			fCultureList.SearchAsType.AutoCompleteMode = iGSearchAsTypeMode.Filter
			fContentAlignmentAutoCompleteList.SearchAsType.AutoCompleteMode = iGSearchAsTypeMode.Filter
		End If
	End Sub

	Private Sub fRadioButtonDropDownMode_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fRadioButtonDropDownSeek.CheckedChanged, fRadioButtonDropDownFilter.CheckedChanged
		' Same pattern as the auto-complete mode, but for searching while the list is dropped
		' down.
		If fRadioButtonDropDownSeek.Checked Then
			fCultureList.SearchAsType.DropDownMode = iGSearchAsTypeMode.Seek
			fContentAlignmentAutoCompleteList.SearchAsType.DropDownMode = iGSearchAsTypeMode.Seek
		Else
			fCultureList.SearchAsType.DropDownMode = iGSearchAsTypeMode.Filter
			fContentAlignmentAutoCompleteList.SearchAsType.DropDownMode = iGSearchAsTypeMode.Filter
		End If
	End Sub

	Private Sub fRadioButtonMatchRule_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fRadioButtonStartsWith.CheckedChanged, fRadioButtonContains.CheckedChanged
		' StartsWith matches typed text at the start of an item, Contains anywhere in it.
		If fRadioButtonStartsWith.Checked Then
			fCultureList.SearchAsType.MatchRule = iGMatchRule.StartsWith
			fContentAlignmentAutoCompleteList.SearchAsType.MatchRule = iGMatchRule.StartsWith
		Else
			fCultureList.SearchAsType.MatchRule = iGMatchRule.Contains
			fContentAlignmentAutoCompleteList.SearchAsType.MatchRule = iGMatchRule.Contains
		End If
	End Sub

#Region " Data "

	''' <summary>
	''' Shared by the first three columns, so a change to its settings affects all of them.
	''' </summary>
	Private fCultureList As New iGDropDownList()
	Private fContentAlignmentAutoCompleteList As New iGDropDownList()
	Private fContentAlignmentDropDown As New ContentAlignmentDropDown()

#End Region

End Class
