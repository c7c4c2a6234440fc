' Adds a rule that calls KonvertujPoleNadrocna for the Organizacia field of tVyrobneCislo and
' returns that call's result. The rule is registered only when Pravidla is empty after the base
' initialisation.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Public Class KonverziaV3060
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

            ' On PostgreSQL the field call is skipped and the rule reports success. The engine is
            ' read from oAplikaciaData.SQLEngine, not from a unit of work.
            If oAplikaciaData.SQLEngine = eSQLEngineType.postgreSQL Then
                Return True
            End If


            Dim lSuccess As Boolean = KonvertujPoleNadrocna(GetType(tVyrobneCislo), "Organizacia")

            Return lSuccess
        End Function

    End Class
End Class
