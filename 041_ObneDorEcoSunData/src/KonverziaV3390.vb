' Adds a rule that calls KonvertujPoleNadrocna on the Nazov field of tOrganizacia and of
' tPrevadzka. It reports success only if both calls return True.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Public Class KonverziaV3390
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
            Dim lSuccess As Boolean

            ' On PostgreSQL the rule returns False before either call, so on that engine it always
            ' reports failure.
            If oAplikaciaData.SQLEngine = eSQLEngineType.postgreSQL Then Return False

            lSuccess = KonvertujPoleNadrocna(GetType(tOrganizacia), "Nazov")
            ' And, unlike AndAlso, evaluates both sides, so tPrevadzka is converted even when
            ' tOrganizacia failed. For example, False followed by True still gives False.
            lSuccess = KonvertujPoleNadrocna(GetType(tPrevadzka), "Nazov") And lSuccess

            Return lSuccess
        End Function

    End Class

End Class
