' Yearly conversion rule that sends the Nazov field of the five card-category types,
' tKategoriaKarty1 through tKategoriaKarty5, to the base KonvertujPoleRocna. The outer class
' registers the rule once, and the nested class sets its kind, message and severity and performs
' the calls.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV1750
    Inherits KonverzBase

    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        ' The empty check keeps repeated initialization from adding the rule twice.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            MyBase.Druh = eDruhKonverzie.Rocna
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            ' No precondition is checked, so the rule is always allowed to run.
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim result As Boolean = True
            Dim boolToReturn As Boolean = False

            ' Calls run for all five types in order, and a False result from one does not skip the
            ' rest.
            If MyBase.KonvertujPoleRocna(GetType(tKategoriaKarty1), "Nazov") Then boolToReturn = boolToReturn And result
            If MyBase.KonvertujPoleRocna(GetType(tKategoriaKarty2), "Nazov") Then boolToReturn = boolToReturn And result
            If MyBase.KonvertujPoleRocna(GetType(tKategoriaKarty3), "Nazov") Then boolToReturn = boolToReturn And result
            If MyBase.KonvertujPoleRocna(GetType(tKategoriaKarty4), "Nazov") Then boolToReturn = boolToReturn And result
            If MyBase.KonvertujPoleRocna(GetType(tKategoriaKarty5), "Nazov") Then boolToReturn = boolToReturn And result

            Return boolToReturn

        End Function

    End Class

End Class
