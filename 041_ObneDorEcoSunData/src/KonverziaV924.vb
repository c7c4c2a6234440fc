' Defines an upgrade step whose single rule calls the PAM bridge with option 11 through
' OpravitPamKmenParametre. The rule's conversion always reports success, because it ignores what
' the bridge call does. Only an exception thrown from that call can end the step.
Imports ObneDor.Fw.Data

Public Class KonverziaV924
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

    ''' <summary>
    ''' Passes the application data and option 11 to VolajVolbu on the shared MostikPam instance,
    ''' with no further argument. Any result of that call is discarded.
    ''' </summary>
    Public Shared Sub OpravitPamKmenParametre(ByVal lAplikaciaData As AplikaciaData)

        'Vo vydaní 9.24.339.0 sa zmeni spôsob ukladania parametrov pre PAM kmeňové parametre. Parametre sa zmenia z typu STRING do typu SQL_VARIANT

        MostikyDataEcoSun.Instance.MostikPam.VolajVolbu(lAplikaciaData, 11, Nothing)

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
            ' Reports no validation problem, so the result rests on Konvertuj.
            Return True
        End Function

        '-----------------------------------------------------------------------------------
        ' Meno:  Konvertuj
        '-----------------------------------------------------------------------------------
        Public Overrides Function Konvertuj() As Boolean
            ' lLadka starts True and never changes, so the rule returns True whenever the bridge
            ' call does not throw.
            Dim lLadka As Boolean = True
            OpravitPamKmenParametre(oAplikaciaData)

            Return lLadka
        End Function

#End Region

    End Class
#End Region
#End Region
End Class
