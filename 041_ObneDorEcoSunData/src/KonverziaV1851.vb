' Registers one upgrade rule that passes four text fields, from tStavPripadu, tStavUlohy and
' tKategoriaDokladu, to the inherited KonvertujPoleNadrocna in turn. InicializaciaPravidiel runs
' the base initialisation first and adds the rule only when Pravidla is empty.
Imports ObneDor.Fw.Data

Partial Public Class KonverziaV1851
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

#Region "1. Zmena na SuffixOsoby"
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
            ' The calls run in sequence and none of their results are checked. A False from one
            ' does not stop the later ones, and Konvertuj still returns True.
            KonvertujPoleNadrocna(GetType(tStavPripadu), "Stav")
            KonvertujPoleNadrocna(GetType(tStavPripadu), "Popis")
            KonvertujPoleNadrocna(GetType(tStavUlohy), "Stav")
            KonvertujPoleNadrocna(GetType(tKategoriaDokladu), "Nazov")

            Return True
        End Function
    End Class
#End Region
End Class
