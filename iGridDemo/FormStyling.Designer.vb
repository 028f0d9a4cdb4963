<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormStyling
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStyling))
        Me.linkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.label1 = New System.Windows.Forms.Label()
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid()
        Me.IGrid1DefaultCellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.IGrid1DefaultColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.IGrid1RowTextColCellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.fRadioButtonStyleOffice2007Silver = New System.Windows.Forms.RadioButton()
        Me.fRadioButtonStyleOffice2003 = New System.Windows.Forms.RadioButton()
        Me.fRadioButtonStyleOffice2007Blue = New System.Windows.Forms.RadioButton()
        Me.fRadioButtonStyleDefault = New System.Windows.Forms.RadioButton()
        Me.iGDropDownList1 = New EvteRio.Windows.iGridLib.iGDropDownList()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'linkLabel1
        '
        Me.linkLabel1.AutoSize = True
        Me.linkLabel1.Location = New System.Drawing.Point(197, 41)
        Me.linkLabel1.Name = "linkLabel1"
        Me.linkLabel1.Size = New System.Drawing.Size(178, 13)
        Me.linkLabel1.TabIndex = 5
        Me.linkLabel1.TabStop = True
        Me.linkLabel1.Text = "http://www.componentfactory.com/"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(9, 9)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(562, 32)
        Me.label1.TabIndex = 4
        Me.label1.Text = resources.GetString("label1.Text")
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fGrid.DefaultCol.CellStyle = Me.IGrid1DefaultCellStyle
        Me.fGrid.DefaultCol.ColHdrStyle = Me.IGrid1DefaultColHdrStyle
        Me.fGrid.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fGrid.Header.Height = 19
        Me.fGrid.Location = New System.Drawing.Point(12, 72)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.RowTextCol.CellStyle = Me.IGrid1RowTextColCellStyle
        Me.fGrid.Size = New System.Drawing.Size(390, 261)
        Me.fGrid.TabIndex = 6
        Me.fGrid.TreeCol = Nothing
        Me.fGrid.TreeLines.Color = System.Drawing.SystemColors.WindowText
        '
        'groupBox1
        '
        Me.groupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupBox1.Controls.Add(Me.fRadioButtonStyleOffice2007Silver)
        Me.groupBox1.Controls.Add(Me.fRadioButtonStyleOffice2003)
        Me.groupBox1.Controls.Add(Me.fRadioButtonStyleOffice2007Blue)
        Me.groupBox1.Controls.Add(Me.fRadioButtonStyleDefault)
        Me.groupBox1.Location = New System.Drawing.Point(419, 72)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(141, 115)
        Me.groupBox1.TabIndex = 7
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "iGrid.NET Style"
        '
        'fRadioButtonStyleOffice2007Silver
        '
        Me.fRadioButtonStyleOffice2007Silver.AutoSize = True
        Me.fRadioButtonStyleOffice2007Silver.Location = New System.Drawing.Point(6, 65)
        Me.fRadioButtonStyleOffice2007Silver.Name = "fRadioButtonStyleOffice2007Silver"
        Me.fRadioButtonStyleOffice2007Silver.Size = New System.Drawing.Size(109, 17)
        Me.fRadioButtonStyleOffice2007Silver.TabIndex = 3
        Me.fRadioButtonStyleOffice2007Silver.Text = "Office 2007 Silver"
        Me.fRadioButtonStyleOffice2007Silver.UseVisualStyleBackColor = True
        '
        'fRadioButtonStyleOffice2003
        '
        Me.fRadioButtonStyleOffice2003.AutoSize = True
        Me.fRadioButtonStyleOffice2003.Location = New System.Drawing.Point(6, 88)
        Me.fRadioButtonStyleOffice2003.Name = "fRadioButtonStyleOffice2003"
        Me.fRadioButtonStyleOffice2003.Size = New System.Drawing.Size(80, 17)
        Me.fRadioButtonStyleOffice2003.TabIndex = 2
        Me.fRadioButtonStyleOffice2003.Text = "Office 2003"
        Me.fRadioButtonStyleOffice2003.UseVisualStyleBackColor = True
        '
        'fRadioButtonStyleOffice2007Blue
        '
        Me.fRadioButtonStyleOffice2007Blue.AutoSize = True
        Me.fRadioButtonStyleOffice2007Blue.Location = New System.Drawing.Point(6, 42)
        Me.fRadioButtonStyleOffice2007Blue.Name = "fRadioButtonStyleOffice2007Blue"
        Me.fRadioButtonStyleOffice2007Blue.Size = New System.Drawing.Size(104, 17)
        Me.fRadioButtonStyleOffice2007Blue.TabIndex = 1
        Me.fRadioButtonStyleOffice2007Blue.Text = "Office 2007 Blue"
        Me.fRadioButtonStyleOffice2007Blue.UseVisualStyleBackColor = True
        '
        'fRadioButtonStyleDefault
        '
        Me.fRadioButtonStyleDefault.AutoSize = True
        Me.fRadioButtonStyleDefault.Location = New System.Drawing.Point(6, 19)
        Me.fRadioButtonStyleDefault.Name = "fRadioButtonStyleDefault"
        Me.fRadioButtonStyleDefault.Size = New System.Drawing.Size(59, 17)
        Me.fRadioButtonStyleDefault.TabIndex = 0
        Me.fRadioButtonStyleDefault.Text = "Default"
        Me.fRadioButtonStyleDefault.UseVisualStyleBackColor = True
        '
        'iGDropDownList1
        '
        Me.iGDropDownList1.BackColor = System.Drawing.Color.Empty
        Me.iGDropDownList1.ForeColor = System.Drawing.Color.Empty
        Me.iGDropDownList1.SelItemBackColor = System.Drawing.Color.Empty
        Me.iGDropDownList1.SelItemForeColor = System.Drawing.Color.Empty
        '
        'FormStyling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 345)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.linkLabel1)
        Me.Controls.Add(Me.label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormStyling"
        Me.Text = "Styling Sample"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents linkLabel1 As System.Windows.Forms.LinkLabel
    Private WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Friend WithEvents IGrid1DefaultCellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Friend WithEvents IGrid1DefaultColHdrStyle As EvteRio.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents IGrid1RowTextColCellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents fRadioButtonStyleOffice2007Silver As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonStyleOffice2003 As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonStyleOffice2007Blue As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonStyleDefault As System.Windows.Forms.RadioButton
    Friend WithEvents iGDropDownList1 As EvteRio.Windows.iGridLib.iGDropDownList
End Class
