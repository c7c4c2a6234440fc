' Lists workflow records awaiting verification, chosen per user, in a parent grid whose focused
' record feeds an attachments panel and a PDF panel. Loading builds the server-side collection and
' wires the panels in order: the attachments panel binds to the grid, then the PDF panel to the
' attachments panel. Each focus change sets both panels' mode from the record's steps and loads
' its attachments.
Option Compare Text

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class GridWfsNaOverenie
    Inherits Fw.Win.bXtraForm


    Public ReadOnly Property Wfs As Data.tWfs
        Get
            Return Me.UPanelGridWfs1.FocusedObject
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridHS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Skips database access while the designer hosts the form.
        If Me.DesignMode Then Return

        Dim oUnitOfWork As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim xpView As Fw.Data.XPServerCollectionSourceSun

        Dim uzivatel As Fw.Data.tUzivatel = oUnitOfWork.AplikaciaData.AktualnyUzivatelFromUnit(oUnitOfWork)

        ' Under Option Compare Text these name comparisons ignore case. Administrators, matched by
        ' user name or group name, see every record awaiting verification.
        If uzivatel.LoginMeno = "Administrátor" Or uzivatel.Skupina.LoginMeno = "Administrátori" Then
            xpView = New Fw.Data.XPServerCollectionSourceSun(oUnitOfWork, GetType(Data.tWfs), CriteriaOperator.Parse("StavOverenia = ?", Data.eWfsStavOverenia.NaOverenie), False)
        ElseIf AplikaciaData.SpolocneAppData.RALRAREX Then
            ' With the shared flag on, reception sees all such records and any other user sees
            ' only the records they own.
            If uzivatel.LoginMeno = "Recepcia" Or uzivatel.Skupina.LoginMeno = "Recepcia" Then
                xpView = New Fw.Data.XPServerCollectionSourceSun(oUnitOfWork, GetType(Data.tWfs), CriteriaOperator.Parse("StavOverenia = ?", Data.eWfsStavOverenia.NaOverenie), False)
            Else
                xpView = New Fw.Data.XPServerCollectionSourceSun(oUnitOfWork, GetType(Data.tWfs), CriteriaOperator.Parse("StavOverenia = ? And VlastnikZaznamu = ?", Data.eWfsStavOverenia.NaOverenie, uzivatel), False)
            End If
        Else
            xpView = New Fw.Data.XPServerCollectionSourceSun(oUnitOfWork, GetType(Data.tWfs), CriteriaOperator.Parse("StavOverenia = ?", Data.eWfsStavOverenia.NaOverenie), False)
        End If

        Me.UPanelGridWfs1.InitAsParent(xpView, GetType(EditWfs), Me.AplikaciaWin, False, False)

        ' The child panel shows the Prilohy collection of the record focused in the parent grid.
        Me.UPanelGridFileDokumenty.InitAsChildPanel(Me.UPanelGridWfs1, "Prilohy", Nothing, Me.AplikaciaWin, False, False)

        Me.UPanelPdf1.PanelGridPrilohy = Me.UPanelGridFileDokumenty

    End Sub

    Private Sub UPanelGridWfs_RefreshChildData() Handles UPanelGridWfs1.RefreshChildData
        If Me.Wfs Is Nothing Then Return

        If Me.Wfs.Kroky Is Nothing Then Return

        ' True when the record has at least one step: two steps give true, none give false, and
        ' both panels take the same value.
        Dim paPaJePrezeraci As Boolean = Me.Wfs.Kroky.Count > 0

        Me.UPanelPdf1.jePrezeraciMod = paPaJePrezeraci
        Me.UPanelGridFileDokumenty.jePrezeraciMod = paPaJePrezeraci


        Me.UPanelPdf1.ZapniPreNoveSchvalovanie(Me.Wfs.Prilohy, Nothing, False)
    End Sub


End Class
