Option Strict On
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDragDrop
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.fGrid1 = New EvteRio.Windows.iGridLib.iGrid
        Me.fGrid2 = New EvteRio.Windows.iGridLib.iGrid
        Me.fSplitterGrids = New System.Windows.Forms.Splitter
        Me.fPanelCheckBoxs = New System.Windows.Forms.Panel
        Me.fLabelAllowMoveWithinOneGrid = New System.Windows.Forms.Label
        Me.fLabelMoveMode = New System.Windows.Forms.Label
        Me.fGroupBoxMoveMode = New System.Windows.Forms.GroupBox
        Me.fLabelAllowCopy = New System.Windows.Forms.Label
        Me.fLabelAllowInsert = New System.Windows.Forms.Label
        Me.fCheckBoxAllowInsert = New System.Windows.Forms.CheckBox
        Me.fCheckBoxAllowMoveWithinOneGrid = New System.Windows.Forms.CheckBox
        Me.fCheckBoxAllowMove = New System.Windows.Forms.CheckBox
        Me.fCheckBoxAllowCopy = New System.Windows.Forms.CheckBox
        Me.fLabelAllowMoveCopy = New System.Windows.Forms.Label
        Me.fLabelAllowMove = New System.Windows.Forms.Label
        Me.fLabelTop = New System.Windows.Forms.Label
        Me.fPanelTop = New System.Windows.Forms.Panel
        CType(Me.fGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fPanelCheckBoxs.SuspendLayout()
        Me.fPanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'fGrid1
        '
        Me.fGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid1.Location = New System.Drawing.Point(0, 48)
        Me.fGrid1.Name = "fGrid1"
        Me.fGrid1.Size = New System.Drawing.Size(285, 229)
        Me.fGrid1.TabIndex = 0
        '
        'fGrid2
        '
        Me.fGrid2.Dock = System.Windows.Forms.DockStyle.Right
        Me.fGrid2.Location = New System.Drawing.Point(288, 48)
        Me.fGrid2.Name = "fGrid2"
        Me.fGrid2.Size = New System.Drawing.Size(304, 229)
        Me.fGrid2.TabIndex = 1
        '
        'fSplitterGrids
        '
        Me.fSplitterGrids.Dock = System.Windows.Forms.DockStyle.Right
        Me.fSplitterGrids.Location = New System.Drawing.Point(285, 48)
        Me.fSplitterGrids.Name = "fSplitterGrids"
        Me.fSplitterGrids.Size = New System.Drawing.Size(3, 229)
        Me.fSplitterGrids.TabIndex = 2
        Me.fSplitterGrids.TabStop = False
        '
        'fPanelCheckBoxs
        '
        Me.fPanelCheckBoxs.Controls.Add(Me.fLabelAllowMoveWithinOneGrid)
        Me.fPanelCheckBoxs.Controls.Add(Me.fLabelMoveMode)
        Me.fPanelCheckBoxs.Controls.Add(Me.fGroupBoxMoveMode)
        Me.fPanelCheckBoxs.Controls.Add(Me.fLabelAllowCopy)
        Me.fPanelCheckBoxs.Controls.Add(Me.fLabelAllowInsert)
        Me.fPanelCheckBoxs.Controls.Add(Me.fCheckBoxAllowInsert)
        Me.fPanelCheckBoxs.Controls.Add(Me.fCheckBoxAllowMoveWithinOneGrid)
        Me.fPanelCheckBoxs.Controls.Add(Me.fCheckBoxAllowMove)
        Me.fPanelCheckBoxs.Controls.Add(Me.fCheckBoxAllowCopy)
        Me.fPanelCheckBoxs.Controls.Add(Me.fLabelAllowMoveCopy)
        Me.fPanelCheckBoxs.Controls.Add(Me.fLabelAllowMove)
        Me.fPanelCheckBoxs.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fPanelCheckBoxs.Location = New System.Drawing.Point(0, 277)
        Me.fPanelCheckBoxs.Name = "fPanelCheckBoxs"
        Me.fPanelCheckBoxs.Size = New System.Drawing.Size(592, 160)
        Me.fPanelCheckBoxs.TabIndex = 3
        '
        'fLabelAllowMoveWithinOneGrid
        '
        Me.fLabelAllowMoveWithinOneGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelAllowMoveWithinOneGrid.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.fLabelAllowMoveWithinOneGrid.Location = New System.Drawing.Point(192, 32)
        Me.fLabelAllowMoveWithinOneGrid.Name = "fLabelAllowMoveWithinOneGrid"
        Me.fLabelAllowMoveWithinOneGrid.Size = New System.Drawing.Size(392, 23)
        Me.fLabelAllowMoveWithinOneGrid.TabIndex = 7
        Me.fLabelAllowMoveWithinOneGrid.Text = "Allows you to reorder rows in the same grid (copying is possible as well)."
        Me.fLabelAllowMoveWithinOneGrid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fLabelMoveMode
        '
        Me.fLabelMoveMode.AutoSize = True
        Me.fLabelMoveMode.Location = New System.Drawing.Point(32, 61)
        Me.fLabelMoveMode.Name = "fLabelMoveMode"
        Me.fLabelMoveMode.Size = New System.Drawing.Size(63, 16)
        Me.fLabelMoveMode.TabIndex = 5
        Me.fLabelMoveMode.Text = "Move Mode"
        Me.fLabelMoveMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fGroupBoxMoveMode
        '
        Me.fGroupBoxMoveMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGroupBoxMoveMode.Location = New System.Drawing.Point(8, 67)
        Me.fGroupBoxMoveMode.Name = "fGroupBoxMoveMode"
        Me.fGroupBoxMoveMode.Size = New System.Drawing.Size(576, 4)
        Me.fGroupBoxMoveMode.TabIndex = 4
        Me.fGroupBoxMoveMode.TabStop = False
        Me.fGroupBoxMoveMode.Text = "fGroupBoxMoveMode"
        '
        'fLabelAllowCopy
        '
        Me.fLabelAllowCopy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelAllowCopy.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.fLabelAllowCopy.Location = New System.Drawing.Point(192, 83)
        Me.fLabelAllowCopy.Name = "fLabelAllowCopy"
        Me.fLabelAllowCopy.Size = New System.Drawing.Size(392, 21)
        Me.fLabelAllowCopy.TabIndex = 2
        Me.fLabelAllowCopy.Text = "If AllowCopy is on, you can copy rows by holding down the CTRL key."
        Me.fLabelAllowCopy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fLabelAllowInsert
        '
        Me.fLabelAllowInsert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelAllowInsert.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.fLabelAllowInsert.Location = New System.Drawing.Point(192, 8)
        Me.fLabelAllowInsert.Name = "fLabelAllowInsert"
        Me.fLabelAllowInsert.Size = New System.Drawing.Size(392, 23)
        Me.fLabelAllowInsert.TabIndex = 1
        Me.fLabelAllowInsert.Text = "When turned off, dragged rows are added only to the end of grid."
        Me.fLabelAllowInsert.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fCheckBoxAllowInsert
        '
        Me.fCheckBoxAllowInsert.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxAllowInsert.Location = New System.Drawing.Point(16, 8)
        Me.fCheckBoxAllowInsert.Name = "fCheckBoxAllowInsert"
        Me.fCheckBoxAllowInsert.Size = New System.Drawing.Size(88, 24)
        Me.fCheckBoxAllowInsert.TabIndex = 0
        Me.fCheckBoxAllowInsert.Text = "Allow Insert"
        '
        'fCheckBoxAllowMoveWithinOneGrid
        '
        Me.fCheckBoxAllowMoveWithinOneGrid.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxAllowMoveWithinOneGrid.Location = New System.Drawing.Point(16, 32)
        Me.fCheckBoxAllowMoveWithinOneGrid.Name = "fCheckBoxAllowMoveWithinOneGrid"
        Me.fCheckBoxAllowMoveWithinOneGrid.Size = New System.Drawing.Size(168, 24)
        Me.fCheckBoxAllowMoveWithinOneGrid.TabIndex = 0
        Me.fCheckBoxAllowMoveWithinOneGrid.Text = "Allow Move Within One Grid"
        '
        'fCheckBoxAllowMove
        '
        Me.fCheckBoxAllowMove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxAllowMove.Location = New System.Drawing.Point(16, 107)
        Me.fCheckBoxAllowMove.Name = "fCheckBoxAllowMove"
        Me.fCheckBoxAllowMove.Size = New System.Drawing.Size(88, 24)
        Me.fCheckBoxAllowMove.TabIndex = 0
        Me.fCheckBoxAllowMove.Text = "Allow Move"
        '
        'fCheckBoxAllowCopy
        '
        Me.fCheckBoxAllowCopy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxAllowCopy.Location = New System.Drawing.Point(16, 83)
        Me.fCheckBoxAllowCopy.Name = "fCheckBoxAllowCopy"
        Me.fCheckBoxAllowCopy.Size = New System.Drawing.Size(88, 24)
        Me.fCheckBoxAllowCopy.TabIndex = 0
        Me.fCheckBoxAllowCopy.Text = "Allow Copy"
        '
        'fLabelAllowMoveCopy
        '
        Me.fLabelAllowMoveCopy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelAllowMoveCopy.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.fLabelAllowMoveCopy.Location = New System.Drawing.Point(16, 131)
        Me.fLabelAllowMoveCopy.Name = "fLabelAllowMoveCopy"
        Me.fLabelAllowMoveCopy.Size = New System.Drawing.Size(568, 24)
        Me.fLabelAllowMoveCopy.TabIndex = 2
        Me.fLabelAllowMoveCopy.Text = "You can temporarily turn off any drag operations by turning off both the AllowMo" & _
            "ve and AllowCopy options."
        Me.fLabelAllowMoveCopy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fLabelAllowMove
        '
        Me.fLabelAllowMove.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelAllowMove.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.fLabelAllowMove.Location = New System.Drawing.Point(192, 107)
        Me.fLabelAllowMove.Name = "fLabelAllowMove"
        Me.fLabelAllowMove.Size = New System.Drawing.Size(392, 24)
        Me.fLabelAllowMove.TabIndex = 2
        Me.fLabelAllowMove.Text = "If only AllowCopy is on, rows are copied automatically."
        Me.fLabelAllowMove.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fLabelTop
        '
        Me.fLabelTop.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelTop.Location = New System.Drawing.Point(8, 8)
        Me.fLabelTop.Name = "fLabelTop"
        Me.fLabelTop.Size = New System.Drawing.Size(576, 32)
        Me.fLabelTop.TabIndex = 4
        Me.fLabelTop.Text = "In this example you can drag rows from one grid to another and/or within one grid." & _
            " The checkboxes below allow you to adjust dragging options."
        '
        'fPanelTop
        '
        Me.fPanelTop.Controls.Add(Me.fLabelTop)
        Me.fPanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.fPanelTop.Location = New System.Drawing.Point(0, 0)
        Me.fPanelTop.Name = "fPanelTop"
        Me.fPanelTop.Size = New System.Drawing.Size(592, 48)
        Me.fPanelTop.TabIndex = 5
        '
        'FormDragDrop
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 437)
        Me.Controls.Add(Me.fGrid1)
        Me.Controls.Add(Me.fSplitterGrids)
        Me.Controls.Add(Me.fGrid2)
        Me.Controls.Add(Me.fPanelCheckBoxs)
        Me.Controls.Add(Me.fPanelTop)
        Me.Name = "FormDragDrop"
        Me.Text = "Drag-and-Drop"
        CType(Me.fGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fPanelCheckBoxs.ResumeLayout(False)
        Me.fPanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents fSplitterGrids As System.Windows.Forms.Splitter
    Private WithEvents fGrid1 As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fGrid2 As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fPanelCheckBoxs As System.Windows.Forms.Panel
    Private WithEvents fCheckBoxAllowInsert As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxAllowMoveWithinOneGrid As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxAllowMove As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxAllowCopy As System.Windows.Forms.CheckBox
    Private WithEvents fLabelTop As System.Windows.Forms.Label
    Private WithEvents fPanelTop As System.Windows.Forms.Panel
    Private WithEvents fLabelMoveMode As System.Windows.Forms.Label
    Private WithEvents fGroupBoxMoveMode As System.Windows.Forms.GroupBox
    Private WithEvents fLabelAllowMoveWithinOneGrid As System.Windows.Forms.Label
    Private WithEvents fLabelAllowCopy As System.Windows.Forms.Label
    Private WithEvents fLabelAllowInsert As System.Windows.Forms.Label
    Private WithEvents fLabelAllowMoveCopy As System.Windows.Forms.Label
    Private WithEvents fLabelAllowMove As System.Windows.Forms.Label
End Class
