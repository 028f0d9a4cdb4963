' Fills a demo grid whose two combo columns share one drop-down list of countries, each item with
' its own colours and a generated flag image. The load handler builds items, colours and images in
' enum order, so the item index, the image index and the colour-array index all equal the
' country's integer value. It then adds the columns, 50 rows and random country values.
Imports EvteRio.Windows.iGridLib

Partial Public Class FormDropDownColors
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

	' Colours of the Countries items in the enum's order: text, then background.
	Private Shared ReadOnly fItemForeColors() As Color = {Color.Red, Color.Navy, Color.Blue, Color.Black, Color.Green, Color.DarkGreen, Color.DarkRed, Color.Blue, Color.DarkRed, Color.Blue}
	''' <summary>
	''' Each array needs one entry per Countries member, since the load handler indexes both by the
	''' enum's integer value.
	''' </summary>
	Private Shared ReadOnly fItemBackColors() As Color = {Color.White, Color.White, Color.White, Color.Gold, Color.White, Color.White, Color.LightGreen, Color.White, Color.Gold, Color.Yellow}

	#End Region	' Data

	#Region " Constructors "

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub 'New

	#End Region	' Constructors

	#Region " Initialization "

	Private Sub FormDropDownColors_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Dim dropDownList As New iGDropDownList()
		dropDownList.ImageList = fImageList
		dropDownList.AutoWidth = True

		For Each c As Countries In [Enum].GetValues(GetType(Countries))
			' The item's value is the enum member and its image index is its integer, which relies
			' on each flag being added to fImageList in this same loop order.
			dropDownList.Items.Add(c, CInt(c))
			With dropDownList.Items(CInt(c))
				.ForeColor = fItemForeColors(CInt(c))
				.BackColor = fItemBackColors(CInt(c))
				' Only EU members can be chosen; the other countries are listed but disabled.
				.Enabled = c <> Countries.Canada AndAlso c <> Countries.Mexico AndAlso c <> Countries.Russia
			End With

			' The flag image is drawn in the item's colours.
			Dim flag As New Bitmap(24, 16)
			Using g As Graphics = Graphics.FromImage(flag)
				g.Clear(fItemBackColors(CInt(c)))
				Using brush As New SolidBrush(fItemForeColors(CInt(c)))
					' Paints x 8 to 15, the middle third of the 24-pixel width, so both outer
					' thirds stay in the back colour.
					g.FillRectangle(brush, 8, 0, 8, 16)
				End Using
			End Using
			fImageList.Images.Add(flag)
		Next c

		With fGrid.Cols.Add()
			.Text = "Drop-Down Column"
			.CellStyle.DropDownControl = dropDownList
			.CellStyle.Type = iGCellType.Combo
			.CellStyle.ImageAlign = iGContentAlignment.MiddleLeft
			.CellStyle.TextAlign = iGContentAlignment.MiddleLeft
			.CellStyle.TypeFlags = iGCellTypeFlags.NoTextEdit
		End With

		With fGrid.Cols.Add()
			.Text = "Combo Column"
			' Both columns reference the same list object, so any change to its items shows in
			' both.
			.CellStyle.DropDownControl = dropDownList
			.CellStyle.Type = iGCellType.Combo
			.CellStyle.ImageAlign = iGContentAlignment.MiddleLeft
			.CellStyle.TextAlign = iGContentAlignment.MiddleLeft
			.CellStyle.TypeFlags = iGCellTypeFlags.ComboPreferValue
			.CellStyle.ValueType = GetType(Countries)
		End With

		' Set before AddRange so the 50 new rows take this height.
		fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)
		fGrid.Rows.AddRange(50)

		Dim rand As New Random()
		For Each cell As iGCell In fGrid.Cells
			' Next(10) returns 0 to 9, one value for each of the ten countries.
			cell.Value = CType(rand.[Next](10), Countries)
		Next cell

		' Runs after the values are set so the widths fit the cell content.
		fGrid.Cols.AutoWidth()
	End Sub

	#End Region	' Initialization

End Class
