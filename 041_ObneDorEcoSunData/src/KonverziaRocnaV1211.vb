' Registers one conversion rule that asks the base class to convert the Popis column of the tON
' table through its yearly-table routine, KonvertujPoleRocna. InicializaciaPravidiel fills the
' rule list once. The rule's Konvertuj reports the outcome of that single base call.
Imports ObneDor.Fw.Data


''' <summary>
''' Prisposobenie ročnej tabulky tON na stĺpec Popis
''' </summary>
''' <remarks></remarks>

Public Class KonverziaRocnaV1211 : Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        Dim lKonverzny As KonverzBase
        lKonverzny = Me
        MyBase.InicializaciaPravidiel()
        ' The rule is added only while Pravidla is still empty after the base initialization, so a
        ' repeated call does not register a second copy.
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), lKonverzny)
        End If
    End Sub

    ''' <summary>
    ''' Konverzná podmienka na zmeny pri konverzii
    ''' </summary>
    ''' <remarks></remarks>
    Public Class KonverznePravidloZmena1 : Inherits KonverznePravidlo
        Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim lUspech As Boolean = False

            ' lUspech stays False unless KonvertujPoleRocna returns True, so the rule's result is
            ' exactly that call's result.
            If MyBase.KonvertujPoleRocna(GetType(tON), "Popis") Then lUspech = True


            Return lUspech
        End Function

    End Class
End Class
