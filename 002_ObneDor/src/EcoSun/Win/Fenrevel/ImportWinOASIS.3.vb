' This form imports data from VFP tables into the application for the FENREVEL variant.
' InitButtons binds each import button to a sequence number, a table name, the shared Uow and a
' handler delegate. Most handlers end in the inherited BImportuj with a numeric import kind,
' sometimes after building a DbfImportHelper (a warehouse filter for cards, or a Tpoh for
' documents and orders). The recalculation and check handlers follow a fixed order: store the
' button, create the VFP import object, run the work only if creation succeeded, then dispose it.
' InitImportClass replaces the inherited vfp with an ImportVfpFENREVEL and points EditObjectBase
' at its parameters, so the shadowed EditObject and the casts to ImportVfpFENREVEL elsewhere all
' work against that one instance.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports Elcomm
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data.ImportVfp
Imports System.ComponentModel
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportWinOASIS

    Inherits ImportWinVfp

    ''' <summary>
    ''' Every delegate passed here has the signature (bButtonImport, Integer, DbfImportHelper). This
    ''' lets one Init call route to BImportuj, BImportujSun or a local wrapper such as
    ''' ImportujKarty, ZavolajDoklady or the Kontrola routines. The import kind and helper the
    ''' wrapper finally uses are chosen inside the wrapper.
    ''' </summary>
    Protected Overrides Sub InitButtons()
        btnVlastnaFirma.Init(1, "EcoParFirmy", Uow, AddressOf Me.ImportujVlastnuOrganizaciu)
        btnUzivatelia.Init(2, "EcoUzivatelia", Uow, AddressOf Me.BImportuj, ButtonFolder:=10)
        btnHS.Init(3, "EcoHS", Uow, AddressOf Me.BImportujSun, ButtonFolder:=4)
        btnSyntUcty.Init(4, "EcoSyntUcty", Uow, AddressOf Me.BImportujSun, ButtonFolder:=5)
        btnAnalytUcty.Init(5, "EcoAnalytUcty", Uow, AddressOf Me.BImportujSun, ButtonFolder:=6)
        btnDruhyDok.Init(6, "EcoDruhyDokladov", Uow, AddressOf Me.BImportujSun, ButtonFolder:=7)
        btnColSadzobnik.Init(7, "EcoColSadzobnik", Uow, AddressOf Me.BImportuj, ButtonFolder:=12)
        btnOrgJed.Init(8, "EcoOrgJed", Uow, AddressOf Me.BImportujSun, ButtonFolder:=3)
        btnSkupPartnerov.Init(9, "EcoSkupPart", Uow, AddressOf Me.BImportujSun, ButtonFolder:=2)
        btnTypyDokladov.InitRocna(10, "FenrevelTypyDokladov", Uow, AddressOf Me.BImportuj, ButtonFolder:=6)
        btnDodod.Init(11, "EcoOrganizacie", Uow, AddressOf Me.BImportujSun, ButtonFolder:=1)
        btnZakazky.Init(12, "EcoZakazky", Uow, AddressOf Me.BImportujSun, ButtonFolder:=9)
        btnSklady.InitRocna(13, "FenrevelSklady", Uow, AddressOf ImportSkladov, ButtonFolder:=1)
        btnCisMJ.InitRocna(14, "FenrevelMJ", Uow, AddressOf Me.BImportuj, ButtonFolder:=2)
        btnMatSkup.InitRocna(15, "FenrevelMatSkup", Uow, AddressOf Me.BImportuj, ButtonFolder:=3)
        btnCiselnikSkupKariet.InitRocna(16, "FenrevelCisSkupKariet", Uow, AddressOf Me.BImportuj, ButtonFolder:=21)
        btnKarty.InitRocna(17, "FenrevelKarty", Uow, AddressOf Me.ImportujKarty, ButtonFolder:=4)
        btnPceny.InitRocna(18, "FenrevelPriemCeny", Uow, AddressOf Me.BImportuj, ButtonFolder:=8)
        btnKomponentar.InitRocna(19, "FenrevelKomponentar", Uow, AddressOf Me.BImportuj, ButtonFolder:=14)
        btnDalsieEAN.InitRocna(20, "FenrevelExtra_Cmat", Uow, AddressOf Me.BImportuj, ButtonFolder:=20)
        btnParamDokladov.InitRocna(21, "FenrevelParDok", Uow, AddressOf Me.BImportuj, ButtonFolder:=9)
        btnPredkont.InitRocna(22, "FenrevelPredkont", Uow, AddressOf Me.BImportuj, ButtonFolder:=7)
        btnOD.InitRocna(23, "FenrevelOBJD", Uow, AddressOf Me.ZavolajObjednavky, ButtonFolder:=400)
        btnOV.InitRocna(24, "FenrevelOBJV", Uow, AddressOf Me.ZavolajObjednavky, ButtonFolder:=450)
        btnVP.InitRocna(25, "FenrevelVP", Uow, AddressOf Me.BImportuj, ButtonFolder:=16)
        btnIndividualneCenniky.InitRocna(26, "FenrevelInd_zoz", Uow, AddressOf Me.BImportuj, ButtonFolder:=19)
        btnVE.InitRocna(27, "FenrevelVE", Uow, AddressOf Me.ZavolajDoklady, ButtonFolder:=200)
        btnPE.InitRocna(28, "FenrevelPE", Uow, AddressOf Me.ZavolajDoklady, ButtonFolder:=100)
        btnUhrady.InitRocna(29, "FenrevelUhr", Uow, AddressOf Me.BImportuj, ButtonFolder:=13)
        btnVI.InitRocna(30, "FenrevelVI", Uow, AddressOf Me.ZavolajDoklady, ButtonFolder:=250)
        btnPI.InitRocna(31, "FenrevelPI", Uow, AddressOf Me.ZavolajDoklady, ButtonFolder:=150)
        btnVyrobneCisla.InitRocna(32, "FenrevelVyrCis", Uow, AddressOf Me.BImportuj, ButtonFolder:=24)
        btnHistoriaCien.Init(33, "EcoHistoriaCien", Uow, AddressOf Me.BImportujSun, ButtonFolder:=25)
        btnPrepocty.InitRocna(34, "FenrevelPrepocty", Uow, AddressOf Prepocty)
        btnKontrolaNorritec.InitRocna(35, "FenrevelKontrolaSaldo", Uow, AddressOf KontrolaNorritec)
        btnKontrolaDokladov.InitRocna(36, "FenrevelKontrolaDokl", Uow, AddressOf KontrolaDokladov)
        btnKontrolaDranodor.InitRocna(37, "FenrevelKontrolaDranodor", Uow, AddressOf KontrolaDranodor)

        BSimpleButtonVycistiFENREVEL.Text = "Vyčistiť všetky tabuľky OASIS, SHOP, PU a JU všetkých rokov"
    End Sub

    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        CheckVfpOledb()
    End Sub

    Private Sub BSimpleButton10_Click(sender As Object, e As EventArgs) Handles btnOrgJed.Click

    End Sub

    Private Sub BSimpleButton11_Click(sender As Object, e As EventArgs) Handles btnSkupPartnerov.Click

    End Sub

    Private Sub BSimpleButton12_Click(sender As Object, e As EventArgs) Handles btnDodod.Click

    End Sub

    Private Sub BSimpleButton13_Click(sender As Object, e As EventArgs) Handles btnHS.Click

    End Sub

    Private Sub BSimpleButton14_Click(sender As Object, e As EventArgs) Handles btnSyntUcty.Click

    End Sub

    Private Sub BSimpleButton15_Click(sender As Object, e As EventArgs) Handles btnAnalytUcty.Click

    End Sub

    Private Sub BSimpleButton16_Click(sender As Object, e As EventArgs) Handles btnDruhyDok.Click

    End Sub

    Private Sub BSimpleButton17_Click(sender As Object, e As EventArgs) Handles btnPE.Click

    End Sub

    Private Sub BSimpleButton18_Click(sender As Object, e As EventArgs) Handles btnVI.Click

    End Sub

    Private Sub BSimpleButton19_Click(sender As Object, e As EventArgs) Handles btnPI.Click

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles btnKarty.Click

    End Sub
    ''' <summary>
    ''' ImportujKarty ignores the lcoimp and hlpr it receives. It always builds a fresh helper and
    ''' runs import kind 4. The helper carries the number of the warehouse chosen in the combo box,
    ''' or "***" when none is usable.
    ''' </summary>
    Private Sub ImportujKarty(btnImport As bButtonImport, lcoimp As Integer, hlpr As DbfImportHelper)
        Dim hlp As New DbfImportHelper
        ' Both an empty combo (VybranySklad is Nothing) and an entry whose Oid is Guid.Empty lead
        ' to "***". For example, right after ImportSkladov clears the combo, the next card import
        ' gets "***".
        If VybranySklad Is Nothing OrElse VybranySklad?.Oid.Equals(Guid.Empty) Then
            hlp.ktorysklad = "***"
        Else
            hlp.ktorysklad = VybranySklad.Cislo
        End If
        BImportuj(btnImport, 4, hlp)
    End Sub
    Private Sub BSimpleButton20_Click(sender As Object, e As EventArgs) Handles btnPripravRok.Click

    End Sub

    Private Sub BSimpleButton21_Click(sender As Object, e As EventArgs) Handles btnZakazky.Click

    End Sub

    Private Sub BSimpleButton22_Click(sender As Object, e As EventArgs) Handles btnNacitajVFP.Click

    End Sub

    Private Sub BSimpleButton24_Click(sender As Object, e As EventArgs) Handles btnPceny.Click

    End Sub

    Private Sub BSimpleButton27_Click(sender As Object, e As EventArgs) Handles btnUzivatelia.Click

    End Sub

    Private Sub BSimpleButton28_Click(sender As Object, e As EventArgs) Handles btnOD.Click

    End Sub

    Private Sub BSimpleButton29_Click(sender As Object, e As EventArgs) Handles btnOV.Click

    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles btnVE.Click

    End Sub

    Private Sub BSimpleButton30_Click(sender As Object, e As EventArgs) Handles btnColSadzobnik.Click

    End Sub

    Private Sub BSimpleButton31_Click(sender As Object, e As EventArgs) Handles btnUhrady.Click

    End Sub

    Private Sub BSimpleButton32_Click(sender As Object, e As EventArgs) Handles BSimpleButton32.Click
        ' The batch import passes no button, so any button-related output inside BImportuj has
        ' nothing to report to. TypImp = 1 is the only helper value set before running kind 100.
        Dim lhlp As New DbfImportHelper
        lhlp.TypImp = 1
        BImportuj(Nothing, 100, lhlp)
        ' The confirmation is shown only after BImportuj has returned.
        ObneDor.Fw.Win.Info.Oznam("Davka vykonana")
    End Sub
    Private Sub BSimpleButton33_Click(sender As Object, e As EventArgs) Handles btnKomponentar.Click

    End Sub
    Private Sub BSimpleButton34_Click(sender As Object, e As EventArgs) Handles btnKontrolaNorritec.Click

    End Sub
    Private Sub BSimpleButton35_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Prepocty ignores lcoimp and hlpr. If CreateImportVfpEcosun("") returns False, nothing is
    ''' recalculated or logged and nothing is disposed here.
    ''' </summary>
    Private Sub Prepocty(lbtnImport As bButtonImport, lcoimp As Integer, hlpr As DbfImportHelper)
        ' The btnImport field is set before the VFP import object is created. Each recalculation
        ' and check routine in this form does the same.
        btnImport = lbtnImport
        Dim okVfp As Boolean = CreateImportVfpEcosun("")
        If okVfp Then
            Dim sb As System.Text.StringBuilder
            ' The recalculation returns its report as a StringBuilder. That text is then written
            ' as log lines through the same vfp object before the object is disposed.
            sb = SpolfunOasis.PrepoctyPoImporteFENREVEL(AplikaciaData)
            vfp.zapisLogoveRiadky(sb.ToString())
            DisposeImportVfpEcosun(okVfp)
        End If
    End Sub
    ''' <summary>
    ''' The check runs first for 200 and then for 100. These are the two values ZavolajDoklady also
    ''' treats specially. The CType succeeds only while vfp holds an ImportVfpFENREVEL;
    ''' InitImportClass and GetImportVfp both create that type, and any other type would raise
    ''' InvalidCastException.
    ''' </summary>
    Private Sub KontrolaNorritec(lbtnImport As bButtonImport, lcoimp As Integer, hlpr As DbfImportHelper)
        btnImport = lbtnImport
        Dim okVfp As Boolean = CreateImportVfpEcosun("")
        If okVfp Then
            CType(vfp, ImportVfpFENREVEL).KontrolaNorritec(200, Uow, Nothing)
            CType(vfp, ImportVfpFENREVEL).KontrolaNorritec(100, Uow, Nothing)

            DisposeImportVfpEcosun(okVfp)
        End If
    End Sub

    ''' <summary>
    ''' This follows the same pattern as KontrolaNorritec: it checks documents for 200 and then 100
    ''' against Uow, and releases vfp only when creation succeeded.
    ''' </summary>
    Private Sub KontrolaDokladov(lbtnImport As bButtonImport, lcoimp As Integer, hlpr As DbfImportHelper)
        btnImport = lbtnImport
        Dim okVfp As Boolean = CreateImportVfpEcosun("")
        If okVfp Then
            CType(vfp, ImportVfpFENREVEL).KontrolaDokladov(200, Uow)
            CType(vfp, ImportVfpFENREVEL).KontrolaDokladov(100, Uow)

            DisposeImportVfpEcosun(okVfp)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other two checks, KontrolaDranodor takes no numeric argument and runs once.
    ''' </summary>
    Private Sub KontrolaDranodor(lbtnImport As bButtonImport, lcoimp As Integer, hlpr As DbfImportHelper)
        btnImport = lbtnImport
        Dim okVfp As Boolean = CreateImportVfpEcosun("")
        If okVfp Then
            CType(vfp, ImportVfpFENREVEL).KontrolaDranodor(Uow)

            DisposeImportVfpEcosun(okVfp)
        End If
    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles btnParamDokladov.Click

    End Sub

    Private Sub BSimpleButton5_Click(sender As Object, e As EventArgs) Handles btnSklady.Click

    End Sub
    ''' <summary>
    ''' Warehouses are imported as kind 1 with no helper. The combo list is then rebuilt from
    ''' DajZoznamSkladov so newly imported warehouses can be picked.
    ''' </summary>
    Private Sub ImportSkladov(btnImport As bButtonImport, lcoimp As Integer, hlpr As DbfImportHelper)
        BImportuj(btnImport, 1, Nothing)
        BComboBoxEditSklady.Properties.Items.Clear()
        ZoznamSkladov = UPanelGridKarta.DajZoznamSkladov(Guid.Empty, Uow, False, eAplikaciaTyp.VyskladnenieFaktur)
        BComboBoxEditSklady.Properties.Items.AddRange(ZoznamSkladov)
        ' Clearing the selection makes VybranySklad return Nothing. Card imports therefore use
        ' "***" until the user picks a warehouse again.
        BComboBoxEditSklady.EditValue = Nothing
    End Sub
    Private Sub BSimpleButton6_Click_1(sender As Object, e As EventArgs) Handles btnMatSkup.Click

    End Sub

    Private Sub BSimpleButton7_Click(sender As Object, e As EventArgs) Handles btnCisMJ.Click

    End Sub

    Private Sub BSimpleButton8_Click(sender As Object, e As EventArgs) Handles btnTypyDokladov.Click

    End Sub

    Private Sub BSimpleButton9_Click(sender As Object, e As EventArgs) Handles btnPredkont.Click

    End Sub

    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        ' Close raises the Closing, Closed and FormClosed handlers below, in that order.
        Close()
    End Sub

    Private Sub BSimpleButton25_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton25.Click
        ' GenrujOBJVB is called with both arguments set to "OASIS"/"OASISW" here, and with
        ' "Obnedor" for both in the next handler.
        GenrujOBJVB("OASIS", "OASISW")
    End Sub

    Private Sub BSimpleButton26_Click(sender As Object, e As EventArgs) Handles BSimpleButton26.Click
        GenrujOBJVB("Obnedor", "Obnedor")
    End Sub

    Private Sub ImportWinOASIS_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' DisposeImportVfpEcosun receives False here, whereas the check routines pass the True
        ' they got from CreateImportVfpEcosun.
        DisposeImportVfpEcosun(False)
    End Sub

    Private Sub ImportWinOASIS_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' When the form closes while the progress tab is shown, the import tab is selected
        ' instead. The Closing event is not cancelled.
        If TabbedControlGroup1.SelectedTabPage.Equals(LayoutControlGroupPriebeh) Then
            TabbedControlGroup1.SelectedTabPage = LayoutControlGroupImport
        End If
    End Sub

    Private Sub ImportWinOASIS_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The main form's ShowProgressForm flag is switched off once this form has fully closed.
        AplikaciaWin.MainForm.ShowProgressForm = False
    End Sub

    Private Sub ImportWinOASISW_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim okP As Boolean = True
        ' The return happens before EditObject is touched, so the designer never reaches
        ' ZistiAktualneImpData or the application settings.
        If DesignMode Then Return
        ZistiAktualneImpData(CType(EditObject, ImportVfpEcosunParametre).Cesta)
        NastavRoky(_dataTable, BGridLookUpEditRok, AplikaciaWin.ROTDict.HlavneRoky, AplikaciaWin.ROT.AppRok.Rok)
        ' The global VFP directory is overwritten only when it already has a value and the current
        ' data environment has a non-empty VFPPath. An empty global setting stays empty even if
        ' VFPPath is filled.
        If Not String.IsNullOrEmpty(oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar) Then
            If Not String.IsNullOrEmpty(AplikaciaData.AktualneDatoveProstredie.VFPPath) Then
                oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar = AplikaciaData.AktualneDatoveProstredie.VFPPath
            End If
        End If
        BSimpleButtonLogSubor.Enabled = False
        ' The combo's current value is turned into a string and looked up by name in
        ' ZoznamSkladov. This puts a ListSklad object back into EditValue, which is what the cast
        ' in VybranySklad expects.
        BComboBoxEditSklady.EditValue = ListSklad.FindByNazov(ZoznamSkladov, BComboBoxEditSklady.EditValue?.ToString)
    End Sub
    ''' <summary>
    ''' The incoming integer is cast to eTpoh and placed in a fresh helper, and the document import
    ''' runs as kind 5. The helper passed in by the caller is ignored.
    ''' </summary>
    Private Sub ZavolajDoklady(btnImport As bButtonImport, lTpoh As Integer, hlpr As DbfImportHelper)
        Dim ltpoh1 As eTpoh = CType(lTpoh, eTpoh)
        Dim hlp As New DbfImportHelper
        hlp.Tpoh = ltpoh1
        BImportuj(btnImport, 5, hlp)
        ' Only 200 and 100 get the extra PriradPolozkamZbernychFaOdkazNaDl pass after the import.
        ' Any other value, such as 250, runs the import alone.
        If ltpoh1 = 200 OrElse ltpoh1 = 100 Then
            PriradPolozkamZbernychFaOdkazNaDl(AplikaciaData, ltpoh1, btnImport)
        End If
    End Sub
    Private Sub ZavolajObjednavky(btnImport As bButtonImport, lTpoh As Integer, hlpr As DbfImportHelper)
        ' Orders use the same Tpoh-carrying helper as documents but run as import kind 11, with no
        ' follow-up step.
        Dim hlp As New DbfImportHelper
        hlp.Tpoh = CType(lTpoh, eTpoh)
        BImportuj(btnImport, 11, hlp)
    End Sub

    ''' <summary>
    ''' fi is not used. This always returns a new ImportVfpFENREVEL built from the selected application
    ''' data and the current parameters.
    ''' </summary>
    Protected Overrides Function GetImportVfp(fi As System.IO.FileInfo) As ImportVfpEcosun
        Dim ivfp As New ImportVfpFENREVEL(VybraneAplikaciaData, CType(EditObject, ImportVfpEcosunParametre))
        Return ivfp
    End Function

    ''' <summary>
    ''' The base class is initialised first, then vfp is replaced with the FENREVEL variant.
    ''' EditObjectBase is set last, from that instance, so EditObject returns its FenrevelParametre.
    ''' </summary>
    Protected Overrides Sub InitImportClass()
        MyBase.InitImportClass()
        vfp = New ImportVfpFENREVEL(VybraneAplikaciaData, CType(EditObject, ImportVfpEcosunParametre))
        ' EditObject is read on the previous line before EditObjectBase is reassigned. If
        ' EditObjectBase was Nothing, that read creates a default ImportVfpFenrevelParametre, and
        ' the new vfp is built from that default.
        EditObjectBase = CType(vfp, ImportVfpFENREVEL).FenrevelParametre
    End Sub


    ''' <summary>
    ''' VybranySklad returns Nothing for an empty combo. CType throws if EditValue holds anything
    ''' other than a ListSklad, such as a bare string left before Load maps it through FindByNazov.
    ''' </summary>
    Private ReadOnly Property VybranySklad As ListSklad
        Get
            Return CType(BComboBoxEditSklady.EditValue, ListSklad)
        End Get
    End Property
#Region "ImportClass"
    Public Sub btnVlastnaFirma_Click(sender As Object, e As EventArgs) Handles btnVlastnaFirma.Click

    End Sub

#Region "GenerujOBVJ"
    ''' <summary>
    ''' The project path, the source path, lAdresare, the current parameters and oAplikaciaData are
    ''' passed through to GenClassFromDBF unchanged.
    ''' </summary>
    Public Sub GenrujOBJVB(CestaProj As String, CestaKoho As String)
        GenClassFromDBF(CestaProj, CestaKoho, lAdresare, CType(EditObject, ImportVfpEcosunParametre), oAplikaciaData)
    End Sub


#End Region
    ''' <summary>
    ''' Because this property is declared Shadows, it applies only when the form is referenced as
    ''' ImportWinOASIS; code that holds a base-type reference gets the inherited EditObject. If
    ''' EditObjectBase is empty, a default parameter object is created and kept. If EditObjectBase
    ''' holds a different type, the CType throws.
    ''' </summary>
    Public Shadows ReadOnly Property EditObject As ImportVfpFENREVEL.ImportVfpFenrevelParametre
        Get
            If EditObjectBase Is Nothing Then EditObjectBase = New ImportVfpFENREVEL.ImportVfpFenrevelParametre
            Return CType(EditObjectBase, ImportVfpFENREVEL.ImportVfpFenrevelParametre)
        End Get
    End Property
#End Region

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BSimpleButtonVycistiFENREVEL_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVycistiFENREVEL.Click
        ' The last checked box decides the level. For example, if both ZachovatCiselniky and
        ' ZachovatKartyAOrg are checked, the result is ZachovatKartyAOrg. The CheckedChanged
        ' handlers below force the lower boxes on whenever a higher one is checked, so the highest
        ' box checked wins.
        Dim lzach As eZachovat = eZachovat.Nazachovat
        If BCheckEditZachovatNastavenia.Checked Then lzach = eZachovat.ZachovatNastavenia
        If BCheckEditZachovatCiselniky.Checked Then lzach = eZachovat.ZachovatCiselniky
        If BCheckEditZachovatKartyAOrg.Checked Then lzach = eZachovat.ZachovatKartyAOrg
        VycistiAgendy(lzach)
    End Sub

    Private Sub BSimpleButtonImportSaldoObalov_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportSaldoObalov.Click
        ' Each of these one-off imports passes a new bButtonImport rather than a designer button,
        ' with no helper. Only the import kind differs: 15 here, then 17, 18, 22 and 23.
        BImportuj(New bButtonImport, 15, Nothing)
    End Sub

    Private Sub BSimpleButtonImportObrazkov_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportObrazkov.Click
        BImportuj(New bButtonImport, 17, Nothing)
    End Sub

    Private Sub ImportWinOASIS_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The two layout items stay visible only in developer mode. Otherwise their contents are
        ' hidden when the form is first shown.
        If Not ObneDor.Fw.Base.Systemove.VyvojarskyMod Then
            layNajvyssiRok.ContentVisible = False
            layImportBaleni.ContentVisible = False
        End If
    End Sub
    Private Sub BCheckEditNajvyssiRok_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNajvyssiRok.CheckedChanged
        ' Any change to the highest-year checkbox re-runs NastavPrvkyPodlaRoku, so controls tied
        ' to the year selection are reset.
        NastavPrvkyPodlaRoku()
    End Sub


    Private Sub BSimpleButtonImportZakaznickeKarty_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportZakaznickeKarty.Click
        BImportuj(New bButtonImport, 18, Nothing)
    End Sub
    Private Sub BCheckEditZachovatCiselniky_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZachovatCiselniky.CheckedChanged
        ' Keeping lookup tables implies keeping settings, so the settings box is forced on and
        ' locked. Unchecking it unlocks the settings box but leaves it checked.
        If BCheckEditZachovatCiselniky.Checked Then
            BCheckEditZachovatNastavenia.Enabled = False
            BCheckEditZachovatNastavenia.Checked = True
        Else
            BCheckEditZachovatNastavenia.Enabled = True
        End If
    End Sub

    Private Sub BCheckEditZachovatKartyAOrg_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZachovatKartyAOrg.CheckedChanged
        ' Keeping cards and organisations implies both lower levels. Both boxes are forced on and
        ' locked, and unchecking only unlocks them.
        If BCheckEditZachovatKartyAOrg.Checked Then
            BCheckEditZachovatNastavenia.Enabled = False
            BCheckEditZachovatNastavenia.Checked = True
            BCheckEditZachovatCiselniky.Enabled = False
            BCheckEditZachovatCiselniky.Checked = True
        Else
            BCheckEditZachovatNastavenia.Enabled = True
            BCheckEditZachovatCiselniky.Enabled = True
        End If
    End Sub
    Private Sub BtnIndividualneCenniky_Click(sender As Object, e As EventArgs) Handles btnIndividualneCenniky.Click

    End Sub

    Private Sub BSimpleButtonAllBlok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAllBlok.Click
        BImportuj(New bButtonImport, 22, Nothing)
    End Sub

    Private Sub BSimpleButtonCisKar_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCisKar.Click
        BImportuj(New bButtonImport, 23, Nothing)
    End Sub

    Private Sub BSimpleButtonFIFO_Click(sender As Object, e As EventArgs) Handles BSimpleButtonFIFO.Click
        ' Rows of tPomFifoF whose RokSpracovania equals "importFOX" are deleted from Uow before
        ' import kind 52 runs. Each run therefore starts without rows marked that way from an
        ' earlier run.
        ObneDor.Fw.Win.Info.Oznam("Mažeme importné údaje.")
        Uow.Delete(Of tPomFifoF)(CriteriaOperator.Parse("RokSpracovania=? ", "importFOX"))
        ObneDor.Fw.Win.Info.Oznam("Importujeme údaje z VFP.")
        BImportuj(New bButtonImport, 52, Nothing)
    End Sub

    Private Sub BSimpleButtonFIFOP_Click(sender As Object, e As EventArgs) Handles BSimpleButtonFIFOP.Click
        ' This is the same delete-then-import sequence for tPomFifoP, followed by import kind 51.
        ObneDor.Fw.Win.Info.Oznam("Mažeme importné údaje.")
        Uow.Delete(Of tPomFifoP)(CriteriaOperator.Parse("RokSpracovania=? ", "importFOX"))
        ObneDor.Fw.Win.Info.Oznam("Importujeme údaje z VFP.")
        BImportuj(New bButtonImport, 51, Nothing)
    End Sub

    Private Sub BSimpleButtonFIFOV_Click(sender As Object, e As EventArgs) Handles BSimpleButtonFIFOV.Click
        ' This is the same sequence for tPomFifoV, followed by import kind 50.
        ObneDor.Fw.Win.Info.Oznam("Mažeme importné údaje.")
        Uow.Delete(Of tPomFifoV)(CriteriaOperator.Parse("RokSpracovania=? ", "importFOX"))
        ObneDor.Fw.Win.Info.Oznam("Importujeme údaje z VFP.")
        BImportuj(New bButtonImport, 50, Nothing)
    End Sub

    Private Sub BSimpleButtonFIFOV1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonFIFOV1.Click
        ' Import kind 53 runs without deleting any earlier rows first, unlike the three FIFO
        ' handlers above.
        BImportuj(New bButtonImport, 53, Nothing)
    End Sub
End Class
End Namespace
