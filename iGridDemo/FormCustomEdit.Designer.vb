<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCustomEdit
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
        Me.fDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fDateTimePicker
        '
        Me.fDateTimePicker.CustomFormat = ""
        Me.fDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.fDateTimePicker.Location = New System.Drawing.Point(280, 288)
        Me.fDateTimePicker.Name = "fDateTimePicker"
        Me.fDateTimePicker.Size = New System.Drawing.Size(112, 20)
        Me.fDateTimePicker.TabIndex = 1
        Me.fDateTimePicker.Visible = False
        '
        'fGrid
        '
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Size = New System.Drawing.Size(408, 325)
        Me.fGrid.TabIndex = 0
        '
        'FormCustomEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(408, 325)
        Me.Controls.Add(Me.fDateTimePicker)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "FormCustomEdit"
        Me.Text = "Custom Editing Sample"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fDateTimePicker As System.Windows.Forms.DateTimePicker
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
End Class
