' Adds one structural-check rule that runs KonvertujPoleRocna for the "StaryTyp" field of
' tDokladFS and returns its outcome. InicializaciaPravidiel registers the rule only when Pravidla
' is empty.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class KonverziaRocnaV3442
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

    ' definicia konverznych pravidiel, ktore sa aplikuju pri kontrole struktury databazy
    ' novo pridane konverzne pravidlo treba vlozit na prve volne zaujate cislo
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
            ' uspesne starts True, so a successful conversion leaves the result True.
            Dim uspesne As Boolean = True

            ' A False result from the conversion clears the flag instead of returning at once; no
            ' further step follows, so the effect is the same as returning directly.
            If KonvertujPoleRocna(GetType(tDokladFS), "StaryTyp") = False Then
                uspesne = False
            End If

            Return uspesne
        End Function
    End Class
End Class
