''' <summary>
''' Base of the framework's data panels (the grid panel and its kin): the hooks a panel runs around its
''' initialisation and its parent form's load, the saved-controls hooks and the browse-only mode.
''' </summary>
Public Class bPanelData
    Inherits bXtraUserControl

    ''' <summary>Raised before a panel opens an edit form; a handler may stop it.</summary>
    Public Event PredEditForm(EditMod As EditMod, ByRef nespusti As Boolean)

    Private _jePrezeraciMod As Boolean

    ''' <summary>The grid panel this panel is a child of (its rows follow the parent's focused row).</summary>
    Public WithEvents ParentPanel As uPanelGrid

    ''' <summary>Browse-only panel: nothing may be changed through it.</summary>
    Public Overridable Property jePrezeraciMod As Boolean
        Get
            Return _jePrezeraciMod
        End Get
        Set(value As Boolean)
            _jePrezeraciMod = value
        End Set
    End Property

    ''' <summary>Runs before the panel sets itself up.</summary>
    Public Overridable Sub PredInit()
    End Sub

    ''' <summary>Runs after the panel has set itself up.</summary>
    Public Overridable Sub PoInit()
    End Sub

    ''' <summary>Runs when the form holding the panel loads.</summary>
    Public Overridable Sub ParentFormLoad(sender As Object, e As EventArgs)
    End Sub

    Public Overridable Sub SaveControls(ByVal AkySubor As String)
    End Sub

    Public Overridable Sub SaveControls(ByVal AkySubor As String, ByVal NameDir As String)
        SaveControls(AkySubor)
    End Sub

    Public Overridable Sub RestoreControls(ByVal AkySubor As String)
    End Sub

    Public Overridable Sub RestoreControls(ByVal AkySubor As String, ByRef NameDir As String)
        RestoreControls(AkySubor)
    End Sub

    ''' <summary>Joins the panel to the data source of the grid panel it belongs to.</summary>
    Public Overridable Sub ConnectPanelDataSource(ByVal PanelGrid As uPanelGrid)
    End Sub

    ''' <summary>Parts the panel from the grid panel's data source again.</summary>
    Public Overridable Sub DisconnectPanelDataSource(ByVal PanelGrid As uPanelGrid)
    End Sub

    ''' <summary>Told when a sibling panel is shown or hidden.</summary>
    Public Overridable Sub OnPanelVisibleChanged(ByVal panel As bPanelData)
    End Sub

    ''' <summary>A child panel shown or hidden (its tab picked) in a window that is up tells itself, so its parent binds the
    ''' visible children anew; while the window loads, its Load binds them.</summary>
    Protected Overrides Sub OnVisibleChanged(e As EventArgs)
        MyBase.OnVisibleChanged(e)
        If ParentPanel IsNot Nothing AndAlso If(TryCast(FindForm(), bXtraForm)?.Loaded, False) Then OnPanelVisibleChanged(Me)
    End Sub

    ''' <summary>Asks the handlers whether an edit form may open; True when one stops it.</summary>
    Protected Function RaisePredEditForm(lEditMod As EditMod) As Boolean
        Dim nespusti As Boolean = False
        RaiseEvent PredEditForm(lEditMod, nespusti)
        Return nespusti
    End Function

    Protected Overrides Sub Dispose(disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
End Class
