' Provides a toolbar checked-combo filter over document kinds. NaplnZoznam appends six items whose
' Tag holds a short key, and NastavCriteria turns the keys in VybraneKluce into one DevExpress
' criteria that ORs together a movement type (Tpoh) and an FA or DL flag on DokladFS. Option
' Compare Text makes the key matching in Select Case case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class VyberAgendaHelper

    Inherits Fw.Win.ToolbarCheckedComboHelper

    Protected Overrides Property PrazdnyText As String

    Sub New(ByVal lPanel As Fw.Win.uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)

        ' Assigned after MyBase.New returns, so the base constructor still sees the property's
        ' default value.
        PrazdnyText = My.Resources.Pro_uPanelGridRokPol_VsetkyAgendy
    End Sub


    Public Overrides Sub NastavCriteria()

        MyBase.NastavCriteria()
        ' Reset before each rebuild. CriteriaOperator.Or drops a Nothing operand, so the first key
        ' yields just its own condition, and with no keys CriteriaVyber stays Nothing.
        CriteriaVyber = Nothing
        For Each lKluc As String In VybraneKluce
            ' Keys outside the six cases are ignored. For example, FV and PE give (Tpoh=Vystup and
            ' FA=true) or (Tpoh=Vstup and DL=true).
            Select Case lKluc
                ' The ? placeholder is bound to the eTpoh value passed after the text.
                Case "FV" : CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Or(CriteriaVyber, DevExpress.Data.Filtering.CriteriaOperator.Parse("DokladFS.Tpoh=? and DokladFS.FA=true", eTpoh.Vystup))
                Case "VE" : CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Or(CriteriaVyber, DevExpress.Data.Filtering.CriteriaOperator.Parse("DokladFS.Tpoh=? and DokladFS.DL=true", eTpoh.Vystup))
                Case "FD" : CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Or(CriteriaVyber, DevExpress.Data.Filtering.CriteriaOperator.Parse("DokladFS.Tpoh=? and DokladFS.FA=true", eTpoh.Vstup))
                Case "PE" : CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Or(CriteriaVyber, DevExpress.Data.Filtering.CriteriaOperator.Parse("DokladFS.Tpoh=? and DokladFS.DL=true", eTpoh.Vstup))
                Case "VI" : CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Or(CriteriaVyber, DevExpress.Data.Filtering.CriteriaOperator.Parse("DokladFS.Tpoh=? and DokladFS.DL=true", eTpoh.VyrVydajky))
                Case "PI" : CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Or(CriteriaVyber, DevExpress.Data.Filtering.CriteriaOperator.Parse("DokladFS.Tpoh=? and DokladFS.DL=true", eTpoh.VyrPrijemky))
            End Select
        Next
    End Sub

    Public Overrides Sub NaplnZoznam()
        ' The base list fill runs first, then the items are appended in display order.
        MyBase.NaplnZoznam()


        Dim a0 As New DevExpress.XtraEditors.Controls.CheckedListBoxItem
        a0.Value = My.Resources.Pro_uPanelGridRokPol_FakturyVystaveneVE
        ' Each Tag must equal one of the Select Case keys in NastavCriteria, or checking the item
        ' adds no condition.
        a0.Tag = "FV"
        Zoznam.Add(a0)

        a0 = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
        a0.Value = "Dodacie listy (VE)"
        a0.Tag = "VE"
        Zoznam.Add(a0)

        a0 = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
        a0.Value = My.Resources.Pro_uPanelGridRokPol_FakturyDoslePE
        a0.Tag = "FD"
        Zoznam.Add(a0)

        a0 = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
        a0.Value = My.Resources.Pro_uPanelGridRokPol_PrijemkyOdDodavatelovPE
        a0.Tag = "PE"
        Zoznam.Add(a0)


        a0 = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
        a0.Value = My.Resources.Pro_uPanelGridRokPol_InterneVydajkyVI
        a0.Tag = "VI"
        Zoznam.Add(a0)

        a0 = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
        a0.Value = My.Resources.Pro_uPanelGridRokPol_InternePrijemkyPI
        a0.Tag = "PI"
        Zoznam.Add(a0)


    End Sub

End Class
