' Fills two checked combo boxes with warehouses and VE-movement document types from the form's
' unit of work, and chooses the persistent type for the report's collection from the form's mode
' flags.
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakStatistika
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun


    Private Sub ZapniViditelnostANabindujVyberSkladov()

        ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {laySklady, emptySpace5}, True, True)

        ' Warehouses whose number is null or empty are left out, and the rest are sorted by
        ' number.
        Dim collSklad = From s In New XPQuery(Of tSklad)(lUow)
                        Where Not String.IsNullOrEmpty(s.Cislo)
                        Order By s.Cislo

        BCheckedComboBoxSklady.BindCheckedComboBox(collSklad, "CisloNazov",
                 "Oid", Nothing, Nothing)

        ' Only document types that have a code and whose movement kind is VE are offered.
        Dim collTyp = From s In New XPQuery(Of tDokladTyp)(lUow)
                      Where Not String.IsNullOrEmpty(s.Kod) And s.TypPohybu.Tpoh = eTpoh.VE
                      Order By s.Kod

        BCheckedComboBoxTypy.BindCheckedComboBox(collTyp, "Kod", "Oid", Nothing, Nothing)

    End Sub

    Private Function DajTypKolekcie() As Type

        ' The flags are checked in order, so the first true one decides the type, and tDokladVE is
        ' the fallback when none is set.
        If JeTlacZadaniaDoVyroby OrElse JeTlacRozvozuPoLinkachSumarne Then
            Return GetType(tPolFS)
        ElseIf JeTlacRozvozuPoLinkach Then
            Return GetType(tTlacakRozvozPoLinkach)
        ElseIf JeWelbenexStatistika Then
            Return GetType(tPolFS)
        Else
            Return GetType(tDokladVE)
        End If

    End Function


End Class
End Namespace
