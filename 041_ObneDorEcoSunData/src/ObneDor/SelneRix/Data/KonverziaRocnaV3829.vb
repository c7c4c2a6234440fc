' Defines a yearly conversion step with a single automatic rule that converts the CisloPovodnejFA
' field of tDphKvXml through the base helper KonvertujPoleRocna. The failure message is a
' formatted resource string that names the converter, and the rule's outcome is whatever that
' helper returns.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data

Public Class KonverziaRocnaV3829
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' Adding the rule only to an empty list keeps a repeated initialization from registering
        ' it again.
        If Me.Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Automaticka
            Me.Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, Me.KonvertorName)
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' There is no precondition to check, so validation of this rule always passes.
        ''' </summary>
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim uspech As Boolean = True

            ' The helper's result is returned unchanged as the outcome of the rule.
            uspech = KonvertujPoleRocna(GetType(tDphKvXml), "CisloPovodnejFA")

            Return uspech
        End Function
    End Class

End Class
End Namespace
