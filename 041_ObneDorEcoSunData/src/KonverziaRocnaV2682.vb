' Registers one conversion rule that runs KonvertujPoleRocna on the Tag column of tPolFS and
' passes its Boolean result back as the rule's result.
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV2682
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        ' Checking Pravidla.Count after the base initialization keeps the rule from being
        ' registered twice.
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

            ' On PostgreSQL the rule reports success without calling KonvertujPoleRocna, so the
            ' Tag column is left as it is there.
            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.PostgreSQL Then Return True

            Dim uspech As Boolean = True

            If KonvertujPoleRocna(GetType(tPolFS), "Tag") = False Then uspech = False

            Return uspech
        End Function

    End Class

End Class
