' Imports attendance for the current payroll period from an external attendance-system export and
' turns it into payroll deviations and absences. The file is either proposed from the configured
' folder and period or picked by the user. The load button parses the file and fills
' DictImportovanySubor and DictImportovanePP, using the DBF reader for ProMoDB and the text reader
' for any other setting; both readers then call SpracovanieDochadzky. Processing first deletes
' what an earlier import created for the same employments and period. It then sorts the rows and
' books each one either as a deviation through ZapisOdchylku or as an absence, merging consecutive
' whole days into one absence. ImpUow is the unit of work shared by the parameter grid, the
' lookups, the deletions and every write.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
''' <summary>
''' The period used throughout is AplikaciaData.ROT, with Obdobie as the month and AppRok.Rok as the
''' year. File names, the period filters, the fallback dates and the records written all key on it.
''' </summary>
Public Class ImportDochadzky
    Inherits ObneDor.Fw.Win.bXtraForm

#Region "Deklaracie a vlastnosti"
    ''' <summary>
    ''' Holds the last file touched: both readers and the file dialog set it, and the DBF reader
    ''' takes its DirectoryName as the connection's data source.
    ''' </summary>
    Private fi As System.IO.FileInfo = Nothing
    ''' <summary>
    ''' The adapter and the DataSet below are used only by NacitajDochadzkuZenrilio, which disposes
    ''' the DataSet at its end, so they hold data during a single DBF load.
    ''' </summary>
    Private adapter As VfpOleDb.OleDbDataAdapter
    Private ZenriLio As DataSet
    ''' <summary>
    ''' Starting folder for the file dialog when the lookup does not show MSAccess; while it is
    ''' empty, the dialog opens in the user's Documents folder instead.
    ''' </summary>
    Private DefaultAdresar As String = String.Empty
    ''' <summary>
    ''' Shared unit of work for the parameter grid, the text readers' employment lookups, the
    ''' deletion of earlier imports and all writes in processing. The constructor creates it before
    ''' InitProperties because the grid's collection is built on it.
    ''' </summary>
    Public ImpUow As EcoSun.Data.UnitOfWorkEcoSun = Nothing
    Public WithEvents RepositoryLookUpEditZnam As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Expected export path built by NastavImportovanySubor: the configured import folder plus a
    ''' name derived from the system and the period. For the MSAccess setting it remains only the
    ''' folder.
    ''' </summary>
    Public lImportovanySubor As String = Nothing
    ''' <summary>
    ''' Parsed rows of the current file, kept in file order until SpracovanieDochadzky sorts them.
    ''' Despite the name it is a List, so repeated rows stay as separate entries.
    ''' </summary>
    Private DictImportovanySubor As New List(Of ImportovanySubor)
    ''' <summary>
    ''' Employments met while parsing, one entry per Oid. The scans in the readers and in
    ''' TestDictDoch keep it unique, and ZmazanieUzImportovanejDochadzky uses it to decide whose
    ''' earlier imports to delete.
    ''' </summary>
    Private DictImportovanePP As New List(Of ImportovanePP)
    ''' <summary>
    ''' One parsed line: Cislo matches tPamPracovnyPomer.Cislo, Kod is the code, Hodnota the amount
    ''' and Poznamka a mark such as P or N. Only the seven-argument ZapisVetuZoSuboruDochadzky sets
    ''' DatumDo; otherwise it keeps the default Date, which VB compares equal to Nothing.
    ''' </summary>
    Structure ImportovanySubor
        Public Cislo As Integer
        Public Kod As String
        Public Datum As Date
        Public DatumDo As Date
        Public Hodnota As Decimal
        Public Poznamka As String
    End Structure
    ''' <summary>
    ''' Every entry is added with Importovat True; ZmazanieUzImportovanejDochadzky skips entries
    ''' where it is False.
    ''' </summary>
    Structure ImportovanePP
        Public PracovnyPomer As EcoSun.Data.tPamPracovnyPomer
        Public Importovat As Boolean
    End Structure
    ''' <summary>
    ''' Read anew on each access by casting AplikaciaData. DochadzkovySystem and AdresaImportuDoch
    ''' drive the file naming, the choice of reader and the dialog filter.
    ''' </summary>
    Public ReadOnly Property PamNastaveniaGlobal As EcoSun.Data.tNastaveniaPamGlobal
        Get
            Return CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property
#End Region

#Region "Konštruktor"
    ''' <summary>
    ''' InitializeComponent must run before InitProperties, which configures the grid and the file
    ''' editor. In design mode no settings or data exist, so the data setup is skipped.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ImpUow = New Data.UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Fills the system lookup from enumDochadzkovySystem and shows the configured system. File
    ''' naming already ran in the constructor from the global setting, and the load button also
    ''' dispatches on that setting. In this form the lookup value only chooses the dialog's starting
    ''' folder.
    ''' </summary>
    Private Sub ImportDochadzky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BEnumGridLookUpEditDochadzkovySystem.SetParams(Nothing, Nothing, GetType(EcoSun.Data.enumDochadzkovySystem), False)
        BEnumGridLookUpEditDochadzkovySystem.EditValue = PamNastaveniaGlobal.DochadzkovySystem
    End Sub

#Region "Nastav parametre importu"
    ''' <summary>
    ''' Runs once from the constructor: it binds the parameter grid first, then proposes the import
    ''' file.
    ''' </summary>
    Private Sub InitProperties()
        NastavParametreImportu()
        NastavImportovanySubor()
    End Sub
    ''' <summary>
    ''' Builds the expected name from a system prefix, the year from AppRok.Rok and the month padded
    ''' to two digits, then checks the disk. For Elcomp with Obdobie 3 the name is EL, the year, 03
    ''' and .csv, appended after the folder that AddBs returns. A found file is shown read-only;
    ''' otherwise a placeholder text is shown and the editor is unlocked.
    ''' </summary>
    Private Sub NastavImportovanySubor()
        Dim lNazovSuboru As String = String.Empty
        lImportovanySubor = Retazce.AddBs(PamNastaveniaGlobal.AdresaImportuDoch)
        Select Case PamNastaveniaGlobal.DochadzkovySystem
            Case EcoSun.Data.enumDochadzkovySystem.Elcomp
                ' PadLeft turns month 3 into 03 and leaves 11 unchanged, so every named system's
                ' file sorts by period.
                lNazovSuboru = String.Format("EL{0}{1}.csv", AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"))
                lImportovanySubor += lNazovSuboru
            ' ProMoDB expects a .dbf table, which BSimpleButton1_Click routes to the DBF reader
            ' instead of the text reader.
            Case EcoSun.Data.enumDochadzkovySystem.ProMoDB
                lNazovSuboru = String.Format("PM{0}{1}.dbf", AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"))
                lImportovanySubor += lNazovSuboru
            Case EcoSun.Data.enumDochadzkovySystem.AktivST
                lNazovSuboru = String.Format("AM{0}{1}.csv", AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"))
                lImportovanySubor += lNazovSuboru
            Case EcoSun.Data.enumDochadzkovySystem.Cortex
                lNazovSuboru = String.Format("CO{0}{1}.csv", AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"))
                lImportovanySubor += lNazovSuboru
            ' MSAccess gets no fixed name, so the path stays the bare folder. File.Exists is False
            ' for a folder, the placeholder appears, and the user has to pick a file with the
            ' editor button.
            Case EcoSun.Data.enumDochadzkovySystem.MSAccess
                BButtonEditImportovanySubor.ReadOnly = False
            Case EcoSun.Data.enumDochadzkovySystem.Webde
                lNazovSuboru = String.Format("WE{0}{1}.csv", AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"))
                lImportovanySubor += lNazovSuboru
            Case EcoSun.Data.enumDochadzkovySystem.Tido
                lNazovSuboru = String.Format("TIDO{0}{1}.csv", AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"))
                lImportovanySubor += lNazovSuboru
            Case EcoSun.Data.enumDochadzkovySystem.TransVydo
                lNazovSuboru = String.Format("TRANSVYDO{0}{1}.csv", AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"))
                lImportovanySubor += lNazovSuboru
            Case EcoSun.Data.enumDochadzkovySystem.AbacusTime
                lNazovSuboru = String.Format("AT{0}{1}.csv", AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"))
                lImportovanySubor += lNazovSuboru
        End Select
        ' The placeholder written in the Else branch is the exact string that BSimpleButton1_Click
        ' tests for, so both texts must change together.
        If System.IO.File.Exists(lImportovanySubor) Then
            BButtonEditImportovanySubor.EditValue = lImportovanySubor
            BButtonEditImportovanySubor.ReadOnly = True
        Else
            BButtonEditImportovanySubor.EditValue = "Neexistuje súbor!"
            BButtonEditImportovanySubor.ReadOnly = False
        End If
    End Sub
    ''' <summary>
    ''' Shows the tParImportDochadzka rows in ImpUow sorted by their Odchylka code, edited through
    ''' EditParImpDochadzka. New and delete are disabled, so only existing rows can be changed.
    ''' ZapisOdchylku reads these rows by code and weekday to fill Hodnota2.
    ''' </summary>
    Private Sub NastavParametreImportu()
        Dim lSort As New DevExpress.Xpo.SortingCollection
        lSort.Add(New DevExpress.Xpo.SortProperty("Odchylka.Kod", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Dim lXPCollection As ObneDor.Fw.Data.XPCollectionSun =
            New ObneDor.Fw.Data.XPCollectionSun(ImpUow, GetType(EcoSun.Data.tParImportDochadzka)) With {.Sorting = lSort}
        UPanelGridParImpDochadzky1.InitAsParent(lXPCollection, GetType(EditParImpDochadzka), AplikaciaWin, False, False, Nothing)
        UPanelGridParImpDochadzky1.BarButtonItemNovy.Enabled = False
        UPanelGridParImpDochadzky1.BarButtonItemVymaz.Enabled = False
    End Sub
#End Region

#Region "Spustenie importu dochádzky"
    ''' <summary>
    ''' Validates the selection, then picks the reader from the global setting: ProMoDB goes to the
    ''' DBF reader and any other value to NacitajTXTSubor. Both readers end by calling
    ''' SpracovanieDochadzky, so parsing and saving happen in this one click. The completion message
    ''' appears whenever the file exists, even when no row was booked.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNacitaj.Click
        If String.IsNullOrEmpty(BButtonEditImportovanySubor.EditValue.ToString) Then
            Fw.Win.Info.Vystraha("Nie je vybratý súbor pre import dochádzky!")
            Exit Sub
        End If
        ' Catches the placeholder text that NastavImportovanySubor leaves when the expected file
        ' was missing and the user picked nothing.
        If BButtonEditImportovanySubor.EditValue.ToString = "Neexistuje súbor!" Then
            Fw.Win.Info.Vystraha("Nie je vybratý súbor pre import dochádzky!")
            Exit Sub
        End If
        ' The value 0 is treated as having no attendance system configured.
        If PamNastaveniaGlobal.DochadzkovySystem = 0 Then
            Fw.Win.Info.Vystraha("Nie je nastavený dochádzkový systém v nastaveniach PAM!")
            Exit Sub
        End If
        Dim lSubor As String = BButtonEditImportovanySubor.EditValue.ToString
        ' The path is checked again because the editor text may have been changed through the
        ' dialog since the form opened.
        If System.IO.File.Exists(lSubor) Then
            If PamNastaveniaGlobal.DochadzkovySystem = EcoSun.Data.enumDochadzkovySystem.ProMoDB Then
                NacitajDochadzkuZenrilio(lSubor, PamNastaveniaGlobal.DochadzkovySystem)
            Else
                NacitajTXTSubor(lSubor, PamNastaveniaGlobal.DochadzkovySystem)
            End If
        Else
            Fw.Win.Info.Vystraha("Neexistuje importovaný súbor :", lSubor)
            Exit Sub
        End If
        Fw.Win.Info.Oznam("Import dochádzky dokončený!")
    End Sub

#Region "Načítanie dochádzky z ZENRILIO"
    ''' <summary>
    ''' Reads the DBF through the Visual FoxPro OLE DB provider, with the connection on the file's
    ''' folder and the query naming the file. Each record whose osc matches an employment's Cislo
    ''' becomes one ImportovanySubor row; other records are dropped. Employment lookups use a
    ''' separate, short-lived unit of work, and later steps use those employments only through their
    ''' Oid.
    ''' </summary>
    Private Sub NacitajDochadzkuZenrilio(lImportovanySubor As String, dochadzkovySystem As EcoSun.Data.enumDochadzkovySystem)
        Dim lImportData As ImportovanySubor = Nothing
        fi = New System.IO.FileInfo(lImportovanySubor)
        Dim lZdrojFoxPro As String = "Provider=VFPOLEDB.1;Data Source=" & fi.DirectoryName
        Dim pripojenie As VfpOleDb.OleDbConnection = New VfpOleDb.OleDbConnection(lZdrojFoxPro)
        Using pripojenie
            pripojenie.Open()
            ' SET DELETED OFF makes records marked deleted in the DBF visible to the query. The
            ' query exposes deleted() as del_zaznam, but the loop reads only osc, druh, datum and
            ' hodiny.
            Dim velk2 As VfpOleDb.OleDbCommand = New VfpOleDb.OleDbCommand("Set Deleted Off", pripojenie)
            velk2.ExecuteNonQuery()
            Dim lPoznamky As String = String.Empty
            Dim lSQL As String = String.Format("Select deleted() As del_zaznam, osc as osc, druh as druh, datum as datum, hodiny as hodiny FROM {0}", lImportovanySubor)
            adapter = New VfpOleDb.OleDbDataAdapter(lSQL, pripojenie)
            ZenriLio = New DataSet
            adapter.Fill(ZenriLio, "zenrilio")

            Dim lRiadky As DataTable = ZenriLio.Tables("zenrilio")
            Dim lPocetRiadkov As Integer = lRiadky.Rows.Count
            Using uow = New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
                Dim lPP As EcoSun.Data.tPamPracovnyPomer = Nothing
                Dim lCislo As Integer = 0
                Dim lCisloRiadku As Integer = 0
                Dim lDruhNep As String = String.Empty
                Dim lDatumNepritomnosti As Date
                Dim lPocetHodin As Decimal
                For Each lRiadok As System.Data.DataRow In lRiadky.Rows
                    ' osc must convert to an integer; a blank or non-numeric value makes CInt
                    ' throw and stops the whole import.
                    lCislo = CInt(lRiadok.Item("osc").ToString.Trim)
                    ' A trailing P or N on druh is a mark, not part of the code: 3P gives code 3
                    ' with mark P, 1005N gives code 1005 with mark N, and 1003 gives code 1003
                    ' with no mark. SpracovanieDochadzky uses P to extend an open absence and N to
                    ' leave the end date unset.
                    If Strings.Right(lRiadok.Item("druh").ToString.Trim, 1) = "P" Or Strings.Right(lRiadok.Item("druh").ToString.Trim, 1) = "N" Then
                        lDruhNep = lRiadok.Item("druh").ToString.Trim.Substring(0, Len(lRiadok.Item("druh").ToString.Trim) - 1)
                        lPoznamky = Strings.Right(lRiadok.Item("druh").ToString.Trim, 1)
                    Else
                        lDruhNep = lRiadok.Item("druh").ToString.Trim
                        lPoznamky = String.Empty
                    End If
                    ' An empty date becomes Nothing, that is Date.MinValue, and ZapisOdchylku then
                    ' books the deviation on the first day of the current period.
                    If String.IsNullOrEmpty(lRiadok.Item("datum").ToString.Trim) Then
                        lDatumNepritomnosti = Nothing
                    Else
                        lDatumNepritomnosti = CDate(lRiadok.Item("datum").ToString.Trim)
                    End If
                    lPocetHodin = CDec(lRiadok.Item("hodiny").ToString.Trim)
                    lCisloRiadku += 1
                    ' Matches by Cislo in the local unit of work; the first matching employment is
                    ' used.
                    lPP = uow.FindObject(Of EcoSun.Data.tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cislo=?", lCislo))
                    If lPP IsNot Nothing Then
                        Dim lExistujeVDict As Boolean = False
                        ' A linear scan by Oid keeps one entry per employment, the same rule
                        ' TestDictDoch applies for the text readers.
                        For i As Integer = 0 To DictImportovanePP.Count - 1
                            Dim exPP As EcoSun.Data.tPamPracovnyPomer = DictImportovanePP(i).PracovnyPomer
                            If exPP.Oid = lPP.Oid Then
                                lExistujeVDict = True
                                Exit For
                            End If
                        Next
                        If Not lExistujeVDict Then
                            Dim lImpPP As New ImportovanePP
                            lImpPP.PracovnyPomer = lPP
                            lImpPP.Importovat = True
                            DictImportovanePP.Add(lImpPP)
                        End If
                        ' hodiny is divided by 60 and rounded to two places with midpoints away
                        ' from zero: 450 gives 7.5 and 100 gives 1.67.
                        lImportData = New ImportovanySubor With {
                            .Cislo = lCislo,
                            .Kod = lDruhNep,
                            .Datum = lDatumNepritomnosti,
                            .Hodnota = Decimal.Round(lPocetHodin / 60, 2, MidpointRounding.AwayFromZero),
                            .Poznamka = String.Empty
                        }
                        ' Poznamka receives the mark split off druh, or an empty string when druh
                        ' had no mark.
                        lImportData.Poznamka = lPoznamky
                        DictImportovanySubor.Add(lImportData)
                    End If
                    uow.CommitChanges()
                Next
            End Using
        End Using
        ' The DataSet is released after the connection closes, and processing then works only from
        ' the in-memory lists.
        ZenriLio.Dispose()
        SpracovanieDochadzky()
    End Sub
#End Region
#Region "Zmazanie uz raz importovanej dochadzky"
    ''' <summary>
    ''' Makes re-import repeatable. For each employment in DictImportovanePP with Importovat set, it
    ''' deletes the deviations and absences an earlier import created for the current month and
    ''' year. Deviations must match Mesiac, Rok and ImportDochadzky; absences must also have
    ''' SposobZadania Import and match MesiacZadania and RokZadania. The deletions are only marked
    ''' in ImpUow and are saved by the next CommitChanges during processing.
    ''' </summary>
    Private Sub ZmazanieUzImportovanejDochadzky()
        ' With no employments parsed nothing is deleted, so a file with no matching rows leaves
        ' earlier imports in place.
        If DictImportovanePP.Count < 1 Then
            Exit Sub
        End If
        For i As Integer = 0 To DictImportovanePP.Count - 1
            If DictImportovanePP(i).Importovat = False Then
                Continue For
            End If
            ' Matches are copied into a list first, so Delete runs over that list rather than over
            ' the XPCollection being enumerated.
            Dim listOdchylky As New List(Of EcoSun.Data.tPamOdchylky)
            Dim lSub As New ObneDor.Fw.Data.XPCollectionSun(ImpUow, GetType(EcoSun.Data.tPamOdchylky),
                                                            DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                            "PracPomer=? And Mesiac=? And Rok=? And ImportDochadzky=?",
                                                            DictImportovanePP(i).PracovnyPomer.Oid, AplikaciaData.ROT.Obdobie, CInt(AplikaciaData.ROT.AppRok.Rok), True))
            If Not lSub Is Nothing Then
                For Each lOdchylka As EcoSun.Data.tPamOdchylky In lSub
                    listOdchylky.Add(lOdchylka)
                Next
                For Each lOdchylka In listOdchylky
                    lOdchylka.Delete()
                Next
            End If
            ' An absence without ImportDochadzky set, or with another SposobZadania, is left in
            ' place.
            Dim listNepritomnost As New List(Of EcoSun.Data.tPamNepritomnost)
            Dim lSubNep As New ObneDor.Fw.Data.XPCollectionSun(ImpUow, GetType(EcoSun.Data.tPamNepritomnost),
                                                               DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                               "PracPomer=? And MesiacZadania=? And RokZadania=? And ImportDochadzky=? And SposobZadania=?",
                                                               DictImportovanePP(i).PracovnyPomer.Oid, AplikaciaData.ROT.Obdobie, CInt(AplikaciaData.ROT.AppRok.Rok), True, EcoSun.Data.enumSposobZadania.Import))
            If Not lSubNep Is Nothing Then
                For Each lNep As EcoSun.Data.tPamNepritomnost In lSubNep
                    listNepritomnost.Add(lNep)
                Next
                For Each lNepritomnost In listNepritomnost
                    lNepritomnost.Delete()
                Next
            End If
        Next
    End Sub
#End Region

#Region "Priradenie druhu nepritomnosti"
    ''' <summary>
    ''' Maps an absence code string to enumDruhNepritomnosti through the ByRef argument. Many kinds
    ''' accept both a short code and the same code plus 1000, such as 3 and 1003, and 1418 shares
    ''' Prekazky with 18 and 1018. A code with no Case leaves the argument unchanged. In
    ''' SpracovanieDochadzky that means the kind from the previous call, or the enum's zero value on
    ''' the first call.
    ''' </summary>
    Private Sub PriradDruhNepritomnosti(ByRef lNepritomnost As EcoSun.Data.enumDruhNepritomnosti, lRiadok As ImportovanySubor)
        Select Case lRiadok.Kod
            Case "2", "1002"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.HuSV
            Case "3", "1003"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.HuDovolenka
            Case "514"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.Poplatky_od_AKK
            Case "590"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.Pokuty_Zamestnanec
            Case "4", "1004"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.HuNahradneVolno
            Case "5", "1005"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.HuLekar
            Case "6"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.HuZvlastne
            Case "9", "1009"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.HuLekSPrislusnFinancie
            Case "10", "1010"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.HuOstatnaNemoc
            Case "12", "1012"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.DovolenkaNeskola
            Case "14", "1014"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.NeplVol
            Case "13"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.Ozdrav
            Case "15", "1015"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.SluzNeschopnost
            Case "26", "1026"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.OsetrJatru
            Case "2026"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.OsetrJatruHodinove  'Hodinové čerpanie
            Case "2036"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.Zener_pren  'Hodinové čerpanie
            Case "16", "1016"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.UmrtieNeni
            Case "19", "1019"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.DovolenkaNadNar
            Case "17", "1017"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.PrikazNemoc
            Case "18", "1018"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.Prekazky
            Case "1418"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.Prekazky ' Sluzobna cesta
            Case "11", "1011"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.HuOsetreniePriSm
            Case "211", "21011"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.D
            Case "1511"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.Dovolenka
            Case "1512"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.NeplatenePV
            Case "36", "1036"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.COVID_19
            Case "86", "1086"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.PruvodcaTZP
            Case "3009"
                lNepritomnost = EcoSun.Data.enumDruhNepritomnosti.HuZvlastneHodinove
        End Select
    End Sub
#End Region

#Region "Načítanie txt súboru dochádzky do dictionary"
    ''' <summary>
    ''' Reads a text export line by line, with the layout chosen by the global setting. It keeps
    ''' lines dated in the current period whose first field matches an employment's Cislo and
    ''' appends them to DictImportovanySubor. The MSAccess, Tido, TransVydo and AbacusTime branches
    ''' warn and stop at a line with the wrong field count, keeping the rows read so far; the other
    ''' branches skip short lines silently.
    ''' </summary>
    Private Sub NacitajTXTSubor(lImportSubor As String, lDochSystem As EcoSun.Data.enumDochadzkovySystem)
        Dim lImportData As ImportovanySubor = Nothing
        fi = New System.IO.FileInfo(lImportSubor)
        Select Case PamNastaveniaGlobal.DochadzkovySystem
            ' Webde lines are comma-separated: employee number, code, date, value and an optional
            ' note. CDate parses the date with the current culture.
            Case EcoSun.Data.enumDochadzkovySystem.Webde
                Using sr As System.IO.StreamReader = New System.IO.StreamReader(lImportSubor)
                    Dim l As String
                    lImportData = New ImportovanySubor
                    Dim lImpPP As New ImportovanePP
                    Dim DatumZoSuboru As Date
                    Dim lPP As EcoSun.Data.tPamPracovnyPomer
                    Dim lPoznamky As String = String.Empty
                    Do
                        l = sr.ReadLine()
                        If l Is Nothing Then
                            Exit Do
                        End If
                        Dim aParts() As String = l.Split(Chr(44))
                        If aParts.Count < 4 Then
                            Continue Do
                        Else
                            If aParts(2).Trim = "32" Then
                                Continue Do
                            End If
                            DatumZoSuboru = CDate(aParts(2))
                            ' With Or, a line is skipped when either its month or its year differs
                            ' from the period.
                            If DatumZoSuboru.Month <> AplikaciaData.ROT.Obdobie Or DatumZoSuboru.Year <> CInt(AplikaciaData.ROT.AppRok.Rok) Then
                                Continue Do
                            Else
                                ' Lines whose number matches no employment are dropped; the scan
                                ' below does the same as TestDictDoch.
                                lPP = ImpUow.FindObject(Of EcoSun.Data.tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cislo=?", CInt(aParts(0))))
                                If lPP Is Nothing Then
                                    Continue Do
                                End If
                                Dim lExistujeVDict As Boolean = False
                                For i As Integer = 0 To DictImportovanePP.Count - 1
                                    Dim exPP As EcoSun.Data.tPamPracovnyPomer = DictImportovanePP(i).PracovnyPomer
                                    If exPP.Oid = lPP.Oid Then
                                        lExistujeVDict = True
                                        Exit For
                                    End If
                                Next
                                If Not lExistujeVDict Then
                                    lImpPP = New ImportovanePP
                                    lImpPP.PracovnyPomer = lPP
                                    lImpPP.Importovat = True
                                    DictImportovanePP.Add(lImpPP)
                                End If
                                lPoznamky = String.Empty
                                ' The note is taken only when the line has exactly five fields.
                                If aParts.Count = 5 Then
                                    lPoznamky = aParts(4).Trim
                                End If
                                ZapisVetuZoSuboruDochadzky(lImportData, CInt(aParts(0)), aParts(1).Trim, DatumZoSuboru, EcoSun.Data.FunkciePamEcosun.ParseCislo(aParts(3)), lPoznamky)
                            End If
                        End If
                    Loop Until l Is Nothing
                End Using
            ' AktivST and Elcomp share one comma layout with the same field order as Webde.
            Case EcoSun.Data.enumDochadzkovySystem.AktivST, EcoSun.Data.enumDochadzkovySystem.Elcomp
                Using sr As System.IO.StreamReader = New System.IO.StreamReader(lImportSubor)
                    Dim l As String
                    lImportData = New ImportovanySubor
                    Dim lImpPP As New ImportovanePP
                    Dim DatumZoSuboru As Date
                    Dim lPP As EcoSun.Data.tPamPracovnyPomer
                    Dim lPoznamky As String = String.Empty
                    Do
                        l = sr.ReadLine()
                        If l Is Nothing Then
                            Exit Do
                        End If
                        Dim aParts() As String = l.Split(Chr(44))
                        If aParts.Count < 4 Then
                            Continue Do
                        Else
                            If aParts(1).Trim = "32" Then             ' V systémoch AS a EL druh nepr. 32 nepreberaj do dochadzky, pretože existuje aj v systeme. Ide o ,,Nepritomne zo servisu"
                                Continue Do
                            End If
                            DatumZoSuboru = CDate(aParts(2))
                            If DatumZoSuboru.Month <> AplikaciaData.ROT.Obdobie Or DatumZoSuboru.Year <> CInt(AplikaciaData.ROT.AppRok.Rok) Then
                                Continue Do
                            Else
                                lPP = ImpUow.FindObject(Of EcoSun.Data.tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cislo=?", CInt(aParts(0))))
                                If lPP Is Nothing Then
                                    Continue Do
                                End If
                                Dim lExistujeVDict As Boolean = False
                                For i As Integer = 0 To DictImportovanePP.Count - 1
                                    Dim exPP As EcoSun.Data.tPamPracovnyPomer = DictImportovanePP(i).PracovnyPomer
                                    If exPP.Oid = lPP.Oid Then
                                        lExistujeVDict = True
                                        Exit For
                                    End If
                                Next
                                If Not lExistujeVDict Then
                                    lImpPP = New ImportovanePP
                                    lImpPP.PracovnyPomer = lPP
                                    lImpPP.Importovat = True
                                    DictImportovanePP.Add(lImpPP)
                                End If
                                lPoznamky = String.Empty
                                If aParts.Count = 5 Then
                                    lPoznamky = aParts(4).Trim
                                End If
                                ZapisVetuZoSuboruDochadzky(lImportData, CInt(aParts(0)), aParts(1).Trim, DatumZoSuboru, EcoSun.Data.FunkciePamEcosun.ParseCislo(aParts(3)), lPoznamky)
                            End If
                        End If
                    Loop Until l Is Nothing
                End Using
            ' Cortex lines put the value in the third field, followed by an optional date and
            ' note. A three-field line has no date, so it is dated the first day of the period and
            ' always accepted.
            Case EcoSun.Data.enumDochadzkovySystem.Cortex
                Using sr As System.IO.StreamReader = New System.IO.StreamReader(lImportSubor)
                    Dim l As String
                    lImportData = New ImportovanySubor
                    Dim lImpPP As New ImportovanePP
                    Dim DatumZoSuboru As Date
                    Dim lPP As EcoSun.Data.tPamPracovnyPomer
                    Dim lPoznamky As String = String.Empty
                    Do
                        l = sr.ReadLine()
                        If l Is Nothing Then
                            Exit Do
                        End If
                        Dim aParts() As String = l.Split(Chr(44))
                        If aParts.Count < 3 Then
                            Continue Do
                        Else
                            If aParts.Count = 3 Then
                                DatumZoSuboru = New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1)
                            Else
                                DatumZoSuboru = CDate(aParts(3))
                            End If
                            ' VB And binds tighter than Or, so the test reads as three fields, or
                            ' month and year both matching the period. Longer lines dated outside
                            ' the period fall to the Else and are skipped.
                            If aParts.Count = 3 Or DatumZoSuboru.Month = AplikaciaData.ROT.Obdobie And DatumZoSuboru.Year = CInt(AplikaciaData.ROT.AppRok.Rok) Then
                                lPP = ImpUow.FindObject(Of EcoSun.Data.tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cislo=?", CInt(aParts(0))))
                                If lPP Is Nothing Then
                                    Continue Do
                                End If
                                Dim lExistujeVDict As Boolean = False
                                For i As Integer = 0 To DictImportovanePP.Count - 1
                                    Dim exPP As EcoSun.Data.tPamPracovnyPomer = DictImportovanePP(i).PracovnyPomer
                                    If exPP.Oid = lPP.Oid Then
                                        lExistujeVDict = True
                                        Exit For
                                    End If
                                Next
                                If Not lExistujeVDict Then
                                    lImpPP = New ImportovanePP
                                    lImpPP.PracovnyPomer = lPP
                                    lImpPP.Importovat = True
                                    DictImportovanePP.Add(lImpPP)
                                End If
                                lPoznamky = String.Empty
                                If aParts.Count = 5 Then
                                    lPoznamky = aParts(4).Trim
                                End If
                                ZapisVetuZoSuboruDochadzky(lImportData, CInt(aParts(0)), aParts(1).Trim, DatumZoSuboru, EcoSun.Data.FunkciePamEcosun.ParseCislo(aParts(2)), lPoznamky)
                            Else
                                Continue Do
                            End If
                        End If
                    Loop Until l Is Nothing
                End Using
            ' Lines are semicolon-separated, and the field count decides the layout. With seven
            ' fields, fields 0, 1, 2, 3, 4 and 6 are read as number, code, skip-test code, note,
            ' value and date. With six fields they are number, type, note, from, to and value.
            ' With five fields they are number, code, note, date and value. Dates use sk-SK rules,
            ' that is day.month.year. Any other count warns and ends the read.
            Case EcoSun.Data.enumDochadzkovySystem.MSAccess
                Using sr As System.IO.StreamReader = New System.IO.StreamReader(lImportSubor)
                    Dim l As String
                    lImportData = New ImportovanySubor
                    Dim lImpPP As New ImportovanePP
                    Dim DatumZoSuboru As Date
                    Dim lPP As EcoSun.Data.tPamPracovnyPomer
                    Dim lPoznamky As String = String.Empty
                    Dim lRiadok As Integer = 0
                    Do
                        l = sr.ReadLine()
                        lRiadok += 1
                        DatumZoSuboru = Date.MinValue
                        If l Is Nothing Then
                            Exit Do
                        End If
                        Dim lHodnota As Decimal
                        Dim lTyp As Integer
                        Dim lDatum1, lDatum2 As Date
                        Dim aParts() As String = l.Split(Chr(59))
                        If aParts.Count = 7 Then
                            DatumZoSuboru = Date.Parse(aParts(6), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                            If DatumZoSuboru.Month <> ImpUow.AplikaciaData.ROT.Obdobie AndAlso DatumZoSuboru.Year <> ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger Then
                                Continue Do
                            End If
                            lPP = ImpUow.FindObject(Of EcoSun.Data.tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cislo=?", CInt(aParts(0))))
                            If lPP Is Nothing Then
                                Continue Do
                            End If
                            'test vynechania
                            If lPP.Parametre.PracovnaFunkcia.NeimportovatNadcas Then
                                ' Contains is a substring test on the listed code text. With
                                ' NeimportovatNadcas set, a third field of 1033 or 1034 is
                                ' skipped, and the Sobota and Nedela tests below work the same way
                                ' with 1031 and 1131.
                                If "1033, 1034".Contains(aParts(2).Trim) Then
                                    Continue Do
                                End If
                            End If
                            If lPP.Parametre.PracovnaFunkcia.NeimportovatSobota Then
                                If "1031".Contains(aParts(2).Trim) Then
                                    Continue Do
                                End If
                            End If
                            If lPP.Parametre.PracovnaFunkcia.NeimportovatNedela Then
                                If "1131".Contains(aParts(2).Trim) Then
                                    Continue Do
                                End If
                            End If
                            ' Dots become commas before CDec, and a line whose value is zero
                            ' produces no record.
                            If CDec(aParts(4).Replace(".", ",")) = 0 Then
                                Continue Do
                            End If
                            ' TestDictDoch uses lImpPP only as a scratch variable and adds the
                            ' employment to DictImportovanePP when its Oid is new.
                            TestDictDoch(lPP, lImpPP)
                            lPoznamky = aParts(3).Trim
                            ZapisVetuZoSuboruDochadzky(lImportData, CInt(aParts(0)), aParts(1).Trim, DatumZoSuboru, EcoSun.Data.FunkciePamEcosun.ParseCislo(aParts(4)), lPoznamky)
                        ElseIf aParts.Count = 6 Then
                            If Not String.IsNullOrEmpty(aParts(3)) Then
                                DatumZoSuboru = Date.Parse(aParts(3), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                            Else
                                If Not String.IsNullOrEmpty(aParts(4)) Then
                                    DatumZoSuboru = Date.Parse(aParts(4), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                                Else
                                    DatumZoSuboru = New DateTime(ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger, ImpUow.AplikaciaData.ROT.Obdobie, 1)
                                End If
                            End If
                            If String.IsNullOrEmpty(aParts(1)) Then
                                Continue Do
                            End If
                            If DatumZoSuboru.Month <> ImpUow.AplikaciaData.ROT.Obdobie AndAlso DatumZoSuboru.Year <> ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger Then
                                Continue Do
                            End If
                            lPP = ImpUow.FindObject(Of EcoSun.Data.tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cislo=?", CInt(aParts(0))))
                            If lPP Is Nothing Then
                                Continue Do
                            End If
                            TestDictDoch(lPP, lImpPP)
                            lPoznamky = aParts(2).Trim
                            lHodnota = EcoSun.Data.FunkciePamEcosun.ParseCislo(aParts(5))
                            ' The type must be numeric, or CInt throws and ends the import. It is
                            ' written back in string form, so a type of 0003 becomes code 3 and
                            ' maps like 3.
                            lTyp = CInt(aParts(1))
                            If Not String.IsNullOrEmpty(aParts(3)) Then
                                lDatum1 = Date.Parse(aParts(3), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                            Else
                                lDatum1 = Date.MinValue
                            End If
                            If Not String.IsNullOrEmpty(aParts(4)) Then
                                lDatum2 = Date.Parse(aParts(4), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                            Else
                                lDatum2 = Date.MinValue
                            End If
                            ZapisVetuZoSuboruDochadzky(lImportData, lPP.Cislo, lTyp.ToString, lDatum1, lDatum2, lHodnota, lPoznamky)
                        ElseIf aParts.Count = 5 Then
                            If Not String.IsNullOrEmpty(aParts(3)) Then
                                DatumZoSuboru = Date.Parse(aParts(3), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                                If DatumZoSuboru.Month <> ImpUow.AplikaciaData.ROT.Obdobie AndAlso DatumZoSuboru.Year <> ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger Then
                                    Continue Do
                                End If
                            Else
                                DatumZoSuboru = New DateTime(ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger, ImpUow.AplikaciaData.ROT.Obdobie, 1)
                            End If
                            lPP = ImpUow.FindObject(Of EcoSun.Data.tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cislo=?", CInt(aParts(0))))
                            If lPP Is Nothing Then
                                Continue Do
                            End If
                            TestDictDoch(lPP, lImpPP)
                            lPoznamky = aParts(2).Trim
                            ZapisVetuZoSuboruDochadzky(lImportData, CInt(aParts(0)), aParts(1).Trim, DatumZoSuboru, DatumZoSuboru,
                                                       EcoSun.Data.FunkciePamEcosun.ParseCislo(aParts(4)), lPoznamky)
                        Else
                            ' Exit Do leaves the rows already parsed in the list, and processing
                            ' still runs on them.
                            Fw.Win.Info.Vystraha("Štruktúra súboru nezodpovedá požadovanému súboru!")
                            Exit Do
                        End If
                    Loop Until l Is Nothing
                End Using
            ' Lines have eight semicolon-separated fields, and dates are eight digits read as
            ' year, month and day. Lines with an empty type are skipped. The value comes from the
            ' fourth field and both record dates from the third, so each line covers a single day.
            ' No note is read, so Poznamka stays empty.
            Case EcoSun.Data.enumDochadzkovySystem.Tido
                Using sr As System.IO.StreamReader = New System.IO.StreamReader(lImportSubor)
                    Dim l As String
                    lImportData = New ImportovanySubor
                    Dim lImpPP As New ImportovanePP
                    Dim DatumZoSuboru As Date
                    Dim lPP As EcoSun.Data.tPamPracovnyPomer
                    Dim lPoznamky As String = String.Empty
                    Dim lRiadok As Integer = 0
                    Do
                        l = sr.ReadLine()
                        lRiadok += 1
                        DatumZoSuboru = Nothing
                        If l Is Nothing Then
                            Exit Do
                        Else
                            Dim lHodnota As Decimal
                            Dim lTyp As Integer
                            Dim lDatum1, lDatum2 As Date
                            Dim aParts() As String = l.Split(Chr(59))
                            If aParts.Count = 8 Then
                                If String.IsNullOrEmpty(aParts(1)) Then
                                    Continue Do
                                End If
                                If Not String.IsNullOrEmpty(aParts(2)) Then
                                    DatumZoSuboru = New DateTime(aParts(2).Substring(0, 4).ToInteger, aParts(2).Substring(4, 2).ToInteger, aParts(2).Substring(6, 2).ToInteger)
                                Else
                                    If Not String.IsNullOrEmpty(aParts(5)) Then
                                        DatumZoSuboru = New DateTime(aParts(5).Substring(0, 4).ToInteger, aParts(5).Substring(4, 2).ToInteger, aParts(5).Substring(6, 2).ToInteger)
                                    Else
                                        DatumZoSuboru = New DateTime(ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger, ImpUow.AplikaciaData.ROT.Obdobie, 1)
                                    End If
                                End If
                                If DatumZoSuboru.Month <> ImpUow.AplikaciaData.ROT.Obdobie AndAlso DatumZoSuboru.Year <> ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger Then
                                    Continue Do
                                End If
                                lPP = ImpUow.FindObject(Of EcoSun.Data.tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", NameOf(EcoSun.Data.tPamPracovnyPomer.Cislo)), CInt(aParts(0))))
                                If lPP Is Nothing Then
                                    Continue Do
                                End If
                                TestDictDoch(lPP, lImpPP)
                                lHodnota = EcoSun.Data.FunkciePamEcosun.ParseCislo(aParts(3))
                                lTyp = CInt(aParts(1))
                                If Not String.IsNullOrEmpty(aParts(2)) Then
                                    lDatum1 = New DateTime(aParts(2).Substring(0, 4).ToInteger, aParts(2).Substring(4, 2).ToInteger, aParts(2).Substring(6, 2).ToInteger)
                                Else
                                    lDatum1 = Date.MinValue
                                End If
                                If Not String.IsNullOrEmpty(aParts(2)) Then
                                    lDatum2 = New DateTime(aParts(2).Substring(0, 4).ToInteger, aParts(2).Substring(4, 2).ToInteger, aParts(2).Substring(6, 2).ToInteger)
                                Else
                                    lDatum2 = Date.MinValue
                                End If
                                ZapisVetuZoSuboruDochadzky(lImportData, lPP.Cislo, lTyp.ToString, lDatum1, lDatum2, lHodnota, lPoznamky)
                            Else
                                Fw.Win.Info.Vystraha("Štruktúra súboru nezodpovedá požadovanému súboru!")
                                Exit Do
                            End If
                        End If
                    Loop Until l Is Nothing
                End Using
            ' Lines are semicolon-separated with at least four fields: number, type, date and
            ' value. A date with a dot is parsed with sk-SK rules; otherwise its digits are read
            ' as day (positions 0-1), month (2-3) and year (4-7). An empty date gives the first
            ' day of the period. No note is read.
            Case EcoSun.Data.enumDochadzkovySystem.TransVydo
                Using sr As System.IO.StreamReader = New System.IO.StreamReader(lImportSubor)
                    Dim l As String
                    lImportData = New ImportovanySubor
                    Dim lImpPP As New ImportovanePP
                    Dim DatumZoSuboru As Date
                    Dim lPP As EcoSun.Data.tPamPracovnyPomer
                    Dim lPoznamky As String = String.Empty
                    Dim lRiadok As Integer = 0
                    Do
                        l = sr.ReadLine()
                        lRiadok += 1
                        DatumZoSuboru = Nothing
                        If l Is Nothing Then
                            Exit Do
                        End If
                        Dim lHodnota As Decimal
                        Dim lTyp As Integer
                        Dim lDatum1, lDatum2 As Date
                        Dim aParts() As String = l.Split(Chr(59))
                        If aParts.Count < 4 Then
                            Fw.Win.Info.Vystraha("Súbor nezodpovedá požadovanej štruktúre!")
                            Exit Do
                        Else
                            If String.IsNullOrEmpty(aParts(1)) Then
                                Continue Do
                            End If
                            If Not String.IsNullOrEmpty(aParts(2)) Then
                                If aParts(2).Contains(".") Then
                                    DatumZoSuboru = Date.Parse(aParts(2), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                                Else
                                    DatumZoSuboru = New DateTime(aParts(2).Substring(4, 4).ToInteger, aParts(2).Substring(2, 2).ToInteger, aParts(2).Substring(0, 2).ToInteger)
                                End If
                            Else
                                DatumZoSuboru = New DateTime(ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger, ImpUow.AplikaciaData.ROT.Obdobie, 1)
                            End If
                            If DatumZoSuboru.Month <> ImpUow.AplikaciaData.ROT.Obdobie AndAlso DatumZoSuboru.Year <> ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger Then
                                Continue Do
                            End If
                            lPP = ImpUow.FindObject(Of EcoSun.Data.tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", NameOf(EcoSun.Data.tPamPracovnyPomer.Cislo)), CInt(aParts(0))))
                            If lPP Is Nothing Then
                                Continue Do
                            End If
                            TestDictDoch(lPP, lImpPP)
                            lHodnota = EcoSun.Data.FunkciePamEcosun.ParseCislo(aParts(3))
                            lTyp = CInt(aParts(1))
                            If Not String.IsNullOrEmpty(aParts(2)) Then
                                If aParts(2).Contains(".") Then
                                    lDatum1 = Date.Parse(aParts(2), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                                Else
                                    lDatum1 = New DateTime(aParts(2).Substring(4, 4).ToInteger, aParts(2).Substring(2, 2).ToInteger, aParts(2).Substring(0, 2).ToInteger)
                                End If
                            Else
                                lDatum1 = Date.MinValue
                            End If
                            If Not String.IsNullOrEmpty(aParts(2)) Then
                                If aParts(2).Contains(".") Then
                                    lDatum2 = Date.Parse(aParts(2), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                                Else
                                    lDatum2 = New DateTime(aParts(2).Substring(4, 4).ToInteger, aParts(2).Substring(2, 2).ToInteger, aParts(2).Substring(0, 2).ToInteger)
                                End If
                            Else
                                lDatum2 = Date.MinValue
                            End If
                            ZapisVetuZoSuboruDochadzky(lImportData, lPP.Cislo, lTyp.ToString, lDatum1, lDatum2, lHodnota, lPoznamky)
                        End If
                    Loop Until l Is Nothing
                End Using
            ' Lines are comma-separated in the same field order as TransVydo. A date with a slash
            ' is parsed with en-US rules (month/day/year), one with a dot with sk-SK rules
            ' (day.month.year), and otherwise as ddMMyyyy digits.
            Case EcoSun.Data.enumDochadzkovySystem.AbacusTime
                Using sr As System.IO.StreamReader = New System.IO.StreamReader(lImportSubor)
                    Dim l As String
                    lImportData = New ImportovanySubor
                    Dim lImpPP As New ImportovanePP
                    Dim DatumZoSuboru As Date
                    Dim lPP As EcoSun.Data.tPamPracovnyPomer
                    Dim lPoznamky As String = String.Empty
                    Dim lRiadok As Integer = 0
                    Do
                        l = sr.ReadLine()
                        lRiadok += 1
                        DatumZoSuboru = Nothing
                        If l Is Nothing Then
                            Exit Do
                        End If
                        Dim lHodnota As Decimal
                        Dim lTyp As Integer
                        Dim lDatum1, lDatum2 As Date
                        Dim aParts() As String = l.Split(Chr(44))
                        If aParts.Count < 4 Then
                            Fw.Win.Info.Vystraha("Súbor nezodpovedá požadovanej štruktúre!")
                            Exit Do
                        Else
                            If String.IsNullOrEmpty(aParts(1)) Then
                                Continue Do
                            End If
                            ' Skips lines whose first field is not numeric, such as a title line,
                            ' before CInt runs on that field below.
                            If Not IsNumeric(aParts(0)) Then
                                Continue Do
                            End If
                            If Not String.IsNullOrEmpty(aParts(2)) Then
                                If aParts(2).Contains("/") Then
                                    DatumZoSuboru = Date.Parse(aParts(2), System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
                                Else
                                    If aParts(2).Contains(".") Then
                                        DatumZoSuboru = Date.Parse(aParts(2), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                                    Else
                                        DatumZoSuboru = New DateTime(aParts(2).Substring(4, 4).ToInteger, aParts(2).Substring(2, 2).ToInteger, aParts(2).Substring(0, 2).ToInteger)
                                    End If
                                End If
                            Else
                                DatumZoSuboru = New DateTime(ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger, ImpUow.AplikaciaData.ROT.Obdobie, 1)
                            End If
                            If DatumZoSuboru.Month <> ImpUow.AplikaciaData.ROT.Obdobie AndAlso DatumZoSuboru.Year <> ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger Then
                                Continue Do
                            End If
                            lPP = ImpUow.FindObject(Of EcoSun.Data.tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", NameOf(EcoSun.Data.tPamPracovnyPomer.Cislo)), CInt(aParts(0))))
                            If lPP Is Nothing Then
                                Continue Do
                            End If
                            TestDictDoch(lPP, lImpPP)
                            lHodnota = EcoSun.Data.FunkciePamEcosun.ParseCislo(aParts(3))
                            lTyp = CInt(aParts(1))
                            If Not String.IsNullOrEmpty(aParts(2)) Then
                                If aParts(2).Contains("/") Then
                                    lDatum1 = Date.Parse(aParts(2), System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
                                Else
                                    If aParts(2).Contains(".") Then
                                        lDatum1 = Date.Parse(aParts(2), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                                    Else
                                        lDatum1 = New DateTime(aParts(2).Substring(4, 4).ToInteger, aParts(2).Substring(2, 2).ToInteger, aParts(2).Substring(0, 2).ToInteger)
                                    End If
                                End If
                            Else
                                lDatum1 = Date.MinValue
                            End If
                            If Not String.IsNullOrEmpty(aParts(2)) Then
                                If aParts(2).Contains("/") Then
                                    lDatum2 = Date.Parse(aParts(2), System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
                                Else
                                    If aParts(2).Contains(".") Then
                                        lDatum2 = Date.Parse(aParts(2), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                                    Else
                                        lDatum2 = New DateTime(aParts(2).Substring(4, 4).ToInteger, aParts(2).Substring(2, 2).ToInteger, aParts(2).Substring(0, 2).ToInteger)
                                    End If
                                End If
                            Else
                                lDatum2 = Date.MinValue
                            End If
                            ZapisVetuZoSuboruDochadzky(lImportData, lPP.Cislo, lTyp.ToString, lDatum1, lDatum2, lHodnota, lPoznamky)
                        End If
                    Loop Until l Is Nothing
                End Using
        End Select
        ' Runs even when no Case matched or nothing was parsed; SpracovanieDochadzky does nothing
        ' for an empty list.
        SpracovanieDochadzky()
    End Sub
#End Region
#Region "Naplnenie dictionary nacitavanie z txt suboru"
    ''' <summary>
    ''' Adds the employment to DictImportovanePP unless an entry with the same Oid already exists.
    ''' The ByRef structure is overwritten with the new entry, and the ByRef employment is only
    ''' read. The scan is linear, so its cost grows with the number of distinct employments.
    ''' </summary>
    Private Sub TestDictDoch(ByRef lImportPP As Data.tPamPracovnyPomer, ByRef lImportovanePP As ImportovanePP)
        Dim lExistujeVDict As Boolean = False
        For i As Integer = 0 To DictImportovanePP.Count - 1
            Dim exPP As EcoSun.Data.tPamPracovnyPomer = DictImportovanePP(i).PracovnyPomer
            If exPP.Oid = lImportPP.Oid Then
                lExistujeVDict = True
                Exit For
            End If
        Next
        If Not lExistujeVDict Then
            lImportovanePP = New ImportovanePP
            lImportovanePP.PracovnyPomer = lImportPP
            lImportovanePP.Importovat = True
            DictImportovanePP.Add(lImportovanePP)
        End If
    End Sub

    ''' <summary>
    ''' Single-date form: appends one row with DatumDo left at its default. lImportData is replaced
    ''' by the new row, so the caller's variable holds the last row appended.
    ''' </summary>
    Private Sub ZapisVetuZoSuboruDochadzky(ByRef lImportData As ImportovanySubor, lCislo As Integer, lKod As String, lDatumZoSuboru As Date, lHodnota As Decimal, lPoznamka As String)
        lImportData = New ImportovanySubor
        lImportData.Cislo = lCislo
        lImportData.Kod = lKod
        lImportData.Datum = lDatumZoSuboru
        lImportData.Hodnota = lHodnota
        lImportData.Poznamka = lPoznamka
        DictImportovanySubor.Add(lImportData)
    End Sub
    ''' <summary>
    ''' From-to form for sources with two dates. MSAccess rows reach the range branch of
    ''' SpracovanieDochadzky only through this overload, and only when the two dates differ.
    ''' </summary>
    Private Sub ZapisVetuZoSuboruDochadzky(ByRef lImportData As ImportovanySubor, lCislo As Integer, lKod As String, lDatumOD As Date, lDatumDO As Date, lHodnota As Decimal, lPoznamka As String)
        lImportData = New ImportovanySubor
        lImportData.Cislo = lCislo
        lImportData.Kod = lKod
        lImportData.Datum = lDatumOD
        lImportData.DatumDo = lDatumDO
        lImportData.Hodnota = lHodnota
        lImportData.Poznamka = lPoznamka
        DictImportovanySubor.Add(lImportData)
    End Sub
#End Region
#Region "Spracovanie dochadzky"
    ''' <summary>
    ''' Turns the parsed rows into payroll records with the application logic off, after deleting
    ''' earlier imports. A row whose code is in the pipe list becomes an absence; any other row
    ''' becomes a deviation through ZapisOdchylku. For absences, the inner j loop walks over the
    ''' same employee's and code's rows on consecutive whole days. It then sets i to the last row
    ''' consumed, so one absence covers the whole run.
    ''' </summary>
    Private Sub SpracovanieDochadzky()
        If DictImportovanySubor.Count > 0 Then
            Dim lPP As EcoSun.Data.tPamPracovnyPomer
            Dim lPriznakNepritomnosti As EcoSun.Data.enumDruhNepritomnosti
            Dim lPKxDen As IEnumerable(Of EcoSun.Data.tPlanovaciKalendarDni) 'Riadky planovacieho kalendara pre dany den
            Dim lMes As Date
            Dim lNepritomnost As EcoSun.Data.tPamNepritomnost
            Dim lHodinovaNepritomnost As Boolean
            Dim lZnamkaDnaNepritomnosti As String
            Dim lPocetHodinNepritomnosti As Decimal
            Dim lMzda As Decimal
            ' Application logic in ImpUow stays off for the whole pass and is switched back on
            ' only at the end of this If block.
            ImpUow.AplikacnaLogikaVypnuta = True

            ' The sort key is text: number, code and yyyyMMdd concatenated. Within one number and
            ' code the rows therefore run in date order, which the consecutive-day merge relies
            ' on. Numbers compare as text, so employee 12 sorts before employee 9.
            DictImportovanySubor = DictImportovanySubor.OrderBy(Function(x) x.Cislo.ToString + x.Kod + x.Datum.ToString("yyyyMMdd")).ToList()
            ' Must run after parsing, because it deletes only for employments in
            ' DictImportovanePP, and before any record is created, because its filters would also
            ' match the new records.
            ZmazanieUzImportovanejDochadzky()
            lPP = Nothing
            ' Days of every calendar with OdDatum in the current period are loaded once, and the
            ' per-day checks below query this list instead of the database.
            Dim lKolekciaKalendarov As DevExpress.Xpo.XPQuery(Of EcoSun.Data.tPlanovaciKalendarDni) = New DevExpress.Xpo.XPQuery(Of EcoSun.Data.tPlanovaciKalendarDni)(ImpUow)
            Dim pkDni As List(Of EcoSun.Data.tPlanovaciKalendarDni) = (From a In lKolekciaKalendarov
                                                                       Where a.OdDatum.Month = AplikaciaData.ROT.Obdobie And
                                                                    a.OdDatum.Year = CInt(AplikaciaData.ROT.AppRok.Rok)).ToList
            lPKxDen = Nothing
            lNepritomnost = Nothing
            lHodinovaNepritomnost = False
            lZnamkaDnaNepritomnosti = String.Empty
            lPocetHodinNepritomnosti = 0
            lMzda = 0

            Me.BMemoEditPriebeh.Text = "Priebeh importu z dochádzkového systému:" + vbNewLine
            For i As Integer = 0 To DictImportovanySubor.Count - 1
                ' Each row looks up its employment again in ImpUow, so writes never use objects
                ' from a reader's other unit of work. Rows without a match are skipped.
                lPP = ImpUow.FindObject(Of EcoSun.Data.tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cislo=?", DictImportovanySubor(i).Cislo))
                If lPP Is Nothing Then
                    Continue For
                End If
                Me.BMemoEditPriebeh.Text += String.Format("{0} ({1}) - {2} - {3}{4}", lPP.Zamestnanec.PriezviskoMenoTitul, lPP.Cislo, DictImportovanySubor(i).Kod, DictImportovanySubor(i).Datum.ToShortDateString, vbNewLine)
                Me.BMemoEditPriebeh.ScrollToCaret()

                ' A code is an absence when |code| occurs in this pipe list: 1003 gives |1003|,
                ' which is found, so it becomes an absence; 127 gives |127|, which is not, so it
                ' becomes a deviation. The ElseIf repeats the same list, so the two copies must be
                ' kept identical.
                If Not "|514|519|3009|2|1002||3|1003|4|1004|5|1005|6|9|1009|10|1010|16|1016|19|1019|17|1017|18|1018|1418|11|1011|211|21011|12|1012|13|14|1014|15|1015|1511|1512|26|1026|2026|2036|36|1036|86|1086|".Contains(String.Concat("|", DictImportovanySubor(i).Kod.ToString, "|")) Then
                    lMzda = 0
                    ' A 127 row takes the Hodnota of the first 126 row for the same employee as
                    ' its second value. The 126 rows are then skipped, so they are never booked on
                    ' their own. A 2150 row uses its day of month instead, so a row dated on the
                    ' 17th gives 17.
                    If DictImportovanySubor(i).Kod = "127" Then
                        Dim result As List(Of ImportovanySubor) = DictImportovanySubor.FindAll(Function(x) x.Kod = "126" And x.Cislo = lPP.Cislo)
                        If result.Count > 0 Then
                            lMzda = result(0).Hodnota
                        End If
                    ElseIf DictImportovanySubor(i).Kod = "2150" Then
                        If DictImportovanySubor(i).Datum <> Nothing Then
                            lMzda = DictImportovanySubor(i).Datum.Day
                        End If
                    End If
                    If DictImportovanySubor(i).Kod = "126" Then
                        Continue For
                    End If
                    ' lMzda 0 means no override, so ZapisOdchylku falls back to the parameter's
                    ' value.
                    ZapisOdchylku(ImpUow, lPP, DictImportovanySubor(i), lMzda)
                ElseIf "|514|519|3009|2|1002||3|1003|4|1004|5|1005|6|9|1009|10|1010|16|1016|19|1019|17|1017|18|1018|1418|11|1011|211|21011|12|1012|13|14|1014|15|1015|1511|1512|26|1026|2026|2036|36|1036|86|1086|".Contains(String.Concat("|", DictImportovanySubor(i).Kod.ToString, "|")) Then
                    lNepritomnost = Nothing
                    PriradDruhNepritomnosti(lPriznakNepritomnosti, DictImportovanySubor(i))

                    If Not String.IsNullOrEmpty(DictImportovanySubor(i).Poznamka) Then
                        If DictImportovanySubor(i).Poznamka.Trim = "P" Then 'Ak existuje zaznam s priznakom "P" znamena to, ze nepritomnost pokracuje aj v dalsom mesiaci. V tomto pripade teda nepritomnosti ako takej nehladame koniec a nezatvarame ju, iba hladame existujuci zaznam a pridavame pocet hodin............
                            lNepritomnost = ImpUow.FindObject(Of EcoSun.Data.tPamNepritomnost)(DevExpress.Data.Filtering.CriteriaOperator.Parse("PracPomer=? And DruhNepritomnosti=? And (ObdobieDo<? Or ObdobieDo IS NULL)", lPP, lPriznakNepritomnosti, New Date(1900, 1, 1)))
                            ' When no open absence of that kind exists, the P row is dropped
                            ' entirely.
                            If lNepritomnost Is Nothing Then
                                Continue For
                            End If
                        End If
                    End If

                    ' Start date of any absence created from this row or from the run that begins
                    ' with it.
                    Dim DatumOdMinDruhaNep As Date = DictImportovanySubor(i).Datum

                    ' Only MSAccess rows carry a separate end date. When Datum and DatumDo differ,
                    ' the row is handled alone as a range and never merged. A row with both dates
                    ' empty is skipped, an end alone closes the open absence of that kind, and a
                    ' start creates a new imported absence with both dates.
                    If PamNastaveniaGlobal.DochadzkovySystem = EcoSun.Data.enumDochadzkovySystem.MSAccess AndAlso DictImportovanySubor(i).Datum <> DictImportovanySubor(i).DatumDo Then
                        If DictImportovanySubor(i).Datum = Nothing AndAlso DictImportovanySubor(i).DatumDo = Nothing Then
                            Continue For
                        ElseIf DictImportovanySubor(i).Datum = Nothing AndAlso DictImportovanySubor(i).DatumDo <> Nothing Then
                            lNepritomnost = ImpUow.FindObject(Of EcoSun.Data.tPamNepritomnost)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tPamNepritomnost.PracPomer)}=? And 
																									{NameOf(EcoSun.Data.tPamNepritomnost.DruhNepritomnosti)}=? And 
																									({NameOf(EcoSun.Data.tPamNepritomnost.ObdobieDo)}<? Or {NameOf(EcoSun.Data.tPamNepritomnost.ObdobieDo)} IS NULL)", lPP.Oid, lPriznakNepritomnosti, New Date(1950, 1, 1)))
                            If lNepritomnost IsNot Nothing Then
                                lNepritomnost.ObdobieDo = DictImportovanySubor(i).DatumDo
                            End If
                        ElseIf DictImportovanySubor(i).Datum <> Nothing Then
                            ' Sets ImportDochadzky, SposobZadania and the entry month and year, so
                            ' ZmazanieUzImportovanejDochadzky finds this absence on the next
                            ' import.
                            lNepritomnost = New EcoSun.Data.tPamNepritomnost(ImpUow) With {.PracPomer = lPP, .ObdobieOd = DatumOdMinDruhaNep, .ObdobieDo = DictImportovanySubor(i).DatumDo, .DruhNepritomnosti = lPriznakNepritomnosti, .HodinovaNepritomnost = False, .ImportDochadzky = True, .ImportWinPAM = False, .SposobZadania = EcoSun.Data.enumSposobZadania.Import, .MesiacZadania = ImpUow.AplikaciaData.ROT.Obdobie, .RokZadania = CInt(ImpUow.AplikaciaData.ROT.AppRok.Rok)}
                        End If
                        ImpUow.CommitChanges()
                    Else
                        ' Walks forward from row i. If row j+1 continues the run, Continue For
                        ' moves on to it; otherwise row j ends the run, and the code creates or
                        ' extends the absence and leaves the loop.
                        For j As Integer = i To DictImportovanySubor.Count - 1
                            lMes = DictImportovanySubor(j).Datum
                            ' Decides whether the day is whole. Under NepretrzitaPrevadzka, the
                            ' row is a whole day when the calendar day has 0 hours or exactly the
                            ' row's hours: a calendar day of 12 with a row of 12 is whole, a row
                            ' of 4 is hourly, and a missing calendar day counts as hourly.
                            ' Otherwise the row must equal UvazokHodin / 5, so 37.5 weekly hours
                            ' gives 7.5.
                            If lPP.Parametre.PlanovaciKalendar.NepretrzitaPrevadzka Then
                                lPKxDen = (From a In pkDni
                                            Where a.OdDatum = lMes AndAlso a.Kalendare.Oid = lPP.Parametre.PlanovaciKalendar.Oid).Take(1)
                                If lPKxDen.Count > 0 AndAlso (lPKxDen(0).PocetHodin = 0 OrElse CDbl(DictImportovanySubor(j).Hodnota) = lPKxDen(0).PocetHodin) Then
                                    lHodinovaNepritomnost = False
                                Else
                                    lHodinovaNepritomnost = True
                                End If
                            Else
                                If DictImportovanySubor(j).Hodnota = CDec(lPP.Parametre.UvazokHodin / 5) Then
                                    lHodinovaNepritomnost = False
                                Else
                                    lHodinovaNepritomnost = True
                                End If
                            End If
                            lZnamkaDnaNepritomnosti = DictImportovanySubor(j).Poznamka.Trim
                            lPocetHodinNepritomnosti = DictImportovanySubor(j).Hodnota
                            ' The last row has no successor, so it always ends a run.
                            If j < DictImportovanySubor.Count - 1 Then
                                If lPP.Parametre.PlanovaciKalendar.NepretrzitaPrevadzka Then
                                    Dim lDatumNasledujuci As Date = DictImportovanySubor(j + 1).Datum
                                    Dim lPKxNasledujuciDen As IEnumerable(Of EcoSun.Data.tPlanovaciKalendarDni) = (From d In pkDni Where d.OdDatum = lDatumNasledujuci).Take(1)
                                    If lPKxNasledujuciDen.Count < 1 Then
                                        Continue For
                                    Else
                                        ' Continuation under NepretrzitaPrevadzka: the next row
                                        ' has the same number and code as row i, is dated exactly
                                        ' one day later, and that day counts as whole by the
                                        ' calendar rule.
                                        If DictImportovanySubor(i).Cislo = DictImportovanySubor(j + 1).Cislo And DictImportovanySubor(i).Kod = DictImportovanySubor(j + 1).Kod And lMes.AddDays(1) = lPKxNasledujuciDen(0).OdDatum Then
                                            If lPKxNasledujuciDen.Count > 0 Then
                                                If lPKxNasledujuciDen(0).PocetHodin = 0 OrElse CDbl(DictImportovanySubor(j + 1).Hodnota) = lPKxNasledujuciDen(0).PocetHodin Then
                                                    Continue For
                                                End If
                                            End If
                                        End If
                                    End If
                                Else
                                    ' Continuation for a standard week: same number and code, the
                                    ' next day, and both rows equal to UvazokHodin / 5. With 40
                                    ' weekly hours, rows of 8, 8 and 8 on three consecutive days
                                    ' become one absence, while an 8 followed by a 4 ends the run
                                    ' at the 8. A weekend gap between two rows ends the run.
                                    If DictImportovanySubor(i).Cislo = DictImportovanySubor(j + 1).Cislo And DictImportovanySubor(i).Kod = DictImportovanySubor(j + 1).Kod And
                            lMes.AddDays(1) = DictImportovanySubor(j + 1).Datum And DictImportovanySubor(j + 1).Hodnota = CDec(lPP.Parametre.UvazokHodin / 5) And DictImportovanySubor(j).Hodnota = CDec(lPP.Parametre.UvazokHodin / 5) Then
                                        Continue For
                                    End If
                                End If
                            End If

                            ' Assigning the For variable makes the outer loop resume after the
                            ' last consumed row, so merged rows are not processed again.
                            i = j

                            ' A new absence takes its start, kind and hourly flag from this run,
                            ' with the flag and PocetHodin coming from the run's last row.
                            ' PocetHodin is stored only for hourly absences. An absence found
                            ' through a P mark only has its end moved.
                            If lNepritomnost Is Nothing Then
                                lNepritomnost = New EcoSun.Data.tPamNepritomnost(ImpUow) With {.PracPomer = lPP, .ObdobieOd = DatumOdMinDruhaNep, .DruhNepritomnosti = lPriznakNepritomnosti, .HodinovaNepritomnost = lHodinovaNepritomnost}
                                ' A row marked N leaves the end empty, so the absence stays open
                                ' and a later P row can find it.
                                If lZnamkaDnaNepritomnosti <> "N" Then
                                    lNepritomnost.ObdobieDo = lMes
                                End If
                                If lHodinovaNepritomnost = True Then
                                    lNepritomnost.PocetHodin = lPocetHodinNepritomnosti
                                End If
                                lNepritomnost.ImportDochadzky = True
                                lNepritomnost.ImportWinPAM = False
                                lNepritomnost.SposobZadania = EcoSun.Data.enumSposobZadania.Import
                                lNepritomnost.MesiacZadania = ImpUow.AplikaciaData.ROT.Obdobie
                                lNepritomnost.RokZadania = CInt(ImpUow.AplikaciaData.ROT.AppRok.Rok)
                                ' The description is the enum member name with underscores turned
                                ' into spaces, so Poplatky_od_AKK becomes Poplatky od AKK.
                                lNepritomnost.Popis = lPriznakNepritomnosti.ToString.Replace("_", " ")
                            Else
                                If lZnamkaDnaNepritomnosti <> "N" Then
                                    lNepritomnost.ObdobieDo = lMes
                                End If
                            End If
                            ' Each absence is committed on its own. The first commit of the pass,
                            ' here or in ZapisOdchylku, also saves the deletions marked earlier.
                            ImpUow.CommitChanges()
                            Exit For
                        Next  'j
                    End If
                End If
            Next  'i
            ImpUow.AplikacnaLogikaVypnuta = False
        End If 'ak existuje nejaka polozka v dictionary
    End Sub
#End Region
#Region "Zapis odchylky"
    ''' <summary>
    ''' Adds one row's value to the month's imported deviation for the employment and payroll item,
    ''' creating the deviation when it is missing. The payroll item is found by Kod; when none
    ''' exists, the row is silently dropped. Hodnota2 comes from the import parameter for the code
    ''' and weekday, or for the code alone, and is replaced by in_Hodnota2 when that is not zero.
    ''' </summary>
    Private Sub ZapisOdchylku(ByRef in_uow As EcoSun.Data.UnitOfWorkEcoSun, ByRef in_PracovnyPomer As EcoSun.Data.tPamPracovnyPomer, in_Riadok As ImportovanySubor, Optional in_Hodnota2 As Decimal = 0)
        Dim lOdchylka As EcoSun.Data.tDefiniciaMzdovaPolozka = in_uow.FindObject(Of EcoSun.Data.tDefiniciaMzdovaPolozka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Kod=?", in_Riadok.Kod))
        If lOdchylka Is Nothing Then
            Exit Sub
        End If
        Dim lImportOdchylka As EcoSun.Data.tParImportDochadzka = Nothing
        ' Dated rows look for a parameter matching both the code and the row's DayOfWeek in
        ' DenTyzdna; undated rows look up by code only.
        If in_Riadok.Datum <> Nothing Then
            lImportOdchylka = in_uow.FindObject(Of EcoSun.Data.tParImportDochadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?",
                                                                             NameOf(EcoSun.Data.tParImportDochadzka.Odchylka),
                                                                             NameOf(EcoSun.Data.tDefiniciaMzdovaPolozka.Kod),
                                                                             NameOf(EcoSun.Data.tParImportDochadzka.DenTyzdna)), in_Riadok.Kod, in_Riadok.Datum.DayOfWeek))
        Else
            lImportOdchylka = in_uow.FindObject(Of EcoSun.Data.tParImportDochadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?",
                                                                             NameOf(EcoSun.Data.tParImportDochadzka.Odchylka),
                                                                             NameOf(EcoSun.Data.tDefiniciaMzdovaPolozka.Kod)), in_Riadok.Kod))
        End If
        ' Undated rows are booked on the first day of the current period.
        Dim lDatumOdchylky As Date = in_Riadok.Datum
        If in_Riadok.Datum = Nothing Then
            lDatumOdchylky = New Date(ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger, ImpUow.AplikaciaData.ROT.Obdobie, 1)
        End If
        ' Fallback when no parameter exists for that weekday: the first parameter found with the
        ' code.
        If lImportOdchylka Is Nothing Then
            lImportOdchylka = in_uow.FindObject(Of EcoSun.Data.tParImportDochadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?",
                                                                             NameOf(EcoSun.Data.tParImportDochadzka.Odchylka),
                                                                             NameOf(EcoSun.Data.tDefiniciaMzdovaPolozka.Kod)), in_Riadok.Kod))
        End If

        Dim lPamOdchylka As EcoSun.Data.tPamOdchylky = Nothing
        ' An existing deviation matches on employment, the month and year of the row's date, the
        ' payroll item and SposobZadania Import.
        lPamOdchylka = CType(in_uow.FindObject(GetType(EcoSun.Data.tPamOdchylky), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}.{5}=? And {6}=?",
                                                                                NameOf(EcoSun.Data.tPamOdchylky.PracPomer), NameOf(EcoSun.Data.tPamPracovnyPomer.Oid),
                                                                                NameOf(EcoSun.Data.tPamOdchylky.Mesiac), NameOf(EcoSun.Data.tPamOdchylky.Rok),
                                                                                NameOf(EcoSun.Data.tPamOdchylky.Odchylka), NameOf(EcoSun.Data.tDefiniciaMzdovaPolozka.Oid),
                                                                                NameOf(EcoSun.Data.tPamOdchylky.SposobZadania)), in_PracovnyPomer.Oid, lDatumOdchylky.Month, lDatumOdchylky.Year,
                                                                                lOdchylka.Oid, EcoSun.Data.enumSposobZadania.Import)), EcoSun.Data.tPamOdchylky)
        If lPamOdchylka Is Nothing Then
            lPamOdchylka = New EcoSun.Data.tPamOdchylky(in_uow) With {.PracPomer = in_PracovnyPomer, .Mesiac = lDatumOdchylky.Month, .Rok = lDatumOdchylky.Year, .SposobZadania = EcoSun.Data.enumSposobZadania.Import,
                                                                      .ImportDochadzky = True, .Odchylka = lOdchylka, .Hodnota1 = 0}
        End If
        ' Hodnota1 accumulates, so several rows of one code in one month add up: rows of 2 and 3.5
        ' give 5.5. Hodnota2 is overwritten, not added.
        lPamOdchylka.Hodnota1 += in_Riadok.Hodnota
        ' Priority for Hodnota2: in_Hodnota2 when it is nonzero, else the parameter's Hodnota when
        ' nonzero, else the value the record already held. A parameter of 5 with in_Hodnota2 0
        ' gives 5; a 127 row whose 126 value is 80 gives 80.
        If Not lImportOdchylka Is Nothing AndAlso lImportOdchylka.Hodnota <> 0 Then
            lPamOdchylka.Hodnota2 = lImportOdchylka.Hodnota
        End If
        If in_Hodnota2 <> 0 Then
            lPamOdchylka.Hodnota2 = in_Hodnota2
        End If
        lPamOdchylka.Save()
        ' Commits once per row through the passed unit of work, which is ImpUow in the call shown.
        in_uow.CommitChanges()
    End Sub
#End Region

#End Region
    ''' <summary>
    ''' Runs on a click of the editor's button, whatever the handler name says. The dialog starts in
    ''' the configured import folder when the lookup shows MSAccess, otherwise in DefaultAdresar or
    ''' Documents. The filter follows the global setting; for AktivST it offers AM plus the year and
    ''' two-digit month, matching NastavImportovanySubor. The chosen path goes to fi and to the
    ''' editor text.
    ''' </summary>
    Private Sub BButtonEditImportovanySubor_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditImportovanySubor.ButtonClick
        Dim lopenFileDialog As New OpenFileDialog
        Dim lNazov As String
        Dim lCesta As String
        Dim lStream As System.IO.Stream
        If CInt(BEnumGridLookUpEditDochadzkovySystem.EditValue) = EcoSun.Data.enumDochadzkovySystem.MSAccess Then
            lCesta = PamNastaveniaGlobal.AdresaImportuDoch
        Else
            If Not String.IsNullOrEmpty(DefaultAdresar) Then
                lCesta = Retazce.AddBs(DefaultAdresar)
            Else
                lCesta = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
            End If
        End If
        lopenFileDialog.InitialDirectory = lCesta
        If PamNastaveniaGlobal.DochadzkovySystem = EcoSun.Data.enumDochadzkovySystem.MSAccess Then
            lopenFileDialog.Filter = "TXT súbor(* .txt)|*.txt"
        ElseIf PamNastaveniaGlobal.DochadzkovySystem = EcoSun.Data.enumDochadzkovySystem.AktivST Then
            lopenFileDialog.Filter = String.Format("CSV súbor (AM{0}{1}*.csv)|AM{0}{1}*.csv|TXT súbor(* .txt)|*.txt", AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"))
        Else
            lopenFileDialog.Filter = "CSV súbor (*.csv)|*.csv|TXT súbor(* .txt)|*.txt"
        End If
        lopenFileDialog.FilterIndex = 1
        lopenFileDialog.RestoreDirectory = True
        lopenFileDialog.Multiselect = False
        If lopenFileDialog.ShowDialog() = DialogResult.OK Then
            Dim lPocetSuborov As Integer = lopenFileDialog.FileNames.Length
            If lPocetSuborov = 1 Then
                ' The file is opened and closed right away, only to confirm it can be opened
                ' before its path is taken.
                lStream = lopenFileDialog.OpenFile
                If (Not (lStream Is Nothing)) Then
                    lNazov = lopenFileDialog.FileName
                    Me.fi = New System.IO.FileInfo(lNazov)
                    Me.BButtonEditImportovanySubor.Text = fi.FullName
                    lStream.Close()
                    lStream.Dispose()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the form; records already committed stay saved.
    ''' </summary>
    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Me.Close()
    End Sub

End Class
End Namespace
