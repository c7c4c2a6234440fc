' Two classes hold a unit of work, a collection and a grid panel, and from them pick one
' persistent object to work on. Each SetSourceObject overload stores this context and chooses the
' object: the focused grid row when a panel is known, otherwise the first item of the collection.
' VypocetVykazovZP then hands that object, with the stored unit of work, to
' ObneDor.EcoSun.Data.VypocetVykazuZP. SetSourceObject must therefore run before any calculation
' method, or uow and sourceObject are still Nothing.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSplashScreen
Imports System.Windows.Forms


Namespace SelneRix.Win.Pam


''' <summary>
''' Trida zajisti generovani definici vykazu SSP, , ..
''' </summary>
Public Class VypocetVykazovSP
#Region "Declarations"
    Public uow As UnitOfWorkSun
    Public MainCollection As XPCollectionSun
    Public sourcePanel As uPanelGrid
    Public sourceObject As XPObjectObneDor
#End Region

#Region "Public functions"

    ''' <summary>
    ''' Set by both overloads of this class alongside uow and MainCollection.
    ''' </summary>
    Public CharakterDavky As enumCharakterDavky


    Public Sub New()

    End Sub

    ''' <summary>
    ''' Takes the unit of work directly and never assigns sourcePanel, so a panel stored by an
    ''' earlier panel-overload call still decides sourceObject. With no panel and an empty or
    ''' Nothing collection, sourceObject keeps its previous value.
    ''' </summary>
    Public Sub SetSourceObject(ByVal lUow As UnitOfWorkSun, ByVal lMainCollection As XPCollectionSun, ByVal in_CharakterDavky As enumCharakterDavky)
        uow = lUow
        MainCollection = lMainCollection
        CharakterDavky = in_CharakterDavky
        If sourcePanel IsNot Nothing Then
            sourceObject = CType(sourcePanel.GridView.GetRow(sourcePanel.GridView.FocusedRowHandle), XPObjectObneDor)
        Else
            If MainCollection IsNot Nothing Then
                If MainCollection.Count > 0 Then
                    sourceObject = CType(MainCollection(0), XPObjectObneDor)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A Nothing panel leaves uow and sourcePanel unchanged, so an earlier panel is still used
    ''' below.
    ''' </summary>
    Public Sub SetSourceObject(ByVal lSourcePanel As uPanelGrid, ByVal lMainCollection As XPCollectionSun, ByVal in_CharakterDavky As enumCharakterDavky)
        If lSourcePanel IsNot Nothing Then
            uow = lSourcePanel.Uow
            sourcePanel = lSourcePanel
        End If
        MainCollection = lMainCollection
        CharakterDavky = in_CharakterDavky
        If sourcePanel IsNot Nothing Then
            ' If GetRow returns Nothing, for example when no row is focused, sourceObject becomes
            ' Nothing and the collection is not tried.
            sourceObject = CType(sourcePanel.GridView.GetRow(sourcePanel.GridView.FocusedRowHandle), XPObjectObneDor)
        Else
            If MainCollection IsNot Nothing Then
                If MainCollection.Count > 0 Then
                    sourceObject = CType(MainCollection(0), XPObjectObneDor)
                End If
            End If
        End If
    End Sub

#End Region

End Class
''' <summary>
''' Trida zajisti generovani definici vykazu CZP, CZP, Dividendy, ..
''' </summary>
Public Class VypocetVykazovZP
#Region "Declarations"
    Public uow As UnitOfWorkSun
    Public MainCollection As XPCollectionSun
    Public sourcePanel As uPanelGrid
    Public sourceObject As XPObjectObneDor


#End Region

#Region "Public functions"


    Public Sub New()

    End Sub

    ''' <summary>
    ''' Same rules as the unit-of-work overload of VypocetVykazovSP, without CharakterDavky.
    ''' </summary>
    Public Sub SetSourceObject(ByVal lUow As UnitOfWorkSun, ByVal lMainCollection As XPCollectionSun)
        uow = lUow
        MainCollection = lMainCollection
        If sourcePanel IsNot Nothing Then
            sourceObject = CType(sourcePanel.GridView.GetRow(sourcePanel.GridView.FocusedRowHandle), XPObjectObneDor)
        Else
            If MainCollection IsNot Nothing Then
                If MainCollection.Count > 0 Then
                    sourceObject = CType(MainCollection(0), XPObjectObneDor)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A Nothing panel keeps the previously stored uow and sourcePanel.
    ''' </summary>
    Public Sub SetSourceObject(ByVal lSourcePanel As uPanelGrid, ByVal lMainCollection As XPCollectionSun)

        If lSourcePanel IsNot Nothing Then
            uow = lSourcePanel.Uow
            sourcePanel = lSourcePanel
        End If
        MainCollection = lMainCollection

        If sourcePanel IsNot Nothing Then
            ' CType raises an exception if the focused row is not an XPObjectObneDor.
            sourceObject = CType(sourcePanel.GridView.GetRow(sourcePanel.GridView.FocusedRowHandle), XPObjectObneDor)
        Else
            If MainCollection IsNot Nothing Then
                If MainCollection.Count > 0 Then
                    sourceObject = CType(MainCollection(0), XPObjectObneDor)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a new calculator on the stored uow for every call and passes sourceObject, so both
    ''' must be set first.
    ''' </summary>
    Public Sub VypocetVykazuZamestnavatela()
        Dim csum = New ObneDor.EcoSun.Data.VypocetVykazuZP(uow)
        csum.VypocetVykazZamestnavatel(sourceObject)

    End Sub
    ''' <summary>
    ''' Same pattern as VypocetVykazuZamestnavatela, calling VypocetVykazDividendy instead.
    ''' </summary>
    Public Sub VypocetVykazuDividendy()
        Dim csum = New ObneDor.EcoSun.Data.VypocetVykazuZP(uow)
        csum.VypocetVykazDividendy(sourceObject)
    End Sub

#End Region
End Class


End Namespace
