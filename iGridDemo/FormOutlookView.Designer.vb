<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOutlookView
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
        Dim iGColPattern1 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern2 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern3 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern4 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern5 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern6 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern7 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern8 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern9 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern10 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Me.fCellStyleIcon = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fCellStyleReceived = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fCellStyleSize = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fPanelArrangeBy = New System.Windows.Forms.Panel
        Me.fRadioButtonSize = New System.Windows.Forms.RadioButton
        Me.fRadioButtonReceived = New System.Windows.Forms.RadioButton
        Me.fLabelArrangeBy = New System.Windows.Forms.Label
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fPanelArrangeBy.SuspendLayout()
        Me.SuspendLayout()
        '
        'fCellStyleIcon
        '
        Me.fCellStyleIcon.Flags = EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage
        Me.fCellStyleIcon.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleCenter
        '
        'fCellStyleReceived
        '
        Me.fCellStyleReceived.FormatString = "{0:ddd} {0:g}"
        '
        'fCellStyleSize
        '
        Me.fCellStyleSize.FormatString = "{0:size}"
        Me.fCellStyleSize.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleRight
        '
        'fGrid
        '
        iGColPattern1.CellStyle = Me.fCellStyleIcon
        iGColPattern1.ImageIndex = 0
        iGColPattern1.Key = "Importance"
        iGColPattern1.Width = 22
        iGColPattern2.CellStyle = Me.fCellStyleIcon
        iGColPattern2.ImageIndex = 2
        iGColPattern2.Key = "Attachment"
        iGColPattern2.Width = 22
        iGColPattern3.CellStyle = Me.fCellStyleIcon
        iGColPattern3.ImageIndex = 3
        iGColPattern3.Key = "Type"
        iGColPattern3.Width = 22
        iGColPattern4.CellStyle = Me.fCellStyleIcon
        iGColPattern4.ImageIndex = 7
        iGColPattern4.Key = "Flag"
        iGColPattern4.Width = 22
        iGColPattern5.Key = "From"
        iGColPattern5.Text = "From"
        iGColPattern5.Width = 120
        iGColPattern6.Key = "Subject"
        iGColPattern6.Text = "Subject"
        iGColPattern6.Width = 180
        iGColPattern7.CellStyle = Me.fCellStyleReceived
        iGColPattern7.Key = "Received"
        iGColPattern7.SortOrder = EvteRio.Windows.iGridLib.iGSortOrder.Descending
        iGColPattern7.Text = "Received"
        iGColPattern7.Width = 140
        iGColPattern8.CellStyle = Me.fCellStyleSize
        iGColPattern8.Key = "Size"
        iGColPattern8.SortOrder = EvteRio.Windows.iGridLib.iGSortOrder.Descending
        iGColPattern8.Text = "Size"
        iGColPattern8.Width = 70
        iGColPattern9.Key = "ReceivedCategory"
        iGColPattern9.SortOrder = EvteRio.Windows.iGridLib.iGSortOrder.Descending
        iGColPattern9.Text = "Received"
        iGColPattern9.Width = 70
        iGColPattern10.Key = "SizeCategory"
        iGColPattern10.SortOrder = EvteRio.Windows.iGridLib.iGSortOrder.Descending
        iGColPattern10.Text = "Size"
        iGColPattern10.Width = 70
        Me.fGrid.Cols.AddRange(New EvteRio.Windows.iGridLib.iGColPattern() {iGColPattern1, iGColPattern2, iGColPattern3, iGColPattern4, iGColPattern5, iGColPattern6, iGColPattern7, iGColPattern8, iGColPattern9, iGColPattern10})
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Header.Height = 19
        Me.fGrid.Location = New System.Drawing.Point(0, 30)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.RowMode = True
        Me.fGrid.Size = New System.Drawing.Size(632, 416)
        Me.fGrid.TabIndex = 1
        '
        'fPanelArrangeBy
        '
        Me.fPanelArrangeBy.Controls.Add(Me.fRadioButtonSize)
        Me.fPanelArrangeBy.Controls.Add(Me.fRadioButtonReceived)
        Me.fPanelArrangeBy.Controls.Add(Me.fLabelArrangeBy)
        Me.fPanelArrangeBy.Dock = System.Windows.Forms.DockStyle.Top
        Me.fPanelArrangeBy.Location = New System.Drawing.Point(0, 0)
        Me.fPanelArrangeBy.Name = "fPanelArrangeBy"
        Me.fPanelArrangeBy.Size = New System.Drawing.Size(632, 30)
        Me.fPanelArrangeBy.TabIndex = 0
        '
        'fRadioButtonSize
        '
        Me.fRadioButtonSize.AutoSize = True
        Me.fRadioButtonSize.Location = New System.Drawing.Point(170, 7)
        Me.fRadioButtonSize.Name = "fRadioButtonSize"
        Me.fRadioButtonSize.Size = New System.Drawing.Size(45, 17)
        Me.fRadioButtonSize.TabIndex = 2
        Me.fRadioButtonSize.Text = "Size"
        Me.fRadioButtonSize.UseVisualStyleBackColor = True
        '
        'fRadioButtonReceived
        '
        Me.fRadioButtonReceived.AutoSize = True
        Me.fRadioButtonReceived.Location = New System.Drawing.Point(80, 7)
        Me.fRadioButtonReceived.Name = "fRadioButtonReceived"
        Me.fRadioButtonReceived.Size = New System.Drawing.Size(71, 17)
        Me.fRadioButtonReceived.TabIndex = 1
        Me.fRadioButtonReceived.Text = "Received"
        Me.fRadioButtonReceived.UseVisualStyleBackColor = True
        '
        'fLabelArrangeBy
        '
        Me.fLabelArrangeBy.AutoSize = True
        Me.fLabelArrangeBy.Location = New System.Drawing.Point(8, 9)
        Me.fLabelArrangeBy.Name = "fLabelArrangeBy"
        Me.fLabelArrangeBy.Size = New System.Drawing.Size(63, 13)
        Me.fLabelArrangeBy.TabIndex = 0
        Me.fLabelArrangeBy.Text = "Arrange By:"
        '
        'FormOutlookView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 446)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fPanelArrangeBy)
        Me.Name = "FormOutlookView"
        Me.Text = "Outlook View"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fPanelArrangeBy.ResumeLayout(False)
        Me.fPanelArrangeBy.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fCellStyleIcon As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fCellStyleReceived As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fCellStyleSize As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fPanelArrangeBy As System.Windows.Forms.Panel
    Private WithEvents fRadioButtonSize As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonReceived As System.Windows.Forms.RadioButton
    Private WithEvents fLabelArrangeBy As System.Windows.Forms.Label
End Class
