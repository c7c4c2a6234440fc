' Adds a rule that calls KonvertujPoleNadrocna for the Poznamka field of tPrikazHlavicka on every
' database engine. It passes that call's Boolean result back as the rule's result. The rule is
' registered only when Pravidla is empty after the base initialisation.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class KonverziaV3316
    Inherits KonverzBase

    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub
    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub


    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)

            Me.Druh = eDruhKonverzie.enDatova

            Me.Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function
        Public Overrides Function Konvertuj() As Boolean
            ' There is no PostgreSQL check here, unlike several sibling conversions, so this call
            ' runs on all engines.
            Dim lSuccess1 As Boolean = KonvertujPoleNadrocna(GetType(tPrikazHlavicka), "Poznamka")

            If (lSuccess1) Then
                Return True
            End If

            Return False

        End Function
    End Class
End Class
