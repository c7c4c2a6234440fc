' Adds a rule that passes the folder returned by oAplikaciaData.Cesty.UserDir, called with an
' empty argument, to DataSpolFun.CommentRepxCriteriaOperatorLines, then reports success. As in the
' other conversions, the rule is added only when Pravidla is empty after the base call.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Public Class KonverziaV3441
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

            Dim lSuccess As Boolean = True

            ' The helper's outcome is not checked and lSuccess stays True, so only an exception
            ' makes this rule fail.
            DataSpolFun.CommentRepxCriteriaOperatorLines(oAplikaciaData.Cesty.UserDir(""))


            Return lSuccess
        End Function

    End Class

End Class
