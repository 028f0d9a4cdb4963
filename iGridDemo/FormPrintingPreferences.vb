' Lets the user edit an iGPrintManager's settings in a property grid. The grid the manager held at
' construction is saved and written back to the manager when the dialog closes.
Imports EvteRio.Windows.iGridLib.Printing


Partial Public Class FormPrintingPreferences ' Dialog
    Public Sub New(ByVal manager As iGPrintManager)
        MyBase.New()
        ' A null manager is rejected before any designer setup runs.
        If IsNothing(manager) Then
            Throw New ArgumentNullException
        End If
        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        Me.fGrid = manager.Grid
        Me.fPropertyGrid.SelectedObject = manager
        'Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub FormPrintingPreferences_Load(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = DemoTools.AppIcon
    End Sub

    Private fGrid As EvteRio.Windows.iGridLib.iGrid

    Private Sub FormPrintingPreferences_Closed(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Re-applies the saved grid to the object shown in the property grid.
        CType(Me.fPropertyGrid.SelectedObject, iGPrintManager).Grid = Me.fGrid
    End Sub
End Class
