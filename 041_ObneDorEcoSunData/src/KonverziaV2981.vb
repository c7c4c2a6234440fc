' Adds a rule that calls KonvertujPoleNadrocna on the language name fields of two tables:
' NazovJazyk1 and NazovJazyk2 of tUcetSyntetika, and NazovJazyk1 to NazovJazyk4 of tUcetAnalytika.
' The rule runs on every engine. It reports success only when all six calls succeed.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Public Class KonverziaV2981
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

            Druh = eDruhKonverzie.enDatova

            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function
        Public Overrides Function Konvertuj() As Boolean


            ' Each result goes into its own variable, so all six calls run before any of them is
            ' checked. A failure on the first call does not stop the others.
            Dim lSuccess1 As Boolean = KonvertujPoleNadrocna(GetType(tUcetSyntetika), "NazovJazyk1")
            Dim lSuccess2 As Boolean = KonvertujPoleNadrocna(GetType(tUcetSyntetika), "NazovJazyk2")

            Dim lSuccess2a As Boolean = KonvertujPoleNadrocna(GetType(tUcetAnalytika), "NazovJazyk1")
            Dim lSuccess2b As Boolean = KonvertujPoleNadrocna(GetType(tUcetAnalytika), "NazovJazyk2")
            Dim lSuccess2c As Boolean = KonvertujPoleNadrocna(GetType(tUcetAnalytika), "NazovJazyk3")
            Dim lSuccess2d As Boolean = KonvertujPoleNadrocna(GetType(tUcetAnalytika), "NazovJazyk4")


            ' All six results must be True. For example, a single False from NazovJazyk3 of
            ' tUcetAnalytika makes the rule return False.
            If (lSuccess1 AndAlso lSuccess2 AndAlso lSuccess2a AndAlso lSuccess2b AndAlso lSuccess2c AndAlso lSuccess2d) Then
                Return True
            End If


            Return False

        End Function

    End Class
End Class
