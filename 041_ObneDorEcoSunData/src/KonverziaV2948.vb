' Registers one conversion rule that reclassifies account records: synthetic accounts 701, 702,
' 710 and 711 get type Začiatočný, 780 and 790 get Podsúvahový, and each tUcetAnalytika is set the
' same way from its Syntetika's Ucet. Konvertuj delegates to ZmenaTypuUctov, which edits both
' collections in one unit of work and commits once at the end.
Imports ObneDor.Fw.Data

Public Class KonverziaV2948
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


    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo


        Public Sub New(lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.LenVAktualnomRoku

            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim uspech As Boolean = False
            If ZmenaTypuUctov(oAplikaciaData) Then uspech = True
            Return uspech
        End Function

        Private Function ZmenaTypuUctov(lAplikaciaData As AplikaciaData) As Boolean
            Dim uspech As Boolean = False
            ' The unit of work type comes from SpolocneAppData.TypUow and is created through
            ' Activator.CreateInstance with lAplikaciaData as its constructor argument.
            Dim lUnitOfWork As UnitOfWorkSun = Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData)

            Dim ucty As XPCollectionSun(Of tUcetAnalytika) = New XPCollectionSun(Of tUcetAnalytika)(lUnitOfWork, True)
            If ucty.Count > 0 Then
                For Each rec In ucty
                    ' When there is no Syntetika, Syntetika?.Ucet is Nothing, which matches none
                    ' of the numbers, so the record keeps its Typ; a record under 711 becomes
                    ' Začiatočný, and one under 501 is left as it is.
                    If rec.Syntetika?.Ucet = "701" OrElse rec.Syntetika?.Ucet = "702" OrElse rec.Syntetika?.Ucet = "710" OrElse rec.Syntetika?.Ucet = "711" Then
                        rec.Typ = eTypUctu.Začiatočný
                    End If
                    ' The two number sets do not overlap, so at most one of the two assignments
                    ' applies to a record.
                    If rec.Syntetika?.Ucet = "780" OrElse rec.Syntetika?.Ucet = "790" Then
                        rec.Typ = eTypUctu.Podsúvahový
                    End If
                Next
            End If
            Dim uctysyn As XPCollectionSun(Of tUcetSyntetika) = New XPCollectionSun(Of tUcetSyntetika)(lUnitOfWork, True)
            If uctysyn.Count > 0 Then
                For Each rec In uctysyn
                    If rec.Ucet = "701" OrElse rec.Ucet = "702" OrElse rec.Ucet = "710" OrElse rec.Ucet = "711" Then
                        rec.Typ = eTypUctu.Začiatočný
                    End If
                    If rec.Ucet = "780" OrElse rec.Ucet = "790" Then
                        rec.Typ = eTypUctu.Podsúvahový
                    End If
                Next
            End If

            ' The single commit saves the changes to both collections together.
            lUnitOfWork.CommitChanges()

            Return uspech
        End Function

    End Class

End Class
