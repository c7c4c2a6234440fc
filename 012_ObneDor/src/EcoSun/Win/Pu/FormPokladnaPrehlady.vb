' A WinForms dialog that shows one overview panel inside a tab control, with captions chosen by a
' licence flag. The caller first calls one of the UkazPrehladyKarty overloads to store the
' overview number, a period or GUID, and the origin. When the form is shown, it enables page
' initialisation and selects the requested tab. Page initialisation then builds the panel from the
' stored values.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Tools
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pu
Public Class FormPokladnaPrehlady
    Inherits bXtraForm

    ''' <summary>
    ''' Stays False until Shown, so any tab-change events raised before then build no panel.
    ''' </summary>
    Dim readLoaded As Boolean
    Dim origin As String

    Public Sub New(ByVal lAppWin As AplikaciaWin)
        MyBase.New(lAppWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        If CType(CType(AplikaciaData, AplikaciaDataEcosun).Licencie, tLicencieBase).AppJU Then
            Text = "Stav agend po mesiacoch"
            Me.BXtraTabControl1.Text = "Stav agendy"
            Me.BXtraTabPageT1.Text = "Stav agendy"
        Else
            Text = "Pokladňa prehľady"
            Me.BXtraTabControl1.Text = "Stav pokladne"
        End If

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Dim _pozadovanyTabIndex As Integer = 0
    Dim oPokladanaGuid As System.Guid
    Dim Obdobie As String = String.Empty
    Dim akyTypVolam As Integer
    ''' <summary>
    ''' Must run before the form is shown, because Shown reads _pozadovanyTabIndex. The same number
    ''' also goes to the panel as akyTypVolam.
    ''' </summary>
    Public Sub UkazPrehladyKarty(lPrehladCislo As Integer, lobdobie As String, OdkialAgenda As String)
        Obdobie = lobdobie
        akyTypVolam = lPrehladCislo
        'dava sa inak attr initolds
        _pozadovanyTabIndex = lPrehladCislo
        Me.origin = OdkialAgenda
    End Sub
    Public Sub UkazPrehladyKarty(lPrehladCislo As Integer, lPokladanaGuid As System.Guid, OdkialAgenda As String)
        oPokladanaGuid = lPokladanaGuid
        akyTypVolam = lPrehladCislo
        'dava sa inak attr initolds
        _pozadovanyTabIndex = lPrehladCislo
        Me.origin = OdkialAgenda
    End Sub
    Private Sub EditKartaPrehlady_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub FormKartaPrehlady_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If (e.KeyCode = System.Windows.Forms.Keys.Escape) Then
            Close()
        End If
    End Sub
    Private Sub BSimpleButtonClose_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonClose.Click
        ' When the form is shown with ShowDialog, setting DialogResult closes it with OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub


    ''' <summary>
    ''' Only page T1 gets content. The panel is created, added with LayNew, and only then loaded
    ''' through initAsData.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If readLoaded Then
            Dim pageName As String
            pageName = page.Name
            Select Case pageName
                Case BXtraTabPageT1.Name


                    Dim uPanel = New uPanelPokladnaPrehladZaObd(AplikaciaWin, oPokladanaGuid, akyTypVolam, Me, BXtraTabPageT1.Text, origin)
                    page.AddPanel(uPanel, LayNew)
                    uPanel.initAsData()

            End Select
        End If
    End Sub

    Private Sub BXtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles BXtraTabControl1.SelectedPageChanged
        If readLoaded Then
            ' Selecting a page builds its panel on demand.
            BXtraTabControl1_PageInit(BXtraTabControl1.SelectedTabPage)
        End If
    End Sub

    ''' <summary>
    ''' Requests 1 and 2 both map to tab 0, so lPrehladCislo 2 selects tab 0 while the panel still
    ''' receives 2. If the resulting index equals the current one, no change event fires, so
    ''' PageInit is called directly.
    ''' </summary>
    Private Sub NastavAktivnuZalozku(ByVal lPozadovanyIndex As Integer, ByVal lUzNastavenyIndex As Integer)
        Select Case lPozadovanyIndex
            Case 1, 2
                lPozadovanyIndex = 0
        End Select
        BXtraTabControl1.SelectedTabPageIndex = lPozadovanyIndex
        If lPozadovanyIndex = lUzNastavenyIndex Then BXtraTabControl1_PageInit(BXtraTabControl1.SelectedTabPage)
    End Sub
    Private Sub FormDokladPrehlady_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' In design mode, nothing is loaded.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Me.readLoaded = True
            NastavAktivnuZalozku(Me._pozadovanyTabIndex, Me.BXtraTabControl1.SelectedTabPageIndex)
        End If
    End Sub


End Class
End Namespace
