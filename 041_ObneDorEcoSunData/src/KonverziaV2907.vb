' Registers one conversion rule that, except on PostgreSQL, calls KonvertujPoleNadrocna for the
' Nazov column of tColnySadzobnik and returns its result.
Imports ObneDor.Fw.Data

Public Class KonverziaV2907
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        ' The rule is added only when Pravidla is still empty after base initialization.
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
            Dim uspech As Boolean = True

            ' The engine test comes after uspech is declared but before any conversion, so on
            ' PostgreSQL the rule returns True and tColnySadzobnik is not touched.
            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.PostgreSQL Then Return True

            If KonvertujPoleNadrocna(GetType(tColnySadzobnik), "Nazov") = False Then uspech = False

            Return uspech
        End Function

    End Class

End Class
