' A user control with nine check boxes, one per ContentAlignment member, that acts as a
' single-choice picker. Every change, whether from a click or from the Value setter, first clears
' all nine boxes and then checks one, so at most one is ever checked. A click also commits the
' grid's current cell edit and Escape cancels it, both through the iGrid held in Grid. Value
' translates between the checked box and the matching enum member.
Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports EvteRio.Windows.iGridLib

Friend Class ControlContentAlignment
   Inherits UserControl

   Public Sub New()
      InitializeComponent()
   End Sub

   Private Sub SetAllNotChecked()
      fCheckBoxTopCenter.Checked = False
      fCheckBoxTopRight.Checked = False
      fCheckBoxTopLeft.Checked = False
      fCheckBoxMiddleLeft.Checked = False
      fCheckBoxMiddleCenter.Checked = False
      fCheckBoxMiddleRight.Checked = False
      fCheckBoxBottomRight.Checked = False
      fCheckBoxBottomCenter.Checked = False
      fCheckBoxBottomLeft.Checked = False
   End Sub

   Private Sub fCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
   fCheckBoxMiddleCenter.Click, fCheckBoxBottomCenter.Click, fCheckBoxBottomLeft.Click, _
   fCheckBoxBottomRight.Click, fCheckBoxMiddleLeft.Click, fCheckBoxMiddleRight.Click, _
   fCheckBoxTopCenter.Click, fCheckBoxTopLeft.Click, fCheckBoxTopRight.Click
      SetAllNotChecked()
      ' Clearing every box and then checking the sender leaves exactly the clicked box checked,
      ' even when it was already checked before the click.
      CType(sender, CheckBox).Checked = True
      ' The commit comes after the box is checked, so Value already names the clicked position
      ' when the grid takes the result.
      fGrid.CommitEditCurCell()
   End Sub

   Private Sub ContentAlignmentControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
      If e.KeyCode = Keys.Escape Then
         fGrid.CancelEditCurCell()
      End If
   End Sub

   Public Property Value() As ContentAlignment
      Get
         ' With at most one box checked, the order of these tests does not change the result; when
         ' none is checked, TopLeft is returned.
         If fCheckBoxTopLeft.Checked Then
            Return ContentAlignment.TopLeft
         ElseIf fCheckBoxTopCenter.Checked Then
            Return ContentAlignment.TopCenter
         ElseIf fCheckBoxTopRight.Checked Then
            Return ContentAlignment.TopRight
         ElseIf fCheckBoxMiddleLeft.Checked Then
            Return ContentAlignment.MiddleLeft
         ElseIf fCheckBoxMiddleCenter.Checked Then
            Return ContentAlignment.MiddleCenter
         ElseIf fCheckBoxMiddleRight.Checked Then
            Return ContentAlignment.MiddleRight
         ElseIf fCheckBoxBottomLeft.Checked Then
            Return ContentAlignment.BottomLeft
         ElseIf fCheckBoxBottomCenter.Checked Then
            Return ContentAlignment.BottomCenter
         ElseIf fCheckBoxBottomRight.Checked Then
            Return ContentAlignment.BottomRight
         Else
            Return ContentAlignment.TopLeft
         End If
      End Get
      Set(ByVal value As ContentAlignment)
         SetAllNotChecked()
         Select Case value
            Case ContentAlignment.TopLeft
               fCheckBoxTopLeft.Checked = True
            Case ContentAlignment.TopCenter
               fCheckBoxTopCenter.Checked = True
            Case ContentAlignment.TopRight
               fCheckBoxTopRight.Checked = True
            Case ContentAlignment.MiddleLeft
               fCheckBoxMiddleLeft.Checked = True
            Case ContentAlignment.MiddleCenter
               fCheckBoxMiddleCenter.Checked = True
            Case ContentAlignment.MiddleRight
               fCheckBoxMiddleRight.Checked = True
            Case ContentAlignment.BottomLeft
               fCheckBoxBottomLeft.Checked = True
            Case ContentAlignment.BottomCenter
               fCheckBoxBottomCenter.Checked = True
            ' Any value not matched above lands here, including BottomRight itself and undefined
            ' values: CType(0, ContentAlignment) also checks the BottomRight box.
            Case Else
               fCheckBoxBottomRight.Checked = True
         End Select
      End Set
   End Property

   ''' <summary>
   ''' Nothing until Grid is assigned; the click and Escape handlers use it directly, so it has to
   ''' be set before the user interacts with the control.
   ''' </summary>
   Private fGrid As iGrid
   Public Property Grid() As iGrid
      Get
         Return fGrid
      End Get
      Set(ByVal value As iGrid)
         fGrid = value
      End Set
   End Property

End Class
