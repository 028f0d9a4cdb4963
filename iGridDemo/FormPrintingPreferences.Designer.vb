<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrintingPreferences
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.fPropertyGrid = New System.Windows.Forms.PropertyGrid()
        Me.fButtonOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'fPropertyGrid
        '
        Me.fPropertyGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fPropertyGrid.CommandsVisibleIfAvailable = True
        Me.fPropertyGrid.LargeButtons = False
        Me.fPropertyGrid.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.fPropertyGrid.Location = New System.Drawing.Point(8, 8)
        Me.fPropertyGrid.Name = "fPropertyGrid"
        Me.fPropertyGrid.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.fPropertyGrid.Size = New System.Drawing.Size(282, 400)
        Me.fPropertyGrid.TabIndex = 0
        Me.fPropertyGrid.Text = "propertyGrid1"
        Me.fPropertyGrid.ToolbarVisible = False
        Me.fPropertyGrid.ViewBackColor = System.Drawing.SystemColors.Window
        Me.fPropertyGrid.ViewForeColor = System.Drawing.SystemColors.WindowText
        '
        'fButtonOK
        '
        Me.fButtonOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.fButtonOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonOK.Location = New System.Drawing.Point(218, 415)
        Me.fButtonOK.Name = "fButtonOK"
        Me.fButtonOK.Size = New System.Drawing.Size(72, 24)
        Me.fButtonOK.TabIndex = 1
        Me.fButtonOK.Text = "OK"
        '
        'FormPrintingPreferences
        '
        Me.AcceptButton = Me.fButtonOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(298, 447)
        Me.Controls.Add(Me.fPropertyGrid)
        Me.Controls.Add(Me.fButtonOK)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPrintingPreferences"
        Me.Text = "Printing Preferences"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fButtonOK As System.Windows.Forms.Button
    Private WithEvents fPropertyGrid As System.Windows.Forms.PropertyGrid
End Class
