<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLayout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fGroupBoxSaveRestore = New System.Windows.Forms.GroupBox
        Me.fButtonSaveRestore = New System.Windows.Forms.Button
        Me.fCheckBoxWidth = New System.Windows.Forms.CheckBox
        Me.fCheckBoxOrder = New System.Windows.Forms.CheckBox
        Me.fCheckBoxVisibility = New System.Windows.Forms.CheckBox
        Me.fCheckBoxGrouping = New System.Windows.Forms.CheckBox
        Me.fCeckBoxSorting = New System.Windows.Forms.CheckBox
        Me.fPanelControlBoard = New System.Windows.Forms.Panel
        Me.fGroupBoxVisibleCols = New System.Windows.Forms.GroupBox
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fGroupBoxSaveRestore.SuspendLayout()
        Me.fPanelControlBoard.SuspendLayout()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.GroupBox.Visible = True
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Size = New System.Drawing.Size(424, 349)
        Me.fGrid.TabIndex = 0
        '
        'fGroupBoxSaveRestore
        '
        Me.fGroupBoxSaveRestore.Controls.Add(Me.fButtonSaveRestore)
        Me.fGroupBoxSaveRestore.Controls.Add(Me.fCheckBoxWidth)
        Me.fGroupBoxSaveRestore.Controls.Add(Me.fCheckBoxOrder)
        Me.fGroupBoxSaveRestore.Controls.Add(Me.fCheckBoxVisibility)
        Me.fGroupBoxSaveRestore.Controls.Add(Me.fCheckBoxGrouping)
        Me.fGroupBoxSaveRestore.Controls.Add(Me.fCeckBoxSorting)
        Me.fGroupBoxSaveRestore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGroupBoxSaveRestore.Location = New System.Drawing.Point(0, 168)
        Me.fGroupBoxSaveRestore.Name = "fGroupBoxSaveRestore"
        Me.fGroupBoxSaveRestore.Size = New System.Drawing.Size(160, 181)
        Me.fGroupBoxSaveRestore.TabIndex = 1
        Me.fGroupBoxSaveRestore.TabStop = False
        Me.fGroupBoxSaveRestore.Text = "Save/Restore"
        '
        'fButtonSaveRestore
        '
        Me.fButtonSaveRestore.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.fButtonSaveRestore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonSaveRestore.Location = New System.Drawing.Point(33, 148)
        Me.fButtonSaveRestore.Name = "fButtonSaveRestore"
        Me.fButtonSaveRestore.Size = New System.Drawing.Size(96, 23)
        Me.fButtonSaveRestore.TabIndex = 5
        Me.fButtonSaveRestore.Text = "Save/Restore"
        '
        'fCheckBoxWidth
        '
        Me.fCheckBoxWidth.Checked = True
        Me.fCheckBoxWidth.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fCheckBoxWidth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxWidth.Location = New System.Drawing.Point(8, 66)
        Me.fCheckBoxWidth.Name = "fCheckBoxWidth"
        Me.fCheckBoxWidth.Size = New System.Drawing.Size(144, 16)
        Me.fCheckBoxWidth.TabIndex = 2
        Me.fCheckBoxWidth.Text = "Column Width"
        '
        'fCheckBoxOrder
        '
        Me.fCheckBoxOrder.Checked = True
        Me.fCheckBoxOrder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fCheckBoxOrder.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxOrder.Location = New System.Drawing.Point(8, 42)
        Me.fCheckBoxOrder.Name = "fCheckBoxOrder"
        Me.fCheckBoxOrder.Size = New System.Drawing.Size(144, 16)
        Me.fCheckBoxOrder.TabIndex = 1
        Me.fCheckBoxOrder.Text = "Column Order"
        '
        'fCheckBoxVisibility
        '
        Me.fCheckBoxVisibility.Checked = True
        Me.fCheckBoxVisibility.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fCheckBoxVisibility.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxVisibility.Location = New System.Drawing.Point(8, 18)
        Me.fCheckBoxVisibility.Name = "fCheckBoxVisibility"
        Me.fCheckBoxVisibility.Size = New System.Drawing.Size(144, 16)
        Me.fCheckBoxVisibility.TabIndex = 0
        Me.fCheckBoxVisibility.Text = "Column Visibility"
        '
        'fCheckBoxGrouping
        '
        Me.fCheckBoxGrouping.Checked = True
        Me.fCheckBoxGrouping.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fCheckBoxGrouping.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxGrouping.Location = New System.Drawing.Point(8, 90)
        Me.fCheckBoxGrouping.Name = "fCheckBoxGrouping"
        Me.fCheckBoxGrouping.Size = New System.Drawing.Size(144, 16)
        Me.fCheckBoxGrouping.TabIndex = 3
        Me.fCheckBoxGrouping.Text = "Grouping"
        '
        'fCeckBoxSorting
        '
        Me.fCeckBoxSorting.Checked = True
        Me.fCeckBoxSorting.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fCeckBoxSorting.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCeckBoxSorting.Location = New System.Drawing.Point(8, 114)
        Me.fCeckBoxSorting.Name = "fCeckBoxSorting"
        Me.fCeckBoxSorting.Size = New System.Drawing.Size(144, 16)
        Me.fCeckBoxSorting.TabIndex = 4
        Me.fCeckBoxSorting.Text = "Sorting"
        '
        'fPanelControlBoard
        '
        Me.fPanelControlBoard.Controls.Add(Me.fGroupBoxSaveRestore)
        Me.fPanelControlBoard.Controls.Add(Me.fGroupBoxVisibleCols)
        Me.fPanelControlBoard.Dock = System.Windows.Forms.DockStyle.Right
        Me.fPanelControlBoard.Location = New System.Drawing.Point(424, 0)
        Me.fPanelControlBoard.Name = "fPanelControlBoard"
        Me.fPanelControlBoard.Size = New System.Drawing.Size(160, 349)
        Me.fPanelControlBoard.TabIndex = 1
        '
        'fGroupBoxVisibleCols
        '
        Me.fGroupBoxVisibleCols.Dock = System.Windows.Forms.DockStyle.Top
        Me.fGroupBoxVisibleCols.Location = New System.Drawing.Point(0, 0)
        Me.fGroupBoxVisibleCols.Name = "fGroupBoxVisibleCols"
        Me.fGroupBoxVisibleCols.Size = New System.Drawing.Size(160, 168)
        Me.fGroupBoxVisibleCols.TabIndex = 0
        Me.fGroupBoxVisibleCols.TabStop = False
        Me.fGroupBoxVisibleCols.Text = "Visible Columns"
        '
        'FormLayout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(584, 349)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fPanelControlBoard)
        Me.Name = "FormLayout"
        Me.Text = "Layout Demo"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fGroupBoxSaveRestore.ResumeLayout(False)
        Me.fPanelControlBoard.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fCheckBoxOrder As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxWidth As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxGrouping As System.Windows.Forms.CheckBox
    Private WithEvents fCeckBoxSorting As System.Windows.Forms.CheckBox
    Private WithEvents fButtonSaveRestore As System.Windows.Forms.Button
    Private WithEvents fGroupBoxSaveRestore As System.Windows.Forms.GroupBox
    Private WithEvents fGroupBoxVisibleCols As System.Windows.Forms.GroupBox
    Private WithEvents fPanelControlBoard As System.Windows.Forms.Panel
    Private WithEvents fCheckBoxVisibility As System.Windows.Forms.CheckBox

End Class
