' Registers a single upgrade rule whose Konvertuj passes five tOsoba fields, one at a time, to the
' inherited KonvertujPoleNadrocna. InicializaciaPravidiel calls the base initialisation first. It
' adds the rule only while Pravidla is still empty, so a repeated call still leaves one rule.
Imports ObneDor.Fw.Data

Partial Public Class KonverziaV1466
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

        ''' <summary>
        ''' Validacia always returns True, so nothing blocks the rule before conversion.
        ''' </summary>
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' The results of these five calls are not checked, and Konvertuj returns True whatever
            ' each one returns.
            KonvertujPoleNadrocna(GetType(tOsoba), "Meno")
            KonvertujPoleNadrocna(GetType(tOsoba), "MenoZaSlobodna")
            KonvertujPoleNadrocna(GetType(tOsoba), "Priezvisko")
            KonvertujPoleNadrocna(GetType(tOsoba), "RodnePriezvisko")
            KonvertujPoleNadrocna(GetType(tOsoba), "Funkcia")

            Return True
        End Function
    End Class
#End Region
End Class
