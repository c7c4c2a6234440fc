Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

''' <summary>
''' Upgrade step that converts organization and site names, except on one SQL engine type.
''' </summary>
Public Class KonverziaV1051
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

            ' On SQLServerEck nothing is converted, and the step still reports success.
            If oAplikaciaData.SQLEngine = eSQLEngineType.SQLServerEck Then
                L_Vysledok = True
            Else
                ' This result is overwritten below. Only the tPrevadzka.Nazov conversion decides
                ' the returned value.
                If KonvertujPoleNadrocna(GetType(tOrganizacia), "Nazov") Then L_Vysledok = True
                If KonvertujPoleNadrocna(GetType(tPrevadzka), "Nazov") Then
                    L_Vysledok = True
                Else
                    L_Vysledok = False
                End If
            End If

            Return L_Vysledok

        End Function

    End Class

#End Region

End Class
