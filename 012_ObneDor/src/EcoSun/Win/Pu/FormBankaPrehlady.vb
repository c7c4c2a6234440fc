' Hosts bank overview tabs for one bank, whose Oid is given to the constructor. Tab panels are
' built lazily. PageInit does nothing until the Shown handler sets readLoaded. Shown then selects
' the requested tab, and each later tab change calls PageInit for the selected page. Only the T1
' page has a panel: it is created, added to the page and then initialised with data.
Namespace EcoSun.Win.Pu
Public Class FormBankaPrehlady
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Stays False during construction and in design mode, so neither PageInit nor
    ''' SelectedPageChanged builds panels before the form is shown.
    ''' </summary>
    Dim readLoaded As Boolean

#Region "  Properties, Close "

    ''' <summary>
    ''' Tab requested when the form is shown; NastavAktivnuZalozku maps it to an existing tab.
    ''' </summary>
    Dim _pozadovanyTabIndex As Integer = 0

    ''' <summary>
    ''' Bank key passed on to every period overview panel that is created.
    ''' </summary>
    Dim bankaOid As Guid

    Public Sub New(lAppWin As Fw.Win.AplikaciaWin, aBankaOid As Guid)
        MyBase.New(lAppWin)
        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().
        Me.bankaOid = aBankaOid
    End Sub

    Private Sub FormKartaPrehlady_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

#End Region


#Region "   Init tabs "

    Private Sub BSimpleButtonClose_Click(sender As Object, e As EventArgs) Handles BSimpleButtonClose.Click
        ' Assigning DialogResult closes a form that is shown modally.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BXtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit

        If Not readLoaded Then Exit Sub
        Select Case page.Name
            Case BXtraTabPageT1.Name   'data


                ' The panel gets the bank Oid, this form and the tab caption; other page names
                ' fall through and create nothing.
                Dim lUpanel As Fw.Win.uPanelEmpty = New uPanelBankaPrehladZaObd(Me.AplikaciaWin, bankaOid, Me, Me.BXtraTabPageT1.Text)
                page.AddPanel(lUpanel, LayNew)
                ' Data is initialised only after the panel has been added to the page.
                CType(lUpanel, uPanelBankaPrehladZaObd).InitAsData()

        End Select

    End Sub

    Private Sub BXtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles BXtraTabControl1.SelectedPageChanged
        ' initializacia, ak je uz zobrazeny formular
        If Not readLoaded Then Exit Sub
        BXtraTabControl1_PageInit(BXtraTabControl1.SelectedTabPage)
    End Sub

    Private Sub NastavAktivnuZalozku(lPozadovanyIndex As Integer, lUzNastavenyIndex As Integer)
        ' Requests for index 1 or 2 fall back to tab 0; for example, a request of 2 selects tab 0,
        ' and any other value is used unchanged.
        Select Case lPozadovanyIndex
            Case 1
                lPozadovanyIndex = 0
            Case 2
                lPozadovanyIndex = 0
        End Select

        Me.BXtraTabControl1.SelectedTabPageIndex = lPozadovanyIndex

        If lPozadovanyIndex = lUzNastavenyIndex Then
            ' ak dalej ostala na rovnakom tabe, tak sa nevyvolala udalost a treba manualne spravit Init
            BXtraTabControl1_PageInit(BXtraTabControl1.SelectedTabPage)
        End If

    End Sub

#End Region

    Private Sub FormDokladPrehlady_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Fw.Base.Systemove.IsDesignMode Then
            ' napriklad pri design time cez Ifiler, tak v tomto evente runtime robit nebudem
            Exit Sub
        End If
        ' The flag must be set before NastavAktivnuZalozku, otherwise the PageInit it triggers
        ' would exit without building anything.
        Me.readLoaded = True
        NastavAktivnuZalozku(_pozadovanyTabIndex, BXtraTabControl1.SelectedTabPageIndex)

    End Sub


End Class
End Namespace
