' Editor form for a VE document that also acts as the fiscal form for the EcoSun fiscal printer. A
' shared check decides whether document items are view-only. Fiscal initialization starts the
' printer, optionally showing a wait indicator during communication, and then confirms the printer
' can sell. The constructor prepares controls, the summary-price output hook and settings-driven
' visibility.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Shared

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditVE
    Inherits EditDokladExterny
    Implements iFiscalEcoSunForm

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Returns True only when app data and document exist, the Sezam flag is set, the document cast
    ''' to tDokladFS has FA set, and its movement type code equals VydaniaPreDaneOddelenie. A
    ''' missing Typ or TypPohybu makes the comparison fail, so the result is False.
    ''' </summary>
    Friend Shared Function PolozkyLenNaPrezeranieSezam(ByVal pAplikaciaData As AplikaciaDataEcosun, ByVal pDoklad As tDokladVE) As Boolean
        'K glob nastaveniu vazby sa neprihliada, nastavuje to glob nastavenie
        If pAplikaciaData IsNot Nothing Then
            If pAplikaciaData.SpolocneAppData.Sezam Then
                If pDoklad IsNot Nothing Then
                    If CType(pDoklad, tDokladFS).FA AndAlso pDoklad.Typ?.TypPohybu?.Kod = DokladVeTyp.VydaniaPreDaneOddelenie Then
                        Return True
                    End If
                End If
            End If
        End If
        Return False
    End Function

    Private formLoaded As Boolean = False

    Public ReadOnly Property EditDokladVE As tDokladVE
        Get
            Return CType(EditObject, tDokladVE)
        End Get
    End Property

    Private ReadOnly Property ADE As AplikaciaDataEcosun Implements iFiscalEcoSunForm.ADE
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Private ReadOnly Property Fiscal As FiscalEcoSun Implements iFiscalEcoSunForm.Fiscal
        Get
            Return ADE.SpolocneAppDataEcoSun.Fiscal
        End Get
    End Property

    Private Function FiscalInicializacia() As Boolean Implements iFiscalEcoSunForm.FiscalInicializacia
        Dim Message As String = String.Empty

        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, Me.FindForm)
        End If

        Dim OK As Boolean = Fiscal.Start(ADE, False, Message)

        ' Uses the same setting as the start call, so the wait indicator is ended under the same
        ' condition that opened it.
        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If

        ' A failed start shows the returned message as a prohibition.
        If Not OK Then
            Info.Zakaz(Message)
            Return False
        End If

        ' A printer that started but cannot sell also makes initialization return False.
        If Not Fiscal.JeMoznyPredaj Then
            Info.Vystraha("Fiškálna tlačiareň nie je v stave umožnujúci predaj!")
            Return False
        End If

        Return True
    End Function

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        'Volá designer
        InitializeComponent()
        InitLicencie()

        InitProperties()
        InitBaseControls()
        led.VypisPoSumcene = AddressOf VypisPoSumcene

        BarBackgroundColor = Konstanty.BackColorVE

        Nacitane = True

        TabPageTextyNaDL.Visibility = ADE.Nastavenia.GlobalOasis.OddeleneTextyPreDL

        ' Bitwise test of a single flag in the disabled-controls mask, so other flags set
        ' alongside it don't affect the result.
        If (EDP.DisabledUiControls And DisabledUiControls.DisabledCiastkovyAdresaDorucenia) = DisabledUiControls.DisabledCiastkovyAdresaDorucenia Then
            BGridLookUpEditXnoAdresaDorucenia.ReadOnly = True
        End If
    End Sub

End Class
End Namespace
