<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormColors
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
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormColors))
        Dim IGColPattern1 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim IGColPattern2 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim IGColPattern3 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim IGColPattern4 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim IGColPattern5 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim IGRowPattern1 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern
        Dim IGRowPattern2 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern
        Dim IGRowPattern3 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern
        Dim IGRowPattern4 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern
        Dim IGRowPattern5 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern
        Dim IGRowPattern6 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern
        Dim IGRowPattern7 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern
        Dim IGRowPattern8 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern
        Dim IGRowPattern9 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern
        Dim IGRowPattern10 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern
        Dim IGRowPattern11 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern
        Dim IGRowPattern12 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern
        Dim IGRowPattern13 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern
        Dim IGCellPattern1 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern2 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern3 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern4 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern5 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern6 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern7 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern8 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern9 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern10 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern11 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern12 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern13 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern14 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern15 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern16 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern17 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern18 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern19 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern20 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern21 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern22 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern23 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern24 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern25 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern26 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern27 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern28 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern29 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern30 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern31 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern32 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern33 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern34 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern35 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern36 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern37 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern38 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern39 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern40 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern41 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern42 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern43 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern44 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern45 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern46 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern47 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern48 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern49 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern50 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern51 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern52 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern53 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern54 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern55 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern56 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern57 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern58 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern59 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern60 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern61 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern62 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern63 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern64 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern65 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern66 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern67 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern68 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern69 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern70 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern71 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern72 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern73 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern74 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern75 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern76 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern77 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Dim IGCellPattern78 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern
        Me.iGrid1Col0CellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.iGrid1Col0ColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGrid1Col1CellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.iGrid1Col1ColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGrid1Col2CellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fDropDownList = New EvteRio.Windows.iGridLib.iGDropDownList
        Me.iGrid1Col2ColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGrid1Col3CellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.iGrid1Col3ColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGrid1Col4CellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.iGrid1Col4ColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fCellStyleGold = New EvteRio.Windows.iGridLib.iGCellStyleDesign
        Me.fCellStyleFuchsia = New EvteRio.Windows.iGridLib.iGCellStyleDesign
        Me.fCellStyleTeal = New EvteRio.Windows.iGridLib.iGCellStyleDesign
        Me.fCellStyleYellowGreen = New EvteRio.Windows.iGridLib.iGCellStyleDesign
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.iGrid1DefaultCellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.iGrid1DefaultColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGrid1RowTextColCellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'iGrid1Col0CellStyle
        '
        Me.iGrid1Col0CellStyle.DropDownControl = Nothing
        Me.iGrid1Col0CellStyle.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.String
        Me.iGrid1Col0CellStyle.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.iGrid1Col0CellStyle.ImageList = Nothing
        Me.iGrid1Col0CellStyle.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[Default]
        Me.iGrid1Col0CellStyle.Type = EvteRio.Windows.iGridLib.iGCellType.Text
        Me.iGrid1Col0CellStyle.ValueType = Nothing
        '
        'iGrid1Col0ColHdrStyle
        '
        Me.iGrid1Col0ColHdrStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGrid1Col0ColHdrStyle.Flags = CType((EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage), EvteRio.Windows.iGridLib.iGColHdrFlags)
        Me.iGrid1Col0ColHdrStyle.ImageList = Nothing
        '
        'iGrid1Col1CellStyle
        '
        Me.iGrid1Col1CellStyle.DropDownControl = Nothing
        Me.iGrid1Col1CellStyle.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.String
        Me.iGrid1Col1CellStyle.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.iGrid1Col1CellStyle.ImageList = Nothing
        Me.iGrid1Col1CellStyle.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[Default]
        Me.iGrid1Col1CellStyle.ValueType = Nothing
        '
        'iGrid1Col1ColHdrStyle
        '
        Me.iGrid1Col1ColHdrStyle.Flags = CType((EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage), EvteRio.Windows.iGridLib.iGColHdrFlags)
        Me.iGrid1Col1ColHdrStyle.ImageList = Nothing
        '
        'iGrid1Col2CellStyle
        '
        Me.iGrid1Col2CellStyle.DropDownControl = Me.fDropDownList
        Me.iGrid1Col2CellStyle.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.String
        Me.iGrid1Col2CellStyle.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.iGrid1Col2CellStyle.ImageList = Nothing
        Me.iGrid1Col2CellStyle.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[Default]
        Me.iGrid1Col2CellStyle.ValueType = Nothing
        '
        'fDropDownList
        '
        Me.fDropDownList.Items.AddRange(New EvteRio.Windows.iGridLib.iGDropDownListItem() {New EvteRio.Windows.iGridLib.iGDropDownListItem("Text1", CType(Nothing, String), -1, True), New EvteRio.Windows.iGridLib.iGDropDownListItem("Text2", CType(Nothing, String), -1, True), New EvteRio.Windows.iGridLib.iGDropDownListItem("Text3", CType(Nothing, String), -1, True)})
        '
        'iGrid1Col2ColHdrStyle
        '
        Me.iGrid1Col2ColHdrStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.iGrid1Col2ColHdrStyle.Flags = CType((EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage), EvteRio.Windows.iGridLib.iGColHdrFlags)
        Me.iGrid1Col2ColHdrStyle.ImageList = Nothing
        '
        'iGrid1Col3CellStyle
        '
        Me.iGrid1Col3CellStyle.DropDownControl = Nothing
        Me.iGrid1Col3CellStyle.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.String
        Me.iGrid1Col3CellStyle.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.iGrid1Col3CellStyle.ImageList = Nothing
        Me.iGrid1Col3CellStyle.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[Default]
        Me.iGrid1Col3CellStyle.ValueType = Nothing
        '
        'iGrid1Col3ColHdrStyle
        '
        Me.iGrid1Col3ColHdrStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.iGrid1Col3ColHdrStyle.Flags = CType((EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage), EvteRio.Windows.iGridLib.iGColHdrFlags)
        Me.iGrid1Col3ColHdrStyle.ImageList = Nothing
        '
        'iGrid1Col4CellStyle
        '
        Me.iGrid1Col4CellStyle.DropDownControl = Nothing
        Me.iGrid1Col4CellStyle.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.String
        Me.iGrid1Col4CellStyle.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.iGrid1Col4CellStyle.ImageList = Nothing
        Me.iGrid1Col4CellStyle.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[Default]
        Me.iGrid1Col4CellStyle.ValueType = Nothing
        '
        'iGrid1Col4ColHdrStyle
        '
        Me.iGrid1Col4ColHdrStyle.Flags = CType((EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage), EvteRio.Windows.iGridLib.iGColHdrFlags)
        Me.iGrid1Col4ColHdrStyle.ImageList = Nothing
        '
        'fCellStyleGold
        '
        Me.fCellStyleGold.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fCellStyleGold.DropDownControl = Nothing
        Me.fCellStyleGold.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleGold.Flags = EvteRio.Windows.iGridLib.iGCellFlags.NotSet
        Me.fCellStyleGold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fCellStyleGold.ForeColor = System.Drawing.Color.RoyalBlue
        Me.fCellStyleGold.ImageList = Nothing
        Me.fCellStyleGold.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[Default]
        Me.fCellStyleGold.ValueType = Nothing
        '
        'fCellStyleFuchsia
        '
        Me.fCellStyleFuchsia.BackColor = System.Drawing.Color.Fuchsia
        Me.fCellStyleFuchsia.DropDownControl = Nothing
        Me.fCellStyleFuchsia.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleFuchsia.Flags = EvteRio.Windows.iGridLib.iGCellFlags.NotSet
        Me.fCellStyleFuchsia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fCellStyleFuchsia.ForeColor = System.Drawing.Color.Yellow
        Me.fCellStyleFuchsia.ImageList = Nothing
        Me.fCellStyleFuchsia.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[Default]
        Me.fCellStyleFuchsia.ValueType = Nothing
        '
        'fCellStyleTeal
        '
        Me.fCellStyleTeal.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.fCellStyleTeal.DropDownControl = Nothing
        Me.fCellStyleTeal.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleTeal.Flags = EvteRio.Windows.iGridLib.iGCellFlags.NotSet
        Me.fCellStyleTeal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fCellStyleTeal.ForeColor = System.Drawing.Color.White
        Me.fCellStyleTeal.ImageList = Nothing
        Me.fCellStyleTeal.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[Default]
        Me.fCellStyleTeal.ValueType = Nothing
        '
        'fCellStyleYellowGreen
        '
        Me.fCellStyleYellowGreen.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.fCellStyleYellowGreen.DropDownControl = Nothing
        Me.fCellStyleYellowGreen.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleYellowGreen.Flags = EvteRio.Windows.iGridLib.iGCellFlags.NotSet
        Me.fCellStyleYellowGreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fCellStyleYellowGreen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fCellStyleYellowGreen.ImageList = Nothing
        Me.fCellStyleYellowGreen.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[Default]
        Me.fCellStyleYellowGreen.ValueType = Nothing
        '
        'fGrid
        '
        Me.fGrid.Appearance = EvteRio.Windows.iGridLib.iGControlPaintAppearance.[Single]
        Me.fGrid.BackgroundImage = CType(ComponentResourceManager.GetObject("fGrid.BackgroundImage"), System.Drawing.Image)
        Me.fGrid.CellCtrlBackColor = System.Drawing.Color.SkyBlue
        Me.fGrid.CellCtrlForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        IGColPattern1.CellStyle = Me.iGrid1Col0CellStyle
        IGColPattern1.ColHdrStyle = Me.iGrid1Col0ColHdrStyle
        IGColPattern1.Text = "Header"
        IGColPattern1.Width = 98
        IGColPattern2.CellStyle = Me.iGrid1Col1CellStyle
        IGColPattern2.ColHdrStyle = Me.iGrid1Col1ColHdrStyle
        IGColPattern2.Text = "Header"
        IGColPattern2.Width = 80
        IGColPattern3.CellStyle = Me.iGrid1Col2CellStyle
        IGColPattern3.ColHdrStyle = Me.iGrid1Col2ColHdrStyle
        IGColPattern3.Text = "Header"
        IGColPattern3.Width = 80
        IGColPattern4.CellStyle = Me.iGrid1Col3CellStyle
        IGColPattern4.ColHdrStyle = Me.iGrid1Col3ColHdrStyle
        IGColPattern4.Text = "Header"
        IGColPattern4.Width = 80
        IGColPattern5.CellStyle = Me.iGrid1Col4CellStyle
        IGColPattern5.ColHdrStyle = Me.iGrid1Col4ColHdrStyle
        IGColPattern5.Text = "Header"
        IGColPattern5.Width = 80
        Me.fGrid.Cols.AddRange(New EvteRio.Windows.iGridLib.iGColPattern() {IGColPattern1, IGColPattern2, IGColPattern3, IGColPattern4, IGColPattern5})
        Me.fGrid.DefaultCol.CellStyle = Me.iGrid1DefaultCellStyle
        Me.fGrid.DefaultCol.ColHdrStyle = Me.iGrid1DefaultColHdrStyle
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Header.Appearance = EvteRio.Windows.iGridLib.iGControlPaintAppearance.[Single]
        Me.fGrid.Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.fGrid.Header.Height = 16
        Me.fGrid.Header.HotTrackFlags = CType((EvteRio.Windows.iGridLib.iGHdrHotTrackFlags.SplitterLine Or EvteRio.Windows.iGridLib.iGHdrHotTrackFlags.ThemedCell), EvteRio.Windows.iGridLib.iGHdrHotTrackFlags)
        Me.fGrid.Header.UseXPStyles = False
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.RowHeader.BackColor = System.Drawing.Color.Empty
        Me.fGrid.RowHeader.HGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.RowHeader.VGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        IGRowPattern1.TreeButton = EvteRio.Windows.iGridLib.iGTreeButtonState.Hidden
        IGRowPattern1.Type = EvteRio.Windows.iGridLib.iGRowType.ManualGroupRow
        IGRowPattern2.Level = 1
        IGRowPattern2.TreeButton = EvteRio.Windows.iGridLib.iGTreeButtonState.Hidden
        IGRowPattern2.Type = EvteRio.Windows.iGridLib.iGRowType.ManualGroupRow
        IGRowPattern3.Height = 50
        IGRowPattern3.Level = 2
        IGRowPattern4.Height = 50
        IGRowPattern4.Level = 2
        IGRowPattern5.TreeButton = EvteRio.Windows.iGridLib.iGTreeButtonState.Hidden
        IGRowPattern5.Type = EvteRio.Windows.iGridLib.iGRowType.ManualGroupRow
        IGRowPattern6.Level = 1
        IGRowPattern6.TreeButton = EvteRio.Windows.iGridLib.iGTreeButtonState.Hidden
        IGRowPattern6.Type = EvteRio.Windows.iGridLib.iGRowType.ManualGroupRow
        IGRowPattern7.Height = 50
        IGRowPattern7.Level = 2
        IGRowPattern8.Height = 50
        IGRowPattern8.Level = 2
        IGRowPattern9.Height = 50
        IGRowPattern9.Level = 2
        IGRowPattern10.TreeButton = EvteRio.Windows.iGridLib.iGTreeButtonState.Hidden
        IGRowPattern10.Type = EvteRio.Windows.iGridLib.iGRowType.ManualGroupRow
        IGRowPattern11.Level = 1
        IGRowPattern11.TreeButton = EvteRio.Windows.iGridLib.iGTreeButtonState.Hidden
        IGRowPattern11.Type = EvteRio.Windows.iGridLib.iGRowType.ManualGroupRow
        IGRowPattern12.Height = 50
        IGRowPattern12.Level = 2
        IGRowPattern13.Height = 50
        IGRowPattern13.Level = 2
        IGCellPattern1.Style = Me.fCellStyleGold
        IGCellPattern1.Value = "Group Row"
        IGCellPattern7.Style = Me.fCellStyleFuchsia
        IGCellPattern7.Value = "Group Row"
        IGCellPattern14.Value = "Text"
        IGCellPattern15.Style = Me.fCellStyleGold
        IGCellPattern15.Value = "Text"
        IGCellPattern16.Value = "Text"
        IGCellPattern17.Value = "Text"
        IGCellPattern18.Value = "Text"
        IGCellPattern20.Style = Me.fCellStyleTeal
        IGCellPattern20.Value = "Text"
        IGCellPattern21.Value = "Text"
        IGCellPattern22.Value = "Text"
        IGCellPattern23.Value = "Text"
        IGCellPattern24.Value = "Text"
        IGCellPattern25.Style = Me.fCellStyleYellowGreen
        IGCellPattern25.Value = "Group Row"
        IGCellPattern31.Style = Me.fCellStyleGold
        IGCellPattern31.Value = "Group Row"
        IGCellPattern38.Value = "Text"
        IGCellPattern39.Value = "Text"
        IGCellPattern40.Style = Me.fCellStyleYellowGreen
        IGCellPattern40.Value = "Text"
        IGCellPattern41.Value = "Text"
        IGCellPattern42.Value = "Text"
        IGCellPattern44.Value = "Text"
        IGCellPattern45.Value = "Text"
        IGCellPattern46.Value = "Text"
        IGCellPattern47.Value = "Text"
        IGCellPattern48.Style = Me.fCellStyleFuchsia
        IGCellPattern48.Value = "Text"
        IGCellPattern50.Value = "Text"
        IGCellPattern51.Value = "Text"
        IGCellPattern52.Value = "Text"
        IGCellPattern53.Style = Me.fCellStyleGold
        IGCellPattern53.Value = "Text"
        IGCellPattern54.Value = "Text"
        IGCellPattern55.Style = Me.fCellStyleFuchsia
        IGCellPattern55.Value = "Group Row"
        IGCellPattern61.Style = Me.fCellStyleTeal
        IGCellPattern61.Value = "Group Row"
        IGCellPattern68.Style = Me.fCellStyleGold
        IGCellPattern68.Value = "Text"
        IGCellPattern69.Value = "Text"
        IGCellPattern70.Value = "Text"
        IGCellPattern71.Value = "Text"
        IGCellPattern72.Value = "Text"
        IGCellPattern74.Value = "Text"
        IGCellPattern75.Value = "Text"
        IGCellPattern76.Style = Me.fCellStyleTeal
        IGCellPattern76.Value = "Text"
        IGCellPattern77.Value = "Text"
        IGCellPattern78.Value = "Text"
        Me.fGrid.Rows.AddRange(New EvteRio.Windows.iGridLib.iGRowPattern() {IGRowPattern1, IGRowPattern2, IGRowPattern3, IGRowPattern4, IGRowPattern5, IGRowPattern6, IGRowPattern7, IGRowPattern8, IGRowPattern9, IGRowPattern10, IGRowPattern11, IGRowPattern12, IGRowPattern13}, New EvteRio.Windows.iGridLib.iGCellPattern() {IGCellPattern1, IGCellPattern2, IGCellPattern3, IGCellPattern4, IGCellPattern5, IGCellPattern6, IGCellPattern7, IGCellPattern8, IGCellPattern9, IGCellPattern10, IGCellPattern11, IGCellPattern12, IGCellPattern13, IGCellPattern14, IGCellPattern15, IGCellPattern16, IGCellPattern17, IGCellPattern18, IGCellPattern19, IGCellPattern20, IGCellPattern21, IGCellPattern22, IGCellPattern23, IGCellPattern24, IGCellPattern25, IGCellPattern26, IGCellPattern27, IGCellPattern28, IGCellPattern29, IGCellPattern30, IGCellPattern31, IGCellPattern32, IGCellPattern33, IGCellPattern34, IGCellPattern35, IGCellPattern36, IGCellPattern37, IGCellPattern38, IGCellPattern39, IGCellPattern40, IGCellPattern41, IGCellPattern42, IGCellPattern43, IGCellPattern44, IGCellPattern45, IGCellPattern46, IGCellPattern47, IGCellPattern48, IGCellPattern49, IGCellPattern50, IGCellPattern51, IGCellPattern52, IGCellPattern53, IGCellPattern54, IGCellPattern55, IGCellPattern56, IGCellPattern57, IGCellPattern58, IGCellPattern59, IGCellPattern60, IGCellPattern61, IGCellPattern62, IGCellPattern63, IGCellPattern64, IGCellPattern65, IGCellPattern66, IGCellPattern67, IGCellPattern68, IGCellPattern69, IGCellPattern70, IGCellPattern71, IGCellPattern72, IGCellPattern73, IGCellPattern74, IGCellPattern75, IGCellPattern76, IGCellPattern77, IGCellPattern78})
        Me.fGrid.RowTextCol.CellStyle = Me.iGrid1RowTextColCellStyle
        Me.fGrid.ScrollBarSettings.Appearance = EvteRio.Windows.iGridLib.iGControlPaintAppearance.[Single]
        Me.fGrid.ScrollBarSettings.BackColor = System.Drawing.Color.LightSalmon
        Me.fGrid.ScrollBarSettings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fGrid.ScrollBarSettings.UseXPStyles = False
        Me.fGrid.SearchAsType.SearchCol = Nothing
        Me.fGrid.SelCellsBackColor = System.Drawing.SystemColors.Highlight
        Me.fGrid.SelCellsBackColorNoFocus = System.Drawing.SystemColors.Control
        Me.fGrid.SelCellsForeColor = System.Drawing.SystemColors.HighlightText
        Me.fGrid.SelCellsForeColorNoFocus = System.Drawing.SystemColors.WindowText
        Me.fGrid.SelRowsBackColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsBackColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.Size = New System.Drawing.Size(437, 375)
        Me.fGrid.TabIndex = 0
        Me.fGrid.UseXPStyles = False
        '
        'iGrid1DefaultCellStyle
        '
        Me.iGrid1DefaultCellStyle.DropDownControl = Nothing
        Me.iGrid1DefaultCellStyle.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.String
        Me.iGrid1DefaultCellStyle.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.iGrid1DefaultCellStyle.ImageList = Nothing
        Me.iGrid1DefaultCellStyle.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[Default]
        Me.iGrid1DefaultCellStyle.ValueType = Nothing
        '
        'iGrid1DefaultColHdrStyle
        '
        Me.iGrid1DefaultColHdrStyle.Flags = CType((EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage), EvteRio.Windows.iGridLib.iGColHdrFlags)
        Me.iGrid1DefaultColHdrStyle.ImageList = Nothing
        '
        'iGrid1RowTextColCellStyle
        '
        Me.iGrid1RowTextColCellStyle.DropDownControl = Nothing
        Me.iGrid1RowTextColCellStyle.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.String
        Me.iGrid1RowTextColCellStyle.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.iGrid1RowTextColCellStyle.ImageList = Nothing
        Me.iGrid1RowTextColCellStyle.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[Default]
        Me.iGrid1RowTextColCellStyle.ValueType = Nothing
        '
        'FormColors
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(437, 375)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "FormColors"
        Me.Text = "Colors"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents iGrid1DefaultCellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents iGrid1DefaultColHdrStyle As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents iGrid1RowTextColCellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents iGrid1Col0CellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents iGrid1Col0ColHdrStyle As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents iGrid1Col1CellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents iGrid1Col1ColHdrStyle As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents iGrid1Col2CellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents iGrid1Col2ColHdrStyle As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents iGrid1Col3CellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents iGrid1Col3ColHdrStyle As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents iGrid1Col4CellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents iGrid1Col4ColHdrStyle As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents fCellStyleGold As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fCellStyleYellowGreen As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fCellStyleTeal As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fCellStyleFuchsia As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fDropDownList As EvteRio.Windows.iGridLib.iGDropDownList
End Class
