' Registers one conversion rule that sets Typ to eTypUctu.Podsúvahový for every tUcetSyntetika
' whose Ucet starts with 79 and every tUcetAnalytika whose linked Syntetika account does.
' Konvertuj delegates to ZmenaTypuUctov. That method creates the unit of work from the type in
' SpolocneAppData.TypUow, edits both collections in memory and saves them in one commit.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Win

Public Class KonverziaV2968
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then PridajPravidlo(new KonverznePravidloZmena1(oAplikaciaData), Me)

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.vzYMAXZMIN
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim vysledok As Boolean = False
            ' vysledok mirrors ZmenaTypuUctov, which returns True once its commit has run.
            If ZmenaTypuUctov(oAplikaciaData) Then vysledok = True

            Return vysledok
        End Function

        Private Function ZmenaTypuUctov(ByVal lAplikaciaData As AplikaciaData) As Boolean
            Dim vysledok As Boolean = False
            ' The unit of work type is read from SpolocneAppData and created by reflection, with
            ' lAplikaciaData as its only constructor argument.
            Dim uow As UnitOfWorkSun = Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, {lAplikaciaData})

            Dim ZoznamAnalytika = New XPCollectionSun(Of tUcetAnalytika)(uow, True)
            If ZoznamAnalytika.Count > 0 Then
                For Each item As tUcetAnalytika In ZoznamAnalytika
                    ' The null-conditional yields Nothing when no Syntetika is linked, and If
                    ' treats that as False, so the item is skipped. For example, 791 and 7900
                    ' match, while 97 and 719 do not.
                    If item.Syntetika?.Ucet.StartsWith("79") Then
                        item.Typ = eTypUctu.Podsúvahový
                    End If
                Next
            End If
            Dim ZoznamSyntika = New XPCollectionSun(Of tUcetSyntetika)(uow, True)

            If ZoznamSyntika.Count > 0 Then
                For Each item As tUcetSyntetika In ZoznamSyntika
                    ' An item whose Ucet is Nothing gives Nothing here and keeps its current Typ.
                    If item.Ucet?.StartsWith("79") Then
                        item.Typ = eTypUctu.Podsúvahový
                    End If
                Next
            End If


            ' One commit after both loops saves all type changes together. The Count checks only
            ' skip empty loops and do not affect the commit.
            uow.CommitChanges()
            vysledok = True


            Return vysledok
        End Function
    End Class
End Class
