''' <summary>
''' What a detail (edit) form is opened with: the object or its type, the edit mode, the unit of work and whether
''' the form commits it, the window framework and the grid/parent it was opened from.
''' </summary>
Public Class EditDetailParametre
    Public EditObject As XPObjectBase
    Public EditObjectType As Type
    Public EditMod As EditMod = EditMod.Oprava
    Public AplikaciaWin As AplikaciaWin
    Public Uow As UnitOfWorkSun
    Public UseMyUow As Boolean
    Public Commit As Boolean = True
    Public PanelGrid As uPanelGrid
    Public ParentObject As Object
    Public ParentControl As Object
    Public DetailMember As String
    Public PomocnyObjekt As Object
    Public PomocnyPColumn As String
    Public TypEditForm As Type
    ''' <summary>The layout the edit form loads (the grid panel's TypLayout).</summary>
    Public TypLayout As String
    ''' <summary>A second helper object handed to the edit form (the object the window was opened for).</summary>
    Public PomocnyPObject As Object
    ''' <summary>Set by a caller that opens the edit form from another edit form (its parent); the form then leaves out
    ''' what would open that parent again (m020: the Melvavel plan and info panels).</summary>
    Public VolalRodic As Boolean
    ''' <summary>The data source the edit form's lists are filled from: the one the caller gives, else the list of the
    ''' grid panel the form was opened from (e.g. the record's rights EditOpravnenia checks its new row against).</summary>
    Public Property DataSource As Object
        Get
            Return If(_DataSource, PanelGrid?.DataSource)
        End Get
        Set(value As Object)
            _DataSource = value
        End Set
    End Property
    Private _DataSource As Object
    ''' <summary>The year the edited record belongs to.</summary>
    Public Rok As String
    Public FormParam As FormParam
    Public Import As Boolean
    Public Export As Boolean
End Class
