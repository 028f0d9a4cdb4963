<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormNonSelectable
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Dim iGCellPattern1 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern2 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern3 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern4 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern5 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern6 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern7 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern8 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern9 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern10 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern11 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern12 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern13 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern14 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern15 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern16 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern17 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern18 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern19 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern20 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern21 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern22 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern23 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern24 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern25 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern26 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern27 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern28 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern29 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern30 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern31 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern32 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern33 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern34 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern35 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern36 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern37 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern38 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern39 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern40 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern41 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern42 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern43 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern44 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern45 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern46 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern47 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern48 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern49 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern50 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern51 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern52 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern53 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern54 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern55 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern56 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern57 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern58 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern59 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern60 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern61 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern62 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern63 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern64 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern65 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern66 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern67 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern68 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern69 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern70 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern71 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern72 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern73 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern74 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern75 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGCellPattern76 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim iGColPattern1 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGColPattern2 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGColPattern3 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGRowPattern1 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern10 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim iGRowPattern11 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim iGRowPattern12 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim iGRowPattern13 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim iGRowPattern14 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim iGRowPattern15 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim iGRowPattern16 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim iGRowPattern17 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim iGRowPattern18 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim iGRowPattern19 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim iGRowPattern2 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern3 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern4 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern5 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern6 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern7 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern8 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern9 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGRowPattern10 = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGRowPattern11 = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGRowPattern12 = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGRowPattern13 = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGRowPattern14 = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGRowPattern15 = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGRowPattern16 = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGRowPattern17 = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGRowPattern18 = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGRowPattern19 = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGCellPattern1 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern2 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern3 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern4 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern5 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern6 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern7 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern8 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern9 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern10 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern11 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern12 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern13 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern14 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern15 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern16 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern17 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern18 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern19 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern20 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern21 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern22 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern23 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern24 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern25 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern26 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern27 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern28 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern29 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern30 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern31 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern32 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern33 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern34 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern35 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern36 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern37 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern38 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern39 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern40 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern41 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern42 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern43 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern44 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern45 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern46 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern47 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern48 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern49 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern50 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern51 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern52 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern53 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern54 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern55 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern56 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern57 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern58 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern59 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern60 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern61 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern62 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern63 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern64 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern65 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern66 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern67 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern68 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern69 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern70 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern71 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern72 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern73 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern74 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern75 = New EvteRio.Windows.iGridLib.iGCellPattern()
        iGCellPattern76 = New EvteRio.Windows.iGridLib.iGCellPattern()
        Me.fCellStyleCol0 = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fCellStyleNonSelectable = New EvteRio.Windows.iGridLib.iGCellStyleDesign()
        Me.fCellStyleSelectableGroupRow = New EvteRio.Windows.iGridLib.iGCellStyleDesign()
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fCellStyleCol0
        '
        Me.fCellStyleCol0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'fCellStyleNonSelectable
        '
        Me.fCellStyleNonSelectable.BackColor = System.Drawing.Color.Gray
        Me.fCellStyleNonSelectable.ForeColor = System.Drawing.Color.White
        Me.fCellStyleNonSelectable.Selectable = EvteRio.Windows.iGridLib.iGBool.False
        '
        'fCellStyleSelectableGroupRow
        '
        Me.fCellStyleSelectableGroupRow.BackColor = System.Drawing.SystemColors.ControlLight
        '
        'fGrid
        '
        iGColPattern1.CellStyle = Me.fCellStyleCol0
        iGColPattern1.IncludeInSelect = False
        iGColPattern1.Text = "IncludeInSelect = false"
        iGColPattern1.Width = 158
        iGColPattern2.Text = "Column 2"
        iGColPattern2.Width = 127
        iGColPattern3.Text = "Column 3"
        iGColPattern3.Width = 142
        Me.fGrid.Cols.AddRange(New EvteRio.Windows.iGridLib.iGColPattern() {iGColPattern1, iGColPattern2, iGColPattern3})
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fGrid.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fGrid.Header.Height = 22
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        iGRowPattern1.Height = 19
        iGRowPattern1.Sortable = False
        iGRowPattern1.Type = EvteRio.Windows.iGridLib.iGRowType.ManualGroupRow
        iGRowPattern2.Height = 19
        iGRowPattern2.Type = EvteRio.Windows.iGridLib.iGRowType.ManualGroupRow
        iGRowPattern3.Height = 19
        iGRowPattern4.Height = 19
        iGRowPattern5.Height = 19
        iGRowPattern6.Height = 19
        iGRowPattern6.Sortable = False
        iGRowPattern7.Height = 19
        iGRowPattern8.Height = 19
        iGRowPattern9.Height = 19
        iGRowPattern10.Height = 19
        iGRowPattern10.Sortable = False
        iGRowPattern11.Height = 19
        iGRowPattern12.Height = 19
        iGRowPattern13.Height = 19
        iGRowPattern14.Height = 19
        iGRowPattern14.Sortable = False
        iGRowPattern15.Height = 19
        iGRowPattern16.Height = 19
        iGRowPattern17.Height = 19
        iGRowPattern18.Height = 19
        iGRowPattern18.Sortable = False
        iGRowPattern18.Type = EvteRio.Windows.iGridLib.iGRowType.ManualGroupRow
        iGRowPattern19.Height = 19
        iGRowPattern19.Type = EvteRio.Windows.iGridLib.iGRowType.ManualGroupRow
        iGCellPattern1.Style = Me.fCellStyleNonSelectable
        iGCellPattern1.Value = "Non-selectable group row"
        iGCellPattern5.Style = Me.fCellStyleSelectableGroupRow
        iGCellPattern5.Value = "Selectable (normal) group row"
        iGCellPattern10.Value = "Cell"
        iGCellPattern11.Value = "c"
        iGCellPattern12.Value = "Cell"
        iGCellPattern14.Value = "Cell"
        iGCellPattern15.Value = "b"
        iGCellPattern16.Value = "Cell"
        iGCellPattern18.Value = "Cell"
        iGCellPattern19.Value = "a"
        iGCellPattern20.Value = "Cell"
        iGCellPattern22.Value = "Cell"
        iGCellPattern23.Style = Me.fCellStyleNonSelectable
        iGCellPattern23.Value = "Non-selectable"
        iGCellPattern24.Value = "Cell"
        iGCellPattern26.Value = "Cell"
        iGCellPattern27.Value = "f"
        iGCellPattern28.Value = "Cell"
        iGCellPattern30.Value = "Cell"
        iGCellPattern31.Value = "e"
        iGCellPattern32.Value = "Cell"
        iGCellPattern34.Value = "Cell"
        iGCellPattern35.Value = "d"
        iGCellPattern36.Value = "Cell"
        iGCellPattern38.Value = "Cell"
        iGCellPattern39.Style = Me.fCellStyleNonSelectable
        iGCellPattern39.Value = "Non-selectable"
        iGCellPattern40.Value = "Cell"
        iGCellPattern42.Value = "Cell"
        iGCellPattern43.Value = "i"
        iGCellPattern44.Value = "Cell"
        iGCellPattern46.Value = "Cell"
        iGCellPattern47.Value = "h"
        iGCellPattern48.Value = "Cell"
        iGCellPattern50.Value = "Cell"
        iGCellPattern51.Value = "g"
        iGCellPattern52.Value = "Cell"
        iGCellPattern54.Value = "Cell"
        iGCellPattern55.Style = Me.fCellStyleNonSelectable
        iGCellPattern55.Value = "Non-selectable"
        iGCellPattern56.Value = "Cell"
        iGCellPattern58.Value = "Cell"
        iGCellPattern59.Value = "l"
        iGCellPattern60.Value = "Cell"
        iGCellPattern62.Value = "Cell"
        iGCellPattern63.Value = "k"
        iGCellPattern64.Value = "Cell"
        iGCellPattern66.Value = "Cell"
        iGCellPattern67.Value = "j"
        iGCellPattern68.Value = "Cell"
        iGCellPattern69.Style = Me.fCellStyleNonSelectable
        iGCellPattern69.Value = "Non-selectable group row"
        iGCellPattern73.Style = Me.fCellStyleSelectableGroupRow
        iGCellPattern73.Value = "Selectable (normal) group row"
        Me.fGrid.Rows.AddRange(New EvteRio.Windows.iGridLib.iGRowPattern() {iGRowPattern1, iGRowPattern2, iGRowPattern3, iGRowPattern4, iGRowPattern5, iGRowPattern6, iGRowPattern7, iGRowPattern8, iGRowPattern9, iGRowPattern10, iGRowPattern11, iGRowPattern12, iGRowPattern13, iGRowPattern14, iGRowPattern15, iGRowPattern16, iGRowPattern17, iGRowPattern18, iGRowPattern19}, New EvteRio.Windows.iGridLib.iGCellPattern() {iGCellPattern1, iGCellPattern2, iGCellPattern3, iGCellPattern4, iGCellPattern5, iGCellPattern6, iGCellPattern7, iGCellPattern8, iGCellPattern9, iGCellPattern10, iGCellPattern11, iGCellPattern12, iGCellPattern13, iGCellPattern14, iGCellPattern15, iGCellPattern16, iGCellPattern17, iGCellPattern18, iGCellPattern19, iGCellPattern20, iGCellPattern21, iGCellPattern22, iGCellPattern23, iGCellPattern24, iGCellPattern25, iGCellPattern26, iGCellPattern27, iGCellPattern28, iGCellPattern29, iGCellPattern30, iGCellPattern31, iGCellPattern32, iGCellPattern33, iGCellPattern34, iGCellPattern35, iGCellPattern36, iGCellPattern37, iGCellPattern38, iGCellPattern39, iGCellPattern40, iGCellPattern41, iGCellPattern42, iGCellPattern43, iGCellPattern44, iGCellPattern45, iGCellPattern46, iGCellPattern47, iGCellPattern48, iGCellPattern49, iGCellPattern50, iGCellPattern51, iGCellPattern52, iGCellPattern53, iGCellPattern54, iGCellPattern55, iGCellPattern56, iGCellPattern57, iGCellPattern58, iGCellPattern59, iGCellPattern60, iGCellPattern61, iGCellPattern62, iGCellPattern63, iGCellPattern64, iGCellPattern65, iGCellPattern66, iGCellPattern67, iGCellPattern68, iGCellPattern69, iGCellPattern70, iGCellPattern71, iGCellPattern72, iGCellPattern73, iGCellPattern74, iGCellPattern75, iGCellPattern76})
        Me.fGrid.Size = New System.Drawing.Size(448, 390)
        Me.fGrid.TabIndex = 0
        Me.fGrid.TreeCol = Nothing
        Me.fGrid.TreeLines.Color = System.Drawing.SystemColors.WindowText
        '
        'FormNonSelectable
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(448, 390)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "FormNonSelectable"
        Me.Text = "Non-Selectable Columns and Cells"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents fCellStyleNonSelectable As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fCellStyleSelectableGroupRow As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fCellStyleCol0 As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid

End Class
