' Registers one conversion rule whose Konvertuj passes the tSaldo type and its VarSymbol field
' name to the inherited KonvertujPoleNadrocna, then returns True.
Imports DevExpress.Map.Kml.General
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaV1915
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' Guarded so the rule is registered only on an empty Pravidla list, even if initialization
        ' runs again.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverziaV1915.KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Vyssia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Validation reports True unconditionally, because the rule has no precondition to check.
        ''' </summary>
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            KonvertujPoleNadrocna(GetType(tSaldo), "VarSymbol")
            Return True
        End Function

    End Class
End Class
