<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

	Friend WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
	Friend WithEvents fGroupBox As System.Windows.Forms.GroupBox
	Friend WithEvents fButtonDataTable As System.Windows.Forms.Button
	Friend WithEvents fButtonDataView As System.Windows.Forms.Button
	Friend WithEvents fButtonDataReader As System.Windows.Forms.Button
	Friend WithEvents fButtonCommand As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fGroupBox = New System.Windows.Forms.GroupBox
        Me.fButtonCommand = New System.Windows.Forms.Button
        Me.fButtonDataReader = New System.Windows.Forms.Button
        Me.fButtonDataView = New System.Windows.Forms.Button
        Me.fButtonDataTable = New System.Windows.Forms.Button
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fGrid.Location = New System.Drawing.Point(8, 8)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.Size = New System.Drawing.Size(480, 248)
        Me.fGrid.TabIndex = 0
        '
        'fGroupBox
        '
        Me.fGroupBox.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right
        Me.fGroupBox.Controls.Add(Me.fButtonCommand)
        Me.fGroupBox.Controls.Add(Me.fButtonDataReader)
        Me.fGroupBox.Controls.Add(Me.fButtonDataView)
        Me.fGroupBox.Controls.Add(Me.fButtonDataTable)
        Me.fGroupBox.Location = New System.Drawing.Point(496, 8)
        Me.fGroupBox.Name = "fGroupBox"
        Me.fGroupBox.Size = New System.Drawing.Size(128, 248)
        Me.fGroupBox.TabIndex = 1
        Me.fGroupBox.TabStop = False
        Me.fGroupBox.Text = "Populate with..."
        '
        'fButtonCommand
        '
        Me.fButtonCommand.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonCommand.Location = New System.Drawing.Point(8, 120)
        Me.fButtonCommand.Name = "fButtonCommand"
        Me.fButtonCommand.Size = New System.Drawing.Size(112, 23)
        Me.fButtonCommand.TabIndex = 3
        Me.fButtonCommand.Text = "Command"
        '
        'fButtonDataReader
        '
        Me.fButtonDataReader.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonDataReader.Location = New System.Drawing.Point(8, 88)
        Me.fButtonDataReader.Name = "fButtonDataReader"
        Me.fButtonDataReader.Size = New System.Drawing.Size(112, 23)
        Me.fButtonDataReader.TabIndex = 2
        Me.fButtonDataReader.Text = "DataReader"
        '
        'fButtonDataView
        '
        Me.fButtonDataView.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonDataView.Location = New System.Drawing.Point(8, 56)
        Me.fButtonDataView.Name = "fButtonDataView"
        Me.fButtonDataView.Size = New System.Drawing.Size(112, 23)
        Me.fButtonDataView.TabIndex = 1
        Me.fButtonDataView.Text = "DataView"
        '
        'fButtonDataTable
        '
        Me.fButtonDataTable.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonDataTable.Location = New System.Drawing.Point(8, 24)
        Me.fButtonDataTable.Name = "fButtonDataTable"
        Me.fButtonDataTable.Size = New System.Drawing.Size(112, 23)
        Me.fButtonDataTable.TabIndex = 0
        Me.fButtonDataTable.Text = "DataTable"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(632, 266)
        Me.Controls.Add(Me.fGroupBox)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "Form1"
        Me.Text = "Sample #1: FillWithData Classic"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
