' Registers one upgrade rule that calls KonvertujPoleNadrocna on tSkupinaVtz.SkupinaNazov and then
' on tCisDefiniciePrehliadky.Popis. KonverziaV1048 only wires the rule in, and the nested rule
' holds the message, the severity and the conversion calls.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaV1048
    Inherits KonverzBase

    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        ' The rule is added only when Pravidla is still empty after the base initialisation, so a
        ' rule list that is already filled is left as it is.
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

            ' The Boolean from this call is ignored; Konvertuj returns True or False only from the
            ' Popis conversion below.
            KonvertujPoleNadrocna(GetType(tSkupinaVtz), "SkupinaNazov")
            If KonvertujPoleNadrocna(GetType(tCisDefiniciePrehliadky), "Popis") Then
                Return True
            End If
            Return False

        End Function

    End Class

#End Region

End Class
