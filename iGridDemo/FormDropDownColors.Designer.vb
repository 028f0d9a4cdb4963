Imports EvteRio.Windows.iGridLib

Partial Public Class FormDropDownColors
	Inherits Form

	Private WithEvents fImageList As ImageList
	Private WithEvents fGrid As iGrid

	Protected Overloads Overrides Sub Dispose(disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	#Region " Windows Form Designer generated code "

	' Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	' NOTE: The following procedure is required by the Windows Form Designer
	' It can be modified using the Windows Form Designer.  
	' Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.fGrid = New EvteRio.Windows.iGridLib.iGrid()
		Me.fImageList = New System.Windows.Forms.ImageList(Me.components)
		Me.SuspendLayout()
		' 
		' fGrid
		' 
		Me.fGrid.Redraw = False
		Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
		Me.fGrid.Location = New System.Drawing.Point(0, 0)
		Me.fGrid.Name = "fGrid"
		Me.fGrid.Size = New System.Drawing.Size(352, 221)
		Me.fGrid.TabIndex = 0
		Me.fGrid.Redraw = True
		' 
		' fImageList
		' 
		Me.fImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
		Me.fImageList.ImageSize = New System.Drawing.Size(24, 16)
		Me.fImageList.TransparentColor = System.Drawing.Color.Transparent
		' 
		' FormDropDownColors
		' 
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(352, 221)
		Me.Controls.Add(Me.fGrid)
		Me.Name = "FormDropDownColors"
		Me.Text = "Colorizing Drop-Down Lists"
		Me.ResumeLayout(False)

	End Sub

	#End Region	' Windows Form Designer generated code

End Class
