' Shows a tabbed set of overview panels for an account and a tHS record, building a tab's panel
' only when that tab is activated. The caller stores the period parameters, account, criteria and
' description through UkazPrehladyKarty before the form is shown. Load then shows either the
' period overview tab alone or the other three tabs, depending on JeHlavnaKniha. Once Shown sets
' ReadLoaded, the requested tab is selected, and every later activation goes through the page-init
' routine, which picks a panel type by page name.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class FormHlavnaKnihaPrehlady
    Inherits Fw.Win.bXtraForm
    ''' <summary>
    ''' Stays False until the form is shown, so tab selections made while the form loads create no
    ''' panels.
    ''' </summary>
    Dim ReadLoaded As Boolean
    Dim PozadovanyTabIndex As Integer = 0
    Public KolekciaDavka As XPCollectionSun(Of EcoSun.Data.tDennik)
    Public JeHlavnaKniha As Boolean = False
    Public oUcet As String
    Public oHS As EcoSun.Data.tHS
    Dim akyTypVolam As Integer
    Dim oParamObjekt As ParametreObdobiaPreUow
    Dim Criteria As CriteriaOperator
    Dim HlavnaKniha As EcoSun.Data.tHlavnaKniha
    Dim popis As String

    Public Sub New(lAppWin As AplikaciaWin)
        MyBase.New(lAppWin)
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' Must be called before the form is shown, because the stored values are read only when a
    ''' panel is built. lPrehladCislo serves as both the requested tab number and the call type
    ''' passed to the period overview panel.
    ''' </summary>
    Public Sub UkazPrehladyKarty(lPrehladCislo As Integer, lParamObjekt As ParametreObdobiaPreUow, lucet As String, lhs As EcoSun.Data.tHS, lCriteria As CriteriaOperator, lpopis As String)
        oUcet = lucet
        oHS = lhs
        popis = lpopis
        Criteria = lCriteria
        oParamObjekt = lParamObjekt
        akyTypVolam = lPrehladCislo
        PozadovanyTabIndex = lPrehladCislo
    End Sub

    Private Sub EditKartaPrehlady_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Me.DesignMode Then
            If JeHlavnaKniha Then
                BXtraTabPage1.PageVisible = False
                BXtraTabPage2.PageVisible = False
                BXtraTabPage4.PageVisible = False
                TabPageHkPrehladZaObd.PageVisible = True
            Else
                BXtraTabPage1.PageVisible = True
                BXtraTabPage2.PageVisible = True
                BXtraTabPage4.PageVisible = True
                TabPageHkPrehladZaObd.PageVisible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form directly, while the close button returns OK as the dialog result.
    ''' </summary>
    Private Sub FormKartaPrehlady_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub BSimpleButtonClose_Click(sender As Object, e As EventArgs) Handles BSimpleButtonClose.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Matches the page by its Name, then creates the panel, adds it and loads its data. Pages not
    ''' listed get no panel. Runs on each activation once ReadLoaded is True.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabContlPrehladyPU.PageInit
        If ReadLoaded Then
            Dim pagename As String = page.Name
            Select Case pagename
                Case TabPageHkPrehladZaObd.Name
                    Dim lPanRealizaciaNovaKod As New uPanelHlKnihaPrehladZaObd(AplikaciaWin, oParamObjekt, oUcet, oHS, akyTypVolam, Me, TabPageHkPrehladZaObd.Text)
                    page.AddPanel(lPanRealizaciaNovaKod, LayNew)
                    lPanRealizaciaNovaKod.initAsData()
                Case BXtraTabPage1.Name
                    Dim lPanRealizaciaNovaKod As New uPanelHlKnihaObratyNaUctoch(AplikaciaWin, oParamObjekt, oUcet, oHS, Criteria, popis, Me, TabPageHkPrehladZaObd.Text)
                    page.AddPanel(lPanRealizaciaNovaKod, LayNew)
                    lPanRealizaciaNovaKod.initAsData()
                Case BXtraTabPage2.Name
                    ' The same panel type also serves BXtraTabPage4, told apart by the mode
                    ' argument: 2 here and 1 there.
                    Dim lPanRealizaciaNovaKod As New uPanelDennikPrehlady(AplikaciaWin, oParamObjekt, oUcet, oHS, Criteria, popis, 2, Me, TabPageHkPrehladZaObd.Text)
                    page.AddPanel(lPanRealizaciaNovaKod, LayNew)
                    lPanRealizaciaNovaKod.initAsData()
                Case BXtraTabPage4.Name
                    Dim lPanRealizaciaNovaKod As New uPanelDennikPrehlady(AplikaciaWin, oParamObjekt, oUcet, oHS, Criteria, popis, 1, Me, TabPageHkPrehladZaObd.Text)
                    page.AddPanel(lPanRealizaciaNovaKod, LayNew)
                    lPanRealizaciaNovaKod.initAsData()
            End Select
        End If
    End Sub
    Private Sub BXtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles BXtraTabContlPrehladyPU.SelectedPageChanged
        ' Changing SelectedTabPageIndex to a different index reaches the page-init routine through
        ' this handler.
        If ReadLoaded Then BXtraTabControl1_PageInit(BXtraTabContlPrehladyPU.SelectedTabPage)
    End Sub


    ''' <summary>
    ''' Maps the requested overview number to a tab index: 1 and 2 go to 0, 3 to 1, and so on up to
    ''' 6, which goes to 4. Other values are used directly as the index. For example, a request of 4
    ''' selects index 2.
    ''' </summary>
    Private Sub NastavAktivnuZalozku(lPozadovanyIndex As Integer, lUzNastavenyIndex As Integer)
        If Not lPozadovanyIndex = -1 Then
            Select Case lPozadovanyIndex
                Case 1, 2
                    lPozadovanyIndex = 0
                Case 3
                    lPozadovanyIndex = 1
                Case 4
                    lPozadovanyIndex = 2
                Case 5
                    lPozadovanyIndex = 3
                Case 6
                    lPozadovanyIndex = 4
            End Select
            Me.BXtraTabContlPrehladyPU.SelectedTabPageIndex = lPozadovanyIndex
            ' Selecting the index that is already current raises no page-change event, so the
            ' panel is built here instead.
            If lPozadovanyIndex = lUzNastavenyIndex Then BXtraTabControl1_PageInit(BXtraTabContlPrehladyPU.SelectedTabPage)
        Else
            ' -1 keeps the current tab and only builds its panel.
            BXtraTabControl1_PageInit(BXtraTabContlPrehladyPU.SelectedTabPage)
        End If
    End Sub

    Private Sub FormDokladPrehlady_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not Fw.Base.Systemove.IsDesignMode Then
            ' Set before the tab is selected, so that the selection itself creates the panel.
            ReadLoaded = True
            NastavAktivnuZalozku(PozadovanyTabIndex, BXtraTabContlPrehladyPU.SelectedTabPageIndex)
        End If

    End Sub
End Class
End Namespace
