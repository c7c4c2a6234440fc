' Adds one structural-check rule that runs KonvertujPoleRocna on three tPredkontaciaOasis fields
' in turn. Its Konvertuj collects the three results into one success flag instead of stopping
' early.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class KonverziaRocnaV3386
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

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.eKontrolaStruktury
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' uspesna starts True, and any failing call only clears it. So if "UcetFaPolKod"
            ' fails, "UcetSkladMdKod" and "UcetSkladDlKod" are still converted and the method
            ' returns False.
            Dim uspesna As Boolean = True

            If KonvertujPoleRocna(GetType(tPredkontaciaOasis), "UcetFaPolKod") = False Then uspesna = False
            If KonvertujPoleRocna(GetType(tPredkontaciaOasis), "UcetSkladMdKod") = False Then uspesna = False
            If KonvertujPoleRocna(GetType(tPredkontaciaOasis), "UcetSkladDlKod") = False Then uspesna = False

            ' This is True only when all three calls returned True.
            Return uspesna
        End Function

    End Class

End Class
