' Shows period turnover overviews on two tabs, one built for eTpoh.VE and one for eTpoh.PE, with a
' combo that sets the number format applied to them. The caller passes the wanted overview through
' UkazPrehladyKarty before the form is shown. Load builds the formatter and fills the combo, and
' Shown sets readLoaded and opens the wanted tab. Each tab's panel is built lazily in PageInit
' once readLoaded is set. Later tab switches or combo changes reapply the chosen format to the
' selected page.
Option Compare Text

Imports DevExpress.XtraLayout
Imports DevExpress.XtraTab
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class FormDokladPrehlady : Inherits bXtraForm

        Public Sub New(lAppWin As AplikaciaWin)
            MyBase.New(lAppWin)
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Stays False until Shown, so PageInit and page-change events raised during setup build no
        ''' panel and format nothing.
        ''' </summary>
        Private readLoaded As Boolean
        Private _pozadovanyTabIndex As Integer = 0
        Private _formatter As FormatHelper
        Private oTpoh As eTpoh

        Private Sub FormDokladPrehlady_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            _formatter = New FormatHelper(AplikaciaData)
            BComboBoxEditZaokruhlenie.Properties.Items.AddRange(_formatter.FormatList)
            ' Selecting an item raises SelectedIndexChanged, which sets the formatter's formats
            ' from the combo before any panel exists.
            BComboBoxEditZaokruhlenie.SelectedIndex = 3
        End Sub

        Private Sub FormDokladPrehlady_Shown(sender As Object, e As EventArgs) Handles Me.Shown


            If Not Systemove.IsDesignMode Then
                readLoaded = True
                NastavAktivnuZalozku(_pozadovanyTabIndex, BXtraTabControl1.SelectedTabPageIndex)
            End If
        End Sub

        Private Sub FormKartaPrehlady_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
            Select Case True
                Case e.KeyCode = Keys.Escape : Me.Close()
            End Select
        End Sub


        ''' <summary>
        ''' Must be called before the form is shown, because Shown reads the stored index;
        ''' lPrehladCislo 1 or 2 picks the first or second tab.
        ''' </summary>
        Public Sub UkazPrehladyKarty(lPrehladCislo As Integer, leTpoh As eTpoh)
            oTpoh = leTpoh
            _pozadovanyTabIndex = lPrehladCislo
        End Sub

        Private Sub BSimpleButtonClose_Click(sender As System.Object, e As EventArgs) Handles BSimpleButtonClose.Click
            ' On a modal form, setting DialogResult also closes it.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End Sub

        ''' <summary>
        ''' T1 gets a panel for eTpoh.VE and T2 one for eTpoh.PE; each is formatted before being
        ''' added to the page and loading its data.
        ''' </summary>
        Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
            If readLoaded Then
                Select Case page.Name
                    Case BXtraTabPageT1.Name
                        Dim uPOdbytTerm = New uPanelDokladyPrehladOdbytuZaObd(AplikaciaWin, eTpoh.VE, Me, BXtraTabPageT1.Text)
                        _formatter.NastavFormatHodnotamPanelu(uPOdbytTerm)
                        page.AddPanel(uPOdbytTerm, LayNew)
                        uPOdbytTerm.initAsData()
                    Case BXtraTabPageT2.Name
                        Dim uPNakupTerm = New uPanelDokladyPrehladOdbytuZaObd(AplikaciaWin, eTpoh.PE, Me, BXtraTabPageT2.Text)
                        _formatter.NastavFormatHodnotamPanelu(uPNakupTerm)
                        page.AddPanel(uPNakupTerm, LayNew)
                        uPNakupTerm.initAsData()
                End Select
            End If
        End Sub

        Private Sub BXtraTabControl1_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles BXtraTabControl1.SelectedPageChanged
            If readLoaded Then
                ' BeginInvoke posts the refresh to the message queue, so the format is applied
                ' after the page switch and any page setup have finished.
                Me.BeginInvoke(New InvokeFormatChange(AddressOf AktualizujFormat))
            End If
        End Sub

        Public Delegate Sub InvokeFormatChange()


        Private Sub AktualizujFormat()
            _formatter.NastavFormatHodnotamPanelu(BXtraTabControl1.SelectedTabPage)
        End Sub

        Private Sub NastavAktivnuZalozku(lPozadovanyIndex As Integer, lUzNastavenyIndex As Integer)
            ' Maps the overview number to a tab index: 1 gives 0 and 2 gives 1, while any other
            ' value, including 0, is used as given.
            Select Case lPozadovanyIndex
                Case 1 : lPozadovanyIndex = 0
                Case 2 : lPozadovanyIndex = 1
            End Select
            BXtraTabControl1.SelectedTabPageIndex = lPozadovanyIndex
            ' Assigning the index that is already selected changes no page, so PageInit is called
            ' directly; for example, requesting 1 while tab 0 is selected builds that first page
            ' here.
            If lPozadovanyIndex = lUzNastavenyIndex Then BXtraTabControl1_PageInit(BXtraTabControl1.SelectedTabPage)
        End Sub

        Private Sub BComboBoxEditZaokruhlenie_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BComboBoxEditZaokruhlenie.SelectedIndexChanged
            _formatter.NastavFormatyPodlaKomba(BComboBoxEditZaokruhlenie)
            If Me.Loaded Then
                _formatter.NastavFormatHodnotamPanelu(BXtraTabControl1.SelectedTabPage)
            End If
        End Sub

    End Class
End Namespace
