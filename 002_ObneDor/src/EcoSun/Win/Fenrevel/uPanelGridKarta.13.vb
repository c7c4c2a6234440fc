' Assigns or clears PLU numbers on stock cards and builds the variant-type combo that filters the
' stock-card grid. GenerujPLU and NulujPLU change one card each and add to PocetVybranych only
' when they actually change it. NaplnZoznam fills the combo with items keyed by eVariantTyp
' values. NastavCriteria turns the chosen key back into that enum and sets CriteriaVyber. In Edit
' or View mode the filter starts from the parent form's own criteria rather than replacing them.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Win.Pu

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKarta
    Inherits uPanelGrid

    Partial Private Class PrehladavaniePanelGridu_RiadeniePLU
        Inherits PrehladavaniePanelGridu


        ''' <summary>
        ''' In catalog-number mode a card gets a PLU only when its catalog number is a positive
        ''' integer without leading zeros, so "123" becomes 123 while "0123" or "12A" leave the card
        ''' unchanged and uncounted. Otherwise cards get consecutive numbers from _generatedPLU,
        ''' which keeps its value between calls.
        ''' </summary>
        Private Sub GenerujPLU(lKarta As tKartaSkladova)
            If _useTovCislo Then
                If System.Text.RegularExpressions.Regex.IsMatch(lKarta.Katalog.Cislo, "^[1-9][0-9]*$") Then
                    lKarta.CisloPLU = CInt(lKarta.Katalog.Cislo)
                    PocetVybranych += 1
                End If
            Else
                lKarta.CisloPLU = _generatedPLU
                _generatedPLU += 1
                PocetVybranych += 1
            End If
        End Sub

        ''' <summary>
        ''' Only cards that already have a positive PLU are reset and counted, so calling this twice
        ''' on the same card counts it once.
        ''' </summary>
        Private Sub NulujPLU(lKarta As tKartaSkladova)
            If lKarta.CisloPLU > 0 Then
                lKarta.CisloPLU = 0
                PocetVybranych += 1
            End If
        End Sub

    End Class

    Private Class clsCennikNazovOid
        Public Oid As Guid
        Public Nazov As String
    End Class

    Private Enum eRezimNovaKarta
        Nedefinovany
        VyberZKatalogu
        PriameZadanie
    End Enum

    Public Delegate Sub ZmenaSkladuEventHandler(ByVal SkladOid As Guid)

End Class

''' <summary>
''' GridControl s neupravitelnymi hodnotami a prvou BandovanouColumn - CennikNazov / ToolbarComboItem - zoznamy
''' </summary>
''' <remarks></remarks>
Public Class VyberVariantovToolbarHelper
    Inherits ToolbarComboHelper
    ''' <summary>
    ''' True only in Edit or View mode with the global GridKarietVyberVarianty setting on.
    ''' NaplnZoznam uses it to pick labels and to leave out two items.
    ''' </summary>
    Public ReadOnly Property VyberFilterVariantov As Boolean
        Get
            Return (Panel.Rezim = ePanelRezim.Edit Or Panel.Rezim = ePanelRezim.View) And DirectCast(Panel.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.GridKarietVyberVarianty
        End Get
    End Property

    Private ADE As AplikaciaDataEcosun

    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem, pADE As AplikaciaDataEcosun)
        MyBase.New(lPanel, lBarEditItemVyber)
        VyvolajUplatnitCriteriaPrePrazdnuHodnotu = True
        ADE = pADE
    End Sub

    Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        ' Cleared first so a previous selection's criteria never carry over when no branch below
        ' assigns new ones.
        CriteriaVyber = Nothing
        Dim lVariantTyp As tKatalog.eVariantTyp
        lVariantTyp = CInt(lToolbarComboItem.Kluc)

        If Panel.Rezim = ePanelRezim.Edit OrElse Panel.Rezim = ePanelRezim.View Then
            ' Assumes the panel sits on a bXtraForm. Its grid criteria become the base filter.
            CriteriaVyber = DirectCast(DirectCast(Panel, System.Windows.Forms.ContainerControl).ParentForm, bXtraForm).GridFormParam.Criteria
            'Pridame aj podmienku na varianty z nastavania
            If DirectCast(Panel.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.GridKarietVyberVarianty Then
                If lVariantTyp = tKatalog.eVariantTyp.Sumarny Then
                    ' Sumarny ORs in the variant criteria, which widens the form's base filter
                    ' instead of narrowing it. Other choices keep the base filter unchanged.
                    CriteriaVyber = CriteriaVyber Or tKarta.VariantCriteria(DirectCast(Panel.oAplikaciaData, AplikaciaDataEcosun))
                End If
            End If
        Else
            ' Outside Edit and View each key maps to one fixed filter. NeaplikovatVariant leaves
            ' CriteriaVyber empty, so no variant filter applies.
            Select Case lVariantTyp
                Case tKatalog.eVariantTyp.NeaplikovatVariant
                    CriteriaVyber = Nothing 'Vrati vsetky 
                Case tKatalog.eVariantTyp.Sumarny
                    CriteriaVyber = tKarta.VariantCriteriaLenSumarne(ADE)
                Case tKatalog.eVariantTyp.Variant
                    CriteriaVyber = tKarta.VariantCriteriaLenVarianty(ADE)
                Case tKatalog.eVariantTyp.Ziadny
                    CriteriaVyber = tKarta.VariantCriteriaBezVariantov(ADE)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Keys are the integer values of eVariantTyp, which NastavCriteria converts back with CInt.
    ''' With the settings-driven filter only the two widening choices are offered. Otherwise all
    ''' four types are listed.
    ''' </summary>
    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
        Dim lVyberVariantovItem As VyberVariantovItem
        lVyberVariantovItem = New VyberVariantovItem()
        lVyberVariantovItem.Kluc = Convert.ToInt32(tKatalog.eVariantTyp.NeaplikovatVariant)
        If VyberFilterVariantov Then
            lVyberVariantovItem.Nazov = "Varianty podľa nastavenia"
        Else
            lVyberVariantovItem.Nazov = "Všetky"
        End If
        Zoznam.Add(lVyberVariantovItem.Kluc, lVyberVariantovItem)

        lVyberVariantovItem = New VyberVariantovItem()
        lVyberVariantovItem.Kluc = Convert.ToInt32(tKatalog.eVariantTyp.Sumarny)
        If VyberFilterVariantov Then
            lVyberVariantovItem.Nazov = "Aj sumárne varianty"
        Else
            lVyberVariantovItem.Nazov = "Sumárne"
        End If
        Zoznam.Add(lVyberVariantovItem.Kluc, lVyberVariantovItem)

        If Not VyberFilterVariantov Then
            lVyberVariantovItem = New VyberVariantovItem()
            lVyberVariantovItem.Kluc = Convert.ToInt32(tKatalog.eVariantTyp.Variant)
            lVyberVariantovItem.Nazov = "Varianty"
            Zoznam.Add(lVyberVariantovItem.Kluc, lVyberVariantovItem)
        End If

        If Not VyberFilterVariantov Then
            lVyberVariantovItem = New VyberVariantovItem()
            lVyberVariantovItem.Kluc = CInt(tKatalog.eVariantTyp.Ziadny)
            lVyberVariantovItem.Nazov = "Bez variantov"
            Zoznam.Add(lVyberVariantovItem.Kluc, lVyberVariantovItem)
        End If
    End Sub

End Class

Public Class VyberVariantovItem
    Inherits ToolbarComboItem
    Public Nazov As String
    ''' <summary>
    ''' Returns Nazov so the combo shows the item's label instead of the type name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Nazov
    End Function
End Class

End Namespace
