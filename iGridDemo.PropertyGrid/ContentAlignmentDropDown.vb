' Supplies an iGrid drop-down editor for ContentAlignment values by wrapping a
' ControlContentAlignment picker that is created only when first needed. The first read of Control
' builds the picker, scales it for screen DPI and stores its size. Width and Height report that
' stored size, so Control must already have been touched, through SelectedItem or
' GetDropDownControl, before they return anything but zero. Items and values are the enum members
' themselves, passed through unchanged, and typed text is parsed into a member.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports EvteRio.Windows.iGridLib
Imports System.Drawing

Public Class ContentAlignmentDropDown
   Implements IiGDropDownControl

   Private fControl As ControlContentAlignment
   Private ReadOnly Property Control() As ControlContentAlignment
      Get
         If fControl Is Nothing Then
            fControl = New ControlContentAlignment
            ' Scaling by the ratio to 96 DPI enlarges the picker on denser screens: at 144 DPI
            ' both factors are 1.5, so a 96-pixel-wide control becomes 144 pixels wide.
            Using g As Graphics = fControl.CreateGraphics
               fControl.Scale(New SizeF(g.DpiX / 96, g.DpiY / 96))
            End Using
            ' The size is taken after scaling, so Width and Height report the scaled dimensions.
            fControlSize = fControl.Size
         End If
         Return fControl
      End Get
   End Property

   Private fControlSize As Size

   Public ReadOnly Property Width() As Integer Implements IiGDropDownControl.Width
      Get
         Return fControlSize.Width
      End Get
   End Property

   Public ReadOnly Property ImageList() As ImageList Implements IiGDropDownControl.ImageList
      Get
         Return Nothing
      End Get
   End Property

   Public ReadOnly Property MinWidth() As Integer Implements IiGDropDownControl.MinWidth
      Get
         Return -1
      End Get
   End Property

   Public Property SelectedItem() As Object Implements IiGDropDownControl.SelectedItem
      Get
         Return Control.Value
      End Get
      Set(ByVal value As Object)
         ' Nothing maps to TopLeft, which is the same default the picker's Value getter falls back
         ' to when no box is checked.
         If value Is Nothing Then
            Control.Value = ContentAlignment.TopLeft
            Return
         End If
         Control.Value = CType(value, ContentAlignment)
      End Set
   End Property

   Public ReadOnly Property Sizeable() As Boolean Implements IiGDropDownControl.Sizeable
      Get
         Return False
      End Get
   End Property

   Public ReadOnly Property Height() As Integer Implements IiGDropDownControl.Height
      Get
         Return fControlSize.Height
      End Get
   End Property

   Public ReadOnly Property MaxWidth() As Integer Implements IiGDropDownControl.MaxWidth
      Get
         Return -1
      End Get
   End Property

   Public ReadOnly Property CommitOnHide() As Boolean Implements IiGDropDownControl.CommitOnHide
      Get
         Return False
      End Get
   End Property

   Public Function GetDropDownControl(ByVal grid As iGrid, ByVal font As Font, ByVal interfaceType As Type) As System.Windows.Forms.Control Implements IiGDropDownControl.GetDropDownControl
      ' The grid is assigned on every request, so the picker's clicks and Escape key commit or
      ' cancel the edit on the grid that opened it.
      Control.Grid = grid
      Return Control
   End Function

   Public Function GetItemByValue(ByVal value As Object, ByVal firstByOrder As Boolean) As Object Implements IiGDropDownControl.GetItemByValue
      Return value
   End Function

   Public Function GetItemByText(ByVal text As String) As Object Implements IiGDropDownControl.GetItemByText
      ' The parse ignores case, so "middlecenter" gives MiddleCenter; text that names no member
      ' throws, and the Catch turns that into Nothing.
      Try
         Return [Enum].Parse(GetType(ContentAlignment), text, True)
      Catch
         Return Nothing
      End Try
   End Function

   Public Sub OnShow() Implements IiGDropDownControl.OnShow
   End Sub

   Public Sub OnHide() Implements IiGDropDownControl.OnHide
   End Sub

   Public Function GetItemImageIndex(ByVal item As Object) As Integer Implements IiGDropDownControl.GetItemImageIndex
      Return -1
   End Function

   Public Function GetItemValue(ByVal item As Object) As Object Implements IiGDropDownControl.GetItemValue
      Return item
   End Function

   Public ReadOnly Property AutoSubstitution() As Boolean Implements IiGDropDownControl.AutoSubstitution
      Get
         Return True
      End Get
   End Property

End Class
