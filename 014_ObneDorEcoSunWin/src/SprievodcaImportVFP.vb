' Collects buttons that start import and recalculation runs for several modules, plus shortcuts
' for checking licences and the own organization. On load, each module's licence flag decides
' which layout items are shown. Clicks hand the application object and an option number to a
' bridge from the MostikyWinEcosun singleton via VolajVolbu, or open a numbered settings page.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class SprievodcaImportVFP
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' The base constructor receives the application object, which the handlers later read back
    ''' through AplikaciaWinEcoSun and AplikaciaWin.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWinEcoSun)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Although its name says import, this handler is wired to btnPrepoctyOASIS and runs option 46
    ''' of the Fenrevel bridge.
    ''' </summary>
    Private Sub btnImportWinOASIS_Click(sender As Object, e As EventArgs) Handles btnPrepoctyOASIS.Click
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(
            AplikaciaWinEcoSun,
            46,
            Nothing)
    End Sub

    ''' <summary>
    ''' The JU and PU handlers both pass option 1, each to its own bridge.
    ''' </summary>
    Private Sub btnImportWinJU_Click(sender As Object, e As EventArgs) Handles btnImportWinJU.Click
        MostikyWinEcosun.Instance.MostikJu.VolajVolbu(
            AplikaciaWinEcoSun,
            1,
            Nothing)
    End Sub

    Private Sub btnImportWinPU_Click(sender As Object, e As EventArgs) Handles btnImportWinPU.Click
        MostikyWinEcosun.Instance.MostikPu.VolajVolbu(
            AplikaciaWinEcoSun,
            1,
            Nothing)
    End Sub

    Private Sub btnKoniec_Click(sender As Object, e As EventArgs) Handles btnKoniec.Click
        Me.Close()
    End Sub

    Private Sub SprievodcaImportVFP_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each call pairs one module's licence flag with that module's import and recalculation
        ' layout items.
        NastavVisibility(AplikaciaDataEcoSun.Licencie.AppFENREVEL, laybtnImportWinOASIS, laybtnPrepoctyOASIS)
        NastavVisibility(AplikaciaDataEcoSun.Licencie.AppPU, laybtnImportWinPU, laybtnPrepoctyPU)
        NastavVisibility(AplikaciaDataEcoSun.Licencie.AppJU, laybtnImportWinJU, laybtnPrepoctyJU)
    End Sub

    ''' <summary>
    ''' With the flag false, the import item still shows and only the recalculation item is hidden.
    ''' </summary>
    Private Sub NastavVisibility(app As Boolean, laybtnImport As bLayoutControlItem, laybtnPrepocty As bLayoutControlItem)
        If app Then
            laybtnImport.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            laybtnPrepocty.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            laybtnImport.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            laybtnPrepocty.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Settings are opened by page number: 10 here, 125 for the own-organization check.
    ''' </summary>
    Private Sub btnKontrolaLicencii_Click(sender As Object, e As EventArgs) Handles btnKontrolaLicencii.Click
        AplikaciaWinEcoSun.OtvorNastavenia(10, Nothing)
    End Sub

    Private Sub btnKontrolaVlastnejOrganizacie_Click(sender As Object, e As EventArgs) Handles btnKontrolaVlastnejOrganizacie.Click
        AplikaciaWinEcoSun.OtvorNastavenia(125, Nothing)
    End Sub

    Private Sub btnOtvorennieVlOrg_Click(sender As Object, e As EventArgs) Handles btnOtvorennieVlOrg.Click
        ' The editor gets the global own organization in edit mode, with its type given explicitly
        ' and no parent object.
        Dim epa As New EditDetailParametre
        epa.AplikaciaWin = AplikaciaWin
        epa.EditMod = EditMod._Edit
        epa.EditObject = AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia
        epa.EditObjectType = GetType(tOrganizacia)
        epa.ParentObject = Nothing
        Dim f As New ObneDor.EcoSun.Win.EditOrganizaciaN(epa)
        ' ShowDialog keeps this wizard blocked until the organization editor closes.
        f.ShowDialog()

    End Sub

    Private Sub btnKontrolaVlastnehoBU_Click(sender As Object, e As EventArgs) Handles btnKontrolaVlastnehoBU.Click

    End Sub
End Class
