' Registers one upgrade rule that runs KonvertujPoleNadrocna on the KodBanky, KodPobocky and
' CisloUctu fields of tBankovyUcet, in that order. The rule is registered only when Pravidla is
' empty after the base initialisation.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaV1084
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
            Dim L_Vysledok As Boolean = False

            ' All three fields are processed whatever the earlier outcomes, because no call stops
            ' the sequence on False.
            If KonvertujPoleNadrocna(GetType(tBankovyUcet), "KodBanky") Then L_Vysledok = True
            If KonvertujPoleNadrocna(GetType(tBankovyUcet), "KodPobocky") Then L_Vysledok = True
            ' Only this last call decides the result: False, True, True returns True, and True,
            ' True, False returns False.
            If KonvertujPoleNadrocna(GetType(tBankovyUcet), "CisloUctu") Then
                L_Vysledok = True
            Else
                L_Vysledok = False
            End If

            Return L_Vysledok

        End Function

    End Class

#End Region

End Class
