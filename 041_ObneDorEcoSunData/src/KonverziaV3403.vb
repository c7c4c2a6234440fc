' Adds a rule that calls KonvertujPoleNadrocna for the WebHeslo field of tOrganizacia and returns
' that call's result, except on PostgreSQL. The rule is registered only when Pravidla is empty
' after the base call.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class KonverziaV3403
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

            ' Nothing returned from a Boolean function converts to False, so on PostgreSQL this
            ' rule reports failure without touching the field.
            If oAplikaciaData.SQLEngine = eSQLEngineType.postgreSQL Then Return Nothing


            ' The field call's Boolean is returned directly as the rule's result.
            Return KonvertujPoleNadrocna(GetType(tOrganizacia), "WebHeslo")

        End Function

    End Class
End Class
