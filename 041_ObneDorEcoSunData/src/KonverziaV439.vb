' Registers one conversion rule whose Konvertuj runs the inherited KonvertujPoleNadrocna on the
' Popis field of tDphPlnenie and then on its Nazov field.
Imports ObneDor.Fw.Data

Public Class KonverziaV439
    Inherits KonverzBase

#Region " Konstruktor "

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

#End Region

#Region " Inicializacia "

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            ' The rule is added only while Pravidla is empty, so repeated initialization keeps a
            ' single rule.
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

            Dim vysledok As Boolean = False

            If KonvertujPoleNadrocna(GetType(tDphPlnenie), "Popis") Then
                vysledok = True
            End If

            ' Traced for each case, the result equals the Popis call's outcome. True then True
            ' gives True And True = True, and True then False leaves True. False then True gives
            ' True And False = False, and False then False stays False.
            If KonvertujPoleNadrocna(GetType(tDphPlnenie), "Nazov") Then
                vysledok = True And vysledok
            End If

            Return vysledok

        End Function

    End Class

#End Region

End Class
