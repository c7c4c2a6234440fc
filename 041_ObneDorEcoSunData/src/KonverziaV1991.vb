' Registers one upgrade rule that passes the Nazov field of tIntrastatDruhObchodu to the inherited
' KonvertujPoleNadrocna. InicializaciaPravidiel first runs the base initialisation, then adds the
' rule only when Pravidla is empty.
Imports ObneDor.Fw.Data

Partial Public Class KonverziaV1991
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

        ''' <summary>
        ''' No precondition is checked, because Validacia always returns True.
        ''' </summary>
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' The result of the call is discarded, and the rule reports True regardless.
            KonvertujPoleNadrocna(GetType(tIntrastatDruhObchodu), "Nazov")

            Return True
        End Function
    End Class
#End Region
End Class
