''' <summary>
''' Fills a grid with random numbers, adds one checkbox per column to show or hide that column, and
''' uses one button that switches between saving and restoring the grid layout. Whether
''' fLayoutString is Nothing decides which action the button performs. Before a save and before a
''' restore, the layout flags are rebuilt from the option checkboxes. Those checkboxes are disabled
''' after a save and enabled again after a restore, so a restore uses the same flags as the save
''' before it. After a restore, the column checkboxes are set again from the columns' Visible
''' values.
''' </summary>
Public Class FormLayout

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Private members "

    ''' <summary>
    ''' Holds the layout text from the last save until the next restore; Nothing means nothing is
    ''' saved, so the next click saves.
    ''' </summary>
    Private fLayoutString As String

#End Region

#Region " FormLayout_Load method "

    Private Sub FormLayout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Add 6 columns to the grid
        fGrid.Cols.AddRange(6)

        ' Set default row height of grid to standard row height of grid and 
        ' default autogroup row height to default row height of grid
        fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)
        ' Gives auto group rows the same height as ordinary rows.
        fGrid.DefaultAutoGroupRow.Height = fGrid.DefaultRow.Height

        ' Add 50 rows to the grid
        fGrid.Rows.AddRange(50)

        ' Fill grid columns by random values from zero to 20
        Dim col As EvteRio.Windows.iGridLib.iGCol
        For Each col In fGrid.Cols
            col.Text = "Col" + col.Index.ToString
        Next

        Dim rand As New Random
        Dim cell As EvteRio.Windows.iGridLib.iGCell
        For Each cell In fGrid.Cells
            cell.Value = rand.Next(20)
        Next

        ' Add checkboxes for hiding-show columns
        Dim checkBoxCol As System.Windows.Forms.CheckBox
        ' Each new checkbox is placed one gap lower than the last, the gap being the distance
        ' between two designer checkboxes; for example, Y values of 20 and 44 give rows at 20, 44,
        ' 68 and so on.
        Dim h As Integer = fCheckBoxVisibility.Location.Y
        Dim deltaH As Integer = fCheckBoxOrder.Location.Y - fCheckBoxVisibility.Location.Y
        fGroupBoxVisibleCols.SuspendLayout()
        For Each col In fGrid.Cols
            checkBoxCol = New System.Windows.Forms.CheckBox
            ' The Tag links the checkbox to its column; both the handler and
            ' AdjustColVisibibleCheckBoxes read it.
            checkBoxCol.Tag = col
            checkBoxCol.Text = col.Text
            checkBoxCol.Location = New Point(fCheckBoxVisibility.Location.X, h)
            ' Checked is set before the handler is attached, so this initial value does not fire
            ' it; every column starts visible.
            checkBoxCol.Checked = True
            checkBoxCol.FlatStyle = System.Windows.Forms.FlatStyle.System
            AddHandler checkBoxCol.CheckedChanged, AddressOf CheckBoxColVisible_CheckedChanged
            h += deltaH

            fGroupBoxVisibleCols.Controls.Add(checkBoxCol)
        Next
        fGroupBoxVisibleCols.ResumeLayout()

        ' At startup no layout is saved yet, so the button shows "Save Layout" and the options are
        ' enabled.
        AdjustControlsAfterRestoreLayout()
    End Sub

#End Region

#Region " fButtonSaveRestore_Click method "

    Private Sub fButtonSaveRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fButtonSaveRestore.Click
        If fLayoutString Is Nothing Then
            SaveLayout()
        Else
            RestoreLayout()
        End If
    End Sub

#End Region

#Region " SaveLayout method "

    Private Sub SaveLayout()
        SetLayoutFlagsToGrid()
        fLayoutString = fGrid.LayoutObject.Text
        AdjustControlsAfterSaveLayout()
    End Sub

#End Region

#Region " RestoreLayout method "

    Private Sub RestoreLayout()
        ' The options were disabled at save time, so these flags match the ones used for the save.
        SetLayoutFlagsToGrid()
        fGrid.LayoutObject.Text = fLayoutString
        ' Clearing the string makes the next click save again.
        fLayoutString = Nothing
        AdjustControlsAfterRestoreLayout()
        ' A restore can change column visibility, so each checkbox is set from its column; this
        ' raises CheckedChanged, which writes the same value back.
        AdjustColVisibibleCheckBoxes()
    End Sub

#End Region

#Region " SetLayoutFlagsToGrid method "

    Private Sub SetLayoutFlagsToGrid()
        ' Starts with no flags; each checked option adds one bit.
        Dim flags As EvteRio.Windows.iGridLib.iGLayoutFlags = 0

        If fCheckBoxVisibility.Checked Then
            flags = flags Or EvteRio.Windows.iGridLib.iGLayoutFlags.ColVisible
        End If

        If fCheckBoxOrder.Checked Then
            flags = flags Or EvteRio.Windows.iGridLib.iGLayoutFlags.ColOrder
        End If

        If fCheckBoxWidth.Checked Then
            flags = flags Or EvteRio.Windows.iGridLib.iGLayoutFlags.ColWidth
        End If

        If fCheckBoxGrouping.Checked Then
            flags = flags Or EvteRio.Windows.iGridLib.iGLayoutFlags.GroupCols
        End If

        If fCeckBoxSorting.Checked Then
            flags = flags Or EvteRio.Windows.iGridLib.iGLayoutFlags.SortCols
        End If

        fGrid.LayoutObject.Flags = flags
    End Sub

#End Region

#Region " AdjustControlsAfterRestoreLayout method "

    Private Sub AdjustControlsAfterRestoreLayout()
        fButtonSaveRestore.Text = "Save Layout"
        Dim ctrl As System.Windows.Forms.Control
        For Each ctrl In fGroupBoxSaveRestore.Controls
            ' This is an exact type match, so only plain CheckBox controls in the group are
            ' toggled.
            If ctrl.GetType Is GetType(System.Windows.Forms.CheckBox) Then
                CType(ctrl, System.Windows.Forms.CheckBox).Enabled = True
            End If
        Next
    End Sub

#End Region

#Region " AdjustControlsAfterSaveLayout method "

    Private Sub AdjustControlsAfterSaveLayout()
        fButtonSaveRestore.Text = "Restore Layout"
        Dim ctrl As System.Windows.Forms.Control
        For Each ctrl In fGroupBoxSaveRestore.Controls
            If ctrl.GetType Is GetType(System.Windows.Forms.CheckBox) Then
                CType(ctrl, System.Windows.Forms.CheckBox).Enabled = False
            End If
        Next
    End Sub

#End Region

#Region " CheckBoxColVisible_CheckedChanged method "

    Private Sub CheckBoxColVisible_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim checkBoxCol As System.Windows.Forms.CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        CType(checkBoxCol.Tag, EvteRio.Windows.iGridLib.iGCol).Visible = checkBoxCol.Checked
    End Sub

#End Region

#Region " AdjustColVisibibleCheckBoxes method "

    Private Sub AdjustColVisibibleCheckBoxes()
        Dim checkBoxCol As System.Windows.Forms.CheckBox
        ' Every control in this group box is cast to CheckBox and its Tag to iGCol, so the box may
        ' hold only the column checkboxes.
        For Each checkBoxCol In fGroupBoxVisibleCols.Controls
            checkBoxCol.Checked = CType(checkBoxCol.Tag, EvteRio.Windows.iGridLib.iGCol).Visible
        Next
    End Sub

#End Region

End Class
