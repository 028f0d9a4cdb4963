Imports System.IO
Imports EvteRio.Windows.iGridLib

Public Class Form3

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call.

	End Sub

	Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		LoadCode("VB")

		Dim products() As String = {"Apples", "Bananas", "Cherries", "Grapes", "Lemons", "Oranges", "Pears", "Plums"}

		'Stop redrawing until the grid is filled
		fGrid.BeginUpdate()
		Try
			'Change the settings of the entire grid before adding the rows
			fGrid.ReadOnly = True
			fGrid.RowMode = True
			fGrid.SelectionMode = iGSelectionMode.MultiExtended
			fGrid.GridLines.Mode = iGGridLinesMode.Both
			fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)

			'Add the columns
			fGrid.Cols.Add("Product")
			fGrid.Cols.Add("Quantity")

			'Add the rows and fill the cells
			Dim i As Integer
			For i = 0 To products.Length - 1
				With fGrid.Rows.Add()
					.Cells(0).Value = products(i)
					.Cells(1).Value = (i + 1) * 10
				End With
			Next

			'Fit the columns to their contents
			fGrid.Cols.AutoWidth()
		Finally
			fGrid.EndUpdate()
		End Try
	End Sub

	Private Sub LoadCode(ByVal lang As String)
		Dim _reader As StreamReader
		Dim _stream As System.IO.Stream = Me.GetType().Assembly.GetManifestResourceStream(Me.GetType(), "Code3" & lang & ".rtf")
		_reader = New StreamReader(_stream)
		Try
			fRichTextBox.Rtf = _reader.ReadToEnd()
		Finally
			_reader.Close()
		End Try
	End Sub

	Private Sub fRadioButtonVB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fRadioButtonVB.CheckedChanged
		If fRadioButtonVB.Checked Then LoadCode("VB")
	End Sub

	Private Sub fRadioButtonCS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fRadioButtonCS.CheckedChanged
		If fRadioButtonCS.Checked Then LoadCode("CS")
	End Sub
End Class
