' Registers one conversion rule that applies KonvertujPoleNadrocna to the Komentar field of
' tWfsUkon. On PostgreSQL databases it does nothing and reports success.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Win

Public Class KonverziaV2956
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then PridajPravidlo(new KonverznePravidloZmena1(oAplikaciaData), Me)

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.vzYMAXZMIN
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' On Postgres the rule returns True at once, so the step counts as done there without
            ' touching the field.
            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.Postgres Then
                Return True
            End If
            ' uspech starts True, and only a failed field conversion turns it False. Further calls
            ' added in the same style would still run after an earlier failure.
            Dim uspech As Boolean = True


            If Not KonvertujPoleNadrocna(GetType(tWfsUkon), NameOf(tWfsUkon.Komentar)) Then uspech = False

            Return uspech
        End Function
    End Class
End Class
