' Populates a toolbar combo with cash-journal agendas from the panel's unit of work and turns the
' chosen one into a grid filter. The constructor stores the panel, the bar item and a source
' keyword, then fills the list before calling Init. That keyword picks which agenda kind is listed
' and the caption of the leading "all" entry. When a selection comes in, NastavCriteria maps its
' key to an AgendaDennik condition whose property path depends on the panel's object type.
Option Compare Text

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars

Public Class VyberJuAgendaHelper
  Inherits ObneDor.Fw.Win.ToolbarComboHelper

  Private Class AgendaItem
    Inherits ToolbarComboItem
    Public Nazov As String = String.Empty
    Public Overrides Function ToString() As String
      Return Nazov
    End Function
  End Class

  ''' <summary>
  ''' Source keyword from the constructor; under Option Compare Text the comparisons in NaplnZoznam
  ''' ignore its case.
  ''' </summary>
  Private lOdkialAgenda As String

  Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem, ByVal odkialAgenda As String)
    Panel = lPanel
    BarEditItemVyber = lBarEditItemVyber
    lOdkialAgenda = odkialAgenda
    ' The list has to be filled before Init runs.
    NaplnZoznam()
    Init()
  End Sub

  Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
    MyBase.NastavCriteria(lToolbarComboItem)
    ' Guid.Empty marks the leading "all" entry and clears the filter. Comparing the string forms
    ' works whatever boxed type Kluc holds.
    If lToolbarComboItem.Kluc.ToString = Guid.Empty.ToString Then
      CriteriaVyber = Nothing
    Else
      ' The path to AgendaDennik depends on how far the panel's object type sits from the
      ' document: directly, through DennikDoklad, or through PenaznyDennik then DennikDoklad.
      If Panel.ObjectType Is GetType(tPenaznyDennikDoklad) Then
        CriteriaVyber = CriteriaOperator.Parse("AgendaDennik=?", lToolbarComboItem.Kluc)
      Else If Panel.ObjectType Is GetType(tPenaznyDennikRozuctovanie) Then
        CriteriaVyber = CriteriaOperator.Parse("PenaznyDennik.DennikDoklad.AgendaDennik=?", lToolbarComboItem.Kluc)
      Else
        CriteriaVyber = CriteriaOperator.Parse("DennikDoklad.AgendaDennik=?", lToolbarComboItem.Kluc)
      End If
    End If
  End Sub

  Public Overrides Sub NaplnZoznam()

    MyBase.NaplnZoznam()

    ' This list is loaded into memory. agendyVyber below stays a deferred query and runs only in
    ' the final Else branch.
    Dim agendy = (From ag In New XPQuery(Of tAgendaPenaznyDennik)(Panel.Uow) Select ag).ToList
    Dim agendyVyber = From ag In New XPQuery(Of tAgendaPenaznyDennik)(Panel.Uow) Where Not ag.Kod = eJUagenda.DaneODPH
    Dim vyber As List(Of tAgendaPenaznyDennik)
    Dim titulek As String

    titulek = "Všetky agendy"
    If lOdkialAgenda = "Pokladna" Then
      vyber = agendy.OrderBy(Function(x) x.Nazov).Where(Function(x) x.Kod = eJUagenda.Pokladna).ToList
      titulek = "Všetky pokladne"
    Else If lOdkialAgenda = "PokladnaNezaradene" Then
      vyber = agendy.OrderBy(Function(x) x.Nazov).Where(Function(x) x.Kod = eJUagenda.Pokladna).ToList
      titulek = "Všetky pokladne"
    Else If lOdkialAgenda = "Banka" Then
      vyber = agendy.OrderBy(Function(x) x.Nazov).Where(Function(x) x.Kod = eJUagenda.Banka).ToList
      titulek = "Všetky banky"
    Else If lOdkialAgenda = "InyPrijemVydaj" Then
      vyber = agendy.OrderBy(Function(x) x.Nazov).Where(Function(x) x.Kod = eJUagenda.InyPrijem_InyVydaj).ToList
    Else If lOdkialAgenda = "SocialnyFond" Then
      vyber = agendy.OrderBy(Function(x) x.Nazov).Where(Function(x) x.Kod = eJUagenda.SocialnyFond).ToList
      titulek = "Všetky sociálne fondy"
    Else
      ' Any other keyword lists every agenda except DaneODPH.
      vyber = agendyVyber.OrderBy(Function(x) x.Nazov).ToList
    End If

    Dim agenda = New AgendaItem
    agenda.Nazov = titulek
    agenda.Kluc = Guid.Empty
    Zoznam.Add(agenda.Kluc, agenda)

    ' Final order is by Kod, then Cislo. The stable sort keeps name order among ties.
    For Each item In vyber.OrderBy(Function(x) x.Kod).ThenBy(Function(x) x.Cislo)
      agenda = New AgendaItem
      agenda.Nazov = item.CisloNazov
      agenda.Kluc = item.Oid
      Zoznam.Add(agenda.Kluc, agenda)
    Next
  End Sub

End Class
