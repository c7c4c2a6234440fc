' Copies four requested-quantity and requested-price settings from the global shop settings onto
' every tNastaveniaShopUzivatel record, then commits. All of the work is in the rule's Konvertuj,
' and the outer class only registers the rule when Pravidla is empty after the base
' initialisation.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class KonverziaV1205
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

#Region "Implementacne Pravidla"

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

            ' A new unit of work of the runtime type SpolocneAppData.TypUow is created with
            ' oAplikaciaData as its constructor argument, and the user settings are loaded and
            ' saved through it.
            Dim uow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(oAplikaciaData.SpolocneAppData.TypUow, New Object() {oAplikaciaData}), UnitOfWorkEcoSun)

            ' The global values are read from the application's loaded settings object, not
            ' through this unit of work, so the copy uses whatever values that object already
            ' holds.
            Dim nastaveniaShopGlobal As tNastaveniaShopGlobal = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalShop

            Dim nastaveniaShopColl As XPCollectionSun(Of tNastaveniaShopUzivatel) = New XPCollectionSun(Of tNastaveniaShopUzivatel)(uow)

            For Each Nastavenie As tNastaveniaShopUzivatel In nastaveniaShopColl

                Nastavenie.VyziadaneMnozstvo = nastaveniaShopGlobal.VyziadaneMnozstvo
                Nastavenie.VyziadaneMnozstvoMimoEAN = nastaveniaShopGlobal.VyziadaneMnozstvoMimoEAN
                Nastavenie.VyziadanaCena = nastaveniaShopGlobal.VyziadanaCena
                Nastavenie.VyziadanaCenaMimoEAN = nastaveniaShopGlobal.VyziadanaCenaMimoEAN
            Next

            ' Returns True whenever the commit does not throw, even when there are no user
            ' settings rows.
            uow.CommitChanges()

            Return True

        End Function

    End Class

#End Region

End Class
