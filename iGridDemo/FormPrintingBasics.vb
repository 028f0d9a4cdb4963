' Sets up a demo form whose grid of four styled columns and 100 rows is printed or previewed
' through a shared print manager. Load builds the grid, then applies the printing style chosen by
' the radio buttons, and the radio handlers reuse the same helper so the style follows the
' selection. Buttons send print, preview, printer settings and page setup to that shared manager.
' Page setup repeats until the margins fit the printable area or the user accepts or cancels, and
' cancel restores the previous margins. A separate button builds a short-lived manager with
' headers, footers and blue lines for a one-off preview.
Imports EvteRio.Windows.iGridLib
Imports EvteRio.Windows.iGridLib.Printing
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Public Class FormPrintingBasics
    Private Sub FormPrintingBasics_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' BeginUpdate is paired with EndUpdate in the Finally block, so the grid resumes drawing
        ' even if column setup throws.
        fGrid.BeginUpdate()
        Try

            With fGrid.Cols.Add("Text")

                .ImageIndex = 5
                .CellStyle.BackColor = Color.LightBlue
                .CellStyle.ImageAlign = iGContentAlignment.MiddleLeft
                .CellStyle.TextAlign = iGContentAlignment.MiddleLeft
                .DefaultCellValue = "Text Cell"
                .DefaultCellImageIndex = 4
            End With

            With fGrid.Cols.Add("Combo")

                .ImageIndex = 5
                .CellStyle.DropDownControl = fDropDownList
                .CellStyle.TypeFlags = iGCellTypeFlags.ComboPreferValue
                .CellStyle.BackColor = Color.LightYellow
                .CellStyle.ImageAlign = iGContentAlignment.MiddleLeft
                .CellStyle.TextAlign = iGContentAlignment.MiddleLeft
                ' The combo column takes its default value and image from the first dropdown item,
                ' so the list needs at least one item before Load runs or Items(0) fails.
                .DefaultCellValue = fDropDownList.Items(0).Value
                .DefaultCellImageIndex = fDropDownList.Items(0).ImageIndex
            End With

            With fGrid.Cols.Add("Check")
                .ImageIndex = 5
                .CellStyle.Type = iGCellType.Check
                .CellStyle.BackColor = Color.LightGreen
                .CellStyle.ImageAlign = iGContentAlignment.MiddleCenter
                .DefaultCellValue = True
            End With

            With fGrid.Cols.Add("Ellipsis")
                .ImageIndex = 5
                .CellStyle.BackColor = Color.LightCoral
                .CellStyle.ImageAlign = iGContentAlignment.MiddleLeft
                .CellStyle.TextAlign = iGContentAlignment.MiddleLeft
                .CellStyle.TypeFlags = iGCellTypeFlags.CanExpand
                .DefaultCellValue = "Ellipsis Cell"
                .DefaultCellImageIndex = 3
            End With

            ' Row height is set on DefaultRow before AddRange, so all 100 new rows are created
            ' with it.
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)
            fGrid.Rows.AddRange(100)
            ' AutoWidth runs after the columns and rows exist.
            fGrid.Cols.AutoWidth()
        Finally
            fGrid.EndUpdate()
        End Try

        ' This runs after the grid is built, so the manager's style matches whichever radio button
        ' starts checked.
        AdjustPrintingStyle()

        ' Demo specific
        DemoTools.ShowPrintInfoIfNeeded()

        ' This is only a warning; the print buttons stay usable with no printer installed.
        If PrinterSettings.InstalledPrinters.Count = 0 Then
            MessageBox.Show( _
                "No printers installed." & ControlChars.CrLf & _
                "To see how this example works, you should install a printer first." _
                , Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub fButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonClose.Click
        Close()
    End Sub

    ' Prints grid.
    Private Sub fButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonPrint.Click
        fPrintManager.Print()
    End Sub

    ' Show print preview.
    Private Sub fButtonPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonPrintPreview.Click
        fPrintManager.PrintPreview()
    End Sub


    Private Sub fButtonPrintSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fButtonPrintSettings.Click
        ' The dialog edits the manager's own Document, so the chosen printer and page range carry
        ' into later Print and PrintPreview calls. The dialog result is ignored.
        Dim pd As New PrintDialog()
        pd.Document = fPrintManager.Document
        pd.AllowSomePages = True
        pd.ShowDialog()
    End Sub

    ' Displays the Page Setup dialog.
    Private Sub fButtonPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonPageSetup.Click
        While True
            ' The margins are captured before the dialog so that Cancel in the warning can put
            ' them back.
            Dim oldMargins As Margins = fPrintManager.Document.DefaultPageSettings.Margins
            Dim result As DialogResult = fPrintManager.PageSetup()
            ' The loop ends when the dialog closes without OK or when the new margins fit. Only an
            ' OK with margins out of the printable area reaches the warning.
            If result <> DialogResult.OK OrElse fPrintManager.IsDocInPrintableArea _
                Then
                Exit While
            End If

            Dim rpt As DialogResult
            rpt = MessageBox.Show(Me, "The page margins are out of the printable area. Continue anyway?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
            ' Yes keeps the new margins, Cancel restores the old ones, and No reopens Page Setup.
            If rpt = DialogResult.Yes Then
                Exit While
            ElseIf rpt = DialogResult.Cancel Then
                fPrintManager.Document.DefaultPageSettings.Margins = oldMargins
                Exit While
            End If
            ' Otherwise Repeat Loop.
        End While
    End Sub


    ''' <summary>
    ''' Both radio buttons share this handler. Switching raises CheckedChanged on each button, so
    ''' the style is reapplied twice and ends at the same value.
    ''' </summary>
    Private Sub fRadioButtonPrintingStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fRadioButtonScreen.CheckedChanged, fRadioButtonPlain.CheckedChanged
        AdjustPrintingStyle()
    End Sub

    Private Sub AdjustPrintingStyle()

        ' Any state except Screen being checked maps to NoCompoundImage.
        If fRadioButtonScreen.Checked Then
            fPrintManager.PrintingStyle = iGPrintingStyle.Screen
        Else
            fPrintManager.PrintingStyle = iGPrintingStyle.NoCompoundImage
        End If
    End Sub

    Private Sub fButtonCustomPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fButtonCustomPreview.Click
        ' A separate manager is used, so these settings never change fPrintManager, which the
        ' other buttons use.
        Dim pm As New iGPrintManager
        pm.PrintCellControls = iGPrintCellControls.AllButEllipsis
        pm.PrintingOptions = iGPrintingOptions.FollowColGridLines
        pm.GridLineColor = Color.Blue
        pm.OutlineColor = Color.Blue

        pm.DocumentHeader.MiddleSection.Text = "iGrid.NET Print Preview Demo"
        pm.DocumentHeader.MiddleSection.Font = New Font("Arial", 18)
        pm.DocumentFooter.LeftSection.Text = "Printed by Northwind Works"
        pm.DocumentFooter.LeftSection.Font = New Font("Times", 12)
        pm.DocumentFooter.RightSection.Font = New Font("Times", 12)
        pm.PageHeader.MiddleSection.Text = "- Northwind Works -"
        pm.PageHeader.MiddleSection.Font = New Font("Times", 10)
        ' The %[PageNumber] and %[PageCount] tokens are placeholders that the print manager fills
        ' in on each page.
        pm.PageFooter.MiddleSection.Text = "- Page %[PageNumber] of %[PageCount] -"
        pm.PageFooter.MiddleSection.Font = New Font("Times", 10)

        pm.PrintPreview(fGrid)
        ' The fonts created above are disposed only after PrintPreview returns, because the
        ' headers and footers are drawn with them.
        pm.DocumentHeader.MiddleSection.Font.Dispose()
        pm.DocumentFooter.LeftSection.Font.Dispose()
        pm.DocumentFooter.RightSection.Font.Dispose()
        pm.PageHeader.MiddleSection.Font.Dispose()
        pm.PageFooter.MiddleSection.Font.Dispose()
        pm = Nothing
    End Sub

End Class
