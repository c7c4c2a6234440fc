' Registers one conversion rule that passes eight VtzSablony properties of
' tNastaveniaEcoSunUzivatel to KonvertujPoleNadrocna in turn. There is an Uvod and a Zaver variant
' for each of Elektricke, Plynove, Tlakove and Zdvihacie.
Imports ObneDor.Fw.Data

Public Class KonverziaV390
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub


    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' The rule is registered only when the base initialization left the list empty.
        If (Me.Pravidla.Count = 0) Then
            PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
        End If

    End Sub


    Public Class KonverznePravidloZmena1 : Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = 0
            Me.Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' The results of these calls are not checked. All eight properties are attempted in
            ' order whatever the earlier ones return, and the rule then reports True.
            KonvertujPoleNadrocna(GetType(tNastaveniaEcoSunUzivatel), "VtzSablonyUvodElektricke")
            KonvertujPoleNadrocna(GetType(tNastaveniaEcoSunUzivatel), "VtzSablonyZaverElektricke")
            KonvertujPoleNadrocna(GetType(tNastaveniaEcoSunUzivatel), "VtzSablonyUvodPlynove")
            KonvertujPoleNadrocna(GetType(tNastaveniaEcoSunUzivatel), "VtzSablonyZaverPlynove")
            KonvertujPoleNadrocna(GetType(tNastaveniaEcoSunUzivatel), "VtzSablonyUvodTlakove")
            KonvertujPoleNadrocna(GetType(tNastaveniaEcoSunUzivatel), "VtzSablonyZaverTlakove")
            KonvertujPoleNadrocna(GetType(tNastaveniaEcoSunUzivatel), "VtzSablonyUvodZdvihacie")
            KonvertujPoleNadrocna(GetType(tNastaveniaEcoSunUzivatel), "VtzSablonyZaverZdvihacie")

            Return True
        End Function

    End Class


End Class
