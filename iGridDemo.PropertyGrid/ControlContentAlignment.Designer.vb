<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ControlContentAlignment
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.fCheckBoxTopCenter = New System.Windows.Forms.CheckBox
        Me.fCheckBoxTopRight = New System.Windows.Forms.CheckBox
        Me.fCheckBoxTopLeft = New System.Windows.Forms.CheckBox
        Me.fCheckBoxMiddleLeft = New System.Windows.Forms.CheckBox
        Me.fCheckBoxMiddleCenter = New System.Windows.Forms.CheckBox
        Me.fCheckBoxMiddleRight = New System.Windows.Forms.CheckBox
        Me.fCheckBoxBottomRight = New System.Windows.Forms.CheckBox
        Me.fCheckBoxBottomCenter = New System.Windows.Forms.CheckBox
        Me.fCheckBoxBottomLeft = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'fCheckBoxTopCenter
        '
        Me.fCheckBoxTopCenter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fCheckBoxTopCenter.Appearance = System.Windows.Forms.Appearance.Button
        Me.fCheckBoxTopCenter.AutoCheck = False
        Me.fCheckBoxTopCenter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxTopCenter.Location = New System.Drawing.Point(32, 0)
        Me.fCheckBoxTopCenter.Name = "fCheckBoxTopCenter"
        Me.fCheckBoxTopCenter.Size = New System.Drawing.Size(59, 25)
        Me.fCheckBoxTopCenter.TabIndex = 1
        '
        'fCheckBoxTopRight
        '
        Me.fCheckBoxTopRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fCheckBoxTopRight.Appearance = System.Windows.Forms.Appearance.Button
        Me.fCheckBoxTopRight.AutoCheck = False
        Me.fCheckBoxTopRight.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxTopRight.Location = New System.Drawing.Point(98, 0)
        Me.fCheckBoxTopRight.Name = "fCheckBoxTopRight"
        Me.fCheckBoxTopRight.Size = New System.Drawing.Size(24, 25)
        Me.fCheckBoxTopRight.TabIndex = 2
        '
        'fCheckBoxTopLeft
        '
        Me.fCheckBoxTopLeft.Appearance = System.Windows.Forms.Appearance.Button
        Me.fCheckBoxTopLeft.AutoCheck = False
        Me.fCheckBoxTopLeft.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxTopLeft.Location = New System.Drawing.Point(0, 0)
        Me.fCheckBoxTopLeft.Name = "fCheckBoxTopLeft"
        Me.fCheckBoxTopLeft.Size = New System.Drawing.Size(24, 25)
        Me.fCheckBoxTopLeft.TabIndex = 0
        Me.fCheckBoxTopLeft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fCheckBoxMiddleLeft
        '
        Me.fCheckBoxMiddleLeft.Appearance = System.Windows.Forms.Appearance.Button
        Me.fCheckBoxMiddleLeft.AutoCheck = False
        Me.fCheckBoxMiddleLeft.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxMiddleLeft.Location = New System.Drawing.Point(0, 32)
        Me.fCheckBoxMiddleLeft.Name = "fCheckBoxMiddleLeft"
        Me.fCheckBoxMiddleLeft.Size = New System.Drawing.Size(24, 25)
        Me.fCheckBoxMiddleLeft.TabIndex = 3
        '
        'fCheckBoxMiddleCenter
        '
        Me.fCheckBoxMiddleCenter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fCheckBoxMiddleCenter.Appearance = System.Windows.Forms.Appearance.Button
        Me.fCheckBoxMiddleCenter.AutoCheck = False
        Me.fCheckBoxMiddleCenter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxMiddleCenter.Location = New System.Drawing.Point(32, 32)
        Me.fCheckBoxMiddleCenter.Name = "fCheckBoxMiddleCenter"
        Me.fCheckBoxMiddleCenter.Size = New System.Drawing.Size(59, 25)
        Me.fCheckBoxMiddleCenter.TabIndex = 4
        '
        'fCheckBoxMiddleRight
        '
        Me.fCheckBoxMiddleRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fCheckBoxMiddleRight.Appearance = System.Windows.Forms.Appearance.Button
        Me.fCheckBoxMiddleRight.AutoCheck = False
        Me.fCheckBoxMiddleRight.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxMiddleRight.Location = New System.Drawing.Point(98, 32)
        Me.fCheckBoxMiddleRight.Name = "fCheckBoxMiddleRight"
        Me.fCheckBoxMiddleRight.Size = New System.Drawing.Size(24, 25)
        Me.fCheckBoxMiddleRight.TabIndex = 5
        '
        'fCheckBoxBottomRight
        '
        Me.fCheckBoxBottomRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fCheckBoxBottomRight.Appearance = System.Windows.Forms.Appearance.Button
        Me.fCheckBoxBottomRight.AutoCheck = False
        Me.fCheckBoxBottomRight.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxBottomRight.Location = New System.Drawing.Point(98, 64)
        Me.fCheckBoxBottomRight.Name = "fCheckBoxBottomRight"
        Me.fCheckBoxBottomRight.Size = New System.Drawing.Size(24, 25)
        Me.fCheckBoxBottomRight.TabIndex = 8
        '
        'fCheckBoxBottomCenter
        '
        Me.fCheckBoxBottomCenter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fCheckBoxBottomCenter.Appearance = System.Windows.Forms.Appearance.Button
        Me.fCheckBoxBottomCenter.AutoCheck = False
        Me.fCheckBoxBottomCenter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxBottomCenter.Location = New System.Drawing.Point(32, 64)
        Me.fCheckBoxBottomCenter.Name = "fCheckBoxBottomCenter"
        Me.fCheckBoxBottomCenter.Size = New System.Drawing.Size(59, 25)
        Me.fCheckBoxBottomCenter.TabIndex = 7
        '
        'fCheckBoxBottomLeft
        '
        Me.fCheckBoxBottomLeft.Appearance = System.Windows.Forms.Appearance.Button
        Me.fCheckBoxBottomLeft.AutoCheck = False
        Me.fCheckBoxBottomLeft.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxBottomLeft.Location = New System.Drawing.Point(0, 64)
        Me.fCheckBoxBottomLeft.Name = "fCheckBoxBottomLeft"
        Me.fCheckBoxBottomLeft.Size = New System.Drawing.Size(24, 25)
        Me.fCheckBoxBottomLeft.TabIndex = 6
        '
        'ControlContentAlignment
        '
        Me.Controls.Add(Me.fCheckBoxTopCenter)
        Me.Controls.Add(Me.fCheckBoxTopRight)
        Me.Controls.Add(Me.fCheckBoxTopLeft)
        Me.Controls.Add(Me.fCheckBoxMiddleLeft)
        Me.Controls.Add(Me.fCheckBoxMiddleCenter)
        Me.Controls.Add(Me.fCheckBoxMiddleRight)
        Me.Controls.Add(Me.fCheckBoxBottomRight)
        Me.Controls.Add(Me.fCheckBoxBottomCenter)
        Me.Controls.Add(Me.fCheckBoxBottomLeft)
        Me.Name = "ControlContentAlignment"
        Me.Size = New System.Drawing.Size(122, 89)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fCheckBoxTopCenter As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxTopRight As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxTopLeft As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxMiddleLeft As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxMiddleCenter As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxMiddleRight As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxBottomRight As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxBottomCenter As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxBottomLeft As System.Windows.Forms.CheckBox
End Class
