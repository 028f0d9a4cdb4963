<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormFormatting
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
        Me.components = New System.ComponentModel.Container
        Dim column3 As New EvteRio.Windows.iGridLib.iGColPattern
        Dim column1 As New EvteRio.Windows.iGridLib.iGColPattern
        Dim column2 As New EvteRio.Windows.iGridLib.iGColPattern
        Dim column4 As New EvteRio.Windows.iGridLib.iGColPattern
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormFormatting))
        Me.fCellStyleCurrency = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fCellStyleDate = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fCellStylePhoneNumber = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fCellStyleIPAddress = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fImageList = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fCellStyleCurrency
        '
        Me.fCellStyleCurrency.FormatString = "{0:c}"
        Me.fCellStyleCurrency.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.True
        Me.fCellStyleCurrency.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.TopRight
        '
        'fColHdrStyle
        '
        Me.fColHdrStyle.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
        '
        'fCellStyleDate
        '
        Me.fCellStyleDate.FormatString = "The date is {0:yyyy/MM/dd} The time is {0:hh:mm:ss}"
        Me.fCellStyleDate.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.True
        '
        'fCellStylePhoneNumber
        '
        Me.fCellStylePhoneNumber.FormatString = "{0:(000)000-00-00}"
        Me.fCellStylePhoneNumber.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.True
        '
        'fCellStyleIPAddress
        '
        Me.fCellStyleIPAddress.FormatString = "{0:ip}"
        Me.fCellStyleIPAddress.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.True
        '
        'column3
        '
        column3.CellStyle = Me.fCellStyleCurrency
        column3.ColHdrStyle = Me.fColHdrStyle
        column3.Text = "Currency"
        column3.Width = 87
        '
        'column1
        '
        column1.CellStyle = Me.fCellStyleDate
        column1.ColHdrStyle = Me.fColHdrStyle
        column1.ImageIndex = 0
        column1.Text = "Date"
        column1.Width = 238
        '
        'column2
        '
        column2.CellStyle = Me.fCellStylePhoneNumber
        column2.ColHdrStyle = Me.fColHdrStyle
        column2.ImageIndex = 2
        column2.Text = "Phone number"
        column2.Width = 129
        '
        'column4
        '
        column4.CellStyle = Me.fCellStyleIPAddress
        column4.ColHdrStyle = Me.fColHdrStyle
        column4.ImageIndex = 1
        column4.Text = "IP Address"
        column4.Width = 114
        Me.fGrid.Cols.AddRange(New EvteRio.Windows.iGridLib.iGColPattern() {column3, column1, column2, column4})
        '
        'fGrid
        '
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Header.Height = 37
        Me.fGrid.Header.HotTrackFlags = CType(3, EvteRio.Windows.iGridLib.iGHdrHotTrackFlags)
        Me.fGrid.Header.HotTrackFlagsXPStyles = CType(9, EvteRio.Windows.iGridLib.iGHdrHotTrackFlags)
        Me.fGrid.Header.ImageList = Me.fImageList
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.Size = New System.Drawing.Size(600, 317)
        Me.fGrid.TabIndex = 0
        '
        'fImageList
        '
        Me.fImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.fImageList.ImageSize = New System.Drawing.Size(32, 32)
        Me.fImageList.ImageStream = CType(resources.GetObject("fImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.fImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'FormFormatting
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(600, 317)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "FormFormatting"
        Me.Text = "Formatting Sample"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fImageList As System.Windows.Forms.ImageList
    Private WithEvents fCellStyleCurrency As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fCellStyleDate As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fCellStylePhoneNumber As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fCellStyleIPAddress As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fColHdrStyle As EvteRio.Windows.iGridLib.iGColHdrStyle

End Class
