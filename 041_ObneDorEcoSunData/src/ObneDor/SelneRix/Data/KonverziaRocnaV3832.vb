' Prepares the reallocation of payments with one automatic rule that converts two fields in
' sequence: RozpisUhradyJU on tPenaznyDennik, then KlucRozuctovaniaJU on
' tPenaznyDennikRozuctovanie.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data

Public Class KonverziaRocnaV3832
    Inherits KonverzBase

    Public Sub New(app As AplikaciaData)
        MyBase.New(app)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' The rule is registered only when the base left no rules, so a repeated call does not
        ' duplicate it.
        If Me.Pravidla.Count = 0 Then
            Me.PridajPravidlo(New RozuctovanieUhrad(Me.oAplikaciaData), Me)
        End If
    End Sub

    Public Class RozuctovanieUhrad
        Inherits KonverznePravidlo

        Public Sub New(app As AplikaciaData)
            MyBase.New(app)
            Me.Druh = eDruhKonverzie.Automaticka
            Me.Sprava = "Príprava rozúčtovania úhrad JÚ neprebehla."
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Konvertuj() As Boolean
            ' AndAlso converts the second field only when the first conversion returns True, and
            ' the rule succeeds only if both do.
            Return KonvertujPoleRocna(GetType(tPenaznyDennik), "RozpisUhradyJU") _
                AndAlso KonvertujPoleRocna(GetType(tPenaznyDennikRozuctovanie), "KlucRozuctovaniaJU")
        End Function
    End Class

End Class
End Namespace
