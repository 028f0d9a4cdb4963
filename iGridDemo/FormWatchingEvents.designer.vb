Imports EvteRio.Windows.iGridLib
Imports EvteRio.Windows.iGridLib.Paint

Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWatchingEvents
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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
        Dim iGCellPattern1 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern2 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern3 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern4 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern5 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern6 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern7 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern8 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern9 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern10 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern11 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern12 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern13 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern14 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern15 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern16 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern17 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern18 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern19 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern20 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern21 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern22 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern23 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern24 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern25 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern26 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern27 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern28 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern29 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern30 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern31 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern32 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern33 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern34 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern35 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern36 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern37 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern38 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern39 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern40 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern41 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern42 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern43 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern44 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern45 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern46 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern47 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern48 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern49 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern50 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern51 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern52 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern53 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern54 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern55 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern56 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern57 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern58 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern59 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern60 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern61 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern62 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern63 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern64 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern65 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern66 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern67 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern68 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern69 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern70 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern71 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern72 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern73 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern74 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern75 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern76 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern77 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern78 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern79 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern80 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern81 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern82 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern83 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern84 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern85 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern86 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern87 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern88 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern89 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern90 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern91 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern92 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern93 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern94 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern95 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern96 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern97 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern98 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern99 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern100 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern101 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern102 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern103 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern104 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern105 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern106 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern107 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGCellPattern108 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim iGColPattern1 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGColPattern2 As EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern3 As EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern4 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGColPattern5 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGColPattern6 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGColPattern7 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGColPattern8 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGColPattern9 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGColPattern10 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGColPattern11 As EvteRio.Windows.iGridLib.iGColPattern
        Dim iGRowPattern1 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern2 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim iGRowPattern3 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim iGRowPattern4 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim iGRowPattern5 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern6 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern7 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern8 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern9 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern10 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern11 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim iGRowPattern12 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGRowPattern2 = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGRowPattern3 = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGRowPattern4 = New EvteRio.Windows.iGridLib.iGRowPattern()
        iGColPattern11 = New EvteRio.Windows.iGridLib.iGColPattern()
        iGColPattern2 = New EvteRio.Windows.iGridLib.iGColPattern()
        iGColPattern3 = New EvteRio.Windows.iGridLib.iGColPattern()
        Me.fCellStyleMinMaxCol = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fCellStyleDropDownCol = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fDropDownList = New EvteRio.Windows.iGridLib.iGDropDownList()
        Me.fCellStyleEllipsisCol = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fPanelProps = New System.Windows.Forms.Panel()
        Me.fLabelProps = New System.Windows.Forms.Label()
        Me.fPropertyGrid = New System.Windows.Forms.PropertyGrid()
        Me.fGridMain = New EvteRio.Windows.iGridLib.iGrid()
        Me.fSplitterWatchedEventsProps = New System.Windows.Forms.Splitter()
        Me.fPanelWatchedEvents = New System.Windows.Forms.Panel()
        Me.fPanelWatchedEventsButtons = New System.Windows.Forms.Panel()
        Me.fButtonClearAll = New System.Windows.Forms.Button()
        Me.fButtonCheckAll = New System.Windows.Forms.Button()
        Me.fCheckedListBoxWatchedEvents = New System.Windows.Forms.CheckedListBox()
        Me.fLabelWatchedEvents = New System.Windows.Forms.Label()
        Me.fSplitterTestGridWatchedEvents = New System.Windows.Forms.Splitter()
        Me.fPanelTestGridAndTrappedEvents = New System.Windows.Forms.Panel()
        Me.fPanelTestGrid = New System.Windows.Forms.Panel()
        Me.fLabelTestGrid = New System.Windows.Forms.Label()
        Me.fSplitterTestGridTrappedEvents = New System.Windows.Forms.Splitter()
        Me.fPanelTrappedEvents = New System.Windows.Forms.Panel()
        Me.fButtonClearTrapEvents = New System.Windows.Forms.Button()
        Me.fLabelTrappedEvents = New System.Windows.Forms.Label()
        Me.fGridEvents = New EvteRio.Windows.iGridLib.iGrid()
        Me.fPanelProps.SuspendLayout()
        DirectCast(Me.fGridMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fPanelWatchedEvents.SuspendLayout()
        Me.fPanelWatchedEventsButtons.SuspendLayout()
        Me.fPanelTestGridAndTrappedEvents.SuspendLayout()
        Me.fPanelTestGrid.SuspendLayout()
        Me.fPanelTrappedEvents.SuspendLayout()
        DirectCast(Me.fGridEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fCellStyleMinMaxCol
        '
        Me.fCellStyleMinMaxCol.DropDownControl = Nothing
        Me.fCellStyleMinMaxCol.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleMinMaxCol.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.fCellStyleMinMaxCol.ImageList = Nothing
        Me.fCellStyleMinMaxCol.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.True
        Me.fCellStyleMinMaxCol.Type = EvteRio.Windows.iGridLib.iGCellType.NumericUpDown
        Me.fCellStyleMinMaxCol.ValueType = Nothing
        '
        'fCellStyleDropDownCol
        '
        Me.fCellStyleDropDownCol.DropDownControl = Me.fDropDownList
        Me.fCellStyleDropDownCol.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleDropDownCol.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.fCellStyleDropDownCol.ImageList = Nothing
        Me.fCellStyleDropDownCol.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.True
        Me.fCellStyleDropDownCol.ValueType = Nothing
        '
        'fDropDownList
        '
        Me.fDropDownList.Items.AddRange(New EvteRio.Windows.iGridLib.iGDropDownListItem() {New EvteRio.Windows.iGridLib.iGDropDownListItem("Value1", Nothing, -1, True), New EvteRio.Windows.iGridLib.iGDropDownListItem("Value2", Nothing, -1, True), New EvteRio.Windows.iGridLib.iGDropDownListItem("Value3", Nothing, -1, True)})
        '
        'fCellStyleEllipsisCol
        '
        Me.fCellStyleEllipsisCol.DropDownControl = Nothing
        Me.fCellStyleEllipsisCol.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleEllipsisCol.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.fCellStyleEllipsisCol.ImageList = Nothing
        Me.fCellStyleEllipsisCol.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.True
        Me.fCellStyleEllipsisCol.TypeFlags = EvteRio.Windows.iGridLib.iGCellTypeFlags.HasEllipsisButton
        Me.fCellStyleEllipsisCol.ValueType = Nothing
        '
        'fPanelProps
        '
        Me.fPanelProps.Controls.Add(Me.fLabelProps)
        Me.fPanelProps.Controls.Add(Me.fPropertyGrid)
        Me.fPanelProps.Dock = System.Windows.Forms.DockStyle.Right
        Me.fPanelProps.Location = New System.Drawing.Point(592, 0)
        Me.fPanelProps.Name = "fPanelProps"
        Me.fPanelProps.Size = New System.Drawing.Size(200, 470)
        Me.fPanelProps.TabIndex = 2
        '
        'fLabelProps
        '
        Me.fLabelProps.AutoSize = True
        Me.fLabelProps.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fLabelProps.Location = New System.Drawing.Point(8, 8)
        Me.fLabelProps.Name = "fLabelProps"
        Me.fLabelProps.Size = New System.Drawing.Size(123, 14)
        Me.fLabelProps.TabIndex = 0
        Me.fLabelProps.Text = "Test Grid Properties:"
        '
        'fPropertyGrid
        '
        Me.fPropertyGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fPropertyGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fPropertyGrid.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.fPropertyGrid.Location = New System.Drawing.Point(8, 32)
        Me.fPropertyGrid.Name = "fPropertyGrid"
        Me.fPropertyGrid.SelectedObject = Me.fGridMain
        Me.fPropertyGrid.Size = New System.Drawing.Size(184, 433)
        Me.fPropertyGrid.TabIndex = 1
        '
        'fGridMain
        '
        Me.fGridMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGridMain.Appearance = EvteRio.Windows.iGridLib.iGControlPaintAppearance.Office2007WithVisualStyles
        iGColPattern1.AllowGrouping = False
        iGColPattern1.AllowMoving = False
        iGColPattern1.DefaultCellValue = "Cell"
        iGColPattern1.Text = "Col0"
        iGColPattern1.Width = 35
        iGColPattern4.CellStyle = Me.fCellStyleMinMaxCol
        iGColPattern4.DefaultCellValue = "Cell"
        iGColPattern4.MaxWidth = 200
        iGColPattern4.MinWidth = 10
        iGColPattern4.Text = "Min-Max width"
        iGColPattern4.Width = 53
        iGColPattern5.DefaultCellValue = "Cell"
        iGColPattern5.Text = "Col2"
        iGColPattern5.Width = 45
        iGColPattern6.DefaultCellValue = "Cell"
        iGColPattern6.Text = "Col3"
        iGColPattern6.Width = 45
        iGColPattern7.DefaultCellValue = "Cell"
        iGColPattern7.Text = "Col4"
        iGColPattern7.Width = 45
        iGColPattern8.DefaultCellValue = "Cell"
        iGColPattern8.Text = "Col5"
        iGColPattern8.Width = 45
        iGColPattern9.CellStyle = Me.fCellStyleDropDownCol
        iGColPattern9.DefaultCellValue = "Cell"
        iGColPattern9.Text = "DropDown"
        iGColPattern10.CellStyle = Me.fCellStyleEllipsisCol
        iGColPattern10.DefaultCellValue = "Cell"
        iGColPattern10.Text = "Ellipsis"
        Me.fGridMain.Cols.AddRange(New EvteRio.Windows.iGridLib.iGColPattern() {iGColPattern1, iGColPattern4, iGColPattern5, iGColPattern6, iGColPattern7, iGColPattern8, iGColPattern9, iGColPattern10})
        Me.fGridMain.CurCellBackColor = System.Drawing.SystemColors.Window
        Me.fGridMain.CurCellForeColor = System.Drawing.SystemColors.WindowText
        Me.fGridMain.DefaultCol.DefaultCellValue = "Cell"
        Me.fGridMain.DefaultCol.Text = "Col"
        Me.fGridMain.GroupBox.Visible = True
        Me.fGridMain.Header.Height = 19
        Me.fGridMain.HScrollBar.CustomButtons.AddRange(New EvteRio.Windows.iGridLib.iGScrollBarCustomButton() {New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Near, EvteRio.Windows.iGridLib.iGActions.CustomAction10, 0, Nothing, True, Nothing), New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Far, EvteRio.Windows.iGridLib.iGActions.CustomAction10, 1, Nothing, True, Nothing)})
        Me.fGridMain.Location = New System.Drawing.Point(8, 32)
        Me.fGridMain.Name = "fGridMain"
        Me.fGridMain.RowHeader.BackColor = System.Drawing.Color.Empty
        Me.fGridMain.RowHeader.HGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGridMain.RowHeader.VGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGridMain.RowHeader.Visible = True
        Me.fGridMain.RowMode = True
        Me.fGridMain.RowModeHasCurCell = True
        iGRowPattern1.Height = 32
        iGRowPattern5.Height = 32
        iGRowPattern6.Height = 32
        iGRowPattern7.Height = 32
        iGRowPattern8.Height = 32
        iGRowPattern9.Height = 32
        iGRowPattern10.Height = 32
        iGRowPattern11.Height = 32
        iGRowPattern12.Height = 32
        iGRowPattern2.Height = 32
        iGRowPattern3.Height = 32
        iGRowPattern4.Height = 32
        iGCellPattern1.Value = "Row text cell"
        iGCellPattern2.Value = "Cell"
        iGCellPattern3.Value = "Cell"
        iGCellPattern4.Value = "Cell"
        iGCellPattern5.Value = "Cell"
        iGCellPattern6.Value = "Cell"
        iGCellPattern7.Value = "Cell"
        iGCellPattern8.Value = "Cell"
        iGCellPattern9.Value = "Cell"
        iGCellPattern10.Value = "Row text cell"
        iGCellPattern11.Value = "Cell"
        iGCellPattern12.Value = "Cell"
        iGCellPattern13.Value = "Cell"
        iGCellPattern14.Value = "Cell"
        iGCellPattern15.Value = "Cell"
        iGCellPattern16.Value = "Cell"
        iGCellPattern17.Value = "Cell"
        iGCellPattern18.Value = "Cell"
        iGCellPattern19.Value = "Row text cell"
        iGCellPattern20.Value = "Cell"
        iGCellPattern21.Value = "Cell"
        iGCellPattern22.Value = "Cell"
        iGCellPattern23.Value = "Cell"
        iGCellPattern24.Value = "Cell"
        iGCellPattern25.Value = "Cell"
        iGCellPattern26.Value = "Cell"
        iGCellPattern27.Value = "Cell"
        iGCellPattern28.Value = "Row text cell"
        iGCellPattern29.Value = "Cell"
        iGCellPattern30.Value = "Cell"
        iGCellPattern31.Value = "Cell"
        iGCellPattern32.Value = "Cell"
        iGCellPattern33.Value = "Cell"
        iGCellPattern34.Value = "Cell"
        iGCellPattern35.Value = "Cell"
        iGCellPattern36.Value = "Cell"
        iGCellPattern37.Value = "Row text cell"
        iGCellPattern38.Value = "Cell"
        iGCellPattern39.Value = "Cell"
        iGCellPattern40.Value = "Cell"
        iGCellPattern41.Value = "Cell"
        iGCellPattern42.Value = "Cell"
        iGCellPattern43.Value = "Cell"
        iGCellPattern44.Value = "Cell"
        iGCellPattern45.Value = "Cell"
        iGCellPattern46.Value = "Row text cell"
        iGCellPattern47.Value = "Cell"
        iGCellPattern48.Value = "Cell"
        iGCellPattern49.Value = "Cell"
        iGCellPattern50.Value = "Cell"
        iGCellPattern51.Value = "Cell"
        iGCellPattern52.Value = "Cell"
        iGCellPattern53.Value = "Cell"
        iGCellPattern54.Value = "Cell"
        iGCellPattern55.Value = "Row text cell"
        iGCellPattern56.Value = "Cell"
        iGCellPattern57.Value = "Cell"
        iGCellPattern58.Value = "Cell"
        iGCellPattern59.Value = "Cell"
        iGCellPattern60.Value = "Cell"
        iGCellPattern61.Value = "Cell"
        iGCellPattern62.Value = "Cell"
        iGCellPattern63.Value = "Cell"
        iGCellPattern64.Value = "Row text cell"
        iGCellPattern65.Value = "Cell"
        iGCellPattern66.Value = "Cell"
        iGCellPattern67.Value = "Cell"
        iGCellPattern68.Value = "Cell"
        iGCellPattern69.Value = "Cell"
        iGCellPattern70.Value = "Cell"
        iGCellPattern71.Value = "Cell"
        iGCellPattern72.Value = "Cell"
        iGCellPattern73.Value = "Row text cell"
        iGCellPattern74.Value = "Cell"
        iGCellPattern75.Value = "Cell"
        iGCellPattern76.Value = "Cell"
        iGCellPattern77.Value = "Cell"
        iGCellPattern78.Value = "Cell"
        iGCellPattern79.Value = "Cell"
        iGCellPattern80.Value = "Cell"
        iGCellPattern81.Value = "Cell"
        iGCellPattern82.Value = "Row text cell"
        iGCellPattern83.Value = "Cell"
        iGCellPattern84.Value = "Cell"
        iGCellPattern85.Value = "Cell"
        iGCellPattern86.Value = "Cell"
        iGCellPattern87.Value = "Cell"
        iGCellPattern88.Value = "Cell"
        iGCellPattern89.Value = "Cell"
        iGCellPattern90.Value = "Cell"
        iGCellPattern91.Value = "Row text cell"
        iGCellPattern92.Value = "Cell"
        iGCellPattern93.Value = "Cell"
        iGCellPattern94.Value = "Cell"
        iGCellPattern95.Value = "Cell"
        iGCellPattern96.Value = "Cell"
        iGCellPattern97.Value = "Cell"
        iGCellPattern98.Value = "Cell"
        iGCellPattern99.Value = "Cell"
        iGCellPattern100.Value = "Row text cell"
        iGCellPattern101.Value = "Cell"
        iGCellPattern102.Value = "Cell"
        iGCellPattern103.Value = "Cell"
        iGCellPattern104.Value = "Cell"
        iGCellPattern105.Value = "Cell"
        iGCellPattern106.Value = "Cell"
        iGCellPattern107.Value = "Cell"
        iGCellPattern108.Value = "Cell"
        Me.fGridMain.Rows.AddRange(New EvteRio.Windows.iGridLib.iGRowPattern() {iGRowPattern1, iGRowPattern5, iGRowPattern6, iGRowPattern7, iGRowPattern8, iGRowPattern9, iGRowPattern10, iGRowPattern11, iGRowPattern12, iGRowPattern2, iGRowPattern3, iGRowPattern4}, New EvteRio.Windows.iGridLib.iGCellPattern() {iGCellPattern1, iGCellPattern2, iGCellPattern3, iGCellPattern4, iGCellPattern5, iGCellPattern6, iGCellPattern7, iGCellPattern8, iGCellPattern9, iGCellPattern10, iGCellPattern11, iGCellPattern12, iGCellPattern13, iGCellPattern14, iGCellPattern15, iGCellPattern16, iGCellPattern17, iGCellPattern18, iGCellPattern19, iGCellPattern20, iGCellPattern21, iGCellPattern22, iGCellPattern23, iGCellPattern24, iGCellPattern25, iGCellPattern26, iGCellPattern27, iGCellPattern28, iGCellPattern29, iGCellPattern30, iGCellPattern31, iGCellPattern32, iGCellPattern33, iGCellPattern34, iGCellPattern35, iGCellPattern36, iGCellPattern37, iGCellPattern38, iGCellPattern39, iGCellPattern40, iGCellPattern41, iGCellPattern42, iGCellPattern43, iGCellPattern44, iGCellPattern45, iGCellPattern46, iGCellPattern47, iGCellPattern48, iGCellPattern49, iGCellPattern50, iGCellPattern51, iGCellPattern52, iGCellPattern53, iGCellPattern54, iGCellPattern55, iGCellPattern56, iGCellPattern57, iGCellPattern58, iGCellPattern59, iGCellPattern60, iGCellPattern61, iGCellPattern62, iGCellPattern63, iGCellPattern64, iGCellPattern65, iGCellPattern66, iGCellPattern67, iGCellPattern68, iGCellPattern69, iGCellPattern70, iGCellPattern71, iGCellPattern72, iGCellPattern73, iGCellPattern74, iGCellPattern75, iGCellPattern76, iGCellPattern77, iGCellPattern78, iGCellPattern79, iGCellPattern80, iGCellPattern81, iGCellPattern82, iGCellPattern83, iGCellPattern84, iGCellPattern85, iGCellPattern86, iGCellPattern87, iGCellPattern88, iGCellPattern89, iGCellPattern90, iGCellPattern91, iGCellPattern92, iGCellPattern93, iGCellPattern94, iGCellPattern95, iGCellPattern96, iGCellPattern97, iGCellPattern98, iGCellPattern99, iGCellPattern100, iGCellPattern101, iGCellPattern102, iGCellPattern103, iGCellPattern104, iGCellPattern105, iGCellPattern106, iGCellPattern107, iGCellPattern108})
        Me.fGridMain.RowTextEndColFar = 2
        Me.fGridMain.RowTextStartColNear = 2
        Me.fGridMain.RowTextVisible = True
        Me.fGridMain.SearchAsType.SearchCol = Nothing
        Me.fGridMain.SelCellsBackColor = System.Drawing.SystemColors.Highlight
        Me.fGridMain.SelCellsBackColorNoFocus = System.Drawing.SystemColors.Control
        Me.fGridMain.SelCellsForeColor = System.Drawing.SystemColors.HighlightText
        Me.fGridMain.SelCellsForeColorNoFocus = System.Drawing.SystemColors.WindowText
        Me.fGridMain.SelectionMode = EvteRio.Windows.iGridLib.iGSelectionMode.MultiExtended
        Me.fGridMain.SelRowsBackColor = System.Drawing.Color.Empty
        Me.fGridMain.SelRowsBackColorNoFocus = System.Drawing.Color.Empty
        Me.fGridMain.SelRowsForeColor = System.Drawing.Color.Empty
        Me.fGridMain.SelRowsForeColorNoFocus = System.Drawing.Color.Empty
        Me.fGridMain.Size = New System.Drawing.Size(360, 184)
        Me.fGridMain.TabIndex = 1
        Me.fGridMain.VScrollBar.CustomButtons.AddRange(New EvteRio.Windows.iGridLib.iGScrollBarCustomButton() {New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Near, EvteRio.Windows.iGridLib.iGActions.CustomAction10, 0, Nothing, True, Nothing), New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Far, EvteRio.Windows.iGridLib.iGActions.CustomAction10, 1, Nothing, True, Nothing)})
        '
        'fSplitterWatchedEventsProps
        '
        Me.fSplitterWatchedEventsProps.BackColor = System.Drawing.SystemColors.ControlDark
        Me.fSplitterWatchedEventsProps.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fSplitterWatchedEventsProps.Dock = System.Windows.Forms.DockStyle.Right
        Me.fSplitterWatchedEventsProps.Location = New System.Drawing.Point(584, 0)
        Me.fSplitterWatchedEventsProps.Name = "fSplitterWatchedEventsProps"
        Me.fSplitterWatchedEventsProps.Size = New System.Drawing.Size(8, 470)
        Me.fSplitterWatchedEventsProps.TabIndex = 4
        Me.fSplitterWatchedEventsProps.TabStop = False
        '
        'fPanelWatchedEvents
        '
        Me.fPanelWatchedEvents.Controls.Add(Me.fPanelWatchedEventsButtons)
        Me.fPanelWatchedEvents.Controls.Add(Me.fCheckedListBoxWatchedEvents)
        Me.fPanelWatchedEvents.Controls.Add(Me.fLabelWatchedEvents)
        Me.fPanelWatchedEvents.Dock = System.Windows.Forms.DockStyle.Right
        Me.fPanelWatchedEvents.Location = New System.Drawing.Point(384, 0)
        Me.fPanelWatchedEvents.Name = "fPanelWatchedEvents"
        Me.fPanelWatchedEvents.Size = New System.Drawing.Size(200, 470)
        Me.fPanelWatchedEvents.TabIndex = 1
        '
        'fPanelWatchedEventsButtons
        '
        Me.fPanelWatchedEventsButtons.Controls.Add(Me.fButtonClearAll)
        Me.fPanelWatchedEventsButtons.Controls.Add(Me.fButtonCheckAll)
        Me.fPanelWatchedEventsButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fPanelWatchedEventsButtons.Location = New System.Drawing.Point(0, 430)
        Me.fPanelWatchedEventsButtons.Name = "fPanelWatchedEventsButtons"
        Me.fPanelWatchedEventsButtons.Size = New System.Drawing.Size(200, 40)
        Me.fPanelWatchedEventsButtons.TabIndex = 2
        '
        'fButtonClearAll
        '
        Me.fButtonClearAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.fButtonClearAll.Location = New System.Drawing.Point(104, 8)
        Me.fButtonClearAll.Name = "fButtonClearAll"
        Me.fButtonClearAll.Size = New System.Drawing.Size(88, 24)
        Me.fButtonClearAll.TabIndex = 1
        Me.fButtonClearAll.Text = "Clear All"
        '
        'fButtonCheckAll
        '
        Me.fButtonCheckAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.fButtonCheckAll.Location = New System.Drawing.Point(8, 8)
        Me.fButtonCheckAll.Name = "fButtonCheckAll"
        Me.fButtonCheckAll.Size = New System.Drawing.Size(88, 24)
        Me.fButtonCheckAll.TabIndex = 0
        Me.fButtonCheckAll.Text = "Check All"
        '
        'fCheckedListBoxWatchedEvents
        '
        Me.fCheckedListBoxWatchedEvents.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fCheckedListBoxWatchedEvents.CheckOnClick = True
        Me.fCheckedListBoxWatchedEvents.HorizontalScrollbar = True
        Me.fCheckedListBoxWatchedEvents.IntegralHeight = False
        Me.fCheckedListBoxWatchedEvents.Location = New System.Drawing.Point(8, 32)
        Me.fCheckedListBoxWatchedEvents.Name = "fCheckedListBoxWatchedEvents"
        Me.fCheckedListBoxWatchedEvents.Size = New System.Drawing.Size(184, 392)
        Me.fCheckedListBoxWatchedEvents.TabIndex = 1
        '
        'fLabelWatchedEvents
        '
        Me.fLabelWatchedEvents.AutoSize = True
        Me.fLabelWatchedEvents.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fLabelWatchedEvents.Location = New System.Drawing.Point(8, 8)
        Me.fLabelWatchedEvents.Name = "fLabelWatchedEvents"
        Me.fLabelWatchedEvents.Size = New System.Drawing.Size(97, 14)
        Me.fLabelWatchedEvents.TabIndex = 0
        Me.fLabelWatchedEvents.Text = "Watched Events:"
        '
        'fSplitterTestGridWatchedEvents
        '
        Me.fSplitterTestGridWatchedEvents.BackColor = System.Drawing.SystemColors.ControlDark
        Me.fSplitterTestGridWatchedEvents.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fSplitterTestGridWatchedEvents.Dock = System.Windows.Forms.DockStyle.Right
        Me.fSplitterTestGridWatchedEvents.Location = New System.Drawing.Point(376, 0)
        Me.fSplitterTestGridWatchedEvents.MinExtra = 130
        Me.fSplitterTestGridWatchedEvents.MinSize = 200
        Me.fSplitterTestGridWatchedEvents.Name = "fSplitterTestGridWatchedEvents"
        Me.fSplitterTestGridWatchedEvents.Size = New System.Drawing.Size(8, 470)
        Me.fSplitterTestGridWatchedEvents.TabIndex = 3
        Me.fSplitterTestGridWatchedEvents.TabStop = False
        '
        'fPanelTestGridAndTrappedEvents
        '
        Me.fPanelTestGridAndTrappedEvents.Controls.Add(Me.fPanelTestGrid)
        Me.fPanelTestGridAndTrappedEvents.Controls.Add(Me.fSplitterTestGridTrappedEvents)
        Me.fPanelTestGridAndTrappedEvents.Controls.Add(Me.fPanelTrappedEvents)
        Me.fPanelTestGridAndTrappedEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fPanelTestGridAndTrappedEvents.Location = New System.Drawing.Point(0, 0)
        Me.fPanelTestGridAndTrappedEvents.Name = "fPanelTestGridAndTrappedEvents"
        Me.fPanelTestGridAndTrappedEvents.Size = New System.Drawing.Size(376, 470)
        Me.fPanelTestGridAndTrappedEvents.TabIndex = 0
        '
        'fPanelTestGrid
        '
        Me.fPanelTestGrid.Controls.Add(Me.fGridMain)
        Me.fPanelTestGrid.Controls.Add(Me.fLabelTestGrid)
        Me.fPanelTestGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fPanelTestGrid.Location = New System.Drawing.Point(0, 0)
        Me.fPanelTestGrid.Name = "fPanelTestGrid"
        Me.fPanelTestGrid.Size = New System.Drawing.Size(376, 222)
        Me.fPanelTestGrid.TabIndex = 0
        '
        'fLabelTestGrid
        '
        Me.fLabelTestGrid.AutoSize = True
        Me.fLabelTestGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fLabelTestGrid.Location = New System.Drawing.Point(8, 8)
        Me.fLabelTestGrid.Name = "fLabelTestGrid"
        Me.fLabelTestGrid.Size = New System.Drawing.Size(61, 14)
        Me.fLabelTestGrid.TabIndex = 0
        Me.fLabelTestGrid.Text = "Test Grid:"
        '
        'fSplitterTestGridTrappedEvents
        '
        Me.fSplitterTestGridTrappedEvents.BackColor = System.Drawing.SystemColors.ControlDark
        Me.fSplitterTestGridTrappedEvents.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fSplitterTestGridTrappedEvents.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fSplitterTestGridTrappedEvents.Location = New System.Drawing.Point(0, 222)
        Me.fSplitterTestGridTrappedEvents.Name = "fSplitterTestGridTrappedEvents"
        Me.fSplitterTestGridTrappedEvents.Size = New System.Drawing.Size(376, 8)
        Me.fSplitterTestGridTrappedEvents.TabIndex = 2
        Me.fSplitterTestGridTrappedEvents.TabStop = False
        '
        'fPanelTrappedEvents
        '
        Me.fPanelTrappedEvents.Controls.Add(Me.fButtonClearTrapEvents)
        Me.fPanelTrappedEvents.Controls.Add(Me.fLabelTrappedEvents)
        Me.fPanelTrappedEvents.Controls.Add(Me.fGridEvents)
        Me.fPanelTrappedEvents.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fPanelTrappedEvents.Location = New System.Drawing.Point(0, 230)
        Me.fPanelTrappedEvents.Name = "fPanelTrappedEvents"
        Me.fPanelTrappedEvents.Size = New System.Drawing.Size(376, 240)
        Me.fPanelTrappedEvents.TabIndex = 1
        '
        'fButtonClearTrapEvents
        '
        Me.fButtonClearTrapEvents.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonClearTrapEvents.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.fButtonClearTrapEvents.Location = New System.Drawing.Point(280, 4)
        Me.fButtonClearTrapEvents.Name = "fButtonClearTrapEvents"
        Me.fButtonClearTrapEvents.Size = New System.Drawing.Size(88, 24)
        Me.fButtonClearTrapEvents.TabIndex = 1
        Me.fButtonClearTrapEvents.Text = "Clear"
        '
        'fLabelTrappedEvents
        '
        Me.fLabelTrappedEvents.AutoSize = True
        Me.fLabelTrappedEvents.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fLabelTrappedEvents.Location = New System.Drawing.Point(8, 8)
        Me.fLabelTrappedEvents.Name = "fLabelTrappedEvents"
        Me.fLabelTrappedEvents.Size = New System.Drawing.Size(96, 14)
        Me.fLabelTrappedEvents.TabIndex = 0
        Me.fLabelTrappedEvents.Text = "Trapped Events:"
        '
        'fGridEvents
        '
        Me.fGridEvents.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        iGColPattern11.Key = "id"
        iGColPattern11.Text = "#"
        iGColPattern11.Width = 39
        iGColPattern2.Key = "name"
        iGColPattern2.Text = "Event"
        iGColPattern2.Width = 124
        iGColPattern3.Key = "args"
        iGColPattern3.Text = "Arguments"
        iGColPattern3.Width = 446
        Me.fGridEvents.Cols.AddRange(New EvteRio.Windows.iGridLib.iGColPattern() {iGColPattern11, iGColPattern2, iGColPattern3})
        Me.fGridEvents.Header.Height = 19
        Me.fGridEvents.Location = New System.Drawing.Point(8, 32)
        Me.fGridEvents.Name = "fGridEvents"
        Me.fGridEvents.ReadOnly = True
        Me.fGridEvents.RowHeader.BackColor = System.Drawing.Color.Empty
        Me.fGridEvents.RowHeader.HGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGridEvents.RowHeader.VGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGridEvents.SearchAsType.SearchCol = Nothing
        Me.fGridEvents.SelCellsBackColor = System.Drawing.SystemColors.Highlight
        Me.fGridEvents.SelCellsBackColorNoFocus = System.Drawing.SystemColors.Control
        Me.fGridEvents.SelCellsForeColor = System.Drawing.SystemColors.HighlightText
        Me.fGridEvents.SelCellsForeColorNoFocus = System.Drawing.SystemColors.WindowText
        Me.fGridEvents.SelRowsBackColor = System.Drawing.Color.Empty
        Me.fGridEvents.SelRowsBackColorNoFocus = System.Drawing.Color.Empty
        Me.fGridEvents.SelRowsForeColor = System.Drawing.Color.Empty
        Me.fGridEvents.SelRowsForeColorNoFocus = System.Drawing.Color.Empty
        Me.fGridEvents.Size = New System.Drawing.Size(360, 200)
        Me.fGridEvents.TabIndex = 2
        '
        'FormWatchingEvents
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(792, 470)
        Me.Controls.Add(Me.fPanelTestGridAndTrappedEvents)
        Me.Controls.Add(Me.fSplitterTestGridWatchedEvents)
        Me.Controls.Add(Me.fPanelWatchedEvents)
        Me.Controls.Add(Me.fSplitterWatchedEventsProps)
        Me.Controls.Add(Me.fPanelProps)
        Me.Name = "FormWatchingEvents"
        Me.Text = "Watching iGrid Events"
        Me.fPanelProps.ResumeLayout(False)
        Me.fPanelProps.PerformLayout()
        DirectCast(Me.fGridMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fPanelWatchedEvents.ResumeLayout(False)
        Me.fPanelWatchedEvents.PerformLayout()
        Me.fPanelWatchedEventsButtons.ResumeLayout(False)
        Me.fPanelTestGridAndTrappedEvents.ResumeLayout(False)
        Me.fPanelTestGrid.ResumeLayout(False)
        Me.fPanelTestGrid.PerformLayout()
        Me.fPanelTrappedEvents.ResumeLayout(False)
        Me.fPanelTrappedEvents.PerformLayout()
        DirectCast(Me.fGridEvents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
    Private WithEvents fPropertyGrid As PropertyGrid
    Private WithEvents fCheckedListBoxWatchedEvents As CheckedListBox
    Private WithEvents fGridMain As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fGridEvents As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fButtonCheckAll As Button
    Private WithEvents fButtonClearAll As Button
    Private WithEvents fButtonClearTrapEvents As Button
    Private WithEvents fLabelProps As Label
    Private WithEvents fLabelWatchedEvents As Label
    Private WithEvents fPanelTestGrid As Panel
    Private WithEvents fLabelTestGrid As Label
    Private WithEvents fPanelTrappedEvents As Panel
    Private WithEvents fPanelProps As Panel
    Private WithEvents fPanelWatchedEvents As Panel
    Private WithEvents fPanelWatchedEventsButtons As Panel
    Private WithEvents fLabelTrappedEvents As Label
    Private WithEvents fSplitterWatchedEventsProps As Splitter
    Private WithEvents fSplitterTestGridWatchedEvents As Splitter
    Private WithEvents fPanelTestGridAndTrappedEvents As Panel
    Private WithEvents fSplitterTestGridTrappedEvents As Splitter
    Private WithEvents fCellStyleMinMaxCol As iGCellStyle
    Private WithEvents fCellStyleDropDownCol As iGCellStyle
    Private WithEvents fCellStyleEllipsisCol As iGCellStyle
    Private WithEvents fDropDownList As iGDropDownList
End Class
