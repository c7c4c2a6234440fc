' Yearly conversion rule that passes the DKP field of three persistent types, tParagon, tZasuvka
' and tDennaUzavierka, to the base KonvertujPoleRocna, one call per type in fixed order.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV1397
    Inherits KonverzBase

    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        ' Registering only into an empty list prevents a second copy of the rule when
        ' initialization runs again.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            ' The yearly kind, a message formatted with the converter name and critical severity
            ' set how a failure of this rule is reported.
            MyBase.Druh = eDruhKonverzie.Rocna
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim boolToReturn As Boolean = False

            If MyBase.KonvertujPoleRocna(GetType(tParagon), "DKP") = True Then boolToReturn = boolToReturn And 1
            If MyBase.KonvertujPoleRocna(GetType(tZasuvka), "DKP") = True Then boolToReturn = boolToReturn And 1
            If MyBase.KonvertujPoleRocna(GetType(tDennaUzavierka), "DKP") = True Then boolToReturn = boolToReturn And 1

            Return boolToReturn

        End Function

    End Class

End Class
