' Copies the VydavatZaCenu setting from the global shop settings onto every per-computer shop
' settings record, so all computers take the global value. The rule creates a unit of work of the
' configured type, updates the records in one loop and commits once.
Imports ObneDor.Fw.Base
Imports DevExpress.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System.Data.SqlClient
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base.AppRes
Imports ObneDor.Fw.Win.Resources
Imports ObneDor.Fw.WinGriDevX.SFGridOper
Imports ObneDor.Fw.Win.SFWizard
Imports ObneDor.Fw.WinGriDevX


Public Class KonverziaV1442
    Inherits KonverzBase
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1 : Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean

            ' Created through Activator from SpolocneAppData.TypUow so the configured unit-of-work
            ' subclass is used.
            Dim lUow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(oAplikaciaData.SpolocneAppData.TypUow, New Object() {oAplikaciaData}), UnitOfWorkEcoSun)

            ' The cast needs the application data to be an AplikaciaDataEcosun. Any other type
            ' throws InvalidCastException here, before any record is changed.
            Dim lNST = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalShop
            Dim lColl = New XPCollectionSun(Of tNastaveniaShopPocitac)(lUow)
            For Each lNShop In lColl
                lNShop.VydavatZaCenu = lNST.VydavatZaCenu
            Next

            ' A single commit saves every changed record, and the rule returns True when nothing
            ' has thrown.
            lUow.CommitChanges()
            Return True
        End Function

    End Class


End Class
