' Backfills PlatnostOd, and PlatnostDo where it is empty, on personal certificates from their
' training records, and sets VtzModulyOsvedcenia on every global EcoSun settings row loaded. The
' rule's Konvertuj delegates to the shared NaplnHodnotuPlatnostOd, which does both passes in one
' unit of work with a single commit and returns True.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class KonverziaV1213
    Inherits KonverzBase

    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        If (Pravidla.Count = 0) Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If


    End Sub

    Public Shared Function NaplnHodnotuPlatnostOd(lAplikaciaData As AplikaciaData) As Boolean


        Dim uow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData}), UnitOfWorkEcoSun)

        ' Only certificates whose PlatnostOd is still NULL are loaded, so rows filled by an
        ' earlier run are not touched again.
        Dim osvedcenieColl As XPCollectionSun(Of tOsvedcenieOsoba) = New XPCollectionSun(Of tOsvedcenieOsoba)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("PlatnostOd IS NULL"), New SortProperty() {})
        For Each lOsvedcenieOsoba As tOsvedcenieOsoba In osvedcenieColl
            ' Certificates without OpakovaneSkolenie, or without any training records, keep
            ' PlatnostOd unset.
            If lOsvedcenieOsoba.OpakovaneSkolenie IsNot Nothing Then
                If lOsvedcenieOsoba.DruhySkoleniaOsoba.Count > 0 Then
                    ' Exit For ends the loop after the first training record, so only that record
                    ' supplies the dates; with two records, for example, the second is never read.
                    For Each lDSO As tDruhSkoleniaOsoba In lOsvedcenieOsoba.DruhySkoleniaOsoba
                        lOsvedcenieOsoba.PlatnostOd = lDSO.DatumPoslednehoSkolenia
                        ' PlatnostDo is overwritten only when it equals Nothing, so an existing
                        ' end date is kept.
                        If lOsvedcenieOsoba.PlatnostDo = Nothing Then
                            lOsvedcenieOsoba.PlatnostDo = lDSO.DatumNasledujucehoSkolenia
                        End If
                        Exit For
                    Next

                End If
            End If

        Next

        Dim nastavenieGlobalColl As XPCollectionSun(Of tNastaveniaEcoSunGlobal) = New XPCollectionSun(Of tNastaveniaEcoSunGlobal)(uow, True)
        ' Every row loaded here gets VtzModulyOsvedcenia set to True, whatever its earlier value.
        For Each lNastavenieEcoGlobal As tNastaveniaEcoSunGlobal In nastavenieGlobalColl
            lNastavenieEcoGlobal.VtzModulyOsvedcenia = True
        Next

        uow.CommitChanges()

        Return True

    End Function
    Public Class KonverznePravidloZmena1

        Inherits KonverznePravidlo

        Sub New(ByVal lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)

            Druh = eDruhKonverzie.ZmenaKodu
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean

            Return True

        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim L_Vysledok As Boolean = False

            If NaplnHodnotuPlatnostOd(oAplikaciaData) Then
                L_Vysledok = True
            End If

            Return L_Vysledok

        End Function

    End Class

End Class
