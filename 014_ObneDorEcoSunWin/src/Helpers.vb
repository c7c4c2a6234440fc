' Toolbar helpers that filter a calendar panel and refetch its data when the choice changes. The
' multi-select user helper lists valid users from the panel's unit of work. On a selection change
' it filters the panel by the chosen keys on Zodpovedny and narrows a user collection to the same
' keys on Oid. The task-state combo maps keys 0, 1 and 2 to no filter, unfinished or finished
' tasks. A nested mouse handler turns wheel scrolling in a timeline view into resource navigation.
Option Compare Text
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors

Public Class VyberUzivateliaViaceriHelper
    Inherits ToolbarCheckedComboHelper

    Dim PanelKalendar As uPanelKalendarEcoSun
    Dim kolekciaUzivatelov As XPCollectionSun

    Protected Overrides Property PrazdnyText() As String = My.Resources.Pro_uPanelKalendarEcoSun_Vsetci
    ''' <summary>
    ''' PanelKalendar must be assigned before NaplnZoznam, because the list query reads
    ''' PanelKalendar.calendarUOW.
    ''' </summary>
    Public Sub New(ByVal lPanel As uPanelKalendarEcoSun, ByVal lBarEditItemVyber As BarEditItem, ByVal pkolekciaUzivatelov As XPCollectionSun)
        MyBase.New()
        VyvolajUplatnitCriteriaPrePrazdnuHodnotu = True
        PanelKalendar = lPanel
        BarEditItemVyber = lBarEditItemVyber
        kolekciaUzivatelov = pkolekciaUzivatelov
        NaplnZoznam()
        Init()
    End Sub
    ''' <summary>
    ''' Swapping the collection re-applies the current selection at once, so the new collection
    ''' shows the same users as the panel filter.
    ''' </summary>
    Public Sub NastavKolekciu(ByVal kolekcia As XPCollectionSun)
        kolekciaUzivatelov = kolekcia
        kolekciaUzivatelov.Criteria = DajCriteriaKolekcie()
    End Sub
    ''' <summary>
    ''' A Nothing selection returns Nothing, which removes the collection filter. Otherwise the keys
    ''' become an In condition on Oid, e.g. keys 3 and 7 give Oid In (3, 7).
    ''' </summary>
    Private Function DajCriteriaKolekcie() As DevExpress.Data.Filtering.CriteriaOperator
        Dim kluce = VybraneKluce
        If kluce Is Nothing Then
            Return Nothing
        Else
            ' Each key is converted to Object so the In operator receives a plain object array.
            Return New DevExpress.Data.Filtering.InOperator("Oid", (From x In kluce Select x).ToList.ConvertAll(Of Object)(Function(x) x).ToArray)
        End If
    End Function
    ''' <summary>
    ''' CriteriaVyber is reset first so an empty selection clears the user filter. The panel
    ''' criteria must be set before FetchData, or the fetch would use the old filter.
    ''' </summary>
    Public Overrides Sub NastavCriteria()
        MyBase.NastavCriteria()
        CriteriaVyber = Nothing
        Dim kluce = VybraneKluce
        If Not kluce Is Nothing Then
            CriteriaVyber = New DevExpress.Data.Filtering.InOperator("Zodpovedny", (From x In kluce Select x).ToList.ConvertAll(Of Object)(Function(x) x).ToArray)
        End If
        PanelKalendar.CriteriaUzivatel = CriteriaVyber
        PanelKalendar.FetchData(True)
        kolekciaUzivatelov.Criteria = DajCriteriaKolekcie()
    End Sub

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
        Dim lItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem
        ' Only users with Neplatny = False are listed, and only Oid and LoginMeno are loaded.
        Dim q = (From x In New XPQuery(Of tUzivatel)(PanelKalendar.calendarUOW) Where x.Neplatny = False Order By x.LoginMeno Select x.Oid, x.LoginMeno).ToList
        For Each lPolozka In (From x In q Order By x.LoginMeno).ToList
            lItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            ' The login name is shown, while Tag carries the Oid.
            lItem.Value = lPolozka.LoginMeno
            lItem.Tag = lPolozka.Oid
            Zoznam.Add(lItem)
        Next
    End Sub
End Class
Public Class VyberStavUlohyHelper
    Inherits ToolbarComboHelper

    Dim PanelKalendar As uPanelKalendarEcoSun
    Public Sub New(ByVal lPanel As uPanelKalendarEcoSun, ByVal lBarEditItemVyber As BarEditItem)
        MyBase.New()
        VyvolajUplatnitCriteriaPrePrazdnuHodnotu = True
        PanelKalendar = lPanel
        BarEditItemVyber = lBarEditItemVyber
        NaplnZoznam()
        Init()
    End Sub
    ''' <summary>
    ''' Key 0 clears the state filter and keys 1 and 2 parse a condition on Dokoncene. Any other key
    ''' leaves the previous filter in place, but the data is still refetched.
    ''' </summary>
    Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ObneDor.Fw.Win.ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        If CType(lToolbarComboItem, PVItem).Kluc = 0 Then
            PanelKalendar.CriteriaPodlaStavuUlohy = Nothing
        ElseIf CType(lToolbarComboItem, PVItem).Kluc = 1 Then
            PanelKalendar.CriteriaPodlaStavuUlohy = DevExpress.Data.Filtering.CriteriaOperator.Parse("Dokoncene = false")
        ElseIf CType(lToolbarComboItem, PVItem).Kluc = 2 Then
            PanelKalendar.CriteriaPodlaStavuUlohy = DevExpress.Data.Filtering.CriteriaOperator.Parse("Dokoncene = True")
        End If
        PanelKalendar.FetchData(True)
    End Sub

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
        Dim itm As PVItem

        ' Zoznam is keyed by Kluc, so each item's key doubles as its lookup value in
        ' NastavCriteria.
        itm = New PVItem
        itm.Nazov = My.Resources.Pro_uPanelGridProjektUloha_Vsetky
        itm.Kluc = 0
        Zoznam.Add(itm.Kluc, itm)

        itm = New PVItem
        itm.Nazov = My.Resources.Pro_uPanelGridProjektUloha_Nedokoncene
        itm.Kluc = 1
        Zoznam.Add(itm.Kluc, itm)

        itm = New PVItem
        itm.Nazov = My.Resources.MdiNavDokoncene
        itm.Kluc = 2
        Zoznam.Add(itm.Kluc, itm)
    End Sub
    Private Class PVItem
        Inherits ToolbarComboItem
        Public Nazov As String = String.Empty
        ''' <summary>
        ''' The combo shows Nazov because the item's text comes from ToString.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Nazov
        End Function
    End Class
    ''' <summary>
    ''' Wraps the existing mouse service and passes every call through except wheel events in a
    ''' timeline view.
    ''' </summary>
    Public Class MyMouseHandlerService
        Inherits DevExpress.Services.MouseHandlerServiceWrapper
        Dim provider As IServiceProvider
        Public Sub New(ByVal provider As IServiceProvider, ByVal service As DevExpress.Services.IMouseHandlerService)
            MyBase.New(service)
            Me.provider = provider
        End Sub

        Public Overrides Sub OnMouseWheel(ByVal e As DevExpress.Portable.Input.PortableMouseEventArgs)

            Dim isScheduler As Boolean = False

            ' The check passes only when the provider is a bSchedulerControl whose active view is
            ' Timeline.
            If TypeOf provider Is bSchedulerControl AndAlso Not (provider Is Nothing) Then
                If CType(provider, bSchedulerControl).ActiveView.Type = DevExpress.XtraScheduler.SchedulerViewType.Timeline Then
                    isScheduler = True
                End If
            End If

            If isScheduler Then
                Dim control As DevExpress.XtraScheduler.SchedulerControl = TryCast(provider, DevExpress.XtraScheduler.SchedulerControl)
                ' A positive Delta (wheel up) moves back through resources. Zero or a negative
                ' Delta moves forward.
                If e.Delta > 0 Then
                    control.Services.ResourceNavigation.NavigateBackward()
                Else
                    control.Services.ResourceNavigation.NavigateForward()
                End If
            Else
                ' Other views and providers keep the default wheel behaviour.
                MyBase.OnMouseWheel(e)
            End If
        End Sub

    End Class
End Class
