' Defines a conversion step with one rule that converts card-name fields in three tables through
' the inherited KonvertujPoleNadrocna helper. Initialisation registers the rule once, validation
' always passes, and on PostgreSQL the rule does no work and reports success.
Imports ObneDor.Fw.Data

Public Class KonverziaV2419
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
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

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Parameter
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean

            'vypinam konverziu
            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.PostgreSQL Then
                ' Returning True here lets the step count as done on PostgreSQL without touching
                ' any table.
                Return True
            End If

            ' Every field is attempted even when an earlier one fails, and any single failure
            ' turns the result to False. For example, the outcomes success, failure, success give
            ' False.
            Dim Uspech As Boolean = True

            'tVyrobneCislo
            If Not Me.KonvertujPoleNadrocna(GetType(tVyrobneCislo), "NazovKarty") Then Uspech = False

            'tVyrobneCisloSumar
            If Not Me.KonvertujPoleNadrocna(GetType(tVyrobneCisloSumar), "NazovKarty") Then Uspech = False


            'tHistoriaCeny
            If Not Me.KonvertujPoleNadrocna(GetType(tHistoriaCeny), "KartaNazov") Then Uspech = False


            Return Uspech

        End Function

    End Class
End Class
