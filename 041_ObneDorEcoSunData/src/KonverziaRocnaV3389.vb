' Adds one structural-check rule whose Konvertuj hands oAplikaciaData to
' DataSpolfunEcoSun.SkonvertujDphVykazKV. The rule's message and its Critical error type are set
' in the constructor, and InicializaciaPravidiel registers the rule only when Pravidla is empty.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class KonverziaRocnaV3389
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
            ' uspesna is never changed after this line, so the result does not depend on what
            ' SkonvertujDphVykazKV does.
            Dim uspesna As Boolean = True

            DataSpolfunEcoSun.SkonvertujDphVykazKV(oAplikaciaData)

            ' Konvertuj returns True whenever the call returns without throwing.
            Return uspesna
        End Function
    End Class
End Class
