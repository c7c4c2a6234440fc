' Provides the edit form for a tDokladCD document on top of EditDokladExterny. The parameterised
' constructor hands the designer controls to the base class's p-prefixed slots, binds fields, and
' only then marks the form as loaded. Each tab page builds its panel when it raises PageInit,
' bound to the same EditObject. Load and Shown then adjust layout, captions and the window title
' according to EditMod, and BeforeSave fills the organisation name before the base save check
' runs.
Imports DevExpress.XtraEditors

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditCD
    Inherits EditDokladExterny

    ''' <summary>
    ''' Only builds the designer controls: no base wiring or binding runs, and Nacitane is not set.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' InitProperties goes first so the control references are assigned before InitBaseControls
        ' is called, and Nacitane is set only after both have run.
        InitProperties()
        InitBaseControls()
        Me.Nacitane = True

        BarBackgroundColor = Konstanty.BackColorCD

    End Sub

    ''' <summary>
    ''' Returns EditObject typed as tDokladCD, and the code below casts it further to tDokladCPCD.
    ''' </summary>
    Public ReadOnly Property EditDokladCd() As tDokladCD
        Get
            Return EditObject
        End Get
    End Property

    Private Sub InitProperties()
        ' A document opened for editing that has ZdrojRok set drops to View mode, so EditCD_Load
        ' skips its edit setup and Shown sets no window title.
        If EditMod = EditMod.Edit Then
            If DirectCast(EditDokladCd, tDokladCPCD).ZdrojRok IsNot Nothing Then
                EditMod = EditMod.View
            End If
        End If


        pSplitterItemPolozky = SplitterItemPolozky
        pbLookUpTypDokladu = BLookUpTypDokladu
        pXtraTabControl = BXtraTabControlCD
        pTabPagePolozky = BXtraTabPolozky

        pBLookUpEditXpcHS = BLookUpEditXpcHS

        pBSearchLookUpEditOrganizacia = BSearchLookUpEditOrganizacia
        pBLookUpEditFaktAdresa = BGridLookUpEditFaktAdresa
        pBTextEditICO = BTextEditICO
        pBSearchLookUpEditZakazka = BSearchLookUpEditZakazka
        pBLookUpEditXpcMena = BLookUpEditMena

        pbButtonEditKurz = ButtonEditKurz
        pbCheckButtonZadavatVMene = bCheckButtonZadavatVMene

        pLayoutCMZaklad = LayoutCMZaklad
        pLayoutCMCelkom = LayoutCMCelkom
        pBTextEditZaklad = BTextEditZaklad
        pBTextEditCelkom = BTextEditCelkom

        pBTextEditCMZaklad = BTextEditCMZaklad
        pBTextEditCMCelkom = BTextEditCMCelkom

        ' The same date control serves as both the document date and the exchange-rate date.
        pBDateEditDatum = BDateEditDatUctPln

        pBLookUpEditICDPH = BLookUpEditICDPH
        pBTextEditVlICDPH = BTextEditVlICDPH
        pBTextEditCOP = BTextEditCOP

        pbLayoutZakazka = LayoutZakazka
        pbSearchLookUpPartner = BSearchLookUpPartner
        pbLookUpEditZodpovedny = BLookUpEditZodpovedny


        pBDateEditDatumKurzu = BDateEditDatUctPln

        BindXpoTextEdit(BTextEditCisloFA, "Cislo")


        pLayoutControlItemKurz = LayoutControlItem5
        pLayoutControlItemZadavatVMene = LayoutControlItem31
        pBImageComboDphVypocet = BImageComboDphVypocet


        ' The status lookup lists every tStavCPCD record, with no filter, and shows its Popis.
        BindXpoLookupView(BLookUpEditStav, "Popis", GetView(Of tStavCPCD)(Nothing, Nothing), "Stav!", {"Popis"}, 0)

        InitPanels()

    End Sub

    Public Overrides Sub InitPanels()
        MyBase.InitPanels()

    End Sub

    ''' <summary>
    ''' Each grid panel binds to an EditObject collection named by the string passed in ("Polozky",
    ''' "DphPolozky", "Prilohy"), and the RTF panels bind to text properties.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControlCD.PageInit
        If page Is BXtraTabPolozky Then
            puPanelGridPol = New uPanelGridPol
            InitpuPanelGridPol()

            puPanelGridPol.DC_Postfix = "CD"

            page.AddPanel(puPanelGridPol, LayNew)
            puPanelGridPol.InitAsChildEdit(EditObject, "Polozky", GetType(EditPolCD), AplikaciaWin, True, Nothing, True)

        ElseIf page Is BXtraTabSumar Then
            ' puPanelVycislenieDPH is assigned before InitPanelSumarDph is called.
            puPanelVycislenieDPH = New uPanelVycislenieDPH
            page.AddUserControl(puPanelVycislenieDPH, Nothing)

            InitPanelSumarDph()

        ElseIf page Is BXtraTabDPH Then
            Dim puPanelGridDph = New uPanelGridDPH
            page.AddPanel(puPanelGridDph, LayNew)
            puPanelGridDph.InitAsChildEdit(EditObject, "DphPolozky", GetType(EditDph), AplikaciaWin, True, Nothing, True)

        ElseIf page Is BXtraTabPrilohy Then
            Dim puPanelGridFile = New uPanelGridFileEcoSun
            page.AddPanel(puPanelGridFile, LayNew)
            puPanelGridFile.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)


        ElseIf page Is BXtraTabPoznamka Then
            Dim puPanelRtf = New RTFpanel
            page.AddUserControl(puPanelRtf, Nothing)
            BindXpoRtfPanel(puPanelRtf, "Poznamka")
            puPanelRtf.SablonaKluc = "Hlavicka"

        ElseIf page Is BXtraTabDalsie Then


        ElseIf page Is BXtraTabTexty Then
            Dim p = New uPanelDvaTexty
            page.AddUserControl(p, Nothing)
            BindXpoRtfPanel(p.RtFpanelVrchny, "TextVrchny")
            BindXpoRtfPanel(p.RtFpanelSpodny, "TextSpodny")
            p.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            p.RtFpanelSpodny.SablonaKluc = "Hlavicka"


        End If

    End Sub


    Private Sub XtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControlCD.InitVisibility
        ' The DPH tab is shown only when AplikaciaData.PlatcaDPH is true.
        BXtraTabDPH.Visibility = AplikaciaData.PlatcaDPH

    End Sub

    Private Sub EditCD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' In View mode the form returns before the group is expanded and Enter-key handling is
        ' registered.
        If EditMod = EditMod.View Then Exit Sub

        If Not LayoutControlGroupCenovyDopyt.Expanded Then LayoutControlGroupCenovyDopyt.Expanded = True

        'registracia enter klavesu 
        EnterKlavesControlsInicializacia(BLayoutControl1)


    End Sub

    Private Sub EditCD_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        'priprava aj pre citatelnejsi baner na skinoch s ciernym pozadim a bielymi pismenkami, je to skin parameter "Jasny pruh nadpisu"
        If AplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis Then
            ' If AplikaciaData is Nothing, the null-conditional yields Nothing, which If treats as
            ' False, so the Else branch runs. With the setting on, the number moves to the bar,
            ' for example "Cenový dopyt 15", plus " (z roku …)" when ZdrojRok is set.
            LayoutControlGroupCenovyDopyt.Text = "Základné"
            LayoutControlGroupCenovyDopyt.CaptionImageVisible = False
            BarStaticItemNadpis.Caption = "Cenový dopyt " & BTextEditCisloFA.EditValue.ToString

            If DirectCast(EditDokladCd, tDokladCPCD).ZdrojRok IsNot Nothing Then
                BarStaticItemNadpis.Caption += String.Format(" (z roku {0})", DirectCast(EditDokladCd, tDokladCPCD).ZdrojRok)
            End If
        Else
            LayoutControlGroupCenovyDopyt.CaptionImageVisible = True
            LayoutControlGroupCenovyDopyt.Text = "Cenový dopyt"
            If DirectCast(EditDokladCd, tDokladCPCD).ZdrojRok IsNot Nothing Then
                LayoutControlGroupCenovyDopyt.Text += String.Format(" (z roku {0})", DirectCast(EditDokladCd, tDokladCPCD).ZdrojRok)
            End If
        End If

        ' In View mode none of the branches match and Text keeps its value. Insert with NovyCopy
        ' is tested before plain Insert so that a copy gets its own title.
        If EditMod = EditMod.Edit Then
            Text = "Oprava dokladu"
        ElseIf EditMod = EditMod.Insert AndAlso NovyCopy Then
            Text = "Kópia dokladu"
        ElseIf EditMod = EditMod.Insert Then
            Text = "Nový doklad"
        End If
        Dim d = DevExpress.Skins.TabSkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
        If Not d Is Nothing Then
            ' The read-only colour and the number format apply only when a tab skin is found for
            ' the active look and feel.
            BTextEditCisloFA.Properties.AppearanceReadOnly.BackColor = d.TranslateColor(System.Drawing.SystemColors.Control)
            ' The third section of this format is an escaped space, so a zero number shows blank
            ' while 15 shows "15". The negative section is empty, so negatives use the first
            ' section.
            BTextEditCisloFA.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            BTextEditCisloFA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        End If


    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)

    End Sub

    Public Overrides Function BeforeSave(ByVal TypSave As SavedType) As OdpovedPredSaved

        ' The organisation name is set before the base check runs, and the result is whatever the
        ' base returns.
        NastavOrganizaciaNazov()
        Return MyBase.BeforeSave(TypSave)
    End Function


End Class
End Namespace
