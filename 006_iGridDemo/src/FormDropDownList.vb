Imports EvteRio.Windows.iGridLib

Partial Public Class FormDropDownList
	Inherits Form

	#Region " Data "

	Private Enum Countries
		Canada
		Finland
		France
		Germany
		Italy
		Mexico
		Portugal
		Russia
		Spain
		Sweden
	End Enum

	#End Region	' Data

	#Region " Constructors "

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub 'New

	#End Region	' Constructors

	#Region " Initialization "

	Private Sub FormDropDownList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Dim dropDownList As New iGDropDownList()
		dropDownList.ImageList = fImageList
		dropDownList.AutoWidth = True

		For Each c As Countries In [Enum].GetValues(GetType(Countries))
			' The second argument makes each country's image index its enum ordinal, so the enum
			' order must match the image order in fImageList.
			dropDownList.Items.Add(c, CInt(c))
		Next c

		With fGrid.Cols.Add()
			.Text = "Drop-Down Column"
			.CellStyle.DropDownControl = dropDownList
			.CellStyle.Type = iGCellType.Combo
			.CellStyle.ImageAlign = iGContentAlignment.MiddleLeft
			.CellStyle.TextAlign = iGContentAlignment.MiddleLeft
		End With

		With fGrid.Cols.Add()
			.Text = "Combo Column"
			.CellStyle.DropDownControl = dropDownList
			.CellStyle.Type = iGCellType.Combo
			.CellStyle.ImageAlign = iGContentAlignment.MiddleLeft
			.CellStyle.TextAlign = iGContentAlignment.MiddleLeft
			.CellStyle.TypeFlags = iGCellTypeFlags.ComboPreferValue
			.CellStyle.ValueType = GetType(Countries)
		End With

		fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)
		fGrid.Rows.AddRange(50)

		Dim rand As New Random()
		For Each cell As iGCell In fGrid.Cells
			' Next(10) yields 0 to 9, one per Countries member; changing the enum's size requires
			' changing this bound.
			cell.Value = CType(rand.[Next](10), Countries)
		Next cell

		' Runs after the values are filled so the columns fit their text.
		fGrid.Cols.AutoWidth()
	End Sub

	#End Region	' Initialization

End Class
