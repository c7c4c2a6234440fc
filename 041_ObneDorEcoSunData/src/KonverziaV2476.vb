' Defines a conversion step whose single rule converts the Plus and Minus fields of tHodnotenie
' through KonvertujPoleNadrocna. It uses the same register-once initialisation as the neighbouring
' steps, and on PostgreSQL the rule returns success before converting anything.
Imports ObneDor.Fw.Data

Public Class KonverziaV2476
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' The rule is registered only while the list is empty, so a second initialisation adds no
        ' duplicate.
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
                Return True
            End If

            ' The two fields are converted independently of each other, and the result stays True
            ' only if both calls succeed.
            Dim Uspech As Boolean = True

            'hodnotenie
            If Not Me.KonvertujPoleNadrocna(GetType(tHodnotenie), "Plus") Then Uspech = False
            If Not Me.KonvertujPoleNadrocna(GetType(tHodnotenie), "Minus") Then Uspech = False

            Return Uspech
        End Function

    End Class
End Class
