' Base form for the detail views of a single stock card or catalogue item. Its header fields are
' filled from the card's catalogue, or from a catalogue alone. Subclasses add tab pages and fill
' them in DoPageInitialization. The rounding combo and tab switches both reformat the selected
' page's values through the shared FormatHelper. PosunKartu moves the focus in the calling grid
' and reloads the header from the newly focused row.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormPrehladyBase
    Inherits bXtraForm

#Region "Private Members"

    ''' <summary>
    ''' Only read here, never set, so it is up to a subclass. While it is False, switching tabs does
    ''' not queue AktualizujFormat.
    ''' </summary>
    Protected ReadLoaded As Boolean
    ''' <summary>
    ''' Created in the Load handler, so it is Nothing until the form has loaded.
    ''' </summary>
    Protected Formatter As FormatHelper
    ''' <summary>
    ''' The grid the form was opened from, used by PosunKartu for next and previous. It may be
    ''' Nothing, and then moving does nothing.
    ''' </summary>
    Public oMainUpanel As uPanelGrid
    ''' <summary>
    ''' Month of the period. The -1 default is overwritten by every public constructor.
    ''' </summary>
    Private _obdobieMesiac As Integer = -1
    Private _karta As tKarta
    Private _katalog As tKatalog

#End Region

    Protected Property ObdobieMesiac() As Integer
        Get
            Return _obdobieMesiac
        End Get
        Set(ByVal value As Integer)
            _obdobieMesiac = value
        End Set
    End Property

    Protected ReadOnly Property Obdobie As String
        Get
            ' Formats the month as at least two digits, so 3 gives "03".
            Return _obdobieMesiac.ToString("D2")
        End Get
    End Property

    Protected ReadOnly Property Karta() As tKarta
        Get
            Return _karta
        End Get
    End Property

    Protected ReadOnly Property Katalog() As tKatalog
        Get
            Return _katalog
        End Get
    End Property

    Protected Overloads ReadOnly Property ParentLayNew() As LayFormulara
        Get
            Return MyBase.LayNew
        End Get
    End Property

    ''' <summary>
    ''' Only for the designer. The instance has no card, catalogue or application.
    ''' </summary>
    Private Sub New()
        'len Designer
        InitializeComponent()
    End Sub

    'Kostruktori preťažujeme obdobím, alebo len po mesiacoch
    Public Sub New(ByVal lAppWin As AplikaciaWin, ByVal lKarta As tKarta, ByVal lupanel As uPanelGrid)
        MyBase.New(lAppWin)
        'volanie generovaného kodu Designera
        InitializeComponent()
        AplikaciaWin = lAppWin 'toto sa musi prvo, lebo inak nieje inicializovany Layout a nemozem nastavit vzhlad
        _karta = lKarta
        ' Without an explicit month, the period comes from the application's current ROT.Obdobie.
        _obdobieMesiac = AplikaciaWin.ROT.Obdobie
        oMainUpanel = lupanel
    End Sub

    'Konstruktor pre detail katalogu
    Public Sub New(ByVal lAppWin As AplikaciaWin, ByVal lKatalog As tKatalog, ByVal lupanel As uPanelGrid)
        MyBase.New(lAppWin)
        'volanie generovaného kodu Designera
        InitializeComponent()
        AplikaciaWin = lAppWin 'toto sa musi prvo, lebo inak nieje inicializovany Layout a nemozem nastavit vzhlad
        _katalog = lKatalog
        _obdobieMesiac = AplikaciaWin.ROT.Obdobie
        oMainUpanel = lupanel
    End Sub

    Public Sub New(ByVal lAppWin As AplikaciaWin, ByVal lKarta As tKarta, ByVal lObdobieMesiac As Integer, ByVal lupanel As uPanelGrid)
        MyBase.New(lAppWin)
        'volanie generovaného kodu Designera
        InitializeComponent()
        AplikaciaWin = lAppWin 'toto sa musi prvo, lebo inak nieje inicializovany Layout a nemozem nastavit vzhlad
        _karta = lKarta
        _obdobieMesiac = lObdobieMesiac
        oMainUpanel = lupanel
    End Sub

    Private Sub FormPrehladyBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Skipped at design time, where there is no application data to format with.
        If Me.DesignMode = False Then
            Formatter = New FormatHelper(Me.AplikaciaData)
            BComboBoxEditZaokruhlenie.Properties.Items.Clear()
            BComboBoxEditZaokruhlenie.Properties.Items.AddRange(Formatter.FormatList)
            InicializujHlavneUdaje()
        End If
    End Sub

    Public Overridable Sub ObnovKartu()
        InicializujHlavneUdaje()
    End Sub

    Private Sub InicializujHlavneUdaje()
        ' A card takes precedence over a catalogue. With neither, the title is just "-".
        If Not _karta Is Nothing Then
            NastavHlavickoveUdaje(_karta.Katalog)
        ElseIf Not _katalog Is Nothing Then
            NastavHlavickoveUdaje(_katalog)
        Else
            Me.Text = "-"
        End If
    End Sub

    Private Sub NastavHlavickoveUdaje(ByVal lKatalog As ObneDor.EcoSun.Data.tKatalog)
        BTextEditCisloKarty.Text = lKatalog.Cislo
        BTextEditNazovKarty.Text = lKatalog.Nazov
        BTextEditCharakter.Text = lKatalog.Charakter.GetDescription
        ' Null-conditional, so an item without a group leaves the field empty instead of throwing.
        BTextEditTovarSkupina.Text = lKatalog.KartaSkupina?.Skupina
        Me.Text = lKatalog.CisloNazov
    End Sub

    Protected Sub AddTabToTabControl(ByVal lNadpis As String, ByVal lTabName As String)
        ' The first argument becomes the page caption and the second becomes its Name, which
        ' GetTabPageByName later matches.
        BXtraTabControl1.TabPages.Add(GetTabPage(lNadpis, lTabName))
    End Sub

    Protected Function GetTabPageByName(ByVal lTabName As String) As bXtraTabPage
        ' Option Compare Text makes this name comparison case-insensitive. Single throws if no
        ' page matches, or if more than one does.
        Return BXtraTabControl1.TabPages.Single(Function(x) x.Name = lTabName)
    End Function

    Protected Overridable Sub DoPageInitialization(ByVal page As bXtraTabPage)
    End Sub

    Private Function GetTabPage(ByVal lTabName As String, ByVal lPanelName As String) As bXtraTabPage
        Dim page As New bXtraTabPage
        page.Name = lPanelName
        page.Text = lTabName
        Return page
    End Function

    Private Sub BXtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Me.DoPageInitialization(page)
    End Sub

    Private Sub BXtraTabControl1_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles BXtraTabControl1.SelectedPageChanged
        If ReadLoaded = True Then
            ' BeginInvoke defers the reformat until the tab change has finished processing, so it
            ' works on the newly selected page.
            Me.BeginInvoke(New InvokeFormatChange(AddressOf AktualizujFormat))
        End If
    End Sub

    Protected Overridable Sub AktualizujFormat()
        NastavZaokruhlenie()
    End Sub

    Public Delegate Sub InvokeFormatChange()

    Protected Sub SetActiveTabPage(ByVal lTabIndex As Integer)
        ' Setting the index to the page that is already selected changes nothing. The PageInit
        ' handler is therefore called directly so the page is still initialized.
        If lTabIndex = BXtraTabControl1.SelectedTabPageIndex Then
            BXtraTabControl1_PageInit(BXtraTabControl1.SelectedTabPage)
        Else
            BXtraTabControl1.SelectedTabPageIndex = lTabIndex
        End If
    End Sub

    Private Sub BComboBoxEditZaokruhlenie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BComboBoxEditZaokruhlenie.SelectedIndexChanged
        NastavZaokruhlenie()
    End Sub

    Protected Sub NastavZaokruhlenie()
        ' The number formats are always taken from the combo. Values already on the selected page
        ' are reformatted only once the form is loaded.
        Formatter.NastavFormatyPodlaKomba(BComboBoxEditZaokruhlenie)

        If Loaded Then
            Formatter.NastavFormatHodnotamPanelu(Me.BXtraTabControl1.SelectedTabPage)
        End If
    End Sub

    Private Sub BSimpleButtonClose_Click(sender As Object, e As EventArgs) Handles BSimpleButtonClose.Click
        ' On a dialog-shown form, setting DialogResult closes it. Escape below does the same.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub FormPrehladyBase_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Empty hook that receives key-ups from the tab control so subclasses can handle them.
    ''' </summary>
    Public Overridable Sub BXtraTabControlKeyUp(sender As Object, e As KeyEventArgs)
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BXtraTabControl1_KeyUp(sender As Object, e As KeyEventArgs) Handles BXtraTabControl1.KeyUp
        BXtraTabControlKeyUp(sender, e)
    End Sub

#Region "Posunutie Karty"
    ''' <summary>
    ''' kam 1 moves to the next row and -1 to the previous one. Any other value moves nothing but
    ''' still reloads from the focused row.
    ''' </summary>
    Public Overridable Sub PosunKartu(ByVal kam As Integer)
        Dim lKarta As tKarta = Nothing

        If oMainUpanel IsNot Nothing Then
            If kam = 1 Then
                oMainUpanel.GridView.MoveNext()
            ElseIf kam = -1 Then
                oMainUpanel.GridView.MovePrev()
            End If

            If oMainUpanel.FocusedObject IsNot Nothing Then
                Dim lObjekt As XpoEcoSun = oMainUpanel.FocusedObject
                ' The focused row may be a card itself, a component row (its Komponent) or a
                ' document item (its SkladKarta). Rows of any other type leave the current card
                ' unchanged.
                If TypeOf lObjekt Is tKarta Then
                    lKarta = lObjekt
                ElseIf TypeOf lObjekt Is tKomponentar Then
                    lKarta = DirectCast(lObjekt, tKomponentar).Komponent
                ElseIf TypeOf lObjekt Is tPol Then
                    lKarta = DirectCast(lObjekt, tPol).SkladKarta
                End If

                If lKarta IsNot Nothing Then
                    ' Only _karta is replaced. Because InicializujHlavneUdaje prefers the card,
                    ' the header then shows the new card even if a catalogue was set.
                    _karta = lKarta
                    Me.ObnovKartu()
                End If
            End If
        End If
    End Sub

    Private Sub BSimpleButtonDalsia_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDalsia.Click
        Call PosunKartu(1)
    End Sub

    Private Sub BSimpleButtonPredosla_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPredosla.Click
        Call PosunKartu(-1)
    End Sub

#End Region

    Private Sub BTextEditCisloKarty_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTextEditCisloKarty.ButtonClick
        ' Forms opened for a catalogue only have no card, so the button does nothing on them.
        If Me.Karta Is Nothing Then Exit Sub

        Dim lPar As New EditDetailParametre
        With lPar
            .AplikaciaWin = MyBase.AplikaciaWin
            .EditObject = Me.Karta
            ' The edit type is chosen from the catalogue's Charakter, so the editor matches the
            ' kind of card being shown.
            .EditObjectType = tKarta.dajTypKarty(Me.Karta.Katalog.Charakter)
            .EditMod = EditMod.Edit
        End With
        Dim lEdit As New EditKatalogKarta(lPar)
        lEdit.ShowDialog()
    End Sub
End Class
End Namespace
