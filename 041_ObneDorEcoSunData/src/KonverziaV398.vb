' Registers one conversion rule whose Konvertuj runs the inherited KonvertujPoleNadrocna on the
' Kod field of tDphPlnenie and returns False when that call does.
Imports ObneDor.Fw.Data

Public Class KonverziaV398
    Inherits KonverzBase

#Region " Konstruktor "

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

#End Region

#Region " Inicializacia "

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        ' The rule is added only while Pravidla is empty, so repeated initialization keeps a
        ' single rule.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

#End Region

#Region " Pravidlá konverzie "

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)

            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        ''' <summary>
        ''' Returns True without any check, so the rule's outcome comes from Konvertuj alone.
        ''' </summary>
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function


        Public Overrides Function Konvertuj() As Boolean

            If Not KonvertujPoleNadrocna(GetType(tDphPlnenie), "Kod") Then
                Return False
            End If

            Return True

        End Function

    End Class

#End Region

End Class
