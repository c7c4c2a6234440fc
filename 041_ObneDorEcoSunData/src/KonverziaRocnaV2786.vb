' Registers one conversion rule that calls KonvertujPoleRocna for the CisloExternejOBJ column of
' five document types: tDokladCPCD, tDokladFS, tDokladInventura, tDokladOPF and tVyrobnyPrikaz. On
' PostgreSQL the rule returns True without making any call.
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV2786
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

            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.PostgreSQL Then Return True

            ' uspech collects the outcome: all five calls run even after an earlier one fails, and
            ' a single False makes the whole rule return False. For example, if only
            ' tDokladInventura fails, tDokladOPF and tVyrobnyPrikaz are still attempted and the
            ' rule returns False.
            Dim uspech As Boolean = True

            If KonvertujPoleRocna(GetType(tDokladCPCD), "CisloExternejOBJ") = False Then uspech = False
            If KonvertujPoleRocna(GetType(tDokladFS), "CisloExternejOBJ") = False Then uspech = False
            If KonvertujPoleRocna(GetType(tDokladInventura), "CisloExternejOBJ") = False Then uspech = False
            If KonvertujPoleRocna(GetType(tDokladOPF), "CisloExternejOBJ") = False Then uspech = False
            If KonvertujPoleRocna(GetType(tVyrobnyPrikaz), "CisloExternejOBJ") = False Then uspech = False

            Return uspech
        End Function

    End Class

End Class
