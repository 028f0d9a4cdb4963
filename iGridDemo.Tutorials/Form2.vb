Imports System.IO
Public Class Form2

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call.

	End Sub

	Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		'Fill the code window
		LoadCode("VB")

		'Add the columns
		fGrid.Cols.Add("Strings", 80)
		fGrid.Cols.Add("Numbers")

		'Set the default row height
		fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)

		'Add the rows and fill the cells
		Dim i As Integer
		' Each Add appends one row, so row i - 1 is the one just added; i = 3 puts 3 in row 2 of
		' Numbers.
		For i = 1 To 5
			fGrid.Rows.Add()
			fGrid.Cells(i - 1, 1).Value = i
		Next
		' Set after the loop because row 0 only exists once the first Add has run.
		fGrid.Cells(0, 0).Value = "Some text"

	End Sub

	Private Sub fButtonFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonFormat.Click
		'Set cell's style
		fGrid.Cells(0, 0).BackColor = Color.AliceBlue
		fGrid.Cells(0, 0).Font = New Font("Arial", 8, FontStyle.Bold)

		With fGrid.Cols(1).CellStyle
			.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.TopRight
			.BackColor = Color.BurlyWood
		End With
	End Sub

	Private Sub LoadCode(ByVal lang As String)
		Dim _reader As StreamReader
		' Resolved in this form's namespace; a missing resource yields Nothing and New
		' StreamReader then throws.
		Dim _stream As System.IO.Stream = Me.GetType().Assembly.GetManifestResourceStream(Me.GetType(), "Code2" & lang & ".rtf")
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
