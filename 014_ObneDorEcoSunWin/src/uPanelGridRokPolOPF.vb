' Shows a read-only grid of OPF document rows, with a toolbar checked combo that filters them by
' agenda. PoInit creates the agenda helper and then switches off new, edit, copy, delete and
' print-menu actions. The helper fills four checked items tagged OD, PFV, OV and PFD. It turns the
' checked tags into one criteria that combines DokladOPF.Tpoh with either the OBJ or the PF flag.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars


Public Class uPanelGridRokPolOPF
    Inherits uPanelGridRok


    Public Class VyberAgendaHelperOPF
        Inherits ToolbarCheckedComboHelper
        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            PrazdnyText = My.Resources.Pro_uPanelGridRokPol_VsetkyAgendy
        End Sub

        ''' <summary>
        ''' CriteriaVyber is cleared after the base call and rebuilt from the checked tags.
        ''' CriteriaOperator.Or skips a Nothing operand, so the first match becomes the whole
        ''' criteria. With nothing checked, it stays Nothing. For example, OD plus OV gives
        ''' (Tpoh=OD_PFV and OBJ) or (Tpoh=OV_PFD and OBJ). Unknown tags are ignored.
        ''' </summary>
        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            CriteriaVyber = Nothing
            For Each lKluc As String In VybraneKluce
                Select Case lKluc
                    Case "OD"
                        ' OD and PFV share the Tpoh value OD_PFV and differ only in the OBJ or PF
                        ' flag, just as OV and PFD share OV_PFD.
                        CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, CriteriaOperator.Parse("DokladOPF.Tpoh=? and DokladOPF.OBJ=true", eTpoh.OD_PFV))
                    Case "PFV"
                        CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, CriteriaOperator.Parse("DokladOPF.Tpoh=? and DokladOPF.PF=true", eTpoh.OD_PFV))
                    Case "OV"
                        CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, CriteriaOperator.Parse("DokladOPF.Tpoh=? and DokladOPF.OBJ=true", eTpoh.OV_PFD))
                    Case "PFD"
                        CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, CriteriaOperator.Parse("DokladOPF.Tpoh=? and DokladOPF.PF=true", eTpoh.OV_PFD))
                End Select
            Next
        End Sub

        ''' <summary>
        ''' Each Tag must match a Case key in NastavCriteria, or checking that item adds no filter.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim lItem As CheckedListBoxItem
            lItem = New CheckedListBoxItem
            lItem.Value = My.Resources.Pro_uPanelGridRokPolOPF_ObjednavkyDosle
            lItem.Tag = "OD"
            Zoznam.Add(lItem)
            lItem = New CheckedListBoxItem
            lItem.Value = My.Resources.Pro_uPanelGridRokPolOPF_PredfakturyVystavene
            lItem.Tag = "PFV"
            Zoznam.Add(lItem)
            lItem = New CheckedListBoxItem
            lItem.Value = My.Resources.Pro_uPanelGridRokPolOPF_ObjednavkyVystavene
            lItem.Tag = "OV"
            Zoznam.Add(lItem)
            lItem = New CheckedListBoxItem
            lItem.Value = My.Resources.Pro_uPanelGridRokPolOPF_PredfakturyDosle
            lItem.Tag = "PFD"
            Zoznam.Add(lItem)
        End Sub

        Protected Overrides Property PrazdnyText As String
    End Class
    Public VyberAgendy As VyberAgendaHelperOPF

    Public Overrides Sub PoInit()
        VyberAgendy = New VyberAgendaHelperOPF(Me, BarEditItemVyberDoklad2)
        MyBase.PoInit()
        BarButtonItemNovy.Visibility = BarItemVisibility.Never
        BarButtonItemOprava.Visibility = BarItemVisibility.Never
        BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
        OpravaDisabled = True
        NovyDisabled = True
        PriamaTlac = False
        ZakazKopia = True
        ZakazEdit = True
        NechcemNovyDvojklik = True
        NieBaseGridDvojklik = True
        NechcemEditEnter = True
        DC_Postfix = "prehlad"
        BarButtonItemVymaz.Visibility = BarItemVisibility.Never
        BarSubItemTlac.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' cimTlacim is ignored, and every call passes 0 and the DokladOPF application type.
    ''' </summary>
    Public Overrides Sub Tlac(cimTlacim As Integer)
        oAplikaciaWin.VolajTlacak(Me, 0, Nothing, eAplikaciaTyp.DokladOPF)
    End Sub
End Class
