''' <summary>
''' Exposes an iGrid's scroll bar settings as one object whose properties read and write straight
''' through to the grid's ScrollBarSettings, HScrollBar and VScrollBar, so it holds no state beyond
''' the grid passed to its constructor. The ShouldSerialize functions follow the component model
''' naming pattern and report each matching property as not needing to be persisted.
''' </summary>
Friend Class ScrollBarProperties

    ''' <summary>
    ''' Every property dereferences this field, so the constructor must receive a non-null grid or
    ''' each access will fail.
    ''' </summary>
    Private fGrid As EvteRio.Windows.iGridLib.iGrid
    Public Sub New(ByVal igrid As EvteRio.Windows.iGridLib.iGrid)
        fGrid = igrid
    End Sub

#Region "Serialize Properties"

    ''' <summary>
    ''' Returning False keeps Appearance out of serialized output regardless of its current value.
    ''' </summary>
    Private Function ShouldSerializeAppearance() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeUseXPStyles() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeHScrollBarVisibility() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeVScrollBarVisibility() As Boolean
        Return False
    End Function

#End Region

#Region "Properties"

    Public Property Appearance() As EvteRio.Windows.iGridLib.iGControlPaintAppearance
        Get
            Return fGrid.ScrollBarSettings.Appearance
        End Get
        Set(ByVal value As EvteRio.Windows.iGridLib.iGControlPaintAppearance)
            fGrid.ScrollBarSettings.Appearance = value
        End Set
    End Property

    Public Property UseXPStyles() As Boolean
        Get
            Return fGrid.ScrollBarSettings.UseXPStyles
        End Get
        Set(ByVal value As Boolean)
            fGrid.ScrollBarSettings.UseXPStyles = value
        End Set
    End Property

    Public Property HScrollBarVisibility() As EvteRio.Windows.iGridLib.iGScrollBarVisibility
        Get
            Return fGrid.HScrollBar.Visibility
        End Get
        Set(ByVal value As EvteRio.Windows.iGridLib.iGScrollBarVisibility)
            fGrid.HScrollBar.Visibility = value
        End Set
    End Property

    ''' <summary>
    ''' Has no setter; buttons are changed through the collection the horizontal scroll bar returns.
    ''' </summary>
    Public ReadOnly Property HScrollBarCustomButtons() As EvteRio.Windows.iGridLib.iGScrollBarCustomButtonCollection
        Get
            Return fGrid.HScrollBar.CustomButtons
        End Get
    End Property

    Public Property VScrollBarVisibility() As EvteRio.Windows.iGridLib.iGScrollBarVisibility
        Get
            Return fGrid.VScrollBar.Visibility
        End Get
        Set(ByVal value As EvteRio.Windows.iGridLib.iGScrollBarVisibility)
            fGrid.VScrollBar.Visibility = value
        End Set
    End Property

    Public ReadOnly Property VScrollBarCustomButtons() As EvteRio.Windows.iGridLib.iGScrollBarCustomButtonCollection
        Get
            Return fGrid.VScrollBar.CustomButtons
        End Get
    End Property

#End Region

End Class
