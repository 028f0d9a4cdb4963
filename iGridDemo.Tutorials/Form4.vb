Imports System.IO
Imports EvteRio.Windows.iGridLib

Public Class Form4

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call.

	End Sub

	Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		LoadCode("VB")

		'Create a drop-down list and fill it with items
		Dim colorList As New iGDropDownList()
		colorList.Items.Add("Red")
		colorList.Items.Add("Green")
		colorList.Items.Add("Blue")

		'Add the columns
		fGrid.Cols.Add("Color")
		fGrid.Cols.Add("Comment")

		'All the cells of the first column become combo box cells with this list
		fGrid.Cols(0).CellStyle.DropDownControl = colorList

		'Set the default row height and add the rows
		fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)
		fGrid.Rows.Count = 5

		'A combo box cell holds one of the list's values
		Dim i As Integer
		For i = 0 To fGrid.Rows.Count - 1
			fGrid.Cells(i, 0).Value = colorList.Items(i Mod colorList.Items.Count).Value
			fGrid.Cells(i, 1).Value = "Text"
		Next

		'A single cell can have a list of its own
		Dim answerList As New iGDropDownList()
		answerList.Items.Add("Yes")
		answerList.Items.Add("No")
		fGrid.Cells(0, 1).DropDownControl = answerList
		fGrid.Cells(0, 1).Value = "Yes"
	End Sub

	Private Sub LoadCode(ByVal lang As String)
		Dim _reader As StreamReader
		Dim _stream As System.IO.Stream = Me.GetType().Assembly.GetManifestResourceStream(Me.GetType(), "Code4" & lang & ".rtf")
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
