' Registers one upgrade rule that runs KonvertujPoleNadrocna on the Popis field of tDruhZariadenia
' and returns that call's Boolean as the rule's success. The rule is added only when Pravidla is
' empty after the base initialisation.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaV1143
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

    Public Class KonverznePravidloZmena1

        Inherits KonverznePravidlo

        Sub New(ByVal lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)

            Druh = eDruhKonverzie.ZmenaKodu
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical

        End Sub

        ''' <summary>
        ''' Always True, so validation never prevents this rule from converting.
        ''' </summary>
        Public Overrides Function Validacia() As Boolean

            Return True

        End Function

        Public Overrides Function Konvertuj() As Boolean

            If KonvertujPoleNadrocna(GetType(tDruhZariadenia), "Popis") Then
                Return True
            End If

            Return False
        End Function

    End Class


End Class
