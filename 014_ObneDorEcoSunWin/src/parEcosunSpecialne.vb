' Shows a set of global settings for editing in a DevExpress property grid whose rows map to
' properties of NastaveniaGlobal. On load the grid is bound to that object, and CreateRows builds
' the categories. Some rows are added only when Licencie.Mini is false, or when the AldeRix flag
' or VyvojarskyMod is set. The grid is then linked to the description panel, its editors are
' initialized and its first row is removed. While editing, three numeric rows get spin editors
' with fixed bounds. Option Compare Text makes the row-name checks in the edit handler
' case-insensitive.
Option Compare Text

Imports System.ComponentModel.DataAnnotations.Schema
Imports System.Data.SqlClient
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository


Public Class parEcosunSpecialne
    Inherits _parEcoSun

    ''' <summary>
    ''' The parameter object goes to the base constructor first, and only then are the designer
    ''' controls created.
    ''' </summary>
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always returns True, so this page never reports invalid input.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Runs on the form's Load event whatever its name says. The XpObject must be assigned before
    ''' CreateRows so that rows added by property name have an object to read. The removal at index
    ''' 0 drops whichever row comes first once CreateRows has finished, so reordering CreateRows
    ''' changes which row disappears.
    ''' </summary>
    Private Sub parOasisVydaj_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        PropertyGridControl1.XpObject = NastaveniaGlobal

        CreateRows()
        PropertyDescriptionControl1.PropertyGrid = PropertyGridControl1

        PropertyGridControl1.InitEditors()
        PropertyGridControl1.Rows.Remove(PropertyGridControl1.Rows.Item(0))

        ' Called only after every row exists and the editors are initialized, so it works on the
        ' finished grid.
        OznacGlobalnePrvky(PropertyGridControl1)

        PropertyGridControl1.RecordWidth = 50

    End Sub

    ''' <summary>
    ''' Each category starts as a new CategoryRow, and its properties are added under it by name. In
    ''' every category the first CreateChildRow call passes True, and the later calls pass False or
    ''' omit the argument. The edit handler below finds rows by names such as rowPocetMRU, so
    ''' renaming one of those properties here also means changing that handler.
    ''' </summary>
    Private Sub CreateRows()

        Dim selectedCell As DevExpress.XtraVerticalGrid.Rows.CategoryRow

        selectedCell = New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Misc")
        PropertyGridControl1.CreateChildRow(selectedCell, "Pocet", True)

        selectedCell = New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Povinné polia a kontroly")
        ' The name given to the CategoryRow constructor is replaced by a localized caption from
        ' the resources.
        selectedCell.Properties.Caption = My.Resources.NastaveniaparEcosunSpecialnePovinnePoliaAKontroly
        PropertyGridControl1.CreateChildRow(selectedCell, "KontaktOsobaPovinnaNaOrg", True)
        PropertyGridControl1.CreateChildRow(selectedCell, "MailAdresaPovinnaNaOrg")
        PropertyGridControl1.CreateChildRow(selectedCell, "TelCisloPovinneNaOrg")
        PropertyGridControl1.CreateChildRow(selectedCell, "MobilCisloPovinneNaOrg")
        PropertyGridControl1.CreateChildRow(selectedCell, "SkratNazovPovinnyNaOrg")
        PropertyGridControl1.CreateChildRow(selectedCell, "ZdrojKontaktuPovinnyNaOrg")
        PropertyGridControl1.CreateChildRow(selectedCell, "TypPartneraPovinnyNaOrg")
        PropertyGridControl1.CreateChildRow(selectedCell, "PravnySubjektPovinnyNaOrg")
        PropertyGridControl1.CreateChildRow(selectedCell, "DuplicitaOrganizaciaAdresa")
        ' With the Mini licence, this category keeps only its unconditional rows. The Prípady,
        ' Stromová kategorizácia and Vzhľad categories are then left out entirely.
        If Not Licencie.Mini Then
            PropertyGridControl1.CreateChildRow(selectedCell, "ZakazanaDuplicitaVcZariadenia")
        End If

        If Not Licencie.Mini Then
            selectedCell = New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Prípady")
            selectedCell.Properties.Caption = My.Resources.CrmPripady
            PropertyGridControl1.CreateChildRow(selectedCell, "StromovyVyberPripad", True)
            PropertyGridControl1.CreateChildRow(selectedCell, "PripadVetvaAjCislo", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "VyberPripadCislo", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "VyberPripadKategoria", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "ZmenaOrgNaZariadeniNemeniPripad", False)
        End If


        If Not Licencie.Mini Then
            selectedCell = New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Stromová kategorizácia")
            selectedCell.Properties.Caption = My.Resources.NastaveniaparEcosunSpecialneStromovaKategorizacia
            PropertyGridControl1.CreateChildRow(selectedCell, "PouzivatKategorieStromKatalog", True)
            PropertyGridControl1.CreateChildRow(selectedCell, "PouzivatKategorieStromOrganizacie", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "PouzivatKategorieStromPripadObchod", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "PouzivatKategorieStromPripadServis", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "PouzivatKategorieStromPripadProjekt", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "PouzivatKategorieStromPripadZakazka", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "PouzivatKategorieStromPripadReklamacia", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "PouzivatKategorieStromZariadenia", False)
        End If


        If Not Licencie.Mini Then
            selectedCell = New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Vzhľad")
            selectedCell.Properties.Caption = My.Resources.Pro_parCrmSpecialne_Vzhlad
            PropertyGridControl1.CreateChildRow(selectedCell, "NovyVzhladOrganizacieFormular", True)
            PropertyGridControl1.CreateChildRow(selectedCell, "NovyVzhladOrganizacieZoznam", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "NovyVzhladOsoby", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "NovyVzhladPripadyZoznam", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "NovyVzhladPripadyFormulare", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "NovyVzhladPrace", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "NovyVzhladUlohyFormular", False)
        End If

        selectedCell = New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Rôzne")
        selectedCell.Properties.Caption = My.Resources.NastaveniaparEcosunSpecialneRozne
        PropertyGridControl1.CreateChildRow(selectedCell, "NekontrolovatMestoPSC", True)

        PropertyGridControl1.CreateChildRow(selectedCell, "UkladatMesto", False)
        PropertyGridControl1.CreateChildRow(selectedCell, "PocetDesatinnychMiestKurz", False)
        PropertyGridControl1.CreateChildRow(selectedCell, "CrmCislovatIdOrganizacie", False)
        PropertyGridControl1.CreateChildRow(selectedCell, "NepouzivatIDOrganizacie", False)
        PropertyGridControl1.CreateChildRow(selectedCell, "PocetMRU", False)
        PropertyGridControl1.CreateChildRow(selectedCell, "LimitPreUchovaniePozicie", False)
        PropertyGridControl1.CreateChildRow(selectedCell, "VfpImportDavkaPocet", False)

        ' These rows appear only when AldeRix is set.
        If CType(parentParamForm.AplikaciaDataEcoSun.SpolocneAppDataEcoSun, SpolocneAppData).AldeRix Then
            ' This row and the two after it appear at this point in Rôzne, ahead of the
            ' notification rows.
            PropertyGridControl1.CreateChildRow(selectedCell, "CestaPreImportZoSoftipu", False)

            PropertyGridControl1.CreateChildRow(selectedCell, "MaxVelkostNosicPopis", False)
            PropertyGridControl1.CreateChildRow(selectedCell, "MaxVelkostPrilohaNazov", False)
        End If

        ' VB's Or evaluates both operands, so VyvojarskyMod is read even when AldeRix is already
        ' True. The attachment-path row appears under either condition.
        If (CType(parentParamForm.AplikaciaDataEcoSun.SpolocneAppDataEcoSun, SpolocneAppData).AldeRix Or VyvojarskyMod) Then
            PropertyGridControl1.CreateChildRow(selectedCell, "CestaPreUkladaniePriloh2", False)
        End If

        ' These two rows are always added last in Rôzne, so their position shifts depending on how
        ' many conditional rows were added before them.
        PropertyGridControl1.CreateChildRow(selectedCell, "VseobecneNotifikacieIntervalSekundy", False)
        PropertyGridControl1.CreateChildRow(selectedCell, "PouzivateliaPreVseobecneNotifikacie", False)


        ' A separate category holding a single DPH rounding setting.
        selectedCell = New DevExpress.XtraVerticalGrid.Rows.CategoryRow("DPH")
        selectedCell.Properties.Caption = My.Resources.NastaveniaParametreDPH
        PropertyGridControl1.CreateChildRow(selectedCell, "StarySposobZaokruhlovaniaPreKoeficientDPH", True)

    End Sub

    ''' <summary>
    ''' Chooses the editor each time a cell enters editing. Three rows get a new spin editor with
    ''' their own bounds, and every other row keeps its default editor. For example, editing
    ''' PocetMRU gives a spin editor limited to 5 through 100.
    ''' </summary>
    Private Sub propertyGridControl1_CustomRecordCellEditForEditing(sender As Object, e As DevExpress.XtraVerticalGrid.Events.GetCustomRowCellEditEventArgs) Handles PropertyGridControl1.CustomRecordCellEditForEditing
        If e.Row.Name = "rowPocetMRU" Then
            Dim comboBox As New RepositoryItemSpinEdit()

            ' Keeps the PocetMRU value between 5 and 100.
            comboBox.MinValue = 5
            comboBox.MaxValue = 100

            e.RepositoryItem = comboBox
        End If

        If e.Row.Name = "rowLimitPreUchovaniePozicie" Then
            Dim comboBox As New RepositoryItemSpinEdit()

            ' Allows 0 up to 50000 for LimitPreUchovaniePozicie, so zero is a valid value.
            comboBox.MinValue = 0
            comboBox.MaxValue = 50000

            e.RepositoryItem = comboBox
        End If

        If e.Row.Name = "rowVfpImportDavkaPocet" Then
            Dim comboBox As New RepositoryItemSpinEdit()

            ' Keeps VfpImportDavkaPocet between 50 and 10000.
            comboBox.MinValue = 50
            comboBox.MaxValue = 10000

            e.RepositoryItem = comboBox
        End If

    End Sub

End Class
