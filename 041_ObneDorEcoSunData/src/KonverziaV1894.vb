' Registers one upgrade rule that switches on both AndroidDorraTix flags in every
' tNastaveniaEcoSunPocitac record and commits the change. The unit of work is created by
' reflection from SpolocneAppData.TypUow, with the AplikaciaData as its only constructor argument.
' The result is cast to UnitOfWorkEcoSun.
Imports ObneDor.Fw.Data

Partial Public Class KonverziaV1894
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

#Region "1. Zmena na SuffixOsoby"
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.KonverziaUpgrade
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' TypUow must name UnitOfWorkEcoSun or a type derived from it, with a constructor
            ' taking AplikaciaData. Otherwise either the instance creation or the CType cast
            ' throws.
            Dim lUnitOfWorkEcosun As UnitOfWorkEcoSun = CType(Activator.CreateInstance(oAplikaciaData.SpolocneAppData.TypUow, New Object() {oAplikaciaData}), UnitOfWorkEcoSun)
            Dim lListSettings As New XPCollectionSun(Of tNastaveniaEcoSunPocitac)(lUnitOfWorkEcosun)
            For Each lSettings In lListSettings
                lSettings.AndroidDorraTixOdberatelia = True
                lSettings.AndroidDorraTixDodavatelia = True
            Next
            ' Both flags are written on each loaded record and saved in one commit. If there are
            ' no records, nothing changes and the rule still returns True.
            lUnitOfWorkEcosun.CommitChanges()
            Return True
        End Function
    End Class
#End Region
End Class
