' Defines a conversion step that registers one rule when its rule list is still empty after base
' initialization. That rule's Konvertuj passes the tAuditLog type and the Tabulka property name to
' KonvertujPoleNadrocna and returns its outcome.
Imports ObneDor.Fw.Data

Public Class KonverziaV253
    Inherits KonverzBase


    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub


    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' The rule is added only when the base call left the list empty, so repeated
        ' initialization does not register it twice.
        If (Me.Pravidla.Count = 0) Then
            PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
        End If

    End Sub


    Public Class KonverznePravidloZmena1 : Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = 0
            Me.Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean

            If (KonvertujPoleNadrocna(GetType(tAuditLog), "Tabulka") = True) Then Return True
            Return False
        End Function

    End Class

End Class
