' Registers one change rule that runs the base class's field conversion on the SkupinaKod column
' of tSkupinaVtz.
Imports ObneDor.Fw.Data


Public Class KonverziaV93
    Inherits KonverzBase
    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        If Me.Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1
        Inherits ObneDor.Fw.Data.KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Zmena
            Me.Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' The rule succeeds exactly when that base conversion returns True, and its validation
        ''' never blocks it.
        ''' </summary>
        Public Overrides Function Konvertuj() As Boolean

            If MyBase.KonvertujPoleNadrocna(GetType(tSkupinaVtz), "SkupinaKod") Then
                Return True
            End If
            Return False
        End Function
    End Class
End Class
