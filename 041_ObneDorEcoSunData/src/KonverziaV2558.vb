' Registers one upgrade rule that, outside PostgreSQL, converts tKatalogParameter.Hodnota through
' KonvertujPoleRocna. It then converts two tParameterPolozka fields through KonvertujPoleNadrocna.
' InicializaciaPravidiel runs the base initialisation and adds the rule only while Pravidla is
' empty.
Imports ObneDor.Fw.Data

Partial Public Class KonverziaV2558
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

#Region "1. Doplnenie XNumber parametru ku Hodnota pre Seriove cisla"
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.KonverziaUpgrade
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' On PostgreSQL the rule skips every conversion and reports success.
            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.PostgreSQL Then
                Return True
            End If
            ' AndAlso short-circuits: if Hodnota returns False, neither tParameterPolozka field is
            ' touched, and a False from Parameter skips Zoznam. The rule's result is the combined
            ' outcome.
            Return KonvertujPoleRocna(GetType(tKatalogParameter), "Hodnota") AndAlso
                  KonvertujPoleNadrocna(GetType(tParameterPolozka), "Parameter") AndAlso
                  KonvertujPoleNadrocna(GetType(tParameterPolozka), "Zoznam")
        End Function
    End Class
#End Region
End Class
