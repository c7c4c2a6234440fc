' Offers a four-entry toolbar combo for catalog variant type and turns the selection into
' CriteriaVyber. NaplnZoznam keys each entry by the integer value of tKatalog.eVariantTyp.
' NastavCriteria casts the selected key back to that enum and picks the matching tKatalog criteria
' builder, giving each builder the ADE object passed to the constructor.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class VyberVariantovHelper
    Inherits ToolbarComboHelper

    Private ADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun

    Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem, pADE As AplikaciaDataEcosun)
        MyBase.New(lPanel, lBarEditItemVyber)
        MyBase.VyvolajUplatnitCriteriaPrePrazdnuHodnotu = True
        ADE = pADE
    End Sub

    Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        Me.CriteriaVyber = Nothing
        Select Case CType(lToolbarComboItem.Kluc, tKatalog.eVariantTyp)
            ' NeaplikovatVariant leaves CriteriaVyber as Nothing, so no variant filter is applied;
            ' a key that matches no case also leaves it Nothing.
            Case tKatalog.eVariantTyp.NeaplikovatVariant
                Me.CriteriaVyber = Nothing
            Case tKatalog.eVariantTyp.Sumarny
                Me.CriteriaVyber = tKatalog.VariantCriteriaLenSumarne(ADE)
            Case tKatalog.eVariantTyp.[Variant]
                Me.CriteriaVyber = tKatalog.VariantCriteriaLenVarianty(ADE)
            Case tKatalog.eVariantTyp.Ziadny
                Me.CriteriaVyber = tKatalog.VariantCriteriaBezVariantov(ADE)
        End Select
    End Sub

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
        Dim lVariantKat As New VyberVariantovItemKat()
        ' The Všetky entry comes first and carries NeaplikovatVariant, the case with no filter.
        lVariantKat.Kluc = Convert.ToInt32(tKatalog.eVariantTyp.NeaplikovatVariant)
        lVariantKat.Nazov = "Všetky"
        Me.Zoznam.Add(lVariantKat.Kluc, lVariantKat)

        lVariantKat = New VyberVariantovItemKat()
        lVariantKat.Kluc = Convert.ToInt32(tKatalog.eVariantTyp.Sumarny)
        lVariantKat.Nazov = "Sumárne"
        Me.Zoznam.Add(lVariantKat.Kluc, lVariantKat)

        lVariantKat = New VyberVariantovItemKat()
        lVariantKat.Kluc = Convert.ToInt32(tKatalog.eVariantTyp.[Variant])
        lVariantKat.Nazov = "Varianty"
        Me.Zoznam.Add(lVariantKat.Kluc, lVariantKat)

        lVariantKat = New VyberVariantovItemKat()
        lVariantKat.Kluc = CInt(tKatalog.eVariantTyp.Ziadny)
        lVariantKat.Nazov = "Bez variantov"
        Me.Zoznam.Add(lVariantKat.Kluc, lVariantKat)
    End Sub
End Class
End Namespace
