Imports System.IO

Public Class Form1

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call.

	End Sub

	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		LoadCode("VB")

		'Add the columns
		fGrid.Cols.Count = 2

		'Set the default row height
		fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)

		'Add the rows
		fGrid.Rows.Count = 5

		'Fill the cells
		fGrid.Cells(0, 0).Value = "Cell text"
		' Indexes are row, then column, zero-based.
		fGrid.Cells(2, 1).Value = 123

	End Sub

	Private Sub LoadCode(ByVal lang As String)
		Dim _reader As StreamReader
		' Resolved in this form's namespace; a missing resource yields Nothing and New
		' StreamReader then throws.
		Dim _stream As System.IO.Stream = Me.GetType().Assembly.GetManifestResourceStream(Me.GetType(), "Code1" & lang & ".rtf")
		_reader = New StreamReader(_stream)
		Try
			fRichTextBox.Rtf = _reader.ReadToEnd()
		Finally
			_reader.Close()
		End Try
	End Sub

	''' <summary>
	''' CheckedChanged also fires on the button being cleared, so only the newly checked one
	''' reloads.
	''' </summary>
	Private Sub fRadioButtonVB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fRadioButtonVB.CheckedChanged
		If fRadioButtonVB.Checked Then LoadCode("VB")
	End Sub

	Private Sub fRadioButtonCS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fRadioButtonCS.CheckedChanged
		If fRadioButtonCS.Checked Then LoadCode("CS")
	End Sub
End Class
