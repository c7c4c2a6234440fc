' Registers one upgrade rule that passes the Kod field of tColnySadzobnik to the inherited
' KonvertujPoleNadrocna and reports the outcome. InicializaciaPravidiel calls the base version
' first and adds the rule only when Pravidla is empty, so no second copy is added.
Imports ObneDor.Fw.Data
Partial Public Class KonverziaV1698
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

#Region "1. Zmena na Kod"
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.KonverziaUpgrade
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Validation performs no checks and always passes.
        ''' </summary>
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' Only a False result changes the outcome, since the empty Then branch lets a True
            ' result reach the final Return True.
            If KonvertujPoleNadrocna(GetType(tColnySadzobnik), "Kod") Then
            Else
                Return False
            End If

            Return True
        End Function
    End Class
#End Region
End Class
