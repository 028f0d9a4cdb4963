Partial Class FormDropDownCalendar
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Size = New System.Drawing.Size(352, 273)
        Me.fGrid.TabIndex = 0
        '
        'FormDropDownCalendar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(352, 273)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "FormDropDownCalendar"
        Me.Text = "CalendarDropDown"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid

End Class
