' Shows one data object in a panel's controls, taking that object either from the focused row of a
' parent grid panel or from an object passed in directly for editing. InitAsGridChild records the
' parent, picks a binding route by the grid's server mode, registers the panel among the parent's
' child panels and binds the currently focused object. RefreshDataOdParenta repeats that binding
' later and then raises RefreshDataFromParent, so it depends on InitAsGridChild having set
' ParentPanel and the stored collection. Actual filling of controls happens in the empty
' overridable hooks.
Imports ObneDor.Fw.Base

Public Class uPanelControls
    Inherits bPanelData

    Public Event RefreshDataFromParent()

    Public Rezim As ePanelRezim   'Editacia je jednosuborovy panel, hlavny objekt vo formulari alebo Child, ktory sa prenasa medzi formulami (grid->Form)
    ''' <summary>
    ''' Set only by InitAsGridChild and reused on every rebind from the parent, so it stays Nothing
    ''' in ChildEdit mode.
    ''' </summary>
    Private _mainCollection As Object
    Protected oApplikaciaWin As AplikaciaWin

    Public Sub New()
        InitializeComponent()
        Rezim = ePanelRezim.Nedefinovany

    End Sub

    ' Pri jednoduchy object sa musí volať zvonka
    Public Sub RefreshDataOdParenta()
        ' Reads ParentPanel, so it must follow InitAsGridChild.
        BindParentObject(ParentPanel.Data.GetFocusedDataObject(ParentPanel.GridView), _mainCollection)
        RaiseEvent RefreshDataFromParent()
    End Sub

    Public Sub InitAsGridChild(ByVal lParentPanel As uPanelGrid, ByVal MainCollection As Object, ByVal lAplikaciaWin As AplikaciaWin)
        Rezim = ePanelRezim.ChildPanel
        ParentPanel = lParentPanel
        ' A server-mode grid fills the controls from the focused object once, while any other grid
        ' binds them to the whole collection.
        If ParentPanel.GridView.IsServerMode Then
            Me.ConnectPanelDataSource(lParentPanel)
        Else
            AddDataBindings(MainCollection)
        End If
        ' The Contains check means calling InitAsGridChild again does not register the panel
        ' twice.
        If Not ParentPanel.ChildPanels.Contains(Me) Then ParentPanel.ChildPanels.Add(Me)
        _mainCollection = MainCollection
        oApplikaciaWin = lAplikaciaWin
        BindParentObject(ParentPanel.Data.GetFocusedDataObject(ParentPanel.GridView), _mainCollection)
    End Sub

    Public Overridable Sub InitAsChildEdit(ByVal lEditObject As Object, ByRef lEditCollection As Object, ByVal lAplikaciaWin As AplikaciaWin)
        Rezim = ePanelRezim.ChildEdit
        oApplikaciaWin = lAplikaciaWin
        BindParentObject(lEditObject, lEditCollection)
    End Sub


    ''' <summary>
    ''' When there is no object, for example when the grid has no focused row, the controls are
    ''' reset instead of bound.
    ''' </summary>
    Private Sub BindParentObject(ByRef lParentObject As Object, ByVal lEditCollection As Object)
        If lParentObject IsNot Nothing Then
            BindPanelControls(lParentObject, lEditCollection)
        Else
            ResetToDefaultValues()
        End If
    End Sub


    Protected Overridable Sub BindPanelControls(ByVal lParentObject As Object, ByVal lEditCollection As Object)
    End Sub
    Protected Overridable Sub ResetToDefaultValues()
    End Sub


    Public Overridable Overloads Sub AddDataBindings(ByVal MainCollection As Object)

    End Sub

    ''' <summary>
    ''' Unlike BindParentObject, this leaves the controls unchanged when no row is focused.
    ''' </summary>
    Public Overrides Sub ConnectPanelDataSource(ByVal PanelGrid As uPanelGrid)

        Dim lObject As ObneDor.Fw.Data.XPObjectObneDor
        lObject = PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView)
        If lObject IsNot Nothing Then
            RefreshControlsValues(lObject)
        End If
        lObject = Nothing

    End Sub

    Public Overridable Sub RefreshControlsValues(ByVal lFocusedDataObject As ObneDor.Fw.Data.XPObjectObneDor)

    End Sub

    Public Overrides Sub OnPanelVisibleChanged(ByVal panel As bPanelData)
        ' Only when a parent panel is set, a visibility change makes the parent refresh the data
        ' of all its child panels.
        If Me.ParentPanel Is Nothing = False Then
            ParentPanel.Data.RefreshChildPanelsData()
        End If
    End Sub

End Class
