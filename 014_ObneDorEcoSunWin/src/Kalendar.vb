' Two toolbar combo helpers filter a calendar panel's appointments, one by responsible user and
' one by a checked set of cases; a small holder class groups a scheduler control, an appointment
' and a recurrence-form flag. Each helper's constructor stores the panel and bar item, fills its
' list from the panel's calendarUOW, then calls Init, so that unit of work must exist before
' construction. A selection becomes a criteria written to the panel's CriteriaUzivatel, after
' which FetchData(True) reloads the data.
Imports System.Linq
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSpreadsheet.Model
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class PomocnyObjektScheduler

  Public control As DevExpress.XtraScheduler.SchedulerControl
  Public apt As DevExpress.XtraScheduler.Appointment
  Public openRecurrenceForm As Boolean

End Class

Public Class VyberUzivatelovHelper : Inherits ToolbarComboHelper

  Private PanelKalendar As uPanelKalendarEcoSun


  Public Sub New(ByVal lPanel As uPanelKalendarEcoSun, ByVal lBarEditItemVyber As BarEditItem)
    VyvolajUplatnitCriteriaPrePrazdnuHodnotu = True
    PanelKalendar = lPanel
    BarEditItemVyber = lBarEditItemVyber
    NaplnZoznam()
    Init()
  End Sub

  Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
    MyBase.NastavCriteria(lToolbarComboItem)
    Dim udaj As Guid = lToolbarComboItem.Kluc
    ' Guid.Empty is the key of the "all" entry added first in NaplnZoznam, so choosing it clears
    ' the user filter.
    If udaj = Guid.Empty Then
      PanelKalendar.CriteriaUzivatel = Nothing
    Else
      PanelKalendar.CriteriaUzivatel = DevExpress.Data.Filtering.CriteriaOperator.Parse("Zodpovedny.Oid=?", lToolbarComboItem.Kluc)
    End If
    ' In Obvofen mode the resource filter is set before FetchData so that the fetch uses it.
    If PanelKalendar.oAplikaciaData.SpolocneAppData.Obvofen Then
      NastavObvofenCriteria(lToolbarComboItem)
      PanelKalendar.BSchedulerControl1.OptionsView.NavigationButtons.Visibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Never
    End If
    PanelKalendar.FetchData(True)

  End Sub


  ''' <summary>
  ''' Limits visible resources by the chosen user's group number; with no user found, or group
  ''' number 0, the resource filter is cleared.
  ''' </summary>
  Private Sub NastavObvofenCriteria(ByVal lToolbarComboItem As ToolbarComboItem)

    Dim oUzivatel As tUzivatel = Nothing
    Dim udaj As Guid = lToolbarComboItem.Kluc
    If udaj <> Guid.Empty Then oUzivatel = PanelKalendar.calendarUOW.GetObjectByKey(Of tUzivatel)(lToolbarComboItem.Kluc)
    If oUzivatel Is Nothing Then
      PanelKalendar.XPCollectionSunResource.Criteria = Nothing
    Else
      Dim loginMeno As Integer = CInt(oUzivatel.Skupina.CisloSkupiny)
      If loginMeno = 0 Then
        PanelKalendar.XPCollectionSunResource.Criteria = Nothing
      Else
        ' Example: a group number of 3 keeps only resources whose NazovCislo is 3 or less.
        PanelKalendar.XPCollectionSunResource.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("NazovCislo<=?", loginMeno)
      End If
    End If

  End Sub

  Public Overrides Sub NaplnZoznam()

    Dim oItem As UzivatelItem
    MyBase.NaplnZoznam()

    Dim oReader As New DevExpress.Xpo.XPQuery(Of tUloha)(PanelKalendar.calendarUOW)
    ' Grouping tasks that are shown in the calendar and have a responsible user yields each such
    ' user once, so list keys do not repeat.
    Dim oResult = (From u In oReader
                   Where u.Kalendar = True AndAlso u.Zodpovedny IsNot Nothing
                   Group u By u.Zodpovedny Into g = Group)

    Dim zoznamUzivatelov As List(Of tUzivatel) = (From pu In oResult
                                                  Let u As tUzivatel = pu.Zodpovedny
                                                  Select u).ToList
    ' Users marked Neplatny are dropped in memory, after the query has run.
    zoznamUzivatelov = zoznamUzivatelov.Where(Function(u) u.Neplatny = False).ToList()

    oItem = New UzivatelItem
    oItem.Nazov = My.Resources.Pro_uPanelKalendarEcoSun_Vsetci
    oItem.Kluc = Guid.Empty
    Zoznam.Add(oItem.Kluc, oItem)

    ' Users are shown sorted by login name, which is also their display text; the key is the
    ' user's Oid.
    For Each Uzivatel As tUzivatel In zoznamUzivatelov.OrderBy(Function(x) x.LoginMeno)
      oItem = New UzivatelItem
      oItem.Nazov = Uzivatel.LoginMeno
      oItem.Kluc = Uzivatel.Oid
      Zoznam.Add(oItem.Kluc, oItem)
    Next

  End Sub

  Private Class UzivatelItem : Inherits ToolbarComboItem

    Public Nazov As String = String.Empty

    Public Overrides Function ToString() As String
      Return Nazov
    End Function

  End Class

End Class

Public Class VyberPripadovHelper : Inherits ToolbarCheckedComboHelper

  Private PanelKalendar As uPanelKalendarEcoSun
  Private kolekciaPripadov As XPCollectionSun


  Public Sub New(ByVal lPanel As uPanelKalendarEcoSun, ByVal lBarEditItemVyber As BarEditItem, ByVal pkolekciaUzivatelov As XPCollectionSun)
    VyvolajUplatnitCriteriaPrePrazdnuHodnotu = True
    PanelKalendar = lPanel
    BarEditItemVyber = lBarEditItemVyber
    kolekciaPripadov = pkolekciaUzivatelov
    NaplnZoznam()
    Init()
    NastavVyhladavanie()
  End Sub


  ''' <summary>
  ''' Replaces the case collection and at once applies the current selection to it.
  ''' </summary>
  Public Sub NastavKolekciu(kolekcia As XPCollectionSun)

    kolekciaPripadov = kolekcia
    kolekciaPripadov.Criteria = DajCriteriaKolekcie()

  End Sub

  Private Function DajCriteriaKolekcie() As DevExpress.Data.Filtering.CriteriaOperator

    Dim vybrate As Object() = VybraneKluce
    ' With nothing selected the collection is left unfiltered; otherwise it keeps only cases whose
    ' Oid is among the selected keys.
    If vybrate Is Nothing Then Return Nothing Else Return New DevExpress.Data.Filtering.InOperator("Oid", vybrate.ToList.ConvertAll(Of Object)(Function(x) x).ToArray)

  End Function


  Public Overrides Sub NastavCriteria()

    MyBase.NastavCriteria()
    CriteriaVyber = Nothing
    Dim vybrate As Object() = VybraneKluce
    ' This writes the same CriteriaUzivatel property the user helper sets, so the latest selection
    ' in either helper replaces the other's filter.
    If vybrate IsNot Nothing Then CriteriaVyber = New DevExpress.Data.Filtering.InOperator("Pripad", vybrate.ToList.ConvertAll(Of Object)(Function(x) x).ToArray)
    PanelKalendar.CriteriaUzivatel = CriteriaVyber
    PanelKalendar.FetchData(True)
    ' The case collection is narrowed to the selection only after the appointments have been
    ' refetched.
    kolekciaPripadov.Criteria = DajCriteriaKolekcie()

  End Sub

  Public Overrides Sub NaplnZoznam()

    Dim oReader As New DevExpress.Xpo.XPQuery(Of tPripad)(PanelKalendar.calendarUOW)

    ' Only Oid, Popis and Cislo are loaded for each case.
    Dim zoznamPripadov = (From pu In oReader Select pu.Oid, pu.Popis, pu.Cislo).ToList()

    MyBase.NaplnZoznam()
    Dim newItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem
    For Each pripad In zoznamPripadov.OrderBy(Function(x) x.Popis)
      newItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem()
      ' Text reads as number then description, but items are ordered by description alone; Tag
      ' holds the case Oid.
      newItem.Value = pripad.Cislo & " " & pripad.Popis
      newItem.Tag = pripad.Oid
      Zoznam.Add(newItem)
    Next

  End Sub
  Private Sub NastavVyhladavanie()
    Dim MyBarEditEdit = TryCast(BarEditItemVyber.Edit, DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit)
    ' Incremental search is turned on only when the bar item's editor is a checked combo box.
    If MyBarEditEdit Is Nothing Then Exit Sub

    MyBarEditEdit.IncrementalSearch = True
  End Sub

End Class
