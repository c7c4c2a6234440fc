' Adds one conversion rule to the conversion base, and only if base initialization left the rule
' list empty. The rule is set to run as a command after connecting, reports critical errors, and
' builds its message from a resource format filled with KonvertorName. Its validation always
' passes.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider

#Region "Konverzia"
Public Class KonverziaV1
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' This guard stops the rule from being registered twice when initialization runs again or
        ' the base already supplied rules.
        If Me.Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.PoPripojeni_Prikaz
            ' KonvertorName fills the resource format's placeholder, so the message names the
            ' converter when the rule fails.
            Me.Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
        End Function
    End Class

End Class


#End Region
