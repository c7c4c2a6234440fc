' Adds a rule that runs DatoveFunkcieEcosun.SHOP_SERVIS_OpravitZakladDph once, but only when the
' application year matches the one checked in Konvertuj. For any other year the rule returns True
' without doing anything.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Public Class KonverziaV3138
    Inherits KonverzBase
    Sub New(ByVal lAplikaciaData As AplikaciaData)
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

        Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)

            Druh = eDruhKonverzie.enDatova

            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function
        Public Overrides Function Konvertuj() As Boolean

            ' The year comes from RokAkoInt on oAplikaciaData. A mismatch counts as a completed
            ' conversion, not as a failure.
            If oAplikaciaData.RokAkoInt <> 2025 Then Return True

            Call DatoveFunkcieEcosun.SHOP_SERVIS_OpravitZakladDph(oAplikaciaData, Nothing)        'pre dohodu nastaveni konkret roka a DPH. Takze Nothing

            ' The helper's result is not read, so once execution reaches this point the rule
            ' always reports success.
            Return True
        End Function

    End Class
End Class
