' Registers a single rule whose Konvertuj hands the tUctZavDefiniciaRiadok type and its Popis
' field name to the inherited KonvertujPoleNadrocna, then returns True.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaV1967
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' Only an empty rule list gets this rule, which keeps it from being added twice.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverziaV1967.KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            ' Druh is set to Vyssia and TypChyby to Critical for this rule.
            Druh = eDruhKonverzie.Vyssia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Validation accepts any state of the data.
        ''' </summary>
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            KonvertujPoleNadrocna(GetType(tUctZavDefiniciaRiadok), "Popis")
            Return True
        End Function

    End Class
End Class
