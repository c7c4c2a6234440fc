' Shows workflow records that are in the Nastaveny state and verified, with a child panel for
' their attachments and a PDF panel. On load, a server-side collection source is built with a
' filter that depends on the current user's role. The collection is bound to the parent grid, and
' the attachments panel follows the grid's focused record. When the parent raises
' RefreshChildData, the view mode and PDF content are reset from that record.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class GridWfsPrijate
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Returns Nothing when nothing is focused, and throws if the focused object is not a tWfs.
    ''' </summary>
    Public ReadOnly Property Wfs As tWfs
        Get
            Return CType(UPanelGridWfs1.FocusedObject, tWfs)
        End Get
    End Property

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Konštruktor formu
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <param name="lGridFormParametre"></param>
    ''' <remarks></remarks>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As Fw.Win.GridFormParametre)
        ' The base constructor runs first so that InitializeComponent has built the panels before
        ' the parameters are stored.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipping here keeps the designer from opening a unit of work and querying data.
        If Me.DesignMode Then Exit Sub

        Dim lUow As New UnitOfWorkEcoSun(Me.AplikaciaData) 'nechceme lebo na ktorom gridPrilohy v krokoch su Modified kroky !
        Dim lCollectionSource As Fw.Data.XPServerCollectionSourceSun

        Dim lUzivatel As tUzivatel = lUow.AplikaciaData.AktualnyUzivatelFromUnit(lUow)
        ' With Option Compare Text these login comparisons ignore case. Because Or evaluates every
        ' operand, Skupina is always read.
        If lUzivatel.LoginMeno = "Administrátor" Or lUzivatel.Skupina.LoginMeno = "Administrátori" Or lUzivatel.Skupina.LoginMeno = "EkonómoviaAkoAdministrátori" Then
            lCollectionSource = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tWfs), CriteriaOperator.Parse("Stav = ? And StavOverenia = ?", eWfsStav.Nastaveny, eWfsStavOverenia.Overeny), False)
        Else
            ' With RALRAREX set, reception sees every record and everyone else only records they own;
            ' without RALRAREX all users see every record.
            If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.RALRAREX = True Then 'tu zaradit recepciu
                If lUzivatel.LoginMeno = "Recepcia" Or lUzivatel.Skupina.LoginMeno = "Recepcia" Then
                    lCollectionSource = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tWfs), CriteriaOperator.Parse("Stav = ? And StavOverenia = ?", eWfsStav.Nastaveny, eWfsStavOverenia.Overeny), False)
                Else
                    ' Only this branch limits rows to records owned by the current user.
                    lCollectionSource = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tWfs), CriteriaOperator.Parse("Stav = ? And StavOverenia = ? And VlastnikZaznamu = ?", eWfsStav.Nastaveny, eWfsStavOverenia.Overeny, lUzivatel), False)
                End If
            Else
                lCollectionSource = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tWfs), CriteriaOperator.Parse("Stav = ? And StavOverenia = ?", eWfsStav.Nastaveny, eWfsStavOverenia.Overeny), False)
            End If
        End If

        Me.UPanelGridWfs1.InitAsParent(lCollectionSource, GetType(EditWfs), Me.AplikaciaWin, False, False)
        ' The child panel lists the Prilohy collection of whichever record the parent grid has
        ' focused.
        Me.UPanelGridFileDokumenty.InitAsChildPanel(Me.UPanelGridWfs1, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
        UPanelPdf1.PanelGridPrilohy = Me.UPanelGridFileDokumenty

    End Sub

    Private Sub UPanelGridWfs_RefreshChildData() Handles UPanelGridWfs1.RefreshChildData
        ' Returning early leaves both panels in their previous view mode.
        If Wfs Is Nothing Then Exit Sub
        If Wfs.Kroky Is Nothing Then Exit Sub

        Dim lJePrezeraciMod As Boolean

        ' For example, a record with two steps opens in view mode, while one with zero steps stays
        ' editable.
        If Wfs.Kroky.Count > 0 Then
            lJePrezeraciMod = True
        Else
            lJePrezeraciMod = False
        End If

        UPanelPdf1.jePrezeraciMod = lJePrezeraciMod
        UPanelGridFileDokumenty.jePrezeraciMod = lJePrezeraciMod

        UPanelPdf1.ZapniPreNoveSchvalovanie(Wfs.Prilohy, Nothing, False)

    End Sub

End Class
