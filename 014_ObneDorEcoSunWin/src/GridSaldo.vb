' Shows tSaldo records in a master grid backed by a server-mode collection, with detail tabs bound
' to the selected row. On Load it creates a unit of work and collection filtered by Criteria, adds
' that criteria to the grid panel's fixed filter, and allows editing only when a ZapisSaldoHelper
' was passed in. Each tab's child panel is built when the tab control raises PageInit for that
' page and is attached to the master panel through a member name. Escape closes the form unless it
' is an MDI child.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridSaldo
    Inherits bXtraFormEcoSun

    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Criteria is read only in Load, so a caller must assign it after construction and before
        ' the form loads.
        Criteria = Nothing
        InitializeComponent()


    End Sub

    ''' <summary>
    ''' Chains to the basic constructor, then takes the form mode from the parameters.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    ''' <summary>
    ''' Does not chain; the helper is set after InitializeComponent because the panel exists only
    ''' then, and its presence later makes the collection editable.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal Helper As ZapisSaldoHelper)

        MyBase.New(lAplikaciaWin)
        Criteria = Nothing
        InitializeComponent()

        UPanelGridSaldo.SaldoHelper = Helper

    End Sub

    Public Criteria As DevExpress.Data.Filtering.CriteriaOperator

    ''' <summary>
    ''' Kept as a field because the note tabs bind their RTF panels to this same collection.
    ''' </summary>
    Protected SaldoCol As XPServerCollectionSourceSun

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim xUnitOfWork As New UnitOfWorkEcoSun(AplikaciaData)
        SaldoCol = New XPServerCollectionSourceSun(xUnitOfWork, GetType(tSaldo), Criteria, False)
        ' Semicolon-separated sort keys; Organizacia.Nazov sorts through the related
        ' organization's name.
        SaldoCol.DefaultSorting = "Typ; DatumSplatnosti; Organizacia.Nazov; VarSymbol"
        ' Combines any filter already on the panel with Criteria, so the grid's own filtering
        ' stays inside this restriction.
        UPanelGridSaldo.FixCriteria = CriteriaOperator.And(UPanelGridSaldo.FixCriteria, Criteria)

        If UPanelGridSaldo.SaldoHelper IsNot Nothing Then SaldoCol.AllowEdit = True

        UPanelGridSaldo.InitAsParent(SaldoCol, GetType(EditSaldo), Me.AplikaciaWin, False, False)

    End Sub

    ''' <summary>
    ''' Runs per page; each branch creates one panel type and names the master member it shows.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles bXtraTabControl1.PageInit

        If page Is tabPolozkyDokladu Then

            Dim uPanel As New uPanelGrid
            page.AddPanel(uPanel, LayNew)
            uPanel.ZakazEdit = True
            uPanel.PomObjectType = GetType(tPolFS)
            ' Passing Nothing as the edit form type, together with ZakazEdit, leaves these
            ' document items view-only.
            uPanel.InitAsChildPanel(Me.UPanelGridSaldo, "PolozkyDokladu", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is tabPolozky Then

            Dim uPanel As New uPanelGridSaldoPol
            page.AddPanel(uPanel, LayNew)
            uPanel.PomObjectType = GetType(tSaldoPol)
            uPanel.InitAsChildPanel(Me.UPanelGridSaldo, "Polozky", GetType(EditSaldoUhrada), Me.AplikaciaWin, False, False)
            ' Called after InitAsChildPanel, once the panel is attached to its parent.
            uPanel.InicializaciaHotovostneUhrady()


        ElseIf page Is tabSplatKalendar Then
            ' The payment calendar can be edited through its form, but copy, new and delete are
            ' turned off.
            Dim uPanel As New uPanelGridSaldoPol
            page.AddPanel(uPanel, LayNew)
            uPanel.VypniCopy()
            uPanel.NovyDisabled = True
            uPanel.VymazDisabled = True
            uPanel.InitAsChildPanel(Me.UPanelGridSaldo, "SplatkovyKalendar", GetType(EditSplatkovyKalendar), Me.AplikaciaWin, False, False)

        ElseIf page Is tabPoznamka Then

            Dim uPanel As New RTFpanel
            page.AddUserControl(uPanel, Nothing)
            uPanel.InitAsGridChild(UPanelGridSaldo, SaldoCol, "Poznamka", AplikaciaWin)

        ElseIf page Is tabUdalostiDokladu Then


            Dim uPanelUdalostDokladu As New uPanelGridUdalostDokladu
            page.AddPanel(uPanelUdalostDokladu, LayNew)
            uPanelUdalostDokladu.ZakazEdit = True
            uPanelUdalostDokladu.InitAsChildPanel(Me.UPanelGridSaldo, "UdalostiDokladu", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPenalizacnePolozky Then

            Dim uPanelPenaleSaldo As New uPanelGrid
            page.AddPanel(uPanelPenaleSaldo, LayNew)
            uPanelPenaleSaldo.ZakazEdit = True
            uPanelPenaleSaldo.InitAsChildPanel(Me.UPanelGridSaldo, "PolozkyPenale", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabVygenerovanePenale Then

            Dim uPanelVPenale As New uPanelGrid
            page.AddPanel(uPanelVPenale, LayNew)
            uPanelVPenale.ZakazEdit = True
            uPanelVPenale.NovyDisabled = True
            uPanelVPenale.VymazDisabled = True
            uPanelVPenale.VypniCopy()
            uPanelVPenale.InitAsChildPanel(Me.UPanelGridSaldo, "VygenerovanePenale", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPoznamkaFa Then

            Dim uPanel As New RTFpanel
            page.AddUserControl(uPanel, Nothing)
            ' Builds the nested path Doklad.Poznamka, so this tab shows the linked document's note
            ' instead of the record's own.
            uPanel.InitAsGridChild(UPanelGridSaldo, SaldoCol, String.Format("{0}.{1}", "Doklad", "Poznamka"), AplikaciaWin)

        ElseIf page Is BXtraTabPageOpravnePolSaldo Then

            Dim uPanelOpravnePolozkySaldo As New uPanelGridOpravnePolSaldo
            page.AddPanel(uPanelOpravnePolozkySaldo, LayNew)
            ' The only child here with a dedicated edit form that keeps new and delete enabled.
            uPanelOpravnePolozkySaldo.InitAsChildPanel(Me.UPanelGridSaldo, "OpravnePolozky", GetType(EditOprPolSaldo), AplikaciaWin, False, False)

        End If

    End Sub

    Private Sub XtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles bXtraTabControl1.InitVisibility

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

        LayoutUpgradeReset(sender, e)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean

        Dim VyprazdnitBuffer As Boolean = False

        Select Case keyData

            Case Keys.Escape
                BoloStlaceneEsc(VyprazdnitBuffer)

        End Select

        If VyprazdnitBuffer Then
            ' When Escape closed the form, the base class receives an empty message instead of the
            ' original one.
            msg = New System.Windows.Forms.Message
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)

        ' MDI children leave Escape to normal handling, so it closes only standalone windows.
        If Not IsMdiChild Then

            VyprazdnitBuffer = True
            Me.Close()

        End If

    End Sub
    Private Sub GridSaldo_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

    End Sub
End Class
