' Registers one conversion rule that runs the inherited KonvertujPoleNadrocna for eight type and
' field pairs: Cislo and Popis of tKomunikacneCislo, Ulica, Mesto, Popis, Okres and Kraj of
' tAdresa, and Stat of tStat.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaV1956
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverziaV1956.KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            ' Sprava inserts KonvertorName into a resource format string; Druh and TypChyby are
            ' set as in the other rules.
            Druh = eDruhKonverzie.Vyssia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' The calls run in sequence and none of their results is checked; an exception from
            ' one pair skips all later pairs, and True is returned only when every call completed.
            KonvertujPoleNadrocna(GetType(tKomunikacneCislo), "Cislo")
            KonvertujPoleNadrocna(GetType(tKomunikacneCislo), "Popis")
            KonvertujPoleNadrocna(GetType(tAdresa), "Ulica")
            KonvertujPoleNadrocna(GetType(tAdresa), "Mesto")
            KonvertujPoleNadrocna(GetType(tAdresa), "Popis")
            KonvertujPoleNadrocna(GetType(tAdresa), "Okres")
            KonvertujPoleNadrocna(GetType(tAdresa), "Kraj")
            KonvertujPoleNadrocna(GetType(tStat), "Stat")
            Return True
        End Function

    End Class
End Class
