' Translates the old Boolean KalendarFarbaPodlaUzivatela of the global settings into the enum
' setting KalendarFarbaPodla and saves it. The single rule does this directly in Konvertuj, with
' no validation step.
Imports ObneDor.Fw.Data

''' <summary>
''' Zmena hodnôt enumov
''' Vlastná farba udalostí v kalendári
''' </summary>
''' <remarks></remarks>

Public Class KonverziaV1125 : Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        Dim lKonverzny As KonverzBase
        lKonverzny = Me
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), lKonverzny)
        End If
    End Sub

    ''' <summary>
    ''' Konverzná podmienka na zmeny pri konverzii
    ''' </summary>
    ''' <remarks></remarks>
    Public Class KonverznePravidloZmena1 : Inherits KonverznePravidlo
        Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim lUspech As Boolean = True
            ' The settings are reached through a cast to AplikaciaDataEcosun, so application data
            ' of any other type makes the cast throw.
            With CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
                ' The old flag decides which of the two enum values is stored: True selects
                ' Užívateľa and False selects VlastnehoVyberu.
                If Not .KalendarFarbaPodlaUzivatela Then
                    .KalendarFarbaPodla = eKalendarFarbaPodla.VlastnehoVyberu
                Else
                    .KalendarFarbaPodla = eKalendarFarbaPodla.Užívateľa
                End If

                ' The changed global settings are saved at once. lUspech is never changed, so the
                ' rule reports True whenever no exception occurs.
                .SaveAndCommit()
            End With
            Return lUspech
        End Function

    End Class
End Class
