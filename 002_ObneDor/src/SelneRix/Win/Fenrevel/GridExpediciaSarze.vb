' Shows expedition batches in a master grid with two detail tabs. On load, a server-side
' collection source over tExpediciaSarze is built on a new unit of work and handed to the master
' panel. Tab contents are built only when the tab control raises PageInit. Each tab page gets a
' child panel that links to the master panel under a named relation, "Polozky" or "Doklady", with
' its editing actions turned off.
Imports DevExpress.Utils
Imports DevExpress.XtraBars

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports System

Namespace SelneRix.Win.Fenrevel
    Public Class GridExpediciaSarze

#Region "Properties"
        Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = eAplikaciaTyp.Plast

#End Region

#Region "Constructor"

        ''' <summary>
        ''' InitializeComponent runs before ModulLock is set, and ModulLock then changes from its
        ''' declared initial value Plast to Expedicia.
        ''' </summary>
        Public Sub New(ByVal pAplikaciaWin As AplikaciaWin)
            MyBase.New(pAplikaciaWin)

            ' This call is required by the designer.
            Me.InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Me.ModulLock = eAplikaciaTyp.Expedicia
        End Sub

#End Region

#Region "Methods"

        Private Sub GridDelenie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            UrobNadpisRot("Expedícia", True)

            ' Vytvorenie Source
            Dim oUnitOfWork = New UnitOfWorkSelneRix(AplikaciaData)
            Dim oSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(oUnitOfWork, GetType(tExpediciaSarze))

            ' Predaj Source do gridu. 
            Me.UPanelGridExpedicia.InitAsParent(oSource, GetType(EditExpediciaSarze), Me.AplikaciaWin, False, False)

            ' When the shared LorreRex flag is set, the items tab is captioned "Balíky" instead of
            ' its designer caption.
            If Me.AplikaciaData.SpolocneAppData.LorreRex Then
                Me.tabPolozky.Text = "Balíky"
            End If
        End Sub

        Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

            If page Is tabPolozky Then
                Dim oUPanelGridExpediciaSarzePolozky = New uPanelGridExpediciaSarzePol()

                page.AddPanel(oUPanelGridExpediciaSarzePolozky, Me.LayNew)

                ' These four flags turn off creating, editing, viewing and double-click creation,
                ' and they are set before InitAsChildPanel runs.
                oUPanelGridExpediciaSarzePolozky.NovyDisabled = True
                oUPanelGridExpediciaSarzePolozky.OpravaDisabled = True
                oUPanelGridExpediciaSarzePolozky.PozeranieDisabled = True
                oUPanelGridExpediciaSarzePolozky.NechcemNovyDvojklik = True

                ' Links the items grid to the master panel through the "Polozky" relation and
                ' passes EditDelenie as its edit form type.
                oUPanelGridExpediciaSarzePolozky.InitAsChildPanel(Me.UPanelGridExpedicia, "Polozky", GetType(EditDelenie), AplikaciaWin, False, False)

                Exit Sub
            End If

            If page Is tabDoklady Then
                Dim oUPanelDoklady As New uPanelGrid()

                page.AddPanel(oUPanelDoklady, Me.LayNew)

                oUPanelDoklady.NovyDisabled = True
                oUPanelDoklady.OpravaDisabled = True
                oUPanelDoklady.PozeranieDisabled = True
                oUPanelDoklady.NechcemNovyDvojklik = True

                ' Passing Nothing gives the documents panel no edit form type.
                oUPanelDoklady.InitAsChildPanel(Me.UPanelGridExpedicia, "Doklady", Nothing, AplikaciaWin, False, False)

                Exit Sub
            End If
        End Sub

        ''' <summary>
        ''' Left empty, so no tab's visibility is changed here.
        ''' </summary>
        Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        End Sub

#End Region

    End Class

End Namespace
