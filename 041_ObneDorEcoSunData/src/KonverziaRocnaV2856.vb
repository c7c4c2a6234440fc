' Registers one conversion rule that calls KonvertujPoleRocna for the CisloExternejOBJ column of
' tDokladFS, tDokladOPF, tDokladCPCD, tVyrobnyPrikaz and tDokladInventura, in that order. There is
' no engine check, so the calls are made on PostgreSQL as well.
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV2856
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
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


        Public Sub New(lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.LenVAktualnomRoku

            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' Each call returns from Konvertuj on failure, so order matters: if tDokladOPF fails,
            ' tDokladCPCD, tVyrobnyPrikaz and tDokladInventura are not attempted and the rule
            ' returns False.
            If KonvertujPoleRocna(GetType(tDokladFS), "CisloExternejOBJ") = False Then Return False
            If KonvertujPoleRocna(GetType(tDokladOPF), "CisloExternejOBJ") = False Then Return False
            If KonvertujPoleRocna(GetType(tDokladCPCD), "CisloExternejOBJ") = False Then Return False
            If KonvertujPoleRocna(GetType(tVyrobnyPrikaz), "CisloExternejOBJ") = False Then Return False
            If KonvertujPoleRocna(GetType(tDokladInventura), "CisloExternejOBJ") = False Then Return False

            ' True is reached only when all five calls succeed.
            Return True

        End Function

    End Class

End Class
