' Form that imports WinSHOP data into the application, built on a shared import base class.
' PoInite runs from the constructor: it hands the form's controls to the base, binds option check
' boxes and the source path to EditObject, and loads the fiscal register and period lists. Load
' then picks the year, the period and a default fiscal register. Each import button builds a
' DbfImportHelper and calls BImportuj with its own mode number. ZistiAktualneImpData refreshes the
' customer path and enables two of the buttons only when that folder exists. Option Compare Text
' makes the String "=" in FindByCislo case-insensitive.
Option Compare Text

Namespace EcoSun.Win.Fenrevel
Partial Class ImportWinSHOP

    ''' <summary>
    ''' Passed to NastavRoky in Load when the year lookup is filled.
    ''' </summary>
    Private _dataTable As DataTable = Nothing
    Private lAdresare As Dictionary(Of String, String)
    Private lVybereImpObdobieHelper As VybereImpObdobieHelper
    ''' <summary>
    ''' Fiscal registers loaded in PoInite. It holds only records whose VfpCestaImport is not null.
    ''' </summary>
    Private lXPCollectionSunFisPokladny As Fw.Data.XPCollectionSun
    ''' <summary>
    ''' The period list built once in PoInite. Load searches it to turn the combo's value back into
    ''' an item.
    ''' </summary>
    Private ZoznamImpObdobi As List(Of VybereImpObdobieHelper.ListImpObdobie)

    Protected Overrides Property strVfpModul As String = "WinSHOP"
    Protected Overrides Property strVfpPripravaText As String = "Vo WinSHOPe spustite voľbu Systém > Nastavenia > Príprava na prenos dát Dot.Net SHOP"
    ''' <summary>
    ''' Relative path of the DBF that the preparation step in strVfpPripravaText produces.
    ''' </summary>
    Protected Overrides Property strVfpPripravaDbf As String = "cisel\DotNetWSHOP.dbf"
    Protected Overrides Property strVfpModulAdresar As String = ""

    Protected Overrides Property AplikaciaTyp As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.eWinShop

#Region "Konstruktory, SetObject, AppInit, PoInit, PreInit, ZtvorenieForm, Load, Show, UnLoad"
    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.PoInite()
    End Sub
#End Region


    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Me.CheckVfpOledb()
    End Sub

    Private Sub BSimpleButton13_Click(sender As Object, e As EventArgs) Handles BSimpleButton13.Click
        Dim lImp As New Data.ImportVfp.DbfImportHelper
        lImp.ShopDKP = Me.oImpPar.DKP

        ' Mode 3 gets a helper that carries only the register's DKP.
        Me.BImportuj(Nothing, 3, lImp)
    End Sub

    Private Sub BSimpleButton20_Click(sender As Object, e As EventArgs) Handles BSimpleButton20.Click
        PripravAppData(False)
    End Sub

    Private Sub BSimpleButton22_Click(sender As Object, e As EventArgs) Handles BSimpleButton22.Click
        ZistiAktualneImpData(CType(EditObject, Data.ImportVfp.ImportVfpEcosunParametre).Cesta)
    End Sub

    Private Sub BSimpleButton23_Click(sender As Object, e As EventArgs) Handles BSimpleButton23.Click
        Dim lImp As New Data.ImportVfp.DbfImportHelper
        lImp.ShopDKP = Me.oImpPar.DKP

        Me.BImportuj(Nothing, 2, lImp)
    End Sub

    Private Sub BSimpleButton25_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton25.Click
        Me.GenrujOBJVB("SHOP", "SHOPW")
    End Sub

    Private Sub BSimpleButton26_Click(sender As Object, e As EventArgs) Handles BSimpleButton26.Click
        Me.GenrujOBJVB("Obnedor", "Obnedor")
    End Sub

    Private Sub BSimpleButton27_Click(sender As Object, e As EventArgs) Handles BSimpleButton27.Click
        ' Mode 4 is the only call that passes no helper.
        Me.BImportuj(Nothing, 4, Nothing)
    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButton4.Click
        ' VybraneObdobie is Nothing when no combo item is chosen, so the import stops here with a
        ' message.
        If Me.VybraneObdobie Is Nothing Then
            Fw.Win.Info.Oznam({"Vyberte obdobie"})
            Exit Sub
        End If

        Dim lImp As New Data.ImportVfp.DbfImportHelper
        ' Mode 1 is the only mode that sends the selected period number (for example "0", "1" to
        ' "12", "14" or "15").
        lImp.ktoreObdobie = Me.VybraneObdobie.Cislo
        lImp.ShopDKP = Me.oImpPar.DKP

        Me.BImportuj(Nothing, 1, lImp)
    End Sub

    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Close()
    End Sub


    Private Sub ImportWinOASIS_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Disposes the import resources first. If the progress tab is showing, it then switches
        ' back to the import tab, so the form reopens on the import tab.
        Me.DisposeImportVfpEcosun(False)

        If TabbedControlGroup1.SelectedTabPage.Equals(LayoutControlGroupPriebeh) Then
            TabbedControlGroup1.SelectedTabPage = LayoutControlGroupImport
        End If

    End Sub

    Private Sub ImportWinOASISW_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In design mode no application data exists, so everything below is skipped.
        If Fw.Base.Systemove.IsDesignMode Then Return

        Dim lSkusPrve As Boolean = True

        ' Fills the year lookup with the main years and preselects the application's current year.
        Fw.Win.SpolFun.NastavRoky(_dataTable, Me.BGridLookUpEditRok, Me.AplikaciaWin.ROTDict.HlavneRoky, Me.AplikaciaWin.ROT.AppRok.Rok)

        ' Changes the global VFP directory only when it is already non-empty and the current
        ' environment defines a VFPPath. An empty setting stays empty.
        If String.IsNullOrEmpty(Me.oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar) = False Then
            If String.IsNullOrEmpty(Me.AplikaciaData.AktualneDatoveProstredie.VFPPath) = False Then
                Me.oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar = Me.AplikaciaData.AktualneDatoveProstredie.VFPPath
            End If
        End If

        BSimpleButtonLogSubor.Enabled = False

        ' Turns the combo's text back into its ListImpObdobie by comparing it with "Cislo Nazov".
        ' If no item matches, the value becomes Nothing.
        BComboBoxEditObdobia.EditValue = VybereImpObdobieHelper.ListImpObdobie.FindByCislo(Me.ZoznamImpObdobi, BComboBoxEditObdobia.EditValue)

        If Fw.Data.DataSpolFun.MaHodnotu(BSearchLookUpEditXnoFisPokl.EditValue) = False Then
            ' Defaults to the first register only when nothing is selected and the filtered
            ' collection is not empty.
            If lXPCollectionSunFisPokladny.Count > 0 Then
                BSearchLookUpEditXnoFisPokl.EditValue = lXPCollectionSunFisPokladny(0)
            End If
        End If

    End Sub

    Private Sub ImportWinSHOP_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Turns off the progress form that PoInite switched on.
        AplikaciaWin.MainForm.ShowProgressForm = False
    End Sub

    Protected Overrides Function ZistiAktualneImpData(ByVal lAdresa As String) As Boolean
        ' When the base check fails, it returns False and leaves the controls as they were.
        If MyBase.ZistiAktualneImpData(lAdresa) Then
            ' LayoutControlGroupImport             
            BButtonEdit1.EditValue = ""

            Me.BSimpleButton23.Enabled = False
            Me.BSimpleButton13.Enabled = False

            Me.EditObject.CestaZakaznika = ""

            Me.BButtonEdit1.EditValue = String.Format("{0}", oImpPar.CestaZakaznika)
            Me.EditObject.CestaZakaznika = oImpPar.CestaZakaznika

            ' For a null path, ?. gives Nothing and AndAlso treats that as False, so the buttons
            ' stay disabled.
            If oImpPar.CestaZakaznika?.IsEmpty = False AndAlso System.IO.Directory.Exists(oImpPar.CestaZakaznika) = True Then
                Me.BSimpleButton23.Enabled = True
                Me.BSimpleButton13.Enabled = True
            End If


            Return True
        Else
            Return False
        End If
    End Function

#Region "VybereImportObdobieHelper"

    Public Class VybereImpObdobieHelper
        Public Class ListImpObdobie
            Public Cislo As String = ""
            Public Nazov As String = ""

            ''' <summary>
            ''' Matches on the same "Cislo Nazov" text that ToString gives, so a combo value
            ''' produced by ToString finds its item. Returns Nothing when there is no match.
            ''' </summary>
            Public Shared Function FindByCislo(zoznam As List(Of VybereImpObdobieHelper.ListImpObdobie), lNazov As String) As VybereImpObdobieHelper.ListImpObdobie
                For Each lPol As VybereImpObdobieHelper.ListImpObdobie In zoznam
                    ' Under Option Compare Text this comparison ignores letter case.
                    If lPol.Cislo + " " + lPol.Nazov = lNazov Then
                        Return lPol
                    End If
                Next
                Return Nothing
            End Function
            Public Overrides Function ToString() As String
                Return Me.Cislo + " " + Me.Nazov
            End Function
        End Class

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Builds 15 entries in order: "0" (current period), "1"–"12" (month names), then "14" and
        ''' "15". Nazov starts with " - ", so ToString gives, for example, "3  - " followed by the
        ''' month name.
        ''' </summary>
        Public Function VyrobZoznamObdobi() As List(Of VybereImpObdobieHelper.ListImpObdobie)
            Dim lZoznam As New List(Of ListImpObdobie)

            Dim lStruct As New ListImpObdobie
            lStruct.Cislo = "0"
            lStruct.Nazov = " - (Aktuálne obdobie)"
            lZoznam.Add(lStruct)

            For lIndex As Integer = 1 To 12
                lStruct = New ListImpObdobie
                lStruct.Cislo = lIndex.ToString
                lStruct.Nazov = " - " + Fw.Data.PomocneFunkcie.NazovMesiacaSk(lIndex)
                lZoznam.Add(lStruct)
            Next

            lStruct = New ListImpObdobie
            lStruct.Cislo = "14"
            lStruct.Nazov = " - (Všetky obdobia)"
            lZoznam.Add(lStruct)

            lStruct = New ListImpObdobie
            lStruct.Cislo = "15"
            lStruct.Nazov = " - (Všetky do aktálného obdobia)"
            lZoznam.Add(lStruct)

            Return lZoznam
        End Function
    End Class
#End Region

    Private ReadOnly Property VybraneObdobie As VybereImpObdobieHelper.ListImpObdobie
        Get
            ' Reads the selected item straight from EditValue. Load may have set it to Nothing.
            Dim lPol As VybereImpObdobieHelper.ListImpObdobie = Me.BComboBoxEditObdobia.EditValue

            Return lPol
        End Get
    End Property

    Protected Overrides Sub PoInite()
        If Fw.Base.Systemove.IsDesignMode Then Return

        ' These pb references hand the form's controls to the shared base-class logic.
        Me.pbLookUpEditRok = Me.BGridLookUpEditRok
        Me.pbMemoEditImport = Me.BMemoEditImport
        Me.pbSimpleButtonLogSubor = Me.BSimpleButtonLogSubor

        Me.pbLayoutControlGroupPriebeh = Me.LayoutControlGroupPriebeh
        Me.pbTabbedControlGroup1 = Me.TabbedControlGroup1

        Me.pbTextEdit1 = Me.BTextEdit1
        Me.pbTextEdit2 = Me.BTextEdit2

        Me.AplikaciaWin.MainForm.ShowProgressForm = True

        'acheckedit_BINDING 

        Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditImpPrilohy, "pridavatPrilohy", Me.EditObject)
        Fw.Win.SpolFun.BindXpoCheckEdit(Me.chkAktualizovatPol, "AktPolExistDokl", Me.EditObject)
        Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditAktExistDoklad, "AktExistDokl", Me.EditObject)
        Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditAktExitZak, "AktExistZakaznikov", Me.EditObject)

        Fw.Win.SpolFun.BindXpoTextEdit(Me.BButtonAdresaWinOasis, "Cesta", Me.EditObject, Nothing, True)

        Fw.Win.SpolFun.BindXpoCheckEdit(Me.BCheckEditLogujLenChyby, "LogujLenChyby", Me.EditObject)

        ' The criterion "not VfpCestaImport is null" keeps only registers that have an import
        ' path.
        Me.lXPCollectionSunFisPokladny = New Fw.Data.XPCollectionSun(Me.Uow, GetType(Data.tFiskalPokladna), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("not {0} is null", "VfpCestaImport")))
        ' The search lookup shows Popis and lists Popis, DKP, VfpCestaImport and Pocitac.Popis as
        ' columns.
        Fw.Win.SpolFun.BindSearchLookUpEdit(Me.BSearchLookUpEditXnoFisPokl, "Popis", lXPCollectionSunFisPokladny, Nothing, {"Popis", "DKP", "VfpCestaImport", "Pocitac.Popis"}, Nothing, 0, "")

        Me.lVybereImpObdobieHelper = New VybereImpObdobieHelper
        Me.ZoznamImpObdobi = Me.lVybereImpObdobieHelper.VyrobZoznamObdobi

        ' Adds the list items themselves, so the combo shows their ToString text.
        Me.BComboBoxEditObdobia.Properties.Items.AddRange(Me.ZoznamImpObdobi)

        ' Registers validation for the path editor bound to Cesta, giving the relative subfolder
        ' and the DBF file name it expects.
        Me.InitValidationRules("WinShop DBF", Me.BButtonAdresaWinOasis, "subor\", "predaj.DBF")

        ' The base initialisation runs last, after the control references and bindings above are
        ' set.
        MyBase.PoInite()
    End Sub
    Public Sub GenrujOBJVB(ByVal CestaProj As String, ByVal CestaKoho As String)
        ' Buttons 25 and 26 call this with different project and target names, together with the
        ' current parameters and application data.
        Me.GenClassFromDBF(CestaProj, CestaKoho, Me.lAdresare, CType(Me.EditObject, Data.ImportVfp.ImportVfpEcosunParametre), Me.AplikaciaData)
    End Sub


    Public Shadows ReadOnly Property EditObject As Data.Fenrevel.ImportVfpShop.ImportVfpEcosunSHOPParametre
        Get
            ' Creates the SHOP parameters object on first use; later reads return the stored
            ' instance. Shadows hides the base EditObject and exposes it with the SHOP type.
            If Me.EditObjectBase Is Nothing Then
                Me.EditObjectBase = New Data.Fenrevel.ImportVfpShop.ImportVfpEcosunSHOPParametre
            End If
            Return CType(Me.EditObjectBase, Data.Fenrevel.ImportVfpShop.ImportVfpEcosunSHOPParametre)

        End Get
    End Property

End Class
End Namespace
