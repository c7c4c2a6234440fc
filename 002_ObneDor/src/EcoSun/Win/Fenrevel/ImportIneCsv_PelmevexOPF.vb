' Imports semicolon-separated CSV files from one directory, either as order documents with items
' or as due-date updates to existing invoices, and then moves each processed file into a Zaloha
' subfolder. The constructor's odkial value, kept in odkialOVOD, picks the document class, the
' movement code and the column layout throughout. opravaSplatnost, set by the two buttons, makes
' ImportSpusti send every file to ImportSplatnost or to ImportCSV. ImportCSV groups consecutive
' rows by column 0, calling VytvorHlavicku for each new group and VytvorPolozku for every row;
' VytvorHlavicku sets opakovane, which VytvorPolozku then reads. Option Compare Text makes the =
' and <> string tests in this file case-insensitive.
Option Compare Text
Imports System.IO
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports TaxisDrvAPI
Namespace EcoSun.Win.Fenrevel
''' <summary>
''' An import needs a selection in all three lookups, because VytvorHlavicku and VytvorPolozku cast
''' their EditValue and read Oid, which throws when nothing is selected.
''' </summary>
Public Class ImportIneCsv_PelmevexOPF
    Inherits bXtraForm

    ''' <summary>
    ''' Holds "novy" or "stary" as last set by VytvorHlavicku, so it describes the header of the row
    ''' currently being imported; VytvorPolozku reads it to decide whether to reuse an item.
    ''' </summary>
    Dim opakovane As String

    ''' <summary>
    ''' InitValues and VytvorHlavicku treat any value other than "OV" as the 400 movement branch,
    ''' while the column choices test "OV" and "OD" explicitly.
    ''' </summary>
    Dim odkialOVOD As String

    Dim lObjektImportu As XPObjectObneDor
    Dim ParZatazenkaP As String


    Dim ZatazenkyCisla As String
    ''' <summary>
    ''' Both buttons assign this before calling ImportSpusti, so it applies to every file of one
    ''' run.
    ''' </summary>
    Dim opravaSplatnost As Boolean = False

    ''' <summary>
    ''' Zero-based positions in a row split on ";" for the "OD" layout; the "OV" layout below has
    ''' each one column further right.
    ''' </summary>
    Private Const index_objD_cisloExternejObj As Integer = 11
    Private Const index_objD_poznamka As Integer = 12

    ''' <summary>
    ''' ImportSplatnost also reads index_objV_poznamka (13) as its due-date column, whatever
    ''' odkialOVOD holds.
    ''' </summary>
    Private Const index_objV_cisloExternejObj As Integer = 12
    Private Const index_objV_poznamka As Integer = 13

    Public Sub New()
        ' toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' odkial must be stored before InitValues runs, because InitValues chooses the document-type
    ''' filters from it.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Global.ObneDor.Fw.Win.AplikaciaWin, odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        ' toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()

        ' Inicializácie po InitializeComponent() volaní.
        odkialOVOD = odkial
        ZatazenkyCisla = ""
        lObjektImportu = objektImportu
        InitValues()
        If Global.ObneDor.Fw.Win.AplikaciaWin.MainForm IsNot Nothing Then
            Me.Icon = Global.ObneDor.Fw.Win.AplikaciaWin.MainForm.Icon
        End If
        Dim Uow = New UnitOfWorkEcoSun(AplikaciaData)
        ' Prefills the import directory with the configured ZatazenkaCesta plus "\out"; a separate
        ' unit of work is opened just to read that setting.
        BButtonEditAdresar.Text = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta & "\out"
    End Sub

    ''' <summary>
    ''' Binds the warehouse lookup to every tSklad, and binds both document-type lookups to types
    ''' filtered by movement code: 450 and 465 for "OV", otherwise 400 and 415.
    ''' </summary>
    Private Sub InitValues()
        Dim Uow = New UnitOfWorkEcoSun(AplikaciaData)

        Dim llSkladList = New XPCollectionSun(Uow, GetType(tSklad))
        SpolFun.BindXpoLookup(BLookUpEditSklad, "Cislo", llSkladList, "Oid", New String() {"Cislo", "Nazov"})

        Dim lTypDokladuList As XPCollectionSun
        Dim lTypDokladuEUList As XPCollectionSun

        If odkialOVOD = "OV" Then
            lTypDokladuList = New XPCollectionSun(Uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 450"), New SortProperty(-1) {})
            lTypDokladuEUList = New XPCollectionSun(Uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 465"), New SortProperty(-1) {})
        Else
            lTypDokladuList = New XPCollectionSun(Uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 400"), New SortProperty(-1) {})
            lTypDokladuEUList = New XPCollectionSun(Uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 415"), New SortProperty(-1) {})
        End If

        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", lTypDokladuList, "Oid", New String() {"Kod", "Nazov"})
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEU, "Kod", lTypDokladuEUList, "Oid", New String() {"Kod", "Nazov"})

    End Sub

    ''' <summary>
    ''' Rejects an empty or nonexistent directory and puts focus back on the directory editor so the
    ''' user can correct it.
    ''' </summary>
    Private Function Validator() As Boolean

        If BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If

        If My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) = False Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns True only when the directory checks pass, at least one CSV exists and every file
    ''' imports; a failing file does not stop the loop, and its message is appended to pTextNavrat.
    ''' </summary>
    Public Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        ImportSpusti = True
        Dim textNavratSub As String = String.Empty
        pTextNavrat = String.Empty
        Dim ldiAktualnyAdresar As New DirectoryInfo(pAdresar)
        ' Backups go into a Zaloha subfolder of the import directory, which is created when
        ' missing; a failure to create it aborts the run before any file is touched.
        Dim ldiZalohaAdresar As New DirectoryInfo(IO.Path.Combine(ldiAktualnyAdresar.FullName, "Zaloha"))
        Dim laSubory As FileInfo()

        If Subory.AdresarKontrola(ldiAktualnyAdresar.FullName) = False Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", ldiAktualnyAdresar.FullName)
            Return False
        End If
        If Subory.AdresarKontrolaVytvor(ldiZalohaAdresar.FullName) = False Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", ldiZalohaAdresar.FullName)
            Return False
        End If
        ' Only *.csv files directly in the directory are taken, so files already moved into Zaloha
        ' are not imported again.
        laSubory = ldiAktualnyAdresar.GetFiles("*.csv", SearchOption.TopDirectoryOnly)

        If laSubory.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne CSV súbory!", ldiAktualnyAdresar.FullName)
            Return False
        End If


        Dim lSubor As FileInfo
        Dim ucetNespr As Integer
        ' ucetNespr counts files whose handler returned True, which is the number reported at the
        ' end.
        For Each lSubor In laSubory


            textNavratSub = String.Empty
            If opravaSplatnost = True Then
                If Not ImportSplatnost(lSubor, ldiAktualnyAdresar, ldiZalohaAdresar, textNavratSub) Then
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, textNavratSub, vbCrLf)
                    ImportSpusti = False
                Else
                    ucetNespr += 1
                End If
            Else
                If Not ImportCSV(lSubor, ldiAktualnyAdresar, ldiZalohaAdresar, textNavratSub) Then
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, textNavratSub, vbCrLf)
                    ImportSpusti = False
                Else
                    ucetNespr += 1
                End If
            End If

        Next

        ' For example, one failing file with message M and two successes give M, CRLF, CRLF and
        ' "Počet naimportovaných súborov: 2."; with no failures, the leading CRLF is removed by
        ' the Trim below.
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, ucetNespr)

        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)
    End Function

    ''' <summary>
    ''' Reads the whole file, imports rows grouped by order number in column 0 into one unit of
    ''' work, commits each finished group, then replaces any earlier backup of the same name and
    ''' moves the file into Zaloha. Conversion or indexing errors on a row are not caught here and
    ''' leave through ImportSpusti.
    ''' </summary>
    Private Function ImportCSV(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim suborJeOK As Boolean = True
        Dim stableka As String
        Dim ucetPolozN As Integer = 0
        pTextNavrat = String.Empty
        Dim ldiZalohaSubor As New FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSubor As New FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        Dim pocetR As Integer

        If lSubor.Exists = False Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSubor.FullName)
            Return False
        End If

        ' A read failure is turned into an empty string, so it is reported with the same message
        ' as an empty file.
        Try
            stableka = Subory.FileToStr(lSubor.FullName)
        Catch ex As Exception
            stableka = String.Empty
        End Try

        If stableka.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSubor.FullName)
            Return False
        End If

        ' The progress total is the number of CR characters, so a file without a final line break
        ' has one row more than pocetR.
        pocetR = Retazce.PocetVyskytov(stableka, vbCr)

        Global.ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, pocetR.ToString, -1, True)

        ' One unit of work spans the file, so each CommitChanges also saves organizations and
        ' cards created for that group.
        Dim Uow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim actualHlavickaFA As tDokladOPF = Nothing
        Dim actualPolozkaFA As tPolOPF = Nothing
        Dim actualPolozkaObj As tPolOPF = Nothing
        Dim actualCDOBJ As String = "" 'ulozene cislo DO objednavky na prepracovanie polozky krizom
        Dim zapamatanePFCdoOBJ As String = ""

        ' Splitting on CR and trimming CR/LF removes the LF of CRLF line ends; blank lines are
        ' skipped and not counted.
        For Each lRiadok In stableka.Split(vbCr)
            lRiadok = lRiadok.Trim(vbCrLf.ToCharArray)
            If lRiadok = "" Then
                Continue For
            End If
            ucetPolozN += 1
            ' Keeps the progress counter within the total; for example, a third row with pocetR =
            ' 2 is shown as 1.
            If ucetPolozN > pocetR Then
                ucetPolozN = pocetR - 1
            End If

            ' Every row reaching this line must have at least nine columns, because the progress
            ' text reads columns 8 and 2.
            Global.ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Format("Pelmevex {0}/{1}: FV {2}/{3}: ", ucetPolozN, pocetR, lRiadok.Split(";")(8), lRiadok.Split(";")(2)), String.Empty, String.Empty, ucetPolozN)

            'skip objednavky
            If (lRiadok.Split(";")(0).ToLower.Contains("objednávka")) Or (lRiadok.Split(";")(0).ToLower.Contains("objednavka")) Then
                Continue For
            End If

            Dim jeNoveCisloDokladu As Boolean = True
            ' The empty starting value makes the first data row open a header; later a change in
            ' column 0 closes the previous group, whose number must parse as Int64.
            If zapamatanePFCdoOBJ <> lRiadok.Split(";")(0) Then 'COD oddelovac PF, Cv pri riadkovani v dokladoch zostava rovnaky
                If Not actualHlavickaFA Is Nothing Then
                    actualHlavickaFA.Prepocet()
                    ' The previous group is recalculated first; after that, logic is switched off
                    ' before the order numbers are set, the balance is recalculated and the group
                    ' is committed.
                    actualHlavickaFA.AplikacnaLogikaVypnuta = True
                    actualHlavickaFA.CisloOBJ = Convert.ToInt64(zapamatanePFCdoOBJ)
                    actualHlavickaFA.CisloKV = actualCDOBJ
                    actualHlavickaFA.SaldoPrepocet()
                    Uow.CommitChanges()
                End If

                ' VytvorHlavicku returns either a new document or an existing one with the same
                ' order number and movement code, so a number seen again in a later group extends
                ' the saved document.
                actualHlavickaFA = VytvorHlavicku(Uow, pSubor.Name, lRiadok)
                ' This also runs for a document that already existed, so its Poznamka2 is
                ' overwritten. For example, row 7 gives "Import Pelmevex 0007".
                actualHlavickaFA.Poznamka2 = "Import Pelmevex " & ucetPolozN.ToString("0000")

            End If

            ' Column 0 is remembered only after an item is added, which is what the next row's
            ' group test compares against.
            If Not actualHlavickaFA Is Nothing Then
                actualPolozkaFA = VytvorPolozku(Uow, lRiadok, actualHlavickaFA)
                actualHlavickaFA.Polozky.Add(actualPolozkaFA)
                zapamatanePFCdoOBJ = lRiadok.Split(";")(0)
                actualCDOBJ = lRiadok.Split(";")(0)
            End If
        Next


        ' Flushes the last group, which the in-loop test never closes because no later row changes
        ' column 0.
        If Not actualHlavickaFA Is Nothing Then
            actualHlavickaFA.Prepocet()
            actualHlavickaFA.AplikacnaLogikaVypnuta = True
            actualHlavickaFA.CisloOBJ = Convert.ToInt64(zapamatanePFCdoOBJ)
            actualHlavickaFA.CisloKV = actualCDOBJ
            actualHlavickaFA.SaldoPrepocet()
            Uow.CommitChanges()
        End If


        Global.ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)

        'zalohovanie
        Subory.SuborVymaz(ldiZalohaSubor.FullName)
        'presun
        Try
            ' FileInfo.MoveTo throws when the target exists, which is why any earlier backup of
            ' the same name is deleted first.
            lSubor.MoveTo(ldiZalohaSubor.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSubor.FullName, ldiZalohaSubor.FullName)
            suborJeOK = False
        End Try


        Return suborJeOK
    End Function

    ''' <summary>
    ''' Finds the document by order number (column 0 as Int64) and movement code 450 or 400; a found
    ''' one is returned unchanged with opakovane "stary". Otherwise it builds a new header with
    ''' type, dates, due date, customer and note from the row, and sets opakovane "novy".
    ''' </summary>
    Private Function VytvorHlavicku(Uow As UnitOfWorkEcoSun, pSuborMeno As String, pRiadok As String) As tDokladOPF

        Dim oasisHlavicka As tDokladOPF = Nothing

        Dim da() As String = pRiadok.Split(";")
        Dim cisloOBJ As String = ""
        cisloOBJ = pRiadok.Split(";")(0)

        Dim datSp = 0
        Dim idcka As Integer = 0
        Dim oBJTPOH As eTpoh
        If odkialOVOD = "OV" Then
            oBJTPOH = 450
        Else
            oBJTPOH = 400
        End If


        ' Convert.ToInt64 throws when column 0 is not a whole number.
        oasisHlavicka = Uow.FindObject(Of tDokladOPF)(CriteriaOperator.Parse(String.Format("{0} = ? And {1}.{2}.{3} = ?", _
                                                                                            "CisloOBJ", "Typ", "TypPohybu", "Tpoh"), Convert.ToInt64(cisloOBJ), oBJTPOH))
        If oasisHlavicka Is Nothing Then 'takuto objednavku zatial nemam

            opakovane = "novy"
            '---doklady---'                
            If odkialOVOD = "OV" Then
                oasisHlavicka = New tDokladOVPFD(Uow)
            Else
                oasisHlavicka = New tDokladODPFV(Uow)
            End If

            ' The key is assigned here so VytvorPolozku can read OasisHlavicka.Oid before the
            ' first commit.
            oasisHlavicka.Oid = Guid.NewGuid

            '--doklad typ   FA
            Dim predkontaciaTmp As tDokladTyp = Nothing
            'dotiahnutie zadaneho typu dokladu
            Dim TypDokladuOidtmp As Guid = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
            ' The domestic type comes from the selected lookup and is reloaded by Oid into this
            ' unit of work; the EU type is looked up the same way but not assigned.
            Dim contiDokladTyp As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), TypDokladuOidtmp))
            Dim TypDokladuOidtmpEU As Guid = CType(BLookUpEditTypDokladuEU.EditValue, tDokladTyp).Oid
            Dim typDokladuEU As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), TypDokladuOidtmpEU))

            Dim prijateDoklady As Boolean = True
            '    tuzemsko
            oasisHlavicka.Typ = contiDokladTyp
            oasisHlavicka.Tpoh = oasisHlavicka.Typ.TypPohybu.Tpoh
            oasisHlavicka.OBJ = True
            oasisHlavicka.PF = False
            ' Variable symbol, CisloOP and CisloKV all take the order number from column 0.
            oasisHlavicka.VS = pRiadok.Split(";")(0)
            oasisHlavicka.CisloOP = cisloOBJ

            oasisHlavicka.CisloKV = pRiadok.Split(";")(0)

            '--doklad typ
            If odkialOVOD = "OV" Then
                ' OV layout: document date in column 4 and due-days in column 14, with the
                ' external number and note at the OV constant positions.
                idcka = 4
                datSp = Convert.ToInt16(pRiadok.Split(";")(14))
                oasisHlavicka.VS_OBJ = da(index_objV_cisloExternejObj)
                oasisHlavicka.Poznamka = ImportIneCsv_Pelmevex.ObalPoznamkuDoRtfVeci(da(index_objV_poznamka))

            ElseIf odkialOVOD = "OD" Then
                ' OD layout: document date in column 3 and due-days in column 13; a value other
                ' than "OV" or "OD" leaves the date column at 0 and the due-days at zero.
                idcka = 3
                datSp = Convert.ToInt16(pRiadok.Split(";")(13))
                oasisHlavicka.VS_OBJ = da(index_objD_cisloExternejObj)
                oasisHlavicka.Poznamka = ImportIneCsv_Pelmevex.ObalPoznamkuDoRtfVeci(da(index_objD_poznamka))

            End If

            oasisHlavicka.Datum = Convert.ToDateTime(pRiadok.Split(";")(idcka))
            oasisHlavicka.DatumDanPln = Convert.ToDateTime(pRiadok.Split(";")(idcka))
            oasisHlavicka.DatumV = Convert.ToDateTime(pRiadok.Split(";")(idcka))

            oasisHlavicka.DatumSplatnosti = Convert.ToDateTime(pRiadok.Split(";")(idcka))
            ' The due date is the document date plus the whole number of days from the row; for
            ' example, 30 in that column gives a date 30 days after the document date.
            oasisHlavicka.DatumSplatnosti = oasisHlavicka.DatumSplatnosti.AddDays(datSp)

            oasisHlavicka.Popis = pSuborMeno

            Dim actualOdberatel As tOrganizacia = Nothing
            ' The customer is looked up first by ICO in column 1, if that column is filled.
            If pRiadok.Split(";")(1) <> "" Then
                actualOdberatel = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{"ICO"} = ? ", pRiadok.Split(";")(1)))
            End If

            If odkialOVOD = "OV" Then
                ' For "OV", a filled column 2 replaces the ICO result with the ICDPH lookup, even
                ' if that lookup finds nothing.
                If pRiadok.Split(";")(2) <> "" Then
                    actualOdberatel = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{"ICDPH"} = ? ", pRiadok.Split(";")(2)))
                End If
                ' From here idcka is the name column: 3 for "OV", 2 for "OD".
                idcka = 3                'org
            ElseIf odkialOVOD = "OD" Then
                idcka = 2
            End If


            If actualOdberatel Is Nothing Then
                ' The name match is case-insensitive through lower() on both sides.
                actualOdberatel = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"lower({"Nazov"}) = ? ", pRiadok.Split(";")(idcka).ToLower))
            End If

            ' A customer found by none of the lookups is created from the row and saved with the
            ' group's commit.
            If actualOdberatel Is Nothing Then
                actualOdberatel = New tOrganizacia(Uow)

                ' IdOrganizacie is cut to its first 20 characters; for example, a 25-character
                ' name keeps 20.
                If pRiadok.Split(";")(idcka).Length < 20 Then
                    actualOdberatel.IdOrganizacie = pRiadok.Split(";")(idcka)
                Else
                    actualOdberatel.IdOrganizacie = pRiadok.Split(";")(idcka).Substring(0, 20)
                End If

                ' Names shorter than 500 characters are kept whole as SkratenyNazov; longer ones
                ' keep only their first 50.
                If pRiadok.Split(";")(idcka).Length < 500 Then
                    actualOdberatel.SkratenyNazov = pRiadok.Split(";")(idcka)
                Else
                    actualOdberatel.SkratenyNazov = pRiadok.Split(";")(idcka).Substring(0, 50)
                End If

                actualOdberatel.Nazov = pRiadok.Split(";")(idcka)
                ' ICO comes from column 1 even when empty; ICDPH is filled only for "OV".
                actualOdberatel.ICO = pRiadok.Split(";")(1)
                If odkialOVOD = "OV" Then
                    actualOdberatel.ICDPH = pRiadok.Split(";")(2)
                End If
                actualOdberatel.Poznamka = ImportIneCsv_Pelmevex.ObalPoznamkuDoRtfVeci("Import Pelmevex")
            Else

            End If
            oasisHlavicka.Organizacia = actualOdberatel
            If Not actualOdberatel.FakturacnaAdresa Is Nothing Then
                oasisHlavicka.FakturacnaAdresa = oasisHlavicka.Organizacia.FakturacnaAdresa
            End If
            oasisHlavicka.ICDPH = actualOdberatel.ICDPH
            Dim nieJeRovnakaFirma As Boolean = False
        Else
            ' Existing document: the header is left as stored, and only items are added or updated
            ' by the caller.
            opakovane = "stary"
            'cislo ok, treba len naplnit polozky
        End If
        Return oasisHlavicka
    End Function

    ''' <summary>
    ''' Maps a row to an item of OasisHlavicka, finding or creating the warehouse card and then
    ''' setting quantity, note, unit, VAT rate and price. OpravData runs last, after all these
    ''' fields are set.
    ''' </summary>
    Private Function VytvorPolozku(Uow As UnitOfWorkEcoSun, pRiadok As String, OasisHlavicka As tDokladOPF) As tPolOPF

        Dim actualObjednavka As tPolOPF = Nothing

        Dim da() As String = pRiadok.Split(";")

        Dim idcka As Integer = 0


        'karta   katalog  platnost

        Dim idckaREF, idckaPROD, idckaMM, idckaCENA As Integer
        ' Column bases: for "OV", code 5 and unit 8; for "OD", code 4 and unit 7. Quantity, price
        ' and VAT rate are read relative to idcka further down.
        If odkialOVOD = "OV" Then
            idcka = 5
            idckaREF = 6
            idckaMM = 8
            idckaCENA = 9
        ElseIf odkialOVOD = "OD" Then
            idcka = 4
            idckaREF = 5
            idckaMM = 7
            idckaCENA = 9
        End If


        If odkialOVOD = "OV" Then
            idckaPROD = 5
        ElseIf odkialOVOD = "OD" Then
            idckaPROD = 4
        End If
        ' The emptiness test always reads column 5, while the code comes from the layout's column;
        ' an empty column 5 selects the "." card.
        Dim VykonD As String = If(pRiadok.Split(";")(5) <> "", pRiadok.Split(";")(idckaPROD), ".")

        Dim mnozstvoD As String = Retazce.ChrTran(pRiadok.Split(";")(4 + idckaPROD), ".", ",")

        'zisti sklad,karta,katalog,MJ,vaha DD hmotnost

        'vyhlada sklad z obrazovky
        Dim contiSkladTMP As Guid = CType(BLookUpEditSklad.EditValue, tSklad).Oid
        ' The warehouse comes from the lookup selection; if its Oid is not found here, warehouse
        ' "00" is used.
        Dim contiSklad As tSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), contiSkladTMP))
        If contiSklad Is Nothing Then
            contiSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "00"))
        End If
        'tovar
        '---doklad karta---'                    (C6)
        Dim contiKarta As tKarta = Nothing

        ' A card is matched by catalog number and warehouse number together.
        contiKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), VykonD, contiSklad.Cislo))
        If contiKarta Is Nothing Then
            If VykonD <> "." Then
                ' A missing card with a real code is created and committed through a separate unit
                ' of work; for ".", the "." card of warehouse "00" is looked up instead.
                contiKarta = ZalozKartuCislo(pRiadok, Uow, contiSklad)
            Else
                contiKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", "00"))
            End If
        End If

        'zisti ci ma existovat dalsia polozka 
        'zisti ci je v existujucom DLDO
        Dim Karatmp As Guid = contiKarta.Oid
        Dim DokladTMP As Guid = OasisHlavicka.Oid

        Dim jeTakehoTovaru As Boolean = True

        ' Only for an existing document is an item with the same card reused; its quantity and
        ' price are then overwritten, not added. For example, rows of 3 and 5 leave 5.
        If opakovane = "stary" Then 'v tejto FV je aj viac poloziek
            For Each lpol As tPolOPF In OasisHlavicka.Polozky
                If lpol.SkladKarta.Oid = Karatmp Then
                    jeTakehoTovaru = False
                    actualObjednavka = lpol
                    Exit For
                End If
            Next
            If jeTakehoTovaru = True Then
                actualObjednavka = New tPolOPF(Uow)
                actualObjednavka.SetDokladFenrevel(OasisHlavicka)
                actualObjednavka.SkladKarta = contiKarta
            Else
                'sumarizujem

            End If
        Else
            ' For a new document, every row makes a new item, even when several rows name the same
            ' card.
            actualObjednavka = New tPolOPF(Uow)
            actualObjednavka.SetDokladFenrevel(OasisHlavicka)
            actualObjednavka.SkladKarta = contiKarta
        End If

        Dim objednavkaDbl As Decimal

        ' Quantity is column 7 for "OV" and 6 for "OD".
        objednavkaDbl = ExtensionsString.ToDecimal(pRiadok.Split(";")(2 + idcka))

        ' "OV" rows fill the receipt quantities and "OD" rows the issue quantities, each taking
        ' its note from the layout's note column.
        If odkialOVOD = "OV" Then
            actualObjednavka.Poznamka = ImportIneCsv_Pelmevex.ObalPoznamkuDoRtfVeci(da(index_objV_poznamka))
            actualObjednavka.Prijem = objednavkaDbl
            actualObjednavka.Prijem_mj = objednavkaDbl
        ElseIf odkialOVOD = "OD" Then
            actualObjednavka.Poznamka = ImportIneCsv_Pelmevex.ObalPoznamkuDoRtfVeci(da(index_objD_poznamka))
            actualObjednavka.Vydaj = objednavkaDbl
            actualObjednavka.Vydaj_mj = objednavkaDbl
        End If


        ImportIneCsv_Pelmevex.NastavMJ(Uow, contiKarta.Katalog, actualObjednavka, pRiadok.Split(";")(idckaMM))

        'zisti sadzbu
        actualObjednavka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";")(5 + idcka), ".", ","))))
        ' VAT rate is column 10 for "OV" and 9 for "OD"; when it matches no rate, or matches a
        ' zero rate, the application's basic VAT rate is used.
        If actualObjednavka.DphSadzba Is Nothing OrElse actualObjednavka.DphSadzba.Percento = 0 Then
            actualObjednavka.DphSadzba = ImportIneCsv_Pelmevex.DajDphSadzbu(Uow, Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH)
        End If
        'cena 

        actualObjednavka.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";")(4 + idcka), ".", ","))

        ImportIneCsv_Pelmevex.OpravData(actualObjednavka, OasisHlavicka, pRiadok)
        Return actualObjednavka
    End Function

    ''' <summary>
    ''' Creates a stock card for the row's code in the selected warehouse, also creating the catalog
    ''' entry when its number is new. The work is committed in its own unit of work, and the card is
    ''' returned loaded into the caller's Uow.
    ''' </summary>
    Private Function ZalozKartuCislo(pRiadok As String, Uow As UnitOfWorkEcoSun, contiSklad As tSklad) As tKarta

        Dim katalog As tKatalog
        Dim karta As tKarta

        Dim idcka, idckaCislo, idckaNZV, idckaMJ, idckaVAT As Integer
        If odkialOVOD = "OV" Then
            idcka = 5
            idckaCislo = 5
            idckaNZV = 6
            idckaMJ = 8
            idckaVAT = 9
        ElseIf odkialOVOD = "OD" Then
            idcka = 4
            idckaCislo = 4
            idckaNZV = 5
            idckaMJ = 7
            idckaVAT = 9
        End If

        Dim DP_Tmp As Guid

        ' The Finally block disposes the temporary unit of work even when the lookups or the
        ' commit throw.
        Dim tmpUow As New UnitOfWorkEcoSun(Uow.AplikaciaData)
        Try
            ' An existing catalog entry is reused as is; a new one gets name, unit and VAT from
            ' the row, with a rate of 20 when none or zero matches.
            katalog = tmpUow.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), pRiadok.Split(";")(idcka)))
            If katalog Is Nothing Then
                katalog = New tKatalog(tmpUow)
                katalog.Cislo = pRiadok.Split(";")(idckaCislo)
                katalog.Nazov = pRiadok.Split(";")(idckaNZV)
                katalog.MJ = tmpUow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), pRiadok.Split(";")(idckaMJ)))
                katalog.DphSadzba = tmpUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), pRiadok.Split(";")(idckaVAT)))
                If katalog.DphSadzba Is Nothing OrElse katalog.DphSadzba.Percento = 0 Then
                    katalog.DphSadzba = ImportIneCsv_Pelmevex.DajDphSadzbu(Uow, 20D)
                End If
                katalog.Nazov2 = "Import pelmevex"
            Else
            End If
            ' A new card is created whether or not the catalog entry already existed.
            karta = New tKartaSkladova(tmpUow)
            karta.Katalog = katalog
            karta.Typ = eTypKarty.Tovar
            ' contiSklad belongs to the caller's unit of work, so it is fetched again by Oid into
            ' tmpUow before being assigned.
            karta.Sklad = tmpUow.GetObjectByOid(Of tSklad)(contiSklad)
            karta.OznacVx = "W"
            tmpUow.CommitChanges()
            DP_Tmp = karta.Oid
        Finally
            tmpUow.Dispose()
        End Try
        ' The card can be read by key from Uow only because tmpUow committed it above.
        Return Uow.GetObjectByKey(Of tKarta)(DP_Tmp)
    End Function

    ''' <summary>
    ''' Opens the folder dialog at the current directory and keeps the old path when cancelled.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lFolderBrowserDialog As New FolderBrowserDialog
        lFolderBrowserDialog.RootFolder = Environment.SpecialFolder.MyComputer
        lFolderBrowserDialog.ShowNewFolderButton = True
        lFolderBrowserDialog.Description = "Adresár pre import"
        lFolderBrowserDialog.SelectedPath = BButtonEditAdresar.Text
        If lFolderBrowserDialog.ShowDialog = DialogResult.OK Then
            BButtonEditAdresar.Text = lFolderBrowserDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' The form closes only on success; on failure, the messages are shown and the form stays open
    ''' for a retry.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonImport.Click
        opravaSplatnost = False
        Dim lVysledok As String = String.Empty
        If Not Validator() Then Return
        If ImportSpusti(BButtonEditAdresar.Text, lVysledok) Then
            Info.Oznam(lVysledok)
            Me.Close()
        Else
            Info.Zakaz(lVysledok)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick one CSV and shows only its name; ImportSpusti does not read this field
    ''' and takes every CSV in the directory.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick


        Dim myStream As Stream
        Dim openFileDialog1 As New OpenFileDialog()
        Dim defaultDir As String
        Dim storedFullNameOfFile As String
        If BButtonEditAdresar.Text <> "" Then
            defaultDir = BButtonEditAdresar.Text
        Else
            defaultDir = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        openFileDialog1.InitialDirectory = defaultDir
        openFileDialog1.Filter = "CSV súbor (*.csv)|*.csv"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True
        openFileDialog1.Multiselect = False

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            Dim tmpFIOF As FileInfo = Nothing

            Dim Length As Integer = openFileDialog1.FileNames.Length

            If Length = 1 Then


                Try
                    ' Opening the file is just a readability check: a failure leaves myStream
                    ' Nothing and triggers the "file is open" message.
                    myStream = openFileDialog1.OpenFile()
                Catch
                    myStream = Nothing
                End Try

                If (myStream IsNot Nothing) Then
                    storedFullNameOfFile = openFileDialog1.FileName
                    tmpFIOF = New FileInfo(storedFullNameOfFile)
                    Me.BButtonEditSubor.Text = tmpFIOF.Name

                    myStream.Close()
                    myStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the import button, but every file is handled as a due-date update.
    ''' </summary>
    Private Sub BSimpleButtonSplatnost_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSplatnost.Click
        opravaSplatnost = True

        Dim lVysledok As String = String.Empty
        If Not Validator() Then Return
        If ImportSpusti(BButtonEditAdresar.Text, lVysledok) Then
            Info.Oznam(lVysledok)
            Me.Close()
        Else
            Info.Zakaz(lVysledok)
        End If
    End Sub

    ''' <summary>
    ''' For each data row, finds an invoice by number in column 1, sets its due date from column 13
    ''' and commits right away. The file is then backed up like in ImportCSV, even if no row
    ''' matched.
    ''' </summary>
    Private Function ImportSplatnost(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim suborJeOK As Boolean = True
        Dim stableka As String
        Dim ucetPolozN As Integer = 0
        pTextNavrat = String.Empty
        Dim ldiZalohaSubor As New FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSubor As New FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        Dim pocetR As Integer

        If lSubor.Exists = False Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSubor.FullName)
            Return False
        End If

        Try
            stableka = Subory.FileToStr(lSubor.FullName)
        Catch ex As Exception
            stableka = String.Empty
        End Try

        If stableka.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSubor.FullName)
            Return False
        End If

        pocetR = Retazce.PocetVyskytov(stableka, vbCr)

        Global.ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, pocetR.ToString, -1, True)

        Dim Uow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim actualHlavickaFA As tDokladVE = Nothing
        Dim actualPolozkaFA As tPolFS = Nothing
        Dim actualPolozkaObj As tPolFS = Nothing
        Dim actualCDOBJ As String = "" 'ulozene cislo DO objednavky na prepracovanie polozky krizom

        For Each lRiadok In stableka.Split(vbCr)
            lRiadok = lRiadok.Trim(vbCrLf.ToCharArray)
            If lRiadok = "" Then
                Continue For
            End If
            ucetPolozN += 1
            If ucetPolozN > pocetR Then
                ucetPolozN = pocetR - 1
            End If

            Global.ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Format("Pelvino {0}/{1}: FV {2}/{3}: ", ucetPolozN, pocetR, lRiadok.Split(";")(1), lRiadok.Split(";")(index_objD_cisloExternejObj)), String.Empty, String.Empty, ucetPolozN)

            ' Heading rows are recognised by "Doklad" in column 0, in any letter case because of
            ' Option Compare Text.
            If lRiadok.Split(";")(0) = "Doklad" Then
                Continue For
            End If

            ' Rows whose number matches no invoice are skipped without any message.
            actualHlavickaFA = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0} = ?", "CisloFa"), Convert.ToInt64(lRiadok.Split(";")(1))))
            If actualHlavickaFA Is Nothing Then
                Continue For
            End If

            actualHlavickaFA.AplikacnaLogikaVypnuta = True
            actualHlavickaFA.CisloFa = Convert.ToInt64(lRiadok.Split(";")(1))
            ' Convert.ToDateTime parses the column in the current culture and throws on text that
            ' is not a date, which ends the run for this file.
            actualHlavickaFA.DatumSplatnosti = Convert.ToDateTime(lRiadok.Split(";")(index_objV_poznamka))
            actualHlavickaFA.SaldoPrepocet()
            Uow.CommitChanges()
        Next

        Global.ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)

        'zalohovanie
        Subory.SuborVymaz(ldiZalohaSubor.FullName)
        'presun
        Try
            lSubor.MoveTo(ldiZalohaSubor.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSubor.FullName, ldiZalohaSubor.FullName)
            suborJeOK = False
        End Try

        Return suborJeOK
    End Function

End Class
End Namespace
