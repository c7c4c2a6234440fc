' Registers one conversion rule whose Konvertuj runs the inherited KonvertujPoleNadrocna on the
' SkratenyNazov field of tOrganizacia and then on its EswID field.
Imports ObneDor.Fw.Data

Public Class KonverziaV405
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

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function


        Public Overrides Function Konvertuj() As Boolean

            Dim vysledok As Boolean = True

            ' The return values of both calls are not checked. EswID is processed whatever the
            ' first call returns, and vysledok stays True, so the rule reports success unless a
            ' call throws.
            KonvertujPoleNadrocna(GetType(tOrganizacia), "SkratenyNazov")
            KonvertujPoleNadrocna(GetType(tOrganizacia), "EswID")
            Return vysledok

        End Function

    End Class

#End Region

End Class
