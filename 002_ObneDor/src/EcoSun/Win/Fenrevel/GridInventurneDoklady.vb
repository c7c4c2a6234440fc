' Shows inventory documents of type tDokladInventura in a parent grid panel, backed by a
' server-mode collection on its own unit of work and edited through EditInventura. Each tab page,
' when it is initialized, gets a child panel tied to UPanelGridID: an item grid, attachments, a
' note and two text fields. The collection invDokCol is created on Load and reused by the text
' panels, so those tabs depend on Load having run. Closing the form also closes the windows keyed
' "INV" and "INV_X".
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel

Public Class GridInventurneDoklady : Inherits bXtraFormEcoSun

    Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Inventura

    ''' <summary>
    ''' Created on Load and shared by the parent grid and the rich-text panels; it stays Nothing
    ''' until Load runs.
    ''' </summary>
    Dim invDokCol As XPServerCollectionSourceSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' The Me.InitializeComponent call is required for Windows Form Designer support.
        Me.InitializeComponent()

        ' Add any initialization after the Me.InitializeComponent() call.
        UPanelGridID.RokVisible = True
        UPanelGridID.NedavatMesiacDoTextu = True
    End Sub

    Private Sub GridInventurneDoklady_Load(sender As Object, e As EventArgs) Handles Me.Load

        UrobNadpisRot("Inventúrne doklady", True)

        ' A separate unit of work, used only by this form's collection.
        Dim priecnyUow As New UnitOfWorkEcoSun(AplikaciaData)

        invDokCol = New XPServerCollectionSourceSun(priecnyUow, GetType(tDokladInventura))

        UPanelGridID.RokVisible = True
        UPanelGridID.DC_Postfix = "INVD"
        UPanelGridID.InitAsParent(invDokCol, GetType(EditInventura), AplikaciaWin, False, False)
    End Sub

    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles XtraTabControl1.PageInit

        If page Is TabPagePolozky Then

            Dim grPolozkInv As New uPanelGridPol
            page.AddPanel(grPolozkInv, LayNew)

            grPolozkInv.DC_Postfix = "INVD"
            grPolozkInv.ZakazEdit = True

            ' Binds the item grid to the parent panel through the PolozkyInv member, so it follows
            ' the selected document, with EditPolInv as its editor type.
            grPolozkInv.InitAsChildPanel(UPanelGridID, "PolozkyInv", GetType(EditPolInv), AplikaciaWin, False, False)

        ElseIf page Is TabPagePrilohy Then

            Dim grDokladFile As New uPanelGridFileEcoSun
            page.AddPanel(grDokladFile, LayNew)

            grDokladFile.InitAsChildPanel(UPanelGridID, "Prilohy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is TabPagePoznamka Then

            Dim textPanel As New RTFpanel
            page.AddUserControl(textPanel, Nothing)

            textPanel.InitAsGridChild(UPanelGridID, invDokCol, "Poznamka", Me.AplikaciaWin)

        ElseIf page Is TabPageTexty Then

            Dim dvaTextyUPanel As New uPanelDvaTexty
            page.AddUserControl(dvaTextyUPanel, Nothing)

            dvaTextyUPanel.RtFpanelVrchny.InitAsGridChild(UPanelGridID, invDokCol, "TextVrchny", Me.AplikaciaWin)
            ' Both text panels share the same collection and parent grid, each bound to its own
            ' field.
            dvaTextyUPanel.RtFpanelSpodny.InitAsGridChild(UPanelGridID, invDokCol, "TextSpodny", Me.AplikaciaWin)

        End If

    End Sub

    Private Sub GridVE_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

        AplikaciaWin.PozatvarajOkna("INV")
        AplikaciaWin.PozatvarajOkna("INV_X")

    End Sub
End Class
End Namespace
