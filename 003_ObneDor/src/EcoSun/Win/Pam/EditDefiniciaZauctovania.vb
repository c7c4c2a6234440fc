' Provides the edit form for one posting definition (tPamDefinicieZauctovania). It binds the debit
' (MD) and credit (DAL) account lookups, the health insurer, the HS lookup, the note and the order
' number. It then fills three grids from the comma-separated strings stored on the record:
' employment types, work functions, and wage items or payroll result fields, each with a sign.
' InitProperties runs from the parameterised constructor and builds every grid from the current
' EditObject. BeforeEditObjectSave walks the same grids and rewrites those strings, so the layout
' of the grid columns is shared by loading and saving. The field lPU decides whether accounts are
' picked from lookups or typed into text edits.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Pam
Public Class EditDefiniciaZauctovania
    ''' <summary>
    ''' Casts the framework's EditObject to the concrete record type, so every grid builder and the
    ''' save handler read and write the same object.
    ''' </summary>
    Private ReadOnly Property EditObjectDZ() As tPamDefinicieZauctovania
        Get
            Return CType(Me.EditObject, tPamDefinicieZauctovania)
        End Get
    End Property

    ''' <summary>
    ''' Global payroll settings from the application data object; the two account lookup handlers
    ''' read TypExportUctPAM from them to decide whether MD and DAL may both be filled.
    ''' </summary>
    Public ReadOnly Property PamNastaveniaGlobal() As tNastaveniaPamGlobal
        Get
            Return CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property

    ''' <summary>
    ''' This constructor does not call InitProperties, so lPU stays 0 and no grid is filled; the
    ''' Load handler then shows the text-edit account fields instead of the lookups.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds and binds everything only outside design mode, because InitProperties needs
    ''' EditObject, EditUnitOfWork and AplikaciaData.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

        If Systemove.IsDesignMode = False Then
            Me.InitProperties()
        End If
    End Sub

    ''' <summary>
    ''' Switch between the two ways of entering accounts. A value above 0 binds the MD/DAL lookups,
    ''' reads accounts back from them on save and shows their layout items; 0 uses the plain text
    ''' edits. InitProperties sets it to 1, so it is 0 only when InitProperties has not run.
    ''' </summary>
    Private lPU As Integer = 0
    ''' <summary>
    ''' In-place dropdown editor for the sign column of the wage-item grid; NastavMzdovePolozky
    ''' fills it with "+", "-" and a blank.
    ''' </summary>
    Public WithEvents repositoryLookUpEditZnam As New RepositoryItemLookUpEdit

    ''' <summary>
    ''' Binds the header fields and then builds the three grids. It must run before the form is
    ''' shown, because the Load handler and the save handler both index into grid columns that only
    ''' exist after the grids get their DataTables.
    ''' </summary>
    Private Sub InitProperties()
        lPU = 1
        ' Always true here because lPU was just set to 1, so the account lookups are bound. Both
        ' lookups list analytical accounts filtered by DajCriteriaAnalytUcet and display Ucet and
        ' Nazov.
        If lPU > 0 Then
            Me.BindXpoLookup(Me.BLookUpEditXnoMD, "Ucet", New XPCollectionSun(Me.EditUnitOfWork, GetType(tUcetAnalytika), DataSpolfunEcoSun.DajCriteriaAnalytUcet), (tPamDefinicieZauctovania.ColumnNames.UcetMD + "!"), tUcetAnalytika.ColumnNames.Ucet, tUcetAnalytika.ColumnNames.Nazov)
            Me.BindXpoLookup(Me.BLookUpEditXnoD, "Ucet", New XPCollectionSun(Me.EditUnitOfWork, GetType(tUcetAnalytika), DataSpolfunEcoSun.DajCriteriaAnalytUcet), (tPamDefinicieZauctovania.ColumnNames.UcetDAL + "!"), tUcetAnalytika.ColumnNames.Ucet, tUcetAnalytika.ColumnNames.Nazov)
        Else
            Me.BindXpoTextEdit(Me.BTextEditMD, tPamDefinicieZauctovania.ColumnNames.MD)
            Me.BindXpoTextEdit(Me.BTextEditDAL, tPamDefinicieZauctovania.ColumnNames.DAL)
        End If
        If Me.EditMod = ObneDor.Fw.Win.EditMod.eNew OrElse _
           Me.EditMod = ObneDor.Fw.Win.EditMod.eCopy Then
            ' New and copied records get the next order number: the highest PoradCislo over
            ' tPamDefinicieZauctovania in this unit of work plus one, so a highest value of 7
            ' gives 8. Edited records keep theirs.
            Me.EditObjectDZ.PoradCislo = CInt(Me.EditUnitOfWork.Evaluate(Of tPamDefinicieZauctovania)(CriteriaOperator.Parse("Max(PoradCislo)"), Nothing)) + 1
        End If
        Me.BindXpoLookup(BLookUpEditXnoZdravPoist, tZdravPoistovna.ColumnNames.Nazov, New XPCollectionSun(Me.EditUnitOfWork, GetType(tZdravPoistovna)), tPamDefinicieZauctovania.ColumnNames.ZdravPoistovna + "!", tZdravPoistovna.ColumnNames.ZpKodPoistovne, tZdravPoistovna.ColumnNames.Nazov)
        Me.BindXpoLookup(Me.BLookUpEditXnoHS, tHS.ColumnNames.Nazov, New XPCollectionSun(Me.EditUnitOfWork, GetType(tHS)), tPamDefinicieZauctovania.ColumnNames.HS + "!", tHS.ColumnNames.Cislo, tHS.ColumnNames.Nazov)
        Me.BindXpoTextEdit(Me.BTextEditPoznamka, tPamDefinicieZauctovania.ColumnNames.Poznamka)
        Me.BindXpoTextEdit(Me.BTextEditPorCislo, tPamDefinicieZauctovania.ColumnNames.PoradCislo)
        ' Each builder reads its own stored string from EditObjectDZ; the save handler later
        ' overwrites the same three strings.
        Me.NastavDruhyPracPomeru()
        Me.NastavPracovneFunkcie()
        Me.NastavMzdovePolozky()
    End Sub

    ''' <summary>
    ''' Fills DataGridView1 with one checkbox row per employment type: selected flag, display name
    ''' and hidden integer id. A row is checked when the id's decimal text occurs anywhere in the
    ''' stored DruhyPracPomeru string.
    ''' </summary>
    Private Sub NastavDruhyPracPomeru()
        Dim lTable1 As New DataTable("Table1")
        lTable1.Columns.Add("Vybraté", GetType(Boolean))
        lTable1.Columns.Add("Názov", GetType(String))
        lTable1.Columns.Add("Identifikátor", GetType(Integer))
        ' A null list is turned into an empty string so the Contains tests below cannot fail; an
        ' empty string leaves every row unchecked.
        If IsNothing(Me.EditObjectDZ.DruhyPracPomeru) Then Me.EditObjectDZ.DruhyPracPomeru = String.Empty
        ' Each row uses the enum's integer value in three ways: as text for the containment test,
        ' converted back to the enum for the name (underscores shown as spaces), and as the hidden
        ' id that the save handler writes.
        lTable1.Rows.Add(Me.EditObjectDZ.DruhyPracPomeru.Contains(CInt(enumDruhPracovnehoPomeru.DPP).ToString), _
                         CType(CInt(enumDruhPracovnehoPomeru.DPP), enumDruhPracovnehoPomeru).ToString.Replace("_", " "), CInt(enumDruhPracovnehoPomeru.DPP))
        lTable1.Rows.Add(Me.EditObjectDZ.DruhyPracPomeru.Contains(CInt(enumDruhPracovnehoPomeru.hlavny_pomer).ToString), _
                         CType(CInt(enumDruhPracovnehoPomeru.hlavny_pomer), enumDruhPracovnehoPomeru).ToString.Replace("_", " "), CInt(enumDruhPracovnehoPomeru.hlavny_pomer))
        lTable1.Rows.Add(Me.EditObjectDZ.DruhyPracPomeru.Contains(CInt(enumDruhPracovnehoPomeru.DOBPS).ToString), _
                         CType(CInt(enumDruhPracovnehoPomeru.DOBPS), enumDruhPracovnehoPomeru).ToString.Replace("_", " "), CInt(enumDruhPracovnehoPomeru.DOBPS))
        lTable1.Rows.Add(Me.EditObjectDZ.DruhyPracPomeru.Contains(CInt(enumDruhPracovnehoPomeru.DOHZIV).ToString), _
                         CType(CInt(enumDruhPracovnehoPomeru.DOHZIV), enumDruhPracovnehoPomeru).ToString.Replace("_", " "), CInt(enumDruhPracovnehoPomeru.DOHZIV))
        lTable1.Rows.Add(Me.EditObjectDZ.DruhyPracPomeru.Contains(CInt(enumDruhPracovnehoPomeru.BOHZIV).ToString), _
                         CType(CInt(enumDruhPracovnehoPomeru.BOHZIV), enumDruhPracovnehoPomeru).ToString.Replace("_", " "), CInt(enumDruhPracovnehoPomeru.BOHZIV))
        lTable1.Rows.Add(Me.EditObjectDZ.DruhyPracPomeru.Contains(CInt(enumDruhPracovnehoPomeru.vedlajsi_pomer).ToString), _
                         CType(CInt(enumDruhPracovnehoPomeru.vedlajsi_pomer), enumDruhPracovnehoPomeru).ToString.Replace("_", " "), CInt(enumDruhPracovnehoPomeru.vedlajsi_pomer))
        lTable1.Rows.Add(Me.EditObjectDZ.DruhyPracPomeru.Contains(CInt(enumDruhPracovnehoPomeru.VOILP).ToString), _
                         CType(CInt(enumDruhPracovnehoPomeru.VOILP), enumDruhPracovnehoPomeru).ToString.Replace("_", " "), CInt(enumDruhPracovnehoPomeru.VOILP))
        ' This row uses the literal value 80 for the test, the id, and the name built by casting
        ' 80 to the enum.
        lTable1.Rows.Add(Me.EditObjectDZ.DruhyPracPomeru.Contains(CStr(80)), _
                         CType(80, enumDruhPracovnehoPomeru).ToString.Replace("_", " "), 80)

        Me.DataGridView1.DataSource = lTable1
        Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Me.DataGridView1.Columns(2).Visible = False
        ' Rows are sorted by name, so their order on screen does not follow the order in which
        ' they were added; the save handler reads ids from column 2, so the order does not affect
        ' what is stored.
        Me.DataGridView1.Sort(Me.DataGridView1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

        ' A new definition starts with every employment type selected, whatever the stored string
        ' held.
        If Me.EditMod = Fw.Win.EditMod.eNew Then
            For Each lRow As DataGridViewRow In Me.DataGridView1.Rows
                lRow.Cells(0).Value = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as NastavDruhyPracPomeru for work-function categories in DataGridView2, with
    ''' names shown exactly as the enum member names. The stored string is PracovneFunkcie.
    ''' </summary>
    Private Sub NastavPracovneFunkcie()
        If IsNothing(Me.EditObjectDZ.PracovneFunkcie) Then Me.EditObjectDZ.PracovneFunkcie = String.Empty
        Dim lXpColPF As New XPCollectionSun(Me.EditUnitOfWork, GetType(tCisPracFunkciaPam))
        Dim lTable2 As New DataTable("Table2")
        lTable2.Columns.Add("Vybraté", GetType(Boolean))
        lTable2.Columns.Add("Kategória", GetType(String))
        lTable2.Columns.Add("Identifikátor", GetType(Integer))
        lTable2.Rows.Add(Me.EditObjectDZ.PracovneFunkcie.Contains(CInt(enumKategoriaCinnostPam.Predseda_PS).ToString), _
                         CType(CInt(enumKategoriaCinnostPam.Predseda_PS), enumKategoriaCinnostPam).ToString, CInt(enumKategoriaCinnostPam.Predseda_PS))
        lTable2.Rows.Add(Me.EditObjectDZ.PracovneFunkcie.Contains(CInt(enumKategoriaCinnostPam.Clen_PS).ToString), _
                         CType(CInt(enumKategoriaCinnostPam.Clen_PS), enumKategoriaCinnostPam).ToString, CInt(enumKategoriaCinnostPam.Clen_PS))
        lTable2.Rows.Add(Me.EditObjectDZ.PracovneFunkcie.Contains(CInt(enumKategoriaCinnostPam.Clen_DR_PO).ToString), _
                         CType(CInt(enumKategoriaCinnostPam.Clen_DR_PO), enumKategoriaCinnostPam).ToString, CInt(enumKategoriaCinnostPam.Clen_DR_PO))
        lTable2.Rows.Add(Me.EditObjectDZ.PracovneFunkcie.Contains(CInt(enumKategoriaCinnostPam.Clen_PV).ToString), _
                         CType(CInt(enumKategoriaCinnostPam.Clen_PV), enumKategoriaCinnostPam).ToString, CInt(enumKategoriaCinnostPam.Clen_PV))
        lTable2.Rows.Add(Me.EditObjectDZ.PracovneFunkcie.Contains(CInt(enumKategoriaCinnostPam.Clen_MS).ToString), _
                         CType(CInt(enumKategoriaCinnostPam.Clen_MS), enumKategoriaCinnostPam).ToString, CInt(enumKategoriaCinnostPam.Clen_MS))
        lTable2.Rows.Add(Me.EditObjectDZ.PracovneFunkcie.Contains(CInt(enumKategoriaCinnostPam.Clen_PV_Duplicita).ToString), _
                         CType(CInt(enumKategoriaCinnostPam.Clen_PV_Duplicita), enumKategoriaCinnostPam).ToString, CInt(enumKategoriaCinnostPam.Clen_PV_Duplicita))
        lTable2.Rows.Add(Me.EditObjectDZ.PracovneFunkcie.Contains(CInt(enumKategoriaCinnostPam.Pravnik).ToString), _
                         CType(CInt(enumKategoriaCinnostPam.Pravnik), enumKategoriaCinnostPam).ToString, CInt(enumKategoriaCinnostPam.Pravnik))
        lTable2.Rows.Add(Me.EditObjectDZ.PracovneFunkcie.Contains(CInt(enumKategoriaCinnostPam.Archivar).ToString), _
                         CType(CInt(enumKategoriaCinnostPam.Archivar), enumKategoriaCinnostPam).ToString, CInt(enumKategoriaCinnostPam.Archivar))

        Me.DataGridView2.DataSource = lTable2
        Me.DataGridView2.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Me.DataGridView2.Columns(2).Visible = False
        Me.DataGridView2.Sort(Me.DataGridView2.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        ' As with employment types, a new definition starts with every category selected.
        If Me.EditMod = Fw.Win.EditMod.eNew Then
            For Each lRow As DataGridViewRow In Me.DataGridView2.Rows
                lRow.Cells(0).Value = True
            Next
        End If
        lXpColPF.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the wage-item grid. It has four string columns: sign, name, wage item code and hidden
    ''' identifier. Real wage items come first; payroll result fields and the social-fund row
    ''' follow. Each row's sign is read back from MzdyPolozky, where every saved entry is a sign
    ''' character immediately followed by the item's code or identifier.
    ''' </summary>
    Private Sub NastavMzdovePolozky()
        Dim lSorting As New SortingCollection()
        lSorting.Add(New SortProperty(tDefiniciaMzdovaPolozka.ColumnNames.Kod, DevExpress.Xpo.DB.SortingDirection.Ascending))
        lSorting.Add(New SortProperty(tDefiniciaMzdovaPolozka.ColumnNames.PlatnostOd, DevExpress.Xpo.DB.SortingDirection.Descending))
        ' Lists only items flagged Uctovat whose validity starts before the first day of the month
        ' after the current period. For period 3 the bound is the first day of period 4 of the
        ' same year; for period 12, AddMonths moves it into January of the next year.
        Dim lXpColMP As New XPCollectionSun(Me.EditUnitOfWork, GetType(tDefiniciaMzdovaPolozka), CriteriaOperator.Parse(tDefiniciaMzdovaPolozka.ColumnNames.Uctovat + "=? And " + tDefiniciaMzdovaPolozka.ColumnNames.PlatnostOd + "<?", True, New Date(CInt(Me.AplikaciaData.ROT.AppRok.Rok), Me.AplikaciaData.ROT.Obdobie, 1).AddMonths(1)))
        lXpColMP.Sorting = lSorting
        Dim lTable3 As New DataTable("Table3")
        lTable3.Columns.Add("Do dávky", GetType(String))
        lTable3.Columns.Add("Názov", GetType(String))
        lTable3.Columns.Add("Kód mzdovej položky", GetType(String))
        lTable3.Columns.Add("Identifikátor", GetType(String))

        Dim lMzdovaPolExisToDB As String = String.Empty
        ' The sort by Kod ascending and PlatnostOd descending puts the newest valid version of
        ' each code first. Comparing with the previous row's Kod therefore keeps exactly one row
        ' per code.
        For Each ltDefiniciaMzdovaPolozka As tDefiniciaMzdovaPolozka In lXpColMP
            If lMzdovaPolExisToDB = ltDefiniciaMzdovaPolozka.Kod Then Continue For
            lMzdovaPolExisToDB = ltDefiniciaMzdovaPolozka.Kod
            If Not IsNothing(Me.EditObjectDZ.MzdyPolozky) AndAlso Me.EditObjectDZ.MzdyPolozky.Contains(ltDefiniciaMzdovaPolozka.Kod) Then
                ' The sign is the character just before the first occurrence of the code. For the
                ' stored "+100, -200", code 200 is found at index 7, so the character at index 6,
                ' "-", is taken.
                lTable3.Rows.Add(Me.EditObjectDZ.MzdyPolozky.Substring(Me.EditObjectDZ.MzdyPolozky.IndexOf(ltDefiniciaMzdovaPolozka.Kod) - 1, 1), ltDefiniciaMzdovaPolozka.Nazov, ltDefiniciaMzdovaPolozka.Kod, ltDefiniciaMzdovaPolozka.Kod)
            Else
                ' A code that does not occur in MzdyPolozky gets an empty sign; the save handler
                ' skips such rows.
                lTable3.Rows.Add(String.Empty, ltDefiniciaMzdovaPolozka.Nazov, ltDefiniciaMzdovaPolozka.Kod, ltDefiniciaMzdovaPolozka.Kod)
            End If
        Next
        lXpColMP.Dispose()
        ' Rows added after this assignment still reach the grid, because it is bound to the live
        ' DataTable.
        Me.BGridControlPol.DataSource = lTable3

        ' Adds one row per listed tPamMzdyVypocet field; the order of these calls is the order in
        ' which the rows are added.
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.DanOpravaMinObdobia)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.OspOdvodZamestnanec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.OspOdvodBPDZamestnanec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.OPZP)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.PocetHodNahrZaSviatok)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.OdpracovaneDni)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.OdpracovaneHodiny)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.HrubaMzda)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.ZdravotnePoistenieZamestnanec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.ZdravotnePoistenieZamestnanecDividendy)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.DopocetDoMinPreZPZnec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.NpOdvodZamestnanec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.SpOdvodZamestnanec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.IpOdvodZamestnanec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.PvnOdvodZamestnanec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.ZdravotnePoistenieBPDZamestnanec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.NpOdvodBPDZamestnanec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.SpOdvodBPDZamestnanec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.IpOdvodBPDZamestnanec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.PvnOdvodBPDZamestnanec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.PoistneZamestnanecSpolu)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.Dan)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.DanovyBonus)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.DanOdvod)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.CistyPrijem)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.PrispevokSOLLATRA)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.DDSZamestnanec)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.ZrazkySpolu)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.OstatneZrazky)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.NaUcet)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.NaVyplatu)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.ZdravotnePoistenieZamestnavatel)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.NpOdvodZamestnavatel)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.SpOdvodZamestnavatel)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.IpOdvodZamestnavatel)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.PvnOdvodZamestnavatel)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.PfpOdvodZamestnavatel)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.UpOdvodZamestnavatel)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.GpOdvodZamestnavatel)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.RfsOdvodZamestnavatel)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.DDSZamestnavatel)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.SocialnaZamestnanecSpolu)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.NpOdvodZamestnanecDividendy)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.SpOdvodZamestnanecDividendy)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.IpOdvodZamestnanecDividendy)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.PvnOdvodZamestnanecDividendy)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.Stravne)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.RocneZuctovanieDane)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.DanovyBonusRZD)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.ZamestnaneckaPremia)
        Me.DoplnDolTable3Riadok(lTable3, tPamMzdyVypocet.ColumnNames.DanInyStat)
        Dim lGridControl2 As String = String.Empty
        If Not Me.EditObjectDZ Is Nothing Then
            ' The social-fund row stores its sign like the payroll fields. InStr is 1-based and
            ' finds the underscore, so subtracting 2 gives the 0-based index of the sign before
            ' it. For "+_X" InStr returns 2, and 2 - 2 = 0 selects "+".
            If (Me.EditObjectDZ.MzdyPolozky?.Contains(tPamMzdyVypocet.ColumnNames.VypocetSF)) Then
                Dim lAa = InStr(Me.EditObjectDZ.MzdyPolozky, "_" & tPamMzdyVypocet.ColumnNames.VypocetSF)
                lGridControl2 = Me.EditObjectDZ.MzdyPolozky.Substring(lAa - 2, 1)
            End If
        End If
        ' Unlike the payroll-field rows, this row has a non-blank code column, so the save handler
        ' writes "_VypocetSF" after its sign rather than the identifier.
        lTable3.Rows.Add(lGridControl2, "Tvorba sociálneho fondu", "_VypocetSF", "_" & tPamMzdyVypocet.ColumnNames.VypocetSF)

        ' Name and code columns are read-only; only the sign column stays editable.
        Me.BGridView1.Columns(1).Width = 250
        Me.BGridView1.Columns(1).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        Me.BGridView1.Columns(1).OptionsColumn.AllowEdit = False
        Me.BGridView1.Columns(2).Width = 150
        Me.BGridView1.Columns(2).OptionsColumn.AllowEdit = False

        ' The identifier column stays hidden. It is used only when the code column is blank, which
        ' is the case for payroll-field rows whose code is a single space.
        Me.BGridView1.Columns(3).Visible = False
        Me.BGridView1.OptionsBehavior.Editable = True

        Me.BGridView1.OptionsBehavior.EditingMode = DevExpress.XtraGrid.Views.Grid.GridEditingMode.Inplace
        Me.BGridView1.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        ' The three sign choices. A blank or empty sign means the row is left out of MzdyPolozky
        ' on save.
        Dim znaky As New List(Of String)
        znaky.Add("+")
        znaky.Add("-")
        znaky.Add(" ")
        repositoryLookUpEditZnam.PopulateColumns()
        repositoryLookUpEditZnam.DataSource = znaky
        Me.BGridView1.Columns(0).ColumnEdit = repositoryLookUpEditZnam
        Me.BGridView1.Columns(0).ColumnEdit.ReadOnly = False
        Me.BGridView1.Columns(0).Width = 30
        Me.BGridView1.Columns(0).OptionsColumn.AllowEdit = True
        Me.BGridView1.Columns(0).AppearanceCell.BackColor = Color.LightYellow
        Me.BGridView1.Columns(0).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

    End Sub

    ''' <summary>
    ''' Runs after InitProperties when created with parameters, so lPU is already final here.
    ''' </summary>
    Private Sub EditDefiniciaZauctovania_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DataGridView1.Columns(0).Width = 50
        ' Exactly one pair of account editors is visible: the lookups (MD1/DAL1) when lPU is above
        ' 0, the text edits (MD2/DAL2) when it is 0.
        Me.LayoutControlItemMD1.Visibility = CType(IIf(lPU > 0, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never), DevExpress.XtraLayout.Utils.LayoutVisibility)
        Me.LayoutControlItemDAL1.Visibility = CType(IIf(lPU > 0, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never), DevExpress.XtraLayout.Utils.LayoutVisibility)
        Me.LayoutControlItemMD2.Visibility = CType(IIf(lPU = 0, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never), DevExpress.XtraLayout.Utils.LayoutVisibility)
        Me.LayoutControlItemDAL2.Visibility = CType(IIf(lPU = 0, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never), DevExpress.XtraLayout.Utils.LayoutVisibility)
    End Sub

    ''' <summary>
    ''' Sets the first-column width of the grid on the page whose TabIndex is 1 or 2 each time that
    ''' page is selected.
    ''' </summary>
    Private Sub BXtraTabControl1_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles BXtraTabControl1.SelectedPageChanged
        If e.Page.TabIndex = 1 Then
            Me.DataGridView2.Columns(0).Width = 50
        ElseIf e.Page.TabIndex = 2 Then
            Me.BGridView1.Columns(0).Width = 60
        End If
    End Sub

    ''' <summary>
    ''' For column 0 it clears the current cell when its non-null value is not found within the text
    ''' "+|-". The sender is used late-bound.
    ''' </summary>
    Private Sub DataGridView3_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If e.ColumnIndex = 0 Then
            If Not IsDBNull(sender.CurrentCell.Value) Then
                If Not "+|-".Contains(sender.CurrentCell.Value) Then
                    sender.CurrentCell.Value = Nothing
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Shared by both checkbox grids: only column 0, the selected flag, can enter edit mode; name
    ''' and id cells refuse editing.
    ''' </summary>
    Private Sub DataGridView1_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DataGridView2.CellBeginEdit, DataGridView1.CellBeginEdit
        If e.ColumnIndex > 0 Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the three stored strings from the grids before the framework saves, so any text
    ''' entered earlier is replaced by the grid state. Each string is rebuilt from empty.
    ''' </summary>
    Private Sub EditDefiniciaZauctovania_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        Me.EditObjectDZ.DruhyPracPomeru = String.Empty
        ' Checked rows contribute their hidden id from column 2, joined by ", ". For example,
        ' checked ids 1 and 3 give "1, 3"; no checked row gives an empty string.
        For Each lCbx1 In Me.DataGridView1.Rows
            If CBool(lCbx1.Cells(0).Value) Then
                If Me.EditObjectDZ.DruhyPracPomeru <> String.Empty Then Me.EditObjectDZ.DruhyPracPomeru &= ", "
                Me.EditObjectDZ.DruhyPracPomeru &= CStr(lCbx1.Cells(2).Value.ToString)
            End If
        Next
        Me.EditObjectDZ.PracovneFunkcie = String.Empty
        For Each lCbx2 In Me.DataGridView2.Rows
            If CBool(lCbx2.Cells(0).Value) Then
                If Me.EditObjectDZ.PracovneFunkcie <> String.Empty Then Me.EditObjectDZ.PracovneFunkcie &= ", "
                Me.EditObjectDZ.PracovneFunkcie &= CStr(lCbx2.Cells(2).Value.ToString)
            End If
        Next
        Me.EditObjectDZ.MzdyPolozky = String.Empty

        ' Walks the rows in their displayed, name-sorted order. IsDataRow excludes group rows, and
        ' rows whose sign is empty or a single space are skipped.
        For lRiadok As Integer = 0 To Me.BGridView1.RowCount - 1
            If Me.BGridView1.IsDataRow(lRiadok) AndAlso _
               Not String.IsNullOrEmpty(CStr(Me.BGridView1.GetDataRow(lRiadok).Item(0))) AndAlso _
               Me.BGridView1.GetDataRow(lRiadok).Item(0) <> " " Then
                If Me.EditObjectDZ.MzdyPolozky <> String.Empty Then
                    Me.EditObjectDZ.MzdyPolozky &= ", "
                End If
                ' Each entry is the sign followed by the code, or by the identifier when the
                ' trimmed code is empty. A wage item 100 with "+" gives "+100", and a payroll
                ' field row with "-" gives "-_" plus the field name. This is the format that
                ' NastavMzdovePolozky and DoplnDolTable3Riadok parse back.
                Me.EditObjectDZ.MzdyPolozky &= Me.BGridView1.GetDataRow(lRiadok).Item(0) & IIf(String.IsNullOrEmpty(Me.BGridView1.GetDataRow(lRiadok).Item(2).ToString.Trim), Me.BGridView1.GetDataRow(lRiadok).Item(3).ToString, Me.BGridView1.GetDataRow(lRiadok).Item(2).ToString)
            End If
        Next
        ' With lookups in use, MD and DAL are copied from the Ucet member of each lookup's value,
        ' read late-bound; an empty lookup clears the matching account.
        If lPU > 0 Then
            If Not IsDBNull(Me.BLookUpEditXnoMD.EditValue) Then
                Me.EditObjectDZ.MD = Me.BLookUpEditXnoMD.EditValue.Ucet
            Else
                Me.EditObjectDZ.MD = Nothing
            End If
            If Not IsDBNull(Me.BLookUpEditXnoD.EditValue) Then
                Me.EditObjectDZ.DAL = Me.BLookUpEditXnoD.EditValue.Ucet
            Else
                Me.EditObjectDZ.DAL = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' In the three MSMD export types both accounts may be set together, so DAL stays enabled. In
    ''' any other type, choosing an MD account disables DAL and clearing it enables DAL again.
    ''' </summary>
    Private Sub BLookUpEditXnoMD_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoMD.EditValueChanged
        If Me.PamNastaveniaGlobal.TypExportUctPAM = enumExpUctDavkyPAM.UctovaDavkaMSMD OrElse _
            Me.PamNastaveniaGlobal.TypExportUctPAM = enumExpUctDavkyPAM.UctovaDavkaMSMDSumar OrElse _
            Me.PamNastaveniaGlobal.TypExportUctPAM = enumExpUctDavkyPAM.UctovaDavkaMSMD_Format Then
            Me.BLookUpEditXnoD.Enabled = True
        Else
            If DataSpolFun.MaHodnotu(Me.BLookUpEditXnoMD.EditValue) Then
                Me.BLookUpEditXnoD.Enabled = False
            Else
                Me.BLookUpEditXnoD.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the MD handler: outside the MSMD export types, a chosen DAL account disables the
    ''' MD lookup.
    ''' </summary>
    Private Sub BLookUpEditXnoD_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoD.EditValueChanged
        If Me.PamNastaveniaGlobal.TypExportUctPAM = enumExpUctDavkyPAM.UctovaDavkaMSMD OrElse _
            Me.PamNastaveniaGlobal.TypExportUctPAM = enumExpUctDavkyPAM.UctovaDavkaMSMDSumar OrElse _
            Me.PamNastaveniaGlobal.TypExportUctPAM = enumExpUctDavkyPAM.UctovaDavkaMSMD_Format Then
            Me.BLookUpEditXnoMD.Enabled = True
        Else
            If DataSpolFun.MaHodnotu(Me.BLookUpEditXnoD.EditValue) Then
                Me.BLookUpEditXnoMD.Enabled = False
            Else
                Me.BLookUpEditXnoMD.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Discards a saved layout whose version differs from the control's current LayoutVersion and
    ''' restores the default layout.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim lLayoutVerzia As String = DirectCast(sender, ObneDor.Fw.Win.bLayoutControl).LayoutVersion
        If e.PreviousVersion <> lLayoutVerzia Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub
    ''' <summary>
    ''' Returns True for each payroll field name listed below, the same names that
    ''' NastavMzdovePolozky adds as rows. Any other name leaves the function value unassigned, so it
    ''' returns False.
    ''' </summary>
    Private Function Uctovat(ByVal lPolozka As String) As Boolean

        Select Case lPolozka

            Case "DanOpravaMinObdobia"
                Uctovat = True

            Case "OspOdvodZamestnanec"
                Uctovat = True

            Case "OspOdvodBPDZamestnanec"
                Uctovat = True

            Case "OPZP"
                Uctovat = True

            Case "PocetHodNahrZaSviatok"
                Uctovat = True

            Case "OdpracovaneDni"
                Uctovat = True

            Case "OdpracovaneHodiny"
                Uctovat = True

            Case "HrubaMzda"
                Uctovat = True

            Case "ZdravotnePoistenieZamestnanec"
                Uctovat = True

            Case "ZdravotnePoistenieZamestnanecDividendy"
                Uctovat = True

            Case "DopocetDoMinPreZPZnec"
                Uctovat = True

            Case "NpOdvodZamestnanec"
                Uctovat = True

            Case "SpOdvodZamestnanec"
                Uctovat = True

            Case "IpOdvodZamestnanec"
                Uctovat = True

            Case "PvnOdvodZamestnanec"
                Uctovat = True

            Case "ZdravotnePoistenieBPDZamestnanec"
                Uctovat = True

            Case "NpOdvodBPDZamestnanec"
                Uctovat = True

            Case "SpOdvodBPDZamestnanec"
                Uctovat = True

            Case "IpOdvodBPDZamestnanec"
                Uctovat = True

            Case "PvnOdvodBPDZamestnanec"
                Uctovat = True

            Case "PoistneZamestnanecSpolu"
                Uctovat = True

            Case "Dan"
                Uctovat = True

            Case "DanovyBonus"
                Uctovat = True

            Case "DanOdvod"
                Uctovat = True

            Case "CistyPrijem"
                Uctovat = True

            Case "PrispevokSOLLATRA"
                Uctovat = True

            Case "DDSZamestnanec"
                Uctovat = True

            Case "ZrazkySpolu"
                Uctovat = True

            Case "OstatneZrazky"
                Uctovat = True

            Case "NaUcet"
                Uctovat = True

            Case "NaVyplatu"
                Uctovat = True

            Case "ZdravotnePoistenieZamestnavatel"
                Uctovat = True

            Case "NpOdvodZamestnavatel"
                Uctovat = True

            Case "SpOdvodZamestnavatel"
                Uctovat = True

            Case "IpOdvodZamestnavatel"
                Uctovat = True

            Case "PvnOdvodZamestnavatel"
                Uctovat = True

            Case "PfpOdvodZamestnavatel"
                Uctovat = True

            Case "UpOdvodZamestnavatel"
                Uctovat = True

            Case "GpOdvodZamestnavatel"
                Uctovat = True

            Case "RfsOdvodZamestnavatel"
                Uctovat = True

            Case "DDSZamestnavatel"
                Uctovat = True

            Case "SocialnaZamestnanecSpolu"
                Uctovat = True

            Case "NpOdvodZamestnanecDividendy"
                Uctovat = True

            Case "SpOdvodZamestnanecDividendy"
                Uctovat = True

            Case "IpOdvodZamestnanecDividendy"
                Uctovat = True

            Case "PvnOdvodZamestnanecDividendy"
                Uctovat = True

            Case "Stravne"
                Uctovat = True

            Case "RocneZuctovanieDane"
                Uctovat = True

            Case "DanovyBonusRZD"
                Uctovat = True

            Case "ZamestnaneckaPremia"
                Uctovat = True

            Case "DanInyStat"
                Uctovat = True
        End Select
    End Function

    ''' <summary>
    ''' Adds one payroll-result row for a tPamMzdyVypocet field. The caption comes from the field's
    ''' DXDisplayNameAttribute, the code column is a single space, and the identifier is "_" plus
    ''' the field name.
    ''' </summary>
    Private Sub DoplnDolTable3Riadok(lTable3 As DataTable, in_Name As String)
        Dim lUll = GetType(tPamMzdyVypocet).GetMember(in_Name)(0).GetCustomAttributesData()
        ' Takes the fourth constructor argument of the first DXDisplayNameAttribute on the member
        ' and strips the double quotes that its text form contains. The field must carry that
        ' attribute with at least four constructor arguments; otherwise this line throws.
        Dim popis As String = lUll.Where(Function(x) x.AttributeType.Name = "DXDisplayNameAttribute").ElementAtOrDefault(0).ConstructorArguments.Item(3).ToString().Replace("""", "")
        ' Presence is tested on the bare name, and the sign is located through the underscored
        ' form. For the stored "+100, -_X", InStr of "_X" returns 8, so index 8 - 2 = 6 yields
        ' "-".
        If Not IsNothing(Me.EditObjectDZ.MzdyPolozky) AndAlso Me.EditObjectDZ.MzdyPolozky.Contains(in_Name) Then
            Dim lAa10 = InStr(Me.EditObjectDZ.MzdyPolozky, "_" & in_Name)
            lTable3.Rows.Add(Me.EditObjectDZ.MzdyPolozky.Substring(lAa10 - 2, 1), popis, " ", "_" & in_Name)
        Else
            ' A field not found in MzdyPolozky starts with an empty sign and is not written on
            ' save unless the user picks "+" or "-".
            lTable3.Rows.Add(String.Empty, popis, " ", "_" & in_Name)
        End If
    End Sub
End Class
End Namespace
