' Adds one structural-check rule that runs KonvertujPoleRocna on one name column of each of seven
' entity types. The column is "Nazov" for tCennikOrganizacia and "OrganizaciaNazov" for the other
' six. Every call is attempted, and the results fold into one success flag.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class KonverziaRocnaV3390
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
            ' Each failed call only clears uspesna, so later types are still converted. For
            ' example, if tDokladFS fails, tDokladInventura through tParagon still run.
            Dim uspesna As Boolean = True

            ' tCennikOrganizacia is the only type here whose column is "Nazov" rather than
            ' "OrganizaciaNazov".
            If KonvertujPoleRocna(GetType(tCennikOrganizacia), "Nazov") = False Then uspesna = False
            If KonvertujPoleRocna(GetType(tDokladCPCD), "OrganizaciaNazov") = False Then uspesna = False
            If KonvertujPoleRocna(GetType(tDokladFS), "OrganizaciaNazov") = False Then uspesna = False
            If KonvertujPoleRocna(GetType(tDokladInventura), "OrganizaciaNazov") = False Then uspesna = False
            If KonvertujPoleRocna(GetType(tDokladOPF), "OrganizaciaNazov") = False Then uspesna = False
            If KonvertujPoleRocna(GetType(tVyrobnyPrikaz), "OrganizaciaNazov") = False Then uspesna = False
            If KonvertujPoleRocna(GetType(tParagon), "OrganizaciaNazov") = False Then uspesna = False

            ' This is True only if all seven conversions succeeded.
            Return uspesna
        End Function
    End Class
End Class
