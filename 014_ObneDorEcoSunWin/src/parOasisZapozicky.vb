' Settings page that, on load, binds a price-type combo box to the global setting
' ZapozicneDenZaCenu, limits which price types it offers and marks global controls.
Imports ObneDor.Fw.Data.Pomocne
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.Grid
Imports ObneDor.Fw.Win.Form

Public Class parOasisZapozicky
    Inherits _parEcoSun



    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()


        ' Přidejte libovolnou inicializaci po volání InitializeComponent().

    End Sub

    ''' <summary>
    ''' Always returns True, so this page never fails validation.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function


    Private Sub parOasisPrijem_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Skips all binding when shown in the designer.
        If Systemove.IsDesignMode Then Exit Sub

        SetParams(BImageComboBoxEditVydajZaCenu, NastaveniaOasisGlobal, "ZapozicneDenZaCenu", GetType(eAkaCenaTyp))
        parOasis.odstranNePouzivaneCeny(BImageComboBoxEditVydajZaCenu, NastaveniaOasisGlobal)
        ' After the unused prices are removed, these four price types are also never offered.
        BImageComboBoxEditVydajZaCenu.OdstranItem(eAkaCenaTyp.Nákupná)
        BImageComboBoxEditVydajZaCenu.OdstranItem(eAkaCenaTyp.NákupnáON)
        BImageComboBoxEditVydajZaCenu.OdstranItem(eAkaCenaTyp.Skladová)
        BImageComboBoxEditVydajZaCenu.OdstranItem(eAkaCenaTyp.Kalkulačná)
        ' Runs last, once the combo box is fully set up.
        OznacGlobalnePrvky(BLayoutControlMain)
    End Sub
End Class
