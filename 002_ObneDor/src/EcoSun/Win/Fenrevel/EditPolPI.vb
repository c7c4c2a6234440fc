' Edit form for one item of a PI document, built on a base edit class that receives an
' EditDetailParametre. The parameterized constructor runs designer setup, then assigns this form's
' own controls to the base class's p-prefixed properties, then sets the PI bar color. InitHladanie
' takes four search slots from the Nakup settings of AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.
' On Shown, the PC content appears only when the parent document's JePIOP is True.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Namespace EcoSun.Win.Fenrevel
Public Class EditPolPI

    ''' <summary>
    ''' Runs designer setup only: InitProperties, InitPolControls and the bar color are not applied
    ''' here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub


    Private ReadOnly Property ParentDokladPI() As tDokladPI
        Get
            Return ParentDoklad
        End Get
    End Property

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' InitProperties runs first, so the base properties already point at this form's controls
        ' when InitPolControls is called.
        InitProperties()
        InitPolControls()
        BarBackgroundColor = Konstanty.BackColorPI
    End Sub

    Protected Overrides Sub InitHladanie()
        MyBase.InitHladanie()

        Hladanie1 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup1
        Hladanie2 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup2
        Hladanie3 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup3
        Hladanie4 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup4
        HladanieNastavenieOdkaz = 132
        HladanieLayout = "Nakup"
        Agenda = "PI"
    End Sub

    Private Sub InitProperties()
        pLayVyrCisla = LayoutControlItemVyrCisla
        pbSimpleButtonVyrobneCisla = bSimpleButtonVyrobneCisla
        pbSearchLookUpEditKarta = BSearchLookUpEditKarta
        pbLookUpEditXpcSklad = BLookUpEditXpcSklad
        pbTextEditNazov = BTextEditNazov
        pbLookUpEditMJ = BLookUpEditMJ
        pbCalcEditKusy = BCalcEditKusy
        pbCalcEditKusyMJ = BCalcEditKusyMJ
        pLayEditKusyMJ = layEditKusyMJ
        plblMJ = lblMJ
        plblMnozstvoDalsieMJ = lblMnozstvoDalsieMJ
        pbLabelInfo = BLabelInfo
        pbButtonEditVyhladat = BButtonEditVyhladat
        pbCalcEditCena = BCalcEditPC
        pbRTFpanel = RTFpanelPol
        TabbedControlGroupPol = TabbedControlGroup1
        GroupTextPol = GroupText
        GroupPolozkaPol = GroupPolozka
        pBLabelControlStav = BLabelControlStav
        pBLayoutSarze = laySarze
        pbSimpleButtonSarze = BSimpleButtonSarze
        pbSearchLookUpEditZakazka = bSearchLookUpEditZakazka
        pbLayZakazka = bLayZakazka
        pbCalcEditPC1 = BCalcEditPC1
        ' Visibility Never hides the PC1 row entirely whenever Roofing is False.
        If AplikaciaWin.AplikaciaData.SpolocneAppData.Roofing = False Then
            LayoutControlIPC1.Visibility = Global.DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub
    Private Sub EditPolPI_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If ParentDoklad.JePIOP = True Then
            ' Only the item's content is toggled, not its layout Visibility as with PC1.
            LayoutControlIPC.ContentVisible = True
        Else
            LayoutControlIPC.ContentVisible = False
        End If
    End Sub
    Protected Overrides Sub InitCriteriaPreDoklad()
        MyBase.InitCriteriaPreDoklad()
        If ParentDokladPI?.Typ IsNot Nothing Then

        End If
    End Sub

    Private Sub EditPolPI_Load(sender As Object, e As EventArgs) Handles Me.Load
        EnterKlavesControlsInicializacia(BLayoutControl1)
    End Sub

End Class
End Namespace
