' Defines an upgrade step whose single rule removes every tPracaHistoria record through the
' inherited VymazVsetkyZaznamy. The rule then returns False whatever the deletion did, so the
' result of the deletion never reaches the caller.
Imports ObneDor.Fw.Data

Public Class KonverziaV930
    Inherits KonverzBase
    Public Sub New(pvAplikaciaData As AplikaciaData)
        MyBase.New(pvAplikaciaData)
    End Sub

    ''' <summary>
    ''' Adds the rule only when none is registered yet, so repeated initialization does not register
    ''' it twice.
    ''' </summary>
    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Me.Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
        End If
    End Sub

#Region "Pravidla pre overenie konzistentnosti udajov"
    'Kazde pravidlo je potrebne definovat v samostatnej triede
#Region "Pravidlo: <Zmena-1.0>"
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo
        ' konštruktor ...
        '-----------------------------------------------------------------------------------
        ' Meno:  New
        '-----------------------------------------------------------------------------------
        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            ' Sets the rule up as a check whose failure is critical, with a message formatted from
            ' a resource and KonvertorName.
            Druh = eDruhKonverzie.Kontrola
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ' implementacia metod pre validacnu a konverznu cast kontroly/konverzie
#Region "Implementacia:  KonvertujPodlaPravidiel"
        '-----------------------------------------------------------------------------------
        ' Meno:  Validacia
        '-----------------------------------------------------------------------------------
        Public Overrides Function Validacia() As Boolean
            ' Reports no validation problem, so the outcome rests on Konvertuj.
            Return True
        End Function

        '-----------------------------------------------------------------------------------
        ' Meno:  Konvertuj
        '-----------------------------------------------------------------------------------
        Public Overrides Function Konvertuj() As Boolean
            ' lLadka is never set to True, so this rule returns False after every run.
            Dim lLadka As Boolean = False
            VymazVsetkyZaznamy(GetType(tPracaHistoria))

            Return lLadka
        End Function

#End Region

    End Class
#End Region
#End Region
End Class
