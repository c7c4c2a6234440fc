' Adds one rule that calls KonvertujPoleNadrocna for seven fields of tPripad: Popis, Popis2 and
' Uroven1 to Uroven5. It does this on every engine except PostgreSQL. Initialisation registers the
' rule only when Pravidla is empty after the base call. The rule reports failure if any of the
' seven calls returns False.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


Public Class KonverziaV2415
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

            ' On PostgreSQL the field calls are skipped and the rule counts as converted.
            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.postgreSQL Then Return True

            ' The flag starts as True and each call can only clear it. Every call still runs after
            ' an earlier failure: a False on Popis2 still lets Uroven1 to Uroven5 be processed.
            Dim success As Boolean = True

            If KonvertujPoleNadrocna(GetType(tPripad), "Popis") = False Then success = False
            If KonvertujPoleNadrocna(GetType(tPripad), "Popis2") = False Then success = False
            If KonvertujPoleNadrocna(GetType(tPripad), "Uroven1") = False Then success = False
            If KonvertujPoleNadrocna(GetType(tPripad), "Uroven2") = False Then success = False
            If KonvertujPoleNadrocna(GetType(tPripad), "Uroven3") = False Then success = False
            If KonvertujPoleNadrocna(GetType(tPripad), "Uroven4") = False Then success = False
            If KonvertujPoleNadrocna(GetType(tPripad), "Uroven5") = False Then success = False

            Return success

        End Function

    End Class
End Class
