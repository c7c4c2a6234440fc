' Fills a toolbar combo with three fixed document-direction choices (all, receipts, expenses) and
' turns the chosen one into a PV filter on the grid. The property path to PV depends on the
' panel's object type.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars

Public Class VyberJuPVHelper
  Inherits ObneDor.Fw.Win.ToolbarComboHelper

  Private Class PVItem
    Inherits ToolbarComboItem
    Public Nazov As String = String.Empty
    Public Overrides Function ToString() As String
      Return Nazov
    End Function
  End Class

  Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
    MyBase.New(lPanel, lBarEditItemVyber)
  End Sub

  Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
    MyBase.NastavCriteria(lToolbarComboItem)
    Dim criteria As String = "PV=?"
    If Panel.ObjectType Is GetType(tPenaznyDennik) Then
      criteria = "DennikDoklad.PV=?"
    Else If Panel.ObjectType Is GetType(tPenaznyDennikRozuctovanie) Then
      criteria = "PenaznyDennik.DennikDoklad.PV=?"
    End If
    ' CType throws if the item is not a PVItem. A key other than 0, 1 or 2 leaves CriteriaVyber as
    ' it was.
    If CType(lToolbarComboItem, PVItem).Kluc = 0 Then
      CriteriaVyber = Nothing
    Else If CType(lToolbarComboItem, PVItem).Kluc = 1 Then
      ' For example, key 1 on a tPenaznyDennikRozuctovanie panel gives
      ' PenaznyDennik.DennikDoklad.PV = Príjem.
      CriteriaVyber = CriteriaOperator.Parse(criteria, ePoklPohyb.Príjem)
    Else If CType(lToolbarComboItem, PVItem).Kluc = 2 Then
      CriteriaVyber = CriteriaOperator.Parse(criteria, ePoklPohyb.Výdaj)
    End If
  End Sub

  Public Overrides Sub NaplnZoznam()
    Dim pv As PVItem

    MyBase.NaplnZoznam()

    pv = New PVItem
    pv.Nazov = "Všetky doklady"
    ' Key 0 is the entry that clears the filter in NastavCriteria.
    pv.Kluc = 0
    Zoznam.Add(pv.Kluc, pv)

    pv = New PVItem
    pv.Nazov = "Príjmové doklady"
    pv.Kluc = 1
    Zoznam.Add(pv.Kluc, pv)

    pv = New PVItem
    pv.Nazov = "Výdavkové doklady"
    pv.Kluc = 2
    Zoznam.Add(pv.Kluc, pv)
  End Sub

End Class
