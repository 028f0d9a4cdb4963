<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSelectionModes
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
        Dim iGColPattern1 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGColPattern2 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Me.fGridSelectedCellsCol0CellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fGridSelectedCellsCol0ColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fGridSelectedRowsCol1CellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fGridSelectedRowsCol1ColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid()
        Me.fComboBoxSelectionMode = New System.Windows.Forms.ComboBox()
        Me.fLabelSelectionMode = New System.Windows.Forms.Label()
        Me.fComboBoxRowSelectionInCellMode = New System.Windows.Forms.ComboBox()
        Me.fLabelRowSelectionInCellMode = New System.Windows.Forms.Label()
        Me.fGridSelectedCells = New EvteRio.Windows.iGridLib.iGrid()
        Me.fGridSelectedRows = New EvteRio.Windows.iGridLib.iGrid()
        Me.fLabelSelectedRows = New System.Windows.Forms.Label()
        Me.fLabelSelectedCells = New System.Windows.Forms.Label()
        Me.fCheckBoxRowMode = New System.Windows.Forms.CheckBox()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fGridSelectedCells, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fGridSelectedRows, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGrid.Header.Height = 19
        Me.fGrid.Location = New System.Drawing.Point(12, 12)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Size = New System.Drawing.Size(437, 426)
        Me.fGrid.TabIndex = 0
        '
        'fComboBoxSelectionMode
        '
        Me.fComboBoxSelectionMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fComboBoxSelectionMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fComboBoxSelectionMode.FormattingEnabled = True
        Me.fComboBoxSelectionMode.Location = New System.Drawing.Point(458, 49)
        Me.fComboBoxSelectionMode.Name = "fComboBoxSelectionMode"
        Me.fComboBoxSelectionMode.Size = New System.Drawing.Size(138, 21)
        Me.fComboBoxSelectionMode.TabIndex = 3
        '
        'fLabelSelectionMode
        '
        Me.fLabelSelectionMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelSelectionMode.AutoSize = True
        Me.fLabelSelectionMode.Location = New System.Drawing.Point(455, 33)
        Me.fLabelSelectionMode.Name = "fLabelSelectionMode"
        Me.fLabelSelectionMode.Size = New System.Drawing.Size(84, 13)
        Me.fLabelSelectionMode.TabIndex = 2
        Me.fLabelSelectionMode.Text = "Selection Mode:"
        '
        'fComboBoxRowSelectionInCellMode
        '
        Me.fComboBoxRowSelectionInCellMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fComboBoxRowSelectionInCellMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fComboBoxRowSelectionInCellMode.FormattingEnabled = True
        Me.fComboBoxRowSelectionInCellMode.Location = New System.Drawing.Point(458, 89)
        Me.fComboBoxRowSelectionInCellMode.Name = "fComboBoxRowSelectionInCellMode"
        Me.fComboBoxRowSelectionInCellMode.Size = New System.Drawing.Size(138, 21)
        Me.fComboBoxRowSelectionInCellMode.TabIndex = 5
        '
        'fLabelRowSelectionInCellMode
        '
        Me.fLabelRowSelectionInCellMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelRowSelectionInCellMode.AutoSize = True
        Me.fLabelRowSelectionInCellMode.Location = New System.Drawing.Point(455, 73)
        Me.fLabelRowSelectionInCellMode.Name = "fLabelRowSelectionInCellMode"
        Me.fLabelRowSelectionInCellMode.Size = New System.Drawing.Size(141, 13)
        Me.fLabelRowSelectionInCellMode.TabIndex = 4
        Me.fLabelRowSelectionInCellMode.Text = "Row Selection In Cell Mode:"
        '
        'fGridSelectedCells
        '
        Me.fGridSelectedCells.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGridSelectedCells.AutoResizeCols = True
        iGColPattern1.CellStyle = Me.fGridSelectedCellsCol0CellStyle
        iGColPattern1.ColHdrStyle = Me.fGridSelectedCellsCol0ColHdrStyle
        iGColPattern1.Width = 134
        Me.fGridSelectedCells.Cols.AddRange(New EvteRio.Windows.iGridLib.iGColPattern() {iGColPattern1})
        Me.fGridSelectedCells.Header.Height = 19
        Me.fGridSelectedCells.Header.Visible = False
        Me.fGridSelectedCells.Location = New System.Drawing.Point(458, 129)
        Me.fGridSelectedCells.Name = "fGridSelectedCells"
        Me.fGridSelectedCells.ReadOnly = True
        Me.fGridSelectedCells.Size = New System.Drawing.Size(138, 146)
        Me.fGridSelectedCells.TabIndex = 7
        '
        'fGridSelectedRows
        '
        Me.fGridSelectedRows.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGridSelectedRows.AutoResizeCols = True
        iGColPattern2.CellStyle = Me.fGridSelectedRowsCol1CellStyle
        iGColPattern2.ColHdrStyle = Me.fGridSelectedRowsCol1ColHdrStyle
        iGColPattern2.Width = 134
        Me.fGridSelectedRows.Cols.AddRange(New EvteRio.Windows.iGridLib.iGColPattern() {iGColPattern2})
        Me.fGridSelectedRows.Header.Height = 19
        Me.fGridSelectedRows.Header.Visible = False
        Me.fGridSelectedRows.Location = New System.Drawing.Point(458, 294)
        Me.fGridSelectedRows.Name = "fGridSelectedRows"
        Me.fGridSelectedRows.ReadOnly = True
        Me.fGridSelectedRows.Size = New System.Drawing.Size(138, 144)
        Me.fGridSelectedRows.TabIndex = 9
        '
        'fLabelSelectedRows
        '
        Me.fLabelSelectedRows.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelSelectedRows.AutoSize = True
        Me.fLabelSelectedRows.Location = New System.Drawing.Point(455, 278)
        Me.fLabelSelectedRows.Name = "fLabelSelectedRows"
        Me.fLabelSelectedRows.Size = New System.Drawing.Size(82, 13)
        Me.fLabelSelectedRows.TabIndex = 8
        Me.fLabelSelectedRows.Text = "Selected Rows:"
        '
        'fLabelSelectedCells
        '
        Me.fLabelSelectedCells.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelSelectedCells.AutoSize = True
        Me.fLabelSelectedCells.Location = New System.Drawing.Point(455, 113)
        Me.fLabelSelectedCells.Name = "fLabelSelectedCells"
        Me.fLabelSelectedCells.Size = New System.Drawing.Size(77, 13)
        Me.fLabelSelectedCells.TabIndex = 6
        Me.fLabelSelectedCells.Text = "Selected Cells:"
        '
        'fCheckBoxRowMode
        '
        Me.fCheckBoxRowMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fCheckBoxRowMode.AutoSize = True
        Me.fCheckBoxRowMode.Location = New System.Drawing.Point(458, 12)
        Me.fCheckBoxRowMode.Name = "fCheckBoxRowMode"
        Me.fCheckBoxRowMode.Size = New System.Drawing.Size(78, 17)
        Me.fCheckBoxRowMode.TabIndex = 1
        Me.fCheckBoxRowMode.Text = "Row Mode"
        Me.fCheckBoxRowMode.UseVisualStyleBackColor = True
        '
        'FormSelectionModes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(608, 450)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fCheckBoxRowMode)
        Me.Controls.Add(Me.fComboBoxRowSelectionInCellMode)
        Me.Controls.Add(Me.fComboBoxSelectionMode)
        Me.Controls.Add(Me.fGridSelectedRows)
        Me.Controls.Add(Me.fGridSelectedCells)
        Me.Controls.Add(Me.fLabelRowSelectionInCellMode)
        Me.Controls.Add(Me.fLabelSelectedCells)
        Me.Controls.Add(Me.fLabelSelectedRows)
        Me.Controls.Add(Me.fLabelSelectionMode)
        Me.Name = "FormSelectionModes"
        Me.Text = "Selection Modes"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fGridSelectedCells, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fGridSelectedRows, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid

    Private WithEvents fComboBoxSelectionMode As System.Windows.Forms.ComboBox
    Private WithEvents fLabelSelectionMode As System.Windows.Forms.Label
    Private WithEvents fComboBoxRowSelectionInCellMode As System.Windows.Forms.ComboBox
    Private WithEvents fLabelRowSelectionInCellMode As System.Windows.Forms.Label

    Private WithEvents fGridSelectedCells As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fGridSelectedCellsCol0CellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fGridSelectedCellsCol0ColHdrStyle As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents fGridSelectedRows As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fLabelSelectedRows As System.Windows.Forms.Label
    Private WithEvents fLabelSelectedCells As System.Windows.Forms.Label
    Private WithEvents fGridSelectedRowsCol1CellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fGridSelectedRowsCol1ColHdrStyle As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents fCheckBoxRowMode As System.Windows.Forms.CheckBox
End Class
