' Shows a server-side grid of tDanovyUrad records as a parent panel, optionally with child panels
' for bank accounts and file attachments that follow the selected row. The constructors store the
' grid parameters and the attachment flag. Load then builds the data source and either wires the
' child panels or hides their layout groups. Shown, which runs after Load, sorts the attachments
' newest first.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.Utils

Namespace Global.ObneDor.EcoSun.Win

    Partial Public Class GridDanovyUrad
        Inherits bXtraForm

        ''' <summary>
        ''' Defaults to True, so the two shorter constructors show the child panels. Being ReadOnly,
        ''' it is fixed once construction ends.
        ''' </summary>
        Private ReadOnly mPrilohyViditelnost As Boolean = True

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            InitializeComponent()

        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            GridFormParam = lGridFormParametre
            ' The form mode comes from the parameters, so lGridFormParametre must not be Nothing.
            RezimFormu = GridFormParam.RezimFormu

        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre, ByVal prilohyViditelnost As Boolean)
            Me.New(lAplikaciaWin, lGridFormParametre)
            mPrilohyViditelnost = prilohyViditelnost
        End Sub


        Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles MyBase.Load

            ' Each load opens its own unit of work, which the server-side collection source uses
            ' to query tDanovyUrad.
            Dim lUow As New UnitOfWorkSelneRix(AplikaciaData)
            Dim instantDataSource As New XPServerCollectionSourceSun(lUow, GetType(tDanovyUrad))
            UPanelGridZdravPoistovna.InitAsParent(instantDataSource, GetType(EditDanovyUrad), AplikaciaWin, False, False)
            If mPrilohyViditelnost Then
                ' Child panels are bound to the parent through a property name: "BankoveUcty"
                ' here, and the Prilohy field name of tOrganizacia for attachments.
                UPanelGridBankovyUcet.InitAsChildPanel(UPanelGridZdravPoistovna, "BankoveUcty", GetType(EditBankovyUcet), AplikaciaWin, False, False)
                UPanelGridFilePrilohy.InitAsChildPanel(UPanelGridZdravPoistovna, ObneDor.EcoSun.Data.tOrganizacia.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)
                UPanelGridFilePrilohy.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Else
                ' Without attachments, both layout groups holding the child panels are hidden.
                LayNewPouzit = False
                LayoutControlGroup3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlGroup4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

        End Sub

        ''' <summary>
        ''' Triedim zostupne podla datumu. Novsie prilohy su prvé
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Private Sub GridDanovyUrad_Shown(sender As Object, e As EventArgs) Handles Me.Shown
            ' This uses the same flag as Load, so sorting is only applied when the attachment
            ' panel was initialised.
            If mPrilohyViditelnost Then
                ' V prílohách nahod aj triedenie podľa dátumu. Nový prvý.
                UPanelGridFilePrilohy.GridView.SortInfo.ClearSorting()
                Dim sorting As New SortingCollection ' collection of SortProperty structures
                sorting.Add(New SortProperty(String.Format("{0}", "DatumPridania"), DevExpress.Xpo.DB.SortingDirection.Descending))
                ' The sort replaces any existing collection sorting rather than adding to it.
                DirectCast(DirectCast(UPanelGridFilePrilohy.DataSource, XPCollectionSun), XPBaseCollection).Sorting = sorting
            End If
        End Sub
    End Class


End Namespace
