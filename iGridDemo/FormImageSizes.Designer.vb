Partial Class FormImageSizes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormImageSizes))
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fImageListSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.fImageListLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.fImageListVeryLarge = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Header.Visible = False
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Size = New System.Drawing.Size(288, 229)
        Me.fGrid.TabIndex = 0
        '
        'fImageListSmall
        '
        Me.fImageListSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.fImageListSmall.ImageSize = New System.Drawing.Size(16, 16)
        Me.fImageListSmall.ImageStream = CType(resources.GetObject("fImageListSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.fImageListSmall.TransparentColor = System.Drawing.Color.Transparent
        '
        'fImageListLarge
        '
        Me.fImageListLarge.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.fImageListLarge.ImageSize = New System.Drawing.Size(24, 24)
        Me.fImageListLarge.ImageStream = CType(resources.GetObject("fImageListLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.fImageListLarge.TransparentColor = System.Drawing.Color.Transparent
        '
        'fImageListVeryLarge
        '
        Me.fImageListVeryLarge.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.fImageListVeryLarge.ImageSize = New System.Drawing.Size(64, 64)
        Me.fImageListVeryLarge.ImageStream = CType(resources.GetObject("fImageListVeryLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.fImageListVeryLarge.TransparentColor = System.Drawing.Color.Transparent
        '
        'FormImageSizes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(288, 229)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "FormImageSizes"
        Me.Text = "Image Size Demo"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents fImageListSmall As System.Windows.Forms.ImageList
    Private WithEvents fImageListLarge As System.Windows.Forms.ImageList
    Private WithEvents fImageListVeryLarge As System.Windows.Forms.ImageList
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid

End Class
