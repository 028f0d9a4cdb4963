Imports System.Diagnostics
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System
Imports Microsoft.VisualBasic
Imports EvteRio.Windows.iGridLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMultithreading
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid

#Region " Windows Form Designer generated code "

    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.Size = New System.Drawing.Size(264, 373)
        Me.fGrid.TabIndex = 0
        '
        'FormMultithreading
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(264, 373)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "FormMultithreading"
        Me.Text = "Multithreading"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Me.fThread1?.Abort()
        Me.fThread2?.Abort()
        Me.fThread3?.Abort()
        Me.fThread1?.Join()
        Me.fThread2?.Join()
        Me.fThread3?.Join()

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
