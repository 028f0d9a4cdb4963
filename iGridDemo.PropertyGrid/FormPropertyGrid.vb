' Turns a grid into a property editor for the label fLabel. Each row holds a property name, an
' editable value, and hidden category and default-value columns. Load builds the rows through
' AddProperty and then calls SortAndGroup. An edit passes through BeforeCommitEdit, which parses
' text into fonts, colors, points or sizes, and then AfterCommitEdit. That calls
' AdjustCellValueAfterEdit, which writes the value to the label by reflection and shows the row
' bold when it differs from its default. A right-click context menu can reset a row, using the row
' index that CellMouseUp saved.
Imports EvteRio.Windows.iGridLib

Partial Public Class FormPropertyGrid

#Region "Data Members"

	''' <summary>
	''' Set only at the end of Load, so the radio-button handler does not sort or group before the
	''' columns and rows exist.
	''' </summary>
	Dim IsGridInitialized As Boolean = False

    ''' <summary>
    ''' Row under the last right-click. CellMouseUp saves it so the Reset menu item, clicked later,
    ''' knows which property to reset.
    ''' </summary>
    Dim fContextMenuRowIndex As Int32


#End Region

#Region "Constructors"

	Public Sub New()
		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.

	End Sub

#End Region

#Region "Event Handlers"

	Private Sub FormPropertyGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' Batches all column and row setup. The Finally resumes drawing even if an AddProperty
		' call throws.
		fGrid.BeginUpdate()
		Try
			fGrid.Appearance = iGControlPaintAppearance.XP
			fGrid.UseXPStyles = False
			fGrid.ScrollBarSettings.Appearance = iGControlPaintAppearance.XP
			fGrid.FocusRect = False

			With fGrid.Cols.Add("Name", "Property Name")
				.CellStyle = fStyleName
				.IncludeInSelect = False
			End With

			fGrid.Cols.Add("Value", "Value").CellStyle.SingleClickEdit = iGBool.[False]
			' Category and DefaultValue are hidden data columns: SortAndGroup groups on the first,
			' and the reset and bolding logic compares against the second.
			fGrid.Cols.Add("Category", String.Empty).Visible = False
			fGrid.Cols.Add("DefaultValue", String.Empty).Visible = False

			fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)
			fGrid.DefaultAutoGroupRow.Height = fGrid.DefaultRow.Height

			' Each call passes the label's current value, the default used for bolding and Reset,
			' the type that picks the editor, and the group name. A default of Nothing makes any
			' Text value compare unequal, so this row starts bold with Reset enabled.
			AddProperty("Text", fLabel.Text, Nothing, GetType(String), "Appearance")
			AddProperty("BorderStyle", fLabel.BorderStyle, BorderStyle.None, GetType(BorderStyle), "Appearance")
			AddProperty("TextAlign", fLabel.TextAlign, ContentAlignment.TopLeft, GetType(ContentAlignment), "Appearance")
			AddProperty("ForeColor", fLabel.ForeColor, SystemColors.ControlText, GetType(Color), "Appearance")
			AddProperty("BackColor", fLabel.BackColor, SystemColors.Control, GetType(Color), "Appearance")
			AddProperty("FlatStyle", fLabel.FlatStyle, FlatStyle.Standard, GetType(FlatStyle), "Appearance")
			' The default font is the form's own Font.
			AddProperty("Font", fLabel.Font, Font, GetType(Font), "Appearance")
			AddProperty("RightToLeft", fLabel.RightToLeft, RightToLeft.Inherit, GetType(RightToLeft), "Appearance")
			AddProperty("UseMnemonic", fLabel.UseMnemonic, True, GetType(Boolean), "Appearance")
			AddProperty("AllowDrop", fLabel.AllowDrop, False, GetType(Boolean), "Behavior")
			AddProperty("TabIndex", fLabel.TabIndex, 0I, GetType(Int32), "Behavior")
			AddProperty("Enabled", fLabel.Enabled, True, GetType(Boolean), "Behavior")
			AddProperty("Visible", fLabel.Visible, True, GetType(Boolean), "Behavior")
			AddProperty("AutoSize", fLabel.AutoSize, False, GetType(Boolean), "Behavior")
			AddProperty("Dock", fLabel.Dock, DockStyle.None, GetType(DockStyle), "Layout")
			' Location and Size take the label's current values as defaults, so these rows start
			' in regular font.
			AddProperty("Location", fLabel.Location, fLabel.Location, GetType(System.Drawing.Point), "Layout")
			AddProperty("Size", fLabel.Size, fLabel.Size, GetType(System.Drawing.Size), "Layout")

			' Width is fitted once all names are present, then locked; MouseEnter and MouseLeave
			' later toggle sizing.
			fGrid.Cols("Name").AutoWidth()
			fGrid.Cols("Name").AllowSizing = False
			SortAndGroup()
		Finally
			fGrid.EndUpdate()
		End Try

		IsGridInitialized = True
	End Sub

	Private Sub fRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fRadioButtonCategorized.CheckedChanged, fRadioButtonAlphabetic.CheckedChanged
		If Not IsGridInitialized Then
			Return
		End If

		SortAndGroup()
	End Sub

	Private Sub fGrid_BeforeCommitEdit(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGBeforeCommitEditEventArgs) Handles fGrid.BeforeCommitEdit
		Dim cell As iGCell
		Dim ex As Exception = Nothing

		' Font cells always parse the typed text. Color cells parse it only when the editor
		' produced no value. Point and Size cells are parsed with the cell's help. Any captured
		' exception shows a message and reverts the cell to its old value.
		cell = fGrid.Cells(e.RowIndex, e.ColIndex)
		If FontManager.IsFontCell(cell) Then
			Try
				e.NewValue = FontManager.ParseValue(e.NewText)
			Catch ex1 As Exception
				ex = ex1
			End Try
		ElseIf ColorManager.IsColorCell(cell) AndAlso e.NewValue Is Nothing Then
			Try
				e.NewValue = ColorManager.ParseValue(e.NewText)
			Catch ex2 As Exception
				ex = ex2
			End Try
		ElseIf cell.ValueType Is GetType(Drawing.Point) OrElse cell.ValueType Is GetType(Drawing.Size) Then
			Try
				e.NewValue = ComplexTypeManager.ParseValue(e.NewText, cell)
			Catch ex3 As Exception
				ex = ex3
			End Try
		Else
			' For every other type, the grid's own conversion error is used; it is Nothing when
			' conversion succeeded.
			ex = e.Exception
		End If

		If Not (ex Is Nothing) Then
			MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
			e.Result = iGEditResult.Revert
		End If
	End Sub

	Private Sub fGrid_AfterCommitEdit(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGAfterCommitEditEventArgs) Handles fGrid.AfterCommitEdit
		' Pushes the committed value to the label and refreshes the row's fonts.
		AdjustCellValueAfterEdit(e.RowIndex)
	End Sub

	Private Sub fGrid_EllipsisButtonClick(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGEllipsisButtonClickEventArgs) Handles fGrid.EllipsisButtonClick
		Dim cell As iGCell

		cell = fGrid.Cells(e.RowIndex, e.ColIndex)
		' Color edits are always applied afterwards. Font edits are applied only when
		' EditCellWithDialog returns True.
		If ColorManager.IsColorCell(cell) Then
			ColorManager.EditCellWithDialog(fGrid, cell)
			AdjustCellValueAfterEdit(e.RowIndex)
		ElseIf FontManager.IsFontCell(cell) Then
			If FontManager.EditCellWithDialog(fGrid, cell) Then
				AdjustCellValueAfterEdit(e.RowIndex)
			End If
		End If
	End Sub

	Private Sub fGrid_RequestAutoCompleteControl(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGRequestAutoCompleteControlEventArgs) Handles fGrid.RequestAutoCompleteControl
		' Keeps any control the grid already supplied. Only enum-typed Value cells get a list of
		' all their enum values, matched from the first typed character.
		If Not (e.Control Is Nothing) Then Return

		Dim cell As iGCell = fGrid.Cells(e.RowIndex, "Value")
		If Not (cell.ValueType Is Nothing) AndAlso cell.ValueType.IsEnum Then
			Dim enumValues As Array = System.Enum.GetValues(cell.ValueType)
			Dim dropDownList As New iGDropDownList
			For Each en As Object In enumValues
				dropDownList.Items.Add(en)
			Next
			dropDownList.SearchAsType.MatchRule = iGMatchRule.StartWithFirst
			e.Control = dropDownList
		End If

	End Sub

	Private Sub fGrid_CellMouseUp(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGCellMouseUpEventArgs) Handles fGrid.CellMouseUp
		' Only a right-click on a real column (ColIndex of 0 or more) opens the menu, placed at
		' the mouse X just below the cell.
		If Not (e.Button = MouseButtons.Right AndAlso e.ColIndex >= 0) Then Return
		fContextMenuRowIndex = e.RowIndex
		' Reset is offered only when the value differs from the stored default.
		fMenuItemReset.Enabled = CanResetLabelProperty(e.RowIndex)
		fContextMenu.Show(fGrid, New System.Drawing.Point(e.MousePos.X, e.Bounds.Bottom))
	End Sub

	Private Sub fMenuItemReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fMenuItemReset.Click
		ResetLabelPropertyValue(fContextMenuRowIndex)
	End Sub

	Private Sub fGrid_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.MouseEnter
		fGrid.Cols("Name").AllowSizing = True
	End Sub

	Private Sub fGrid_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.MouseLeave
		fGrid.Cols("Name").AllowSizing = False
	End Sub

#End Region

#Region "Methods"

	Private Overloads Sub AddProperty(ByVal name As String, ByVal value As Object, ByVal defaultValue As Object, ByVal type As Type, ByVal categoryName As String)
		Dim row As iGRow = fGrid.Rows.Add
		Dim cell As iGCell
		row.Cells("Name").Value = name
		row.Cells("Category").Value = categoryName
		row.Cells("DefaultValue").Value = defaultValue
		cell = row.Cells("Value")
		With cell
			' Enum values become a drop-down of every member, except ContentAlignment, which gets
			' ContentAlignmentDropDown as its editor.
			If type.IsEnum Then
				Dim dropDownList As New iGDropDownList

				dropDownList.Font = fGrid.Font
				dropDownList.MinWidth = 50
				Dim enValues As Array = System.Enum.GetValues(type)
				For Each enValue As Object In enValues
					dropDownList.Items.Add(enValue)
				Next
				If type Is GetType(ContentAlignment) Then
					.DropDownControl = New ContentAlignmentDropDown
				Else
					.DropDownControl = dropDownList
				End If
				.Value = value
				.ValueType = type
			ElseIf type Is GetType(Boolean) Then
				.Type = iGCellType.Check
				.ImageAlign = iGContentAlignment.MiddleCenter
				.Value = value
				.ValueType = type
			ElseIf type Is GetType(Color) Then
				ColorManager.InitializeCell(cell, CType(value, Color))
			ElseIf type Is GetType(Font) Then
				FontManager.InitializeCell(fGrid, cell, CType(value, Font))
			ElseIf type Is GetType(System.Drawing.Point) OrElse type Is GetType(Size) Then
				ComplexTypeManager.InitializeCell(cell, value)
			Else
				.Type = iGCellType.Text
				.Value = value
				.ValueType = type
			End If
		End With
		' Runs once per new row, so the label receives the value and the row gets its initial bold
		' or regular font.
		AdjustCellValueAfterEdit(row.Index)
	End Sub

	Private Sub SortAndGroup()
		' Both lists are cleared first so switching modes does not stack criteria. Alphabetic
		' sorts by Name only. Categorized also groups by Category, keeps the scrollbar always
		' visible and enables custom buttons 0 and 1.
		fGrid.GroupObject.Clear()
		fGrid.SortObject.Clear()
		If fRadioButtonAlphabetic.Checked Then
			fGrid.SortObject.Add("Name")
			fGrid.VScrollBar.Visibility = iGScrollBarVisibility.OnDemand
			fGrid.VScrollBar.CustomButtons(0).Enabled = False
			fGrid.VScrollBar.CustomButtons(1).Enabled = False
		Else
			fGrid.SortObject.Add("Name")
			fGrid.GroupObject.Add("Category")
			fGrid.VScrollBar.Visibility = iGScrollBarVisibility.Always
			fGrid.VScrollBar.CustomButtons(0).Enabled = True
			fGrid.VScrollBar.CustomButtons(1).Enabled = True
		End If

		' Grouping is applied before sorting, which orders rows by Name within each group.
		fGrid.Group()
		fGrid.Sort()
	End Sub


	Private Sub AdjustCellValueAfterEdit(ByVal rowIndex As Int32)
		Dim cell As iGCell
		Dim font As Font

		' The label is updated before the display is adjusted, so the cell fonts reflect the value
		' just applied.
		SetLabelPropertyValue(rowIndex)

		cell = fGrid.Cells(rowIndex, "Value")

		If ColorManager.IsColorCell(cell) Then
			ColorManager.AdjustCellImageAfterEdit(cell)
		ElseIf FontManager.IsFontCell(cell) Then
			FontManager.AdjustCellFontAfterEdit(fGrid, cell)
		End If
		' A default value gets regular fonts, and any other value makes both the Name and Value
		' cells bold. For example, Dock set to Fill differs from None, so the row is bold;
		' resetting to None makes it regular again.
		If IsDefaultLabelProperty(rowIndex) Then
			If cell.Font Is Nothing Then
				font = fGrid.Font
			Else
				font = New Font(cell.Font, FontStyle.Regular)
			End If
			fGrid.Cells(rowIndex, "Name").Font = fGrid.Font
		Else
			If cell.Font Is Nothing Then
				font = New Font(fGrid.Font, FontStyle.Bold)
			Else
				font = New Font(cell.Font, FontStyle.Bold)
			End If
			fGrid.Cells(rowIndex, "Name").Font = New Font(fGrid.Font, FontStyle.Bold)
		End If
		cell.Font = font
	End Sub

	Private Function GetLabelProperty(ByVal rowIndex As Int32) As System.Reflection.PropertyInfo
		' Looks up the property by the text in the Name column, so that text must match a public
		' property of the label's type.
		Return fLabel.GetType.GetProperty(CType(fGrid.Cells(rowIndex, "Name").Value, String))
	End Function

	''' <summary>
	''' Reset is possible only when the current value differs from the stored default.
	''' </summary>
	Private Function CanResetLabelProperty(ByVal rowIndex As Int32) As Boolean
		If IsDefaultLabelProperty(rowIndex) Then
			Return False
		Else
			Return True
		End If
	End Function

	Private Sub ResetLabelPropertyValue(ByVal rowIndex As Int32)
		Dim defaultValue As Object
		Dim cell As iGCell

		' A Color default is converted with ColorToCellValue before it is stored in a color cell.
		' Other defaults are stored as they are.
		defaultValue = fGrid.Cells(rowIndex, "DefaultValue").Value
		cell = fGrid.Cells(rowIndex, "Value")
		If ColorManager.IsColorCell(cell) Then
			cell.Value = ColorManager.ColorToCellValue(CType(defaultValue, Color))
		Else
			cell.Value = defaultValue
		End If
		SetLabelPropertyValue(rowIndex)
		AdjustCellValueAfterEdit(rowIndex)
	End Sub

	Private Function IsDefaultLabelProperty(ByVal rowIndex As Int32) As Boolean
		Dim defaultValue As Object
		Dim convertedValue As Object
		Dim cell As iGCell

		defaultValue = fGrid.Cells(rowIndex, "DefaultValue").Value
		cell = fGrid.Cells(rowIndex, "Value")
		' A color cell is converted back to a Color, because DefaultValue holds a Color.
		' Object.Equals returns True when both values are Nothing.
		If ColorManager.IsColorCell(cell) Then
			convertedValue = ColorManager.CellValueToColor(cell)
		Else
			convertedValue = cell.Value
		End If
		Return Object.Equals(convertedValue, defaultValue)
	End Function

	Private Sub SetLabelPropertyValue(ByVal rowIndex As Int32)
		Dim labelProperty As System.Reflection.PropertyInfo
		Dim cell As iGCell
		Dim value As Object

		labelProperty = GetLabelProperty(rowIndex)
		cell = fGrid.Cells(rowIndex, "Value")
		' The same color conversion as in IsDefaultLabelProperty, so the label receives a Color
		' and not the cell's stored value.
		If ColorManager.IsColorCell(cell) Then
			value = ColorManager.CellValueToColor(cell)
		Else
			value = cell.Value
		End If
		' Applied by reflection, so the value's type must be assignable to the property's type.
		labelProperty.SetValue(fLabel, value, Nothing)
	End Sub


#End Region

End Class
