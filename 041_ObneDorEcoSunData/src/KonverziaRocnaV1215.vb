' Registers one yearly conversion rule that hands five table-and-field pairs, across four
' persistent types, to the base KonvertujPoleRocna. The outer class builds the rule list on
' initialization, and the nested rule supplies validation, its error message and the conversion
' itself.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV1215
    Inherits KonverzBase

    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        ' Adding only to an empty list keeps repeated initialization from registering the rule
        ' twice.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            ' Marks the rule as a yearly conversion; the message names the converter, and failures
            ' are reported as critical.
            MyBase.Druh = eDruhKonverzie.Rocna
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim result As Boolean = True
            Dim boolToReturn As Boolean = False

            ' Each pair is processed in turn, and a False result from one call does not skip the
            ' later ones.
            If MyBase.KonvertujPoleRocna(GetType(tSuhrnnyVykazRiadok), "IdCislo") = True Then boolToReturn = boolToReturn And result
            If MyBase.KonvertujPoleRocna(GetType(tDokladFS), "UniqueCislo") = True Then boolToReturn = boolToReturn And result
            If MyBase.KonvertujPoleRocna(GetType(tDokladFS), "UniqueCisloFA") = True Then boolToReturn = boolToReturn And result
            If MyBase.KonvertujPoleRocna(GetType(tKatalog), "UniqueCisloVariantKod") = True Then boolToReturn = boolToReturn And result
            If MyBase.KonvertujPoleRocna(GetType(tKarta), "UniqueSkladKatalog") = True Then boolToReturn = boolToReturn And result
            Return boolToReturn

        End Function

    End Class

End Class
