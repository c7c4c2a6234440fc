' Groups Intrastat report items into header records that share the same Triedenie value, summing
' each header's invoiced amount and weight and keeping the list of its items. The header search
' runs against the current unit of work, including objects not yet committed. A header created for
' the first time takes its sequence number from lporadiePolozky and is appended to vsetkyHlavicky,
' so headers end up in the order their first item arrived. PoShowGroup replaces UoW with a fresh
' unit of work and hides the LayoutControlItemPuVykaz item for parent indices 331–336 or when
' JeToMojPanel returns True.
Option Explicit On
Option Strict On

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.base.Cesty
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakIntrastat
    Inherits TlacakEcoSun

#Region " Premenne "

    '' Hlavicky výsledného výkazu

#End Region

#Region " Privatne metody "
    Private Sub NaplnHlavicku(ByVal lPolozka As tTlacakIntrastatPolozka)
        Dim lHlavicka As tTlacakIntrastatHlavicka = Nothing
        Dim lJeToNova As Boolean = False

        ' InTransaction makes FindObject also see headers created earlier in this same Uow that
        ' are not yet saved, so a second item with the same Triedenie joins the existing header
        ' instead of producing a duplicate.
        lHlavicka = Uow.FindObject(Of tTlacakIntrastatHlavicka)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Triedenie = ? ", lPolozka.Triedenie))

        ' The descriptive fields are copied only from the first item of a group; later items with
        ' the same Triedenie add only their amounts and weight.
        If lHlavicka Is Nothing Then
            lHlavicka = New tTlacakIntrastatHlavicka(Uow)
            lHlavicka.Triedenie = lPolozka.Triedenie
            lHlavicka.PoradiePolozky = lporadiePolozky
            lHlavicka.Obdobie = lPolozka.Obdobie
            lHlavicka.TypPohybu = lPolozka.TypPohybu
            lHlavicka.ColnySadzobnik = lPolozka.ColnySadzobnik
            lHlavicka.ClenskyStat = lPolozka.ClenskyStat
            lHlavicka.Region = lPolozka.Region
            lHlavicka.Krajina = lPolozka.Krajina
            lHlavicka.DruhObchodu = lPolozka.DruhObchodu
            lHlavicka.DodaciePodmienky = lPolozka.DodaciePodmienky
            lHlavicka.DruhDopravy = lPolozka.DruhDopravy
            lHlavicka.IntrastatPolozky = New List(Of tTlacakIntrastatPolozka)

            lJeToNova = True
        End If

        ' Totals accumulate per header, e.g. two items with the same Triedenie and FakturovanaSuma
        ' 100 and 50 leave the header at 150.
        lHlavicka.FakturovanaSuma += lPolozka.FakturovanaSuma
        lHlavicka.Hmotnost += lPolozka.Hmotnost

        If lJeToNova = True Then
            lHlavicka.IntrastatPolozky.Add(lPolozka)
            lJeToNova = False

            ' The counter advances only when a new header is created, so the first three distinct
            ' Triedenie values get consecutive sequence numbers.
            lporadiePolozky += 1
            vsetkyHlavicky.Add(lHlavicka)
        Else
            lHlavicka.IntrastatPolozky.Add(lPolozka)
        End If

    End Sub

#End Region

#Region " Zdedene metody "

    Public Overrides Sub PoShowGroup()
        Dim lColl As XPServerCollectionSourceSun = Nothing
        Dim cCriteria As CriteriaOperator = Nothing

        MyBase.PoShowGroup()

        ' Each call to PoShowGroup starts from a new unit of work, so headers found by
        ' NaplnHlavicku come only from work done after the panel was shown.
        UoW = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        Select Case oTlacakTree.ParentIndex
            Case 331, 332, 333, 334, 335, 336
                LayoutControlItemPuVykaz.ContentVisible = False
        End Select

        If JeToMojPanel() = False Then
            Select Case oTlacakTree.ParentIndex
                Case 331, 332, 333
                    lColl = New XPServerCollectionSourceSun(UoW, GetType(tDokladVE), cCriteria, False)
                Case 334, 335, 336
                    lColl = New XPServerCollectionSourceSun(UoW, GetType(tDokladPE), cCriteria, False)
            End Select
        Else
            LayoutControlItemPuVykaz.ContentVisible = False
        End If

    End Sub


#End Region

End Class
End Namespace
