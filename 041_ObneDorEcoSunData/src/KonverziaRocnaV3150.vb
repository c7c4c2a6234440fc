' Registers a single structural-check rule. Its Konvertuj passes tBankovyDokladPol and the field
' name "APITB_IdTransakcie" to KonvertujPoleRocna and reports how that call went. The rule's
' message is the resource text with KonvertorName put in its placeholder, and it is marked
' ErrorType.Critical.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class KonverziaRocnaV3150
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
            ' Validacia returns True unconditionally, so the rule makes no precondition check of
            ' its own.
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' A False result ends Konvertuj with False at once; otherwise it reports True.
            If KonvertujPoleRocna(GetType(tBankovyDokladPol), "APITB_IdTransakcie") = False Then Return False
            Return True
        End Function
    End Class
End Class
