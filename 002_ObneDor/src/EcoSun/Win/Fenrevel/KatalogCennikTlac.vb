' Form that shows tKatalog records in a read-only grid and prints them with price options kept per
' user. On Load, InicializaciaData opens a unit of work and finds or creates the current user's
' tParCennikTlac record, then InicializaciaDesign binds the grid and price editors to that record;
' this order matters because the editors bind to objects created in the first step. Changing the
' range combo re-filters the grid, and the print button saves the settings before printing.
Option Explicit On
Option Strict On

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.SpolFun
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Public Class KatalogCennikTlac
    Inherits ObneDor.Fw.Win.bXtraForm

    Dim Uow As UnitOfWorkEcoSun
    Dim xpKatalog As XPCollectionSun(Of tKatalog)
    Dim xpParametre As XPCollectionSun(Of tParCennikTlac)
    Dim ParCennikTlac As tParCennikTlac
    Dim CenyNaKarte As CenyNaKarte

    ''' <summary>
    ''' Vytvorenie instancie pre dizajnovy cas - VS designer
    ''' </summary>
    ''' <remarks>Nepouziva sa v ramci behu aplikacie</remarks>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Takes the icon of the form that holds pParentPanel, so the panel must already sit on a form.
    ''' </summary>
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, pParentPanel As Fw.Win.uPanelGrid)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Icona formulara
        Me.Icon = pParentPanel.FindForm().Icon
    End Sub

    Private Sub InicializaciaData()

        ' All collections and the settings record share this one unit of work, so a single
        ' CommitChanges saves them together.
        Uow = New UnitOfWorkEcoSun(AplikaciaData)

        xpKatalog = New XPCollectionSun(Of tKatalog)(Uow)

        ' Loads only the settings rows whose Uzivatel equals the current user's Oid, so each user
        ' keeps separate print settings.
        xpParametre = New XPCollectionSun(Of tParCennikTlac)(Uow, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tParCennikTlac.Uzivatel)), AplikaciaWin.AplikaciaData.AktualnyUzivatel.Oid))

        ' On first use a default record is created and committed at once, so the bindings below
        ' always have a stored record to edit.
        If xpParametre.Count = 0 Then

            ParCennikTlac = New tParCennikTlac(Uow)
            ParCennikTlac.DoplnPrednastaveneHodnoty(AplikaciaWin.AplikaciaData.AktualnyUzivatelFromUnit(Uow))
            xpParametre.Add(ParCennikTlac)
            Uow.CommitChanges()

        Else

            ' When several rows exist, only the first one is used.
            ParCennikTlac = xpParametre(0)

        End If

    End Sub

    Private Sub InicializaciaDesign()

        UPanelGridCennik.DC_Postfix = "Cenník"
        UPanelGridCennik.NechcemOznacX = True
        UPanelGridCennik.NovyDisabled = True
        UPanelGridCennik.VymazDisabled = True
        UPanelGridCennik.VypniEdit = True
        UPanelGridCennik.NechcemNovyDvojklik = True
        UPanelGridCennik.BarHlavny.Visible = False
        UPanelGridCennik.ZobrazitBarNadpis = False
        UPanelGridCennik.NieBaseGridDvojklik = True
        UPanelGridCennik.ZapniLenPrezeranie()
        UPanelGridCennik.InitAsParent(xpKatalog, Nothing, AplikaciaWin, False, False, Nothing)

        ' A CenyNaKarte passed in by the caller is reused; otherwise a new one is built with
        ' False.
        If TypeOf GridFormParam.ParametrePreVyber Is CenyNaKarte Then
            Uow.PomocnyObjekt = GridFormParam.ParametrePreVyber
        Else
            Uow.PomocnyObjekt = New CenyNaKarte(False)
        End If

        ' The cast cannot fail, because both branches above store a CenyNaKarte.
        CenyNaKarte = CType(Uow.PomocnyObjekt, CenyNaKarte)

        VyberTypuCenyCena.Inicializuj(CenyNaKarte, UPanelGridCennik, CType(AplikaciaData, AplikaciaDataEcosun), Uow, PopupContainerEditCena, String.Empty, False, False)
        VyberTypuCenyCena.DajNazovStlpca()
        VyberTypuCenyCena.UzNastartoval = True
        BindXpoTextEdit(VyberTypuCenyCena.BDateEditDatumPodKDnesnemuDatumu, NameOf(tParCennikTlac.CenaZaDatum), xpParametre, ParCennikTlac, False)
        VyberTypuCenyCena.BCheckEditKDnesnemuDatumu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", xpParametre, "CenaZaAktualnyDatum", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        VyberTypuCenyCena.BCheckEditSDph.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", xpParametre, "CenaSDph", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

        ' Copies the stored values into the editors so they show the saved settings when the form
        ' opens.
        VyberTypuCenyCena.BDateEditDatumPodKDnesnemuDatumu.EditValue = ParCennikTlac.CenaZaDatum
        VyberTypuCenyCena.BCheckEditKDnesnemuDatumu.EditValue = ParCennikTlac.CenaZaAktualnyDatum
        VyberTypuCenyCena.BCheckEditSDph.EditValue = ParCennikTlac.CenaSDph
        ' The price level editor has no binding, so its value is written back by hand in the print
        ' handler.
        VyberTypuCenyCena.BImageComboBoxEditCenovaHladina.EditValue = ParCennikTlac.KtoraCena

        BindImageComboBoxEditEnum(BImageComboBoxEditRozsah, GetType(eTypVyberu), NameOf(tParCennikTlac.TypVyberu), ParCennikTlac, False)
        BImageComboBoxEditRozsah.OdstranItem(eTypVyberu.InfoSpravca)
        BImageComboBoxEditRozsah.OdstranItem(eTypVyberu.Administrator)

    End Sub

    Private Sub NastavFilter()

        Dim filter As CriteriaOperator = Nothing

        ' Any range other than the three handled cases leaves the filter Nothing, which shows
        ' every catalogue record.
        Select Case CType(BImageComboBoxEditRozsah.EditValue, eTypVyberu)

            Case eTypVyberu.VsetkyZaznamy
                filter = Nothing

            Case eTypVyberu.Oznacene
                filter = CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tKatalog.OznacX)), "X")

            Case eTypVyberu.MojeOznacene
                ' For a user Id of 7 the pattern is %7%, which matches any OznacVx text that
                ' contains 7.
                filter = CriteriaOperator.Parse(String.Format("{0} Like ?", NameOf(tKatalog.OznacVx)), String.Format("%{0}%", AplikaciaWin.AplikaciaData.AktualnyUzivatel.Id))

        End Select

        xpKatalog.Criteria = filter

    End Sub

    Private Sub CennikTlac_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Data initialisation is skipped in the designer, which has no application data.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        InicializaciaData()
        InicializaciaDesign()

    End Sub

    Private Sub BSimpleButtonTlac_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTlac.Click

        ParCennikTlac.KtoraCena = CType(VyberTypuCenyCena.BImageComboBoxEditCenovaHladina.EditValue, eCenoveHladiny)
        ' Commits the unbound price level and the bound settings first, so the saved choices are
        ' kept even if printing fails.
        Uow.CommitChanges()
        UPanelGridCennik.Tlac(0)

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click

        Me.Close()

    End Sub

    Private Sub BImageComboBoxEditRozsah_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditRozsah.EditValueChanged

        ' Sets the grid's collection criteria again each time the user picks a different range.
        NastavFilter()

    End Sub
End Class
End Namespace
