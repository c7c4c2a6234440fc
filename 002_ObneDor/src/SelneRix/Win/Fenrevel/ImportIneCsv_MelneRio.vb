' Imports semicolon-separated CSV files from a chosen folder into invoice documents (tDokladVE)
' through XPO units of work, then moves each processed file into a "Zaloha" subfolder. The import
' button and the due-date button both check the folder and then call ImportSpusti. ImportSpusti
' hands each top-level *.csv file either to ImportCSV, which builds a header with VytvorHlavicku
' and up to two items with VytvorPolozku, or, once the opravaSplatnost flag is set, to
' ImportSplatnost, which only rewrites due dates of stored invoices. Option Compare Text makes
' string comparisons case-insensitive, so "doklad" also matches "Doklad".
Option Compare Text
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Fenrevel
Public Class ImportIneCsv_MelneRio
    ''' <summary>
    ''' Holds "novy" or "stary" once VytvorHlavicku has run, telling VytvorPolozku343 whether to
    ''' look for an existing item on the header; the constructor seeds it with the caller's odkial
    ''' value.
    ''' </summary>
    Dim opakovane As String
    ''' <summary>
    ''' Optional object passed to the second constructor; this file only stores it.
    ''' </summary>
    Private lObjektImportu As XPObjectObneDor
    Private myLogger As ILogger

    ''' <summary>
    ''' Parameterless constructor used by the Windows Forms designer; it builds the controls but
    ''' fills no lookups and sets no default folder.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Runtime constructor: InitializeComponent has to run before InitValues because the lookups
    ''' are bound to the controls it creates.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)

        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        Me.opakovane = odkial

        Me.ZatazenkyCisla = ""
        lObjektImportu = objektImportu

        InitValues()

        ' The form takes the main window's icon only when a main form exists, so it can also be
        ' opened without one.
        If AplikaciaWin.MainForm IsNot Nothing Then
            Me.Icon = AplikaciaWin.MainForm.Icon
        End If

        Dim lUow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(AplikaciaData)

        ' A fresh unit of work is used just to read the global settings; the default folder is the
        ' configured path plus "\out", e.g. "C:\Data" becomes "C:\Data\out".
        Me.BButtonEditAdresar.Text = lUow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.ZatazenkaCesta + "\out"
    End Sub

#Region "Values"

    Dim ParZatazenkaP As String
    Dim ZatazenkyCisla As String

    ''' <summary>
    ''' Fills every lookup editor from its own collection in one unit of work, so each editor's list
    ''' is filtered independently of the others.
    ''' </summary>
    Private Sub InitValues()
        Dim lUow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(AplikaciaData)

        ' Document-type lookups are split by movement code: the first editor lists code 200, the
        ' OSS editor code 219 and the EU editor code 215.
        Dim lXPCollectionDokladyTypy As XPCollectionSun = New XPCollectionSun(lUow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"), New SortProperty() {})
        SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu, NameOf(tDokladTyp.Kod), lXPCollectionDokladyTypy, "Oid", {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)}, Nothing, 0)

        Dim lXPCollectionDokladyTypyUSA As XPCollectionSun = New XPCollectionSun(lUow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 219"), New SortProperty() {})
        SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladuOSS, NameOf(tDokladTyp.Kod), lXPCollectionDokladyTypyUSA, "Oid", {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)}, Nothing, 0)

        Dim lXPCollectionDokladyTypyOSS As XPCollectionSun = New XPCollectionSun(lUow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 215"), New SortProperty() {})
        SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladuEU, NameOf(tDokladTyp.Kod), lXPCollectionDokladyTypyOSS, "Oid", {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)}, Nothing, 0)

        ' Each of the four VAT account lookups gets its own collection of analytic accounts whose
        ' synthetic account is 602, 604 or 605; the base and reduced editors supply the accounts
        ' VytvorPolozku puts on items "C" and "E".
        Dim lXpColUctySyntetika60a As XPCollectionSun = New XPCollectionSun(lUow, GetType(tUcetAnalytika), CriteriaOperator.Parse("Syntetika.Ucet = 602 or Syntetika.Ucet = 604 or Syntetika.Ucet = 605"), New SortProperty() {})
        SpolFun.BindXpoLookup(Me.BLookUpEditDphZakladna, NameOf(tUcetAnalytika.Ucet), lXpColUctySyntetika60a, "Oid", {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, Nothing, 0)

        Dim lXpColUctySyntetika60b As XPCollectionSun = New XPCollectionSun(lUow, GetType(tUcetAnalytika), CriteriaOperator.Parse("Syntetika.Ucet = 602 or Syntetika.Ucet = 604 or Syntetika.Ucet = 605"), New SortProperty() {})
        SpolFun.BindXpoLookup(Me.BLookUpEditDphZnizena, NameOf(tUcetAnalytika.Ucet), lXpColUctySyntetika60b, "Oid", {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, Nothing, 0)

        Dim lXpColUctySyntetika60 As XPCollectionSun = New XPCollectionSun(lUow, GetType(tUcetAnalytika), CriteriaOperator.Parse("Syntetika.Ucet = 602 or Syntetika.Ucet = 604 or Syntetika.Ucet = 605"), New SortProperty() {})
        SpolFun.BindXpoLookup(Me.BLookUpEditDphNulova, NameOf(tUcetAnalytika.Ucet), lXpColUctySyntetika60, "Oid", {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, Nothing, 0)

        Dim lXpColUctySyntetika60d As XPCollectionSun = New XPCollectionSun(lUow, GetType(tUcetAnalytika), CriteriaOperator.Parse("Syntetika.Ucet = 602 or Syntetika.Ucet = 604 or Syntetika.Ucet = 605"), New SortProperty() {})
        SpolFun.BindXpoLookup(Me.BLookUpEditDphPDP, NameOf(tUcetAnalytika.Ucet), lXpColUctySyntetika60d, "Oid", {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, Nothing, 0)

        ' Cards are bound to a search lookup that displays the catalog number and lists warehouse
        ' number, catalog number and catalog name; VytvorPolozku reads this editor for item kind
        ' "P".
        Dim lXPCollectionKarty As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(lUow, GetType(tKarta))
        SpolFun.BindSearchLookUpEdit(Me.BLookUpEditKarta, NameOf(tKarta.Katalog) + "." + NameOf(tKatalog.Cislo), lXPCollectionKarty, "Oid", {NameOf(tKarta.Sklad) + "." + NameOf(tSklad.Cislo), NameOf(tKarta.Katalog) + "." + NameOf(tKatalog.Cislo), NameOf(tKarta.Katalog) + "." + NameOf(tKatalog.Nazov)}, Nothing, 0, "")

    End Sub

#End Region

    ''' <summary>
    ''' Checks the folder before any import: empty text or a missing directory shows a prohibition
    ''' message, moves focus back to the folder editor and returns False.
    ''' </summary>
    Private Function Validator() As Boolean
        If Me.BButtonEditAdresar.Text.IsEmpty() Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If

        If My.Computer.FileSystem.DirectoryExists(Me.BButtonEditAdresar.Text) = False Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Runs one import pass over pAdresar and returns True only when every CSV file succeeded;
    ''' pTextNavrat collects one message per failed file plus a final count of the files that
    ''' succeeded.
    ''' </summary>
    Public Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lTextZalogovat As String = String.Empty
        Dim lVysledok As Boolean = True

        pTextNavrat = String.Empty

        Dim lAdresar As DirectoryInfo = New DirectoryInfo(pAdresar)
        ' Processed files are moved into a "Zaloha" subfolder, e.g. "C:\Data\out" gives
        ' "C:\Data\out\Zaloha"; it must exist or be creatable before any file is touched.
        Dim lAdresarZaloha As DirectoryInfo = New DirectoryInfo(System.IO.Path.Combine(lAdresar.FullName, "Zaloha"))

        'Vytvorenie zálohy
        If Subory.AdresarKontrola(lAdresar.FullName) = False Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If

        If Subory.AdresarKontrolaVytvor(lAdresarZaloha.FullName, True) = False Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lAdresarZaloha.FullName)
            Return False
        End If

        ' Only the top folder is searched, so files already moved to "Zaloha" are not picked up
        ' again; an empty list ends the pass with False before anything is counted.
        Dim listSuborov() As FileInfo = lAdresar.GetFiles("*.csv", SearchOption.TopDirectoryOnly)
        If listSuborov.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne CSV súbory!", lAdresar.FullName)
            Return False
        End If

        Dim lCountSpracovanych As Integer

        For Each lSubor As FileInfo In listSuborov
            lTextZalogovat = String.Empty

            ' The flag set by the due-date button decides the mode for every file in this pass;
            ' both paths report failure the same way, and a failed file does not stop the loop.
            If opravaSplatnost Then
                If ImportSplatnost(lSubor, lAdresar, lAdresarZaloha, lTextZalogovat) = False Then
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lTextZalogovat, vbCrLf)
                    lVysledok = False
                Else
                    lCountSpracovanych = lCountSpracovanych + 1
                End If
            Else

                If ImportCSV(lSubor, lAdresar, lAdresarZaloha, lTextZalogovat) = False Then
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lTextZalogovat, vbCrLf)
                    lVysledok = False
                Else
                    lCountSpracovanych = lCountSpracovanych + 1
                End If
            End If

        Next

        ' Worked example: with two files where the first fails with message M, the text becomes M,
        ' two line breaks, then the count 1; when all succeed, only a leading line break precedes
        ' the count and the Trim below removes it.
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, lCountSpracovanych)
        ' Trim strips CR and LF characters at both ends only; line breaks between messages stay.
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return lVysledok

    End Function

    ''' <summary>
    ''' Creates invoices from one CSV file: each data row yields at most one new header with up to
    ''' two items, committed row by row, and the file is then moved to the backup folder. Returns
    ''' False with a message when a precondition or the move fails; a conversion error in a row is
    ''' not caught here and leaves the method by exception, with the earlier rows already committed.
    ''' </summary>
    Private Function ImportCSV(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lVysledok As Boolean = True
        Dim lTmpCount As Integer = 0

        pTextNavrat = String.Empty

        ' Both paths are rebuilt from the folder and the file name, so lSubor is the file in
        ' pAdresar and lZaloha its target in the backup folder.
        Dim lZaloha As FileInfo = New FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSubor As FileInfo = New FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        If lSubor.Exists = False Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSubor.FullName)
            Return False
        End If

        ' Exactly one of the two document-type editors (movement code 200 or 219) must hold a
        ' value; both filled or both empty rejects the file before it is read, and the same check
        ' repeats for every file in the pass.
        If Me.BLookUpEditTypDokladu.EditValue IsNot Nothing AndAlso Me.BLookUpEditTypDokladuOSS.EditValue IsNot Nothing Then
            pTextNavrat = "Môže byť vyplnený iba jeden typ dokladu!"
            Return False
        End If

        If Me.BLookUpEditTypDokladu.EditValue Is Nothing AndAlso Me.BLookUpEditTypDokladuOSS.EditValue Is Nothing Then
            pTextNavrat = "Musí byť vyplnený iba jeden typ dokladu!"
            Return False
        End If

        Dim lSuborText As String
        ' A read failure is treated like an empty file and reported by the check below.
        Try
            lSuborText = Subory.FileToStr(lSubor.FullName)
        Catch ex As Exception
            lSuborText = String.Empty
        End Try

        'mala by tam byt hlavicka
        If lSuborText.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSubor.FullName)
            Return False
        End If

        ' The progress total is the number of CR characters, so a file whose last line has no line
        ' break counts one less than its rows.
        Dim lPocetRiadkov As Integer = Retazce.PocetVyskytov(lSuborText, vbCr)
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString(), -1, True, False)

        Dim lUow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(AplikaciaData)

        'Obsahuje dokladove vazby oasis
        Dim OasisHlavicka As tDokladVE = Nothing

        Dim OasisPolozka As tPolFS = Nothing

        Dim Doklad_Cislo As String = ""

        Dim uctovnyPredpis As String = ""
        ' Splitting on CR alone leaves the LF of a CRLF pair at the start of the next piece; the
        ' Trim removes it, e.g. "1;a" CRLF "2;b" splits into "1;a" and LF "2;b", which trims to
        ' "2;b".
        For Each lRiadok As String In lSuborText.Split(vbCr)
            lRiadok = lRiadok.Trim(vbCrLf.ToCharArray)
            If lRiadok = "" Then
                Continue For
            End If

            lTmpCount = lTmpCount + 1
            ' Keeps the progress position within the total: with a total of 2 and a third
            ' non-empty row, the counter 3 is set back to 1.
            If lTmpCount > lPocetRiadkov Then
                lTmpCount = lPocetRiadkov - 1
            End If
            ' Every non-empty row, header included, needs at least 14 fields here, since columns 0
            ' and 13 are shown in the progress text; fewer fields throw IndexOutOfRangeException.
            AplikaciaWin.AktualizujProgress(String.Format("Torravio {0}/{1}: FV {2}/{3}: ", lTmpCount, lPocetRiadkov, lRiadok.Split(";")(0), lRiadok.Split(";")(13)), String.Empty, String.Empty,
                        lTmpCount, False, False)


            Doklad_Cislo = lRiadok.Split(";")(0)
            ' Rows whose first field does not start with a digit, such as a header, are skipped;
            ' rows that pass need the whole field convertible to Int64 and at least 26 fields,
            ' because column 25 is read next.
            If Not Doklad_Cislo.Substring(0, 1).IsInList("0", "1", "2", "3", "4", "5", "6", "7", "8", "9") Then
                Continue For
            End If
            ' Column 25 holds the date used both for the invoice dates in VytvorHlavicku and for
            ' the due date set below.
            uctovnyPredpis = lRiadok.Split(";")(25)

            ' An invoice whose CisloFa already exists is only logged and left untouched, so
            ' importing the same file again adds no duplicate.
            OasisHlavicka = lUow.FindObject(Of tDokladVE)(CriteriaOperator.Parse("CisloFa = ?", Convert.ToInt64(Doklad_Cislo)))
            If OasisHlavicka IsNot Nothing Then
                ' Skipped and written invoices both go to the "TorravioImport" text log.
                Using lFileLogger As IFileLogger = Logger.GetLogger(lUow.AplikaciaData, "TorravioImport", False, True, True, "txt", "")
                    lFileLogger.ReportInfo("* Neimportujem doklad: " + Doklad_Cislo + "  firma " + lRiadok.Split(";")(13) +
                                       " dátum  " + lRiadok.Split(";")(25) + ", už existuje pre " + OasisHlavicka.Organizacia.Nazov)
                End Using
            Else
                ' Reached only when no invoice with this number exists, so VytvorHlavicku builds a
                ' new, uncommitted header.
                OasisHlavicka = Me.VytvorHlavicku(lUow, pSubor.Name, lRiadok)
                If OasisHlavicka IsNot Nothing Then
                    Using lFileLogger As IFileLogger = Logger.GetLogger(lUow.AplikaciaData, "TorravioImport", False, True, True, "txt", "")
                        lFileLogger.ReportInfo("* Zapisujem doklad: " + Doklad_Cislo + "  firma " + lRiadok.Split(";")(13) +
                                       " dátum  " + lRiadok.Split(";")(25) + ", dopisujem pre " + OasisHlavicka.Organizacia.Nazov)
                    End Using

                    ' Column 2 is the base-rate amount: an item kind "C" is added only when the
                    ' field has more than one character and its value is not zero, e.g. "0.00"
                    ' adds nothing. The dot is swapped for a comma before Convert.ToDecimal, which
                    ' parses with the current culture, so "12.50" becomes "12,50" and reads as
                    ' 12.5 where the comma is the decimal separator.
                    If lRiadok.Split(";")(2).Length > 1 Then
                        If Convert.ToDecimal(Retazce.ChrTran(lRiadok.Split(";")(2), ".", ",")) <> 0 Then
                            OasisPolozka = Me.VytvorPolozku(lUow, lRiadok, OasisHlavicka, "C")
                            OasisHlavicka.Polozky.Add(OasisPolozka)
                        End If
                    End If

                    ' Column 4 is the transport amount and follows the same rule, creating an item
                    ' kind "E"; a row with both amounts zero still yields a header without items.
                    If lRiadok.Split(";")(4).Length > 1 Then
                        If Convert.ToDecimal(Retazce.ChrTran(lRiadok.Split(";")(4), ".", ",")) <> 0 Then
                            OasisPolozka = Me.VytvorPolozku(lUow, lRiadok, OasisHlavicka, "E")
                            OasisHlavicka.Polozky.Add(OasisPolozka)
                        End If
                    End If

                    ' Totals are recalculated once both items are attached to the header.
                    OasisHlavicka.Prepocet()

                    OasisHlavicka.AplikacnaLogikaVypnuta = True

                    ' Number, invoice flags and variable symbol are assigned again after Prepocet,
                    ' with the same values VytvorHlavicku gave them.
                    OasisHlavicka.CisloFa = Convert.ToInt64(Doklad_Cislo)
                    OasisHlavicka.FA = True
                    OasisHlavicka.DL = False

                    OasisHlavicka.CisloKV = Doklad_Cislo
                    OasisHlavicka.VS = Doklad_Cislo

                    ' The due date comes from column 25, the same date as the invoice date, so the
                    ' invoice starts out due on its issue date; the due-date import can change it
                    ' later.
                    OasisHlavicka.DatumSplatnosti = Convert.ToDateTime(uctovnyPredpis)

                    OasisHlavicka.SaldoPrepocet()


                    ' Committing per row saves each invoice on its own; an exception in a later
                    ' row does not undo earlier ones.
                    lUow.CommitChanges()

                End If
            End If

        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        ' Any older copy with the same name in the backup folder is deleted first, because
        ' FileInfo.MoveTo fails when the target file exists; a failed move still leaves the
        ' committed invoices in place and returns False.
        Subory.SuborVymaz(lZaloha.FullName)
        Try
            lSubor.MoveTo(lZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSubor.FullName, lZaloha.FullName)
            lVysledok = False
        End Try

        Return lVysledok
    End Function

    ''' <summary>
    ''' Returns the invoice whose number is in column 0 if the unit of work finds one, setting
    ''' opakovane to "stary"; otherwise builds a new header, sets opakovane to "novy" and fills
    ''' type, numbers, dates, customer and currency from the row. Nothing is committed here; the
    ''' caller commits.
    ''' </summary>
    Private Function VytvorHlavicku(Uow As UnitOfWorkSelneRix, pSuborMeno As String, pRiadok As String) As tDokladVE
        Dim aplHead As tDokladVE

        Dim DocNumber As String = ""

        DocNumber = pRiadok.Split(";")(0)
        aplHead = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse("CisloFa = ?", Convert.ToInt64(DocNumber)))

        If aplHead Is Nothing Then
            Me.opakovane = "novy"
            aplHead = New tDokladVE(Uow)
            ' The key is assigned explicitly so the header has its Oid before items are linked to
            ' it.
            aplHead.Oid = System.Guid.NewGuid()


            Dim dokladTyp As tDokladTyp = Nothing
            Dim kod As String = "200-Torravio"
            dokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", kod))

            Dim typOid As System.Guid
            Dim typ As tDokladTyp
            ' Each editor's selected document type is reloaded by Oid into this unit of work, so
            ' the header only references objects of its own session.
            If Me.BLookUpEditTypDokladu.EditValue IsNot Nothing Then
                typOid = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
                typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Oid = ?", typOid))
            Else
                typ = Nothing
            End If

            Dim typOidEU As System.Guid
            Dim typEU As tDokladTyp
            If Me.BLookUpEditTypDokladuEU.EditValue IsNot Nothing Then
                typOidEU = CType(Me.BLookUpEditTypDokladuEU.EditValue, tDokladTyp).Oid
                typEU = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Oid = ?", typOidEU))
            Else
                typEU = Nothing
            End If

            If typEU Is Nothing Then
                typEU = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", "215-00"))
            End If

            Dim typOidOSS As System.Guid
            Dim typOSS As tDokladTyp
            If Me.BLookUpEditTypDokladuOSS.EditValue IsNot Nothing Then
                typOidOSS = CType(Me.BLookUpEditTypDokladuOSS.EditValue, tDokladTyp).Oid
                typOSS = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Oid = ?", typOidOSS))
            Else
                typOSS = Nothing
            End If

            ' The header type is the code-200 selection when present, otherwise the OSS (code 219)
            ' selection; ImportCSV has already required exactly one of them.
            aplHead.Typ = If(typ IsNot Nothing, typ, typOSS)


            aplHead.FA = True
            aplHead.DL = False
            ' The number from column 0 fills CisloFa, CisloOP, CisloKV and VS, and ManualneCisloFa
            ' marks the number as given rather than generated.
            aplHead.CisloFa = Convert.ToInt64(DocNumber)
            aplHead.CisloOP = DocNumber
            'Pravý list

            aplHead.CisloKV = pRiadok.Split(";")(0)
            aplHead.ManualneCisloFa = True

            ' All four dates come from column 25, so issue, tax, delivery and due dates start out
            ' equal.
            aplHead.Datum = Convert.ToDateTime(pRiadok.Split(";")(25))
            aplHead.DatumDanPln = Convert.ToDateTime(pRiadok.Split(";")(25))
            aplHead.DatumV = Convert.ToDateTime(pRiadok.Split(";")(25))
            aplHead.DatumSplatnosti = Convert.ToDateTime(pRiadok.Split(";")(25))

            aplHead.VS = pRiadok.Split(";")(0)


            aplHead.CisloOP = DocNumber
            aplHead.CisloFa = Convert.ToInt64(DocNumber)
            aplHead.CisloKV = pRiadok.Split(";")(0)
            ' The source file name is stored as the description, tying each invoice to the CSV it
            ' came from.
            aplHead.Popis = pSuborMeno
            Dim aplComp As tOrganizacia
            Dim aplAddr As tAdresa = Nothing
            Dim aplStat As tStat = Nothing

            ' The customer is matched by the exact concatenation of columns 13 and 14 with nothing
            ' between them, e.g. "Alfa" and " s.r.o." give "Alfa s.r.o."; a different spacing in
            ' the file creates a second organization.
            aplComp = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov= ? ", pRiadok.Split(";")(13) & pRiadok.Split(";")(14)))

            ' A missing customer is created with one address, built from columns 16 and 17
            ' (street), 18 (city) and 20 (postal code), used as both billing and postal address.
            If aplComp Is Nothing Then
                aplComp = New tOrganizacia(Uow)

                aplComp.Nazov = pRiadok.Split(";")(13) & pRiadok.Split(";")(14)
                ' The short name is cut to 50 characters, e.g. a 62-character name keeps its first
                ' 50.
                aplComp.SkratenyNazov = If(aplComp.Nazov.Length > 50, aplComp.Nazov.Substring(0, 50), pRiadok.Split(";")(13) & pRiadok.Split(";")(14))
                aplAddr = New tAdresa(Uow)
                aplAddr.Ulica = pRiadok.Split(";")(16) & pRiadok.Split(";")(17)
                aplAddr.PSC = pRiadok.Split(";")(20)
                aplAddr.Mesto = pRiadok.Split(";")(18)
                aplStat = Uow.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2 = ?", "Sk"))

                aplComp.FakturacnaAdresa = aplAddr
                aplComp.PostovaAdresa = aplAddr
                aplComp.Adresy.Add(aplAddr)

                aplComp.PravnySubjekt = EnumPravnySubjekt.Fyzický
                aplComp.PravnySubjekt = EnumPravnySubjekt.Právnický

                ' The note marks organizations created by this import.
                aplComp.PoznamkaText = "MelneRio CSV"
            End If

            aplHead.Organizacia = aplComp
            ' The billing address is copied only when the organization has one, which an existing
            ' organization may lack.
            If aplHead.Organizacia.FakturacnaAdresa IsNot Nothing Then
                aplHead.FakturacnaAdresa = aplHead.Organizacia.FakturacnaAdresa
            End If

            aplHead.ICDPH = aplComp.ICDPH

            ' Only a non-EUR code in column 9 changes the currency; with Option Compare Text "eur"
            ' also counts as EUR. An unknown code leaves the header's currency and rate as they
            ' were.
            If pRiadok.Split(";")(9) <> "EUR" Then
                Dim aplCurency As tMena = Uow.FindObject(Of tMena)(CriteriaOperator.Parse("KodMeny= ? ", pRiadok.Split(";")(9)))

                If aplCurency IsNot Nothing Then
                    aplHead.Mena = aplCurency

                    ' The rate is taken for the tax date; a missing rate of 0 becomes 1, and the
                    ' VAT rate copies the result.
                    aplHead.Kurz = aplCurency.DajKurzPreDatum(aplHead.DatumDanPln)

                    If aplHead.Kurz = 0 Then aplHead.Kurz = 1
                    aplHead.KurzDph = aplHead.Kurz
                End If

            End If

        Else
            Me.opakovane = "stary"

        End If

        Return aplHead

    End Function

    ''' <summary>
    ''' Builds one item for the header from the row; VM0P picks the kind: "C" for the base-rate
    ''' amounts in columns 2 and 3, "E" for transport in columns 4 and 5, "P" for the card chosen in
    ''' the card editor. The item is linked through SetDokladFenrevel, and the caller also adds it
    ''' to Polozky.
    ''' </summary>
    Private Function VytvorPolozku(Uow As UnitOfWorkSelneRix, pRiadok As String, OasisHlavicka As tDokladVE, VM0P As String) As tPolFS
        Dim aplRecord As tPolFS = Nothing
        Dim Stock_Sklad As String = "00"
        Dim Catalog_Článkové_číslo As String = "."
        Dim cenaNoDph As String = ""
        Dim cena1 As String = ""
        Dim contiSklad As tSklad
        ' Warehouse "00" is looked up, and the fallback repeats the same number.
        contiSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Cislo= ? ", Stock_Sklad))
        If contiSklad Is Nothing Then
            contiSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Cislo= ? ", "00"))
        End If

        Dim contiProduct As tKarta = Nothing
        Dim karOid As Guid

        If VM0P = "P" Then
            karOid = CType(Me.BLookUpEditKarta.EditValue, tKarta).Oid
            contiProduct = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Oid = ?", karOid))
        Else
            ' Kinds other than "P" look for the card with catalog number "." in that warehouse.
            contiProduct = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("(" + NameOf(tKarta.Katalog) + "." + NameOf(tKatalog.Cislo) + "= ?)" + " And (" + NameOf(tKarta.Sklad) + "." + NameOf(tSklad.Cislo) + " = ?)", Catalog_Článkové_číslo, contiSklad.Cislo))
        End If

        aplRecord = New tPolFS(Uow)

        aplRecord.SetDokladFenrevel(OasisHlavicka)
        aplRecord.SkladKarta = contiProduct

        If contiProduct IsNot Nothing Then
            If contiProduct.Katalog.MJ IsNot Nothing Then
                aplRecord.MJ = contiProduct.Katalog.MJ
            End If
        End If

        ' The unit falls back to "ks" when the card or its catalog gives none.
        If aplRecord.MJ Is Nothing Then
            aplRecord.MJ = Uow.FindObject(Of tMJ)(CriteriaOperator.Parse("Kod = ?", "ks"))
        End If

        ' For document types whose movement code is not 219 the card's VAT rate is used, for 219
        ' the document type's base rate; in both cases 23 percent is the fallback.
        If OasisHlavicka.Typ.TypPohybu.Kod <> 219 Then
            aplRecord.DphSadzba = If(contiProduct.DphSadzba Is Nothing, Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento = ?", 23)), contiProduct.DphSadzba)
        Else
            aplRecord.DphSadzba = If(OasisHlavicka.Typ.DphSadzbaZakladna Is Nothing, Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento = ?", 23)), OasisHlavicka.Typ.DphSadzbaZakladna)
        End If

        Dim steuerUcet As Guid
        If VM0P = "C" Then
            cenaNoDph = Retazce.ChrTran(pRiadok.Split(";")(2), ".", ",")
            cena1 = Retazce.ChrTran(pRiadok.Split(";")(3), ".", ",")

            ' The revenue account comes from the base-VAT account editor for "C" and from the
            ' reduced editor for "E"; the chosen editor must hold a value, since its Oid is read
            ' directly.
            steuerUcet = CType(Me.BLookUpEditDphZakladna.EditValue, tUcetAnalytika).Oid
            aplRecord.Poznamka = Retazce.Text2Rtf("Položka v základnej sadzbe")
            aplRecord.Nazov = "Položka v základnej sadzbe"
        Else
            If VM0P = "E" Then
                cenaNoDph = Retazce.ChrTran(pRiadok.Split(";")(4), ".", ",")
                cena1 = Retazce.ChrTran(pRiadok.Split(";")(5), ".", ",")

                steuerUcet = CType(Me.BLookUpEditDphZnizena.EditValue, tUcetAnalytika).Oid
                aplRecord.Poznamka = Retazce.Text2Rtf("Dopravné v základnej sadzbe")
                aplRecord.Nazov = "Dopravné v základnej sadzbe"
            End If
        End If

        aplRecord.UcetFaPol = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Oid = ?", steuerUcet))

        ' With a rate of 0 the CSV amounts are taken as domestic prices; otherwise they fill the
        ' foreign-currency prices and the domestic ones are derived below from them and the header
        ' rate.
        If OasisHlavicka.Kurz = 0 Then
            aplRecord.CenaBezDph = Convert.ToDecimal(cenaNoDph)
            aplRecord.CenaDph = Convert.ToDecimal(cena1)
        Else
            aplRecord.CmCenaBezDph = Convert.ToDecimal(cenaNoDph)
            aplRecord.CmCenaDph = Convert.ToDecimal(cena1)
        End If


        If OasisHlavicka.Kurz <> 0 Then
            aplRecord.CenaBezDph = PrepoctyOasis.DajCenuZoZahranicnej(aplRecord.CmCenaBezDph, OasisHlavicka.Kurz)
            aplRecord.CenaDph = PrepoctyOasis.DajCenuZoZahranicnej(aplRecord.CmCenaDph, OasisHlavicka.Kurz)
        End If

        ' A negative net price turns the item into a return: prices are made positive and quantity
        ' -1 carries the sign, e.g. -10.00 becomes 10.00 with Vydaj -1, and the header is marked
        ' Dobropis. Only the net price is tested; the gross price is negated along with it.
        If aplRecord.CenaBezDph < 0 Then
            aplRecord.CenaBezDph = aplRecord.CenaBezDph * (-1)
            aplRecord.CenaDph = aplRecord.CenaDph * (-1)
            aplRecord.Vydaj = -1
            aplRecord.Vydaj_mj = -1
            aplRecord.CisloPovodnejFA = "0"
            OasisHlavicka.Dobropis = True
        Else
            aplRecord.Vydaj = 1
            aplRecord.Vydaj_mj = 1
        End If

        ' Once the header is Dobropis, every later item on it also gets CisloPovodnejFA "0",
        ' positive ones included.
        If OasisHlavicka.Dobropis Then
            aplRecord.CisloPovodnejFA = "0"
        End If

        Return aplRecord

    End Function

    ''' <summary>
    ''' Builds or reuses a zero-VAT item whose card is tied to the account in column 11 and whose
    ''' price comes from column 5; it reads opakovane, so VytvorHlavicku must have run for the same
    ''' header first.
    ''' </summary>
    Private Function VytvorPolozku343(Uow As UnitOfWorkSelneRix, pRiadok As String, OasisHlavicka As tDokladVE) As tPolFS
        Dim aplRecord As tPolFS = Nothing
        Dim Stock_Sklad As String = "01"
        Dim Catalog_Článkové_číslo As String = "."
        Dim Doklad_Ucet As String = pRiadok.Split(";")(11)
        Dim Cena_ As String = Retazce.ChrTran(pRiadok.Split(";")(5), ".", ",")
        Dim contiSklad As tSklad
        ' Warehouse "01" is preferred, with "00" as fallback.
        contiSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Cislo= ? ", Stock_Sklad))
        If contiSklad Is Nothing Then
            contiSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Cislo= ? ", "00"))
        End If

        Dim contiUcetTovaru As tUcetAnalytika = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet= ? ", pRiadok.Split(";")(11)))
        Dim contiProduct As tKarta = Nothing
        ' When column 11 names an existing analytic account, the card is the non-stock card for
        ' that account in the warehouse, created by ZalozKartuUcet if missing; otherwise the card
        ' with catalog number "." is used or created by ZalozKartuCislo.
        If contiUcetTovaru IsNot Nothing Then
            contiProduct = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("(" + NameOf(tKarta.UcetNeskladovy) + "." + NameOf(tUcetAnalytika.Ucet) + "= ?)" + " And (" + NameOf(tKarta.Sklad) + "." + NameOf(tSklad.Cislo) + " = ?)", Doklad_Ucet, contiSklad.Cislo))
            If contiProduct Is Nothing Then
                contiProduct = ZalozKartuUcet(pRiadok, Uow, Catalog_Článkové_číslo, contiSklad)
            End If
        Else
            contiProduct = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("(" + NameOf(tKarta.Katalog) + "." + NameOf(tKatalog.Cislo) + "= ?)" + " And (" + NameOf(tKarta.Sklad) + "." + NameOf(tSklad.Cislo) + " = ?)", Catalog_Článkové_číslo, contiSklad.Cislo))
            If contiProduct Is Nothing Then
                contiProduct = ZalozKartuCislo(pRiadok, Uow, Catalog_Článkové_číslo, contiSklad)
            End If
        End If

        Dim OIDprod As Guid
        OIDprod = contiProduct.Oid

        Dim OIDdok As Guid
        OIDdok = OasisHlavicka.Oid

        Dim polExists As Boolean = True
        ' For a header that already existed, an item with the same card is reused; polExists stays
        ' True only when none matched, and then a new item noted "Dopísaná nová." is created.
        ' Otherwise a new item noted "Prvý import" is created.
        If Me.opakovane = "stary" Then
            For Each subrecord As tPolFS In OasisHlavicka.Polozky
                If subrecord.SkladKarta.Oid = OIDprod Then
                    polExists = False
                    aplRecord = subrecord
                    Exit For
                End If
            Next

            If polExists Then
                aplRecord = New tPolFS(Uow)

                aplRecord.SetDokladFenrevel(OasisHlavicka)
                aplRecord.SkladKarta = contiProduct
                aplRecord.Poznamka = Retazce.Text2Rtf("Dopísaná nová.")
            End If
        Else
            aplRecord = New tPolFS(Uow)

            aplRecord.SetDokladFenrevel(OasisHlavicka)
            aplRecord.Poznamka = Retazce.Text2Rtf("Prvý import")
            aplRecord.SkladKarta = contiProduct

        End If

        If contiProduct IsNot Nothing Then
            If contiProduct.Katalog.MJ IsNot Nothing Then
                aplRecord.MJ = contiProduct.Katalog.MJ
            End If
        End If

        aplRecord.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento = ?", "0"))

        ' Quantity starts at 0, so the sign changes below keep it at 0 (0 × -1 = 0); net and gross
        ' prices are both the column 5 amount.
        aplRecord.Vydaj = 0
        aplRecord.Vydaj_mj = 0
        aplRecord.CenaBezDph = Convert.ToDecimal(Cena_)
        aplRecord.CenaDph = Convert.ToDecimal(Cena_)
        ' A negative price makes the whole header a credit note and switches its type to
        ' "200-dbp".
        If aplRecord.CenaBezDph < 0 Then
            aplRecord.CenaBezDph = aplRecord.CenaBezDph * (-1)
            aplRecord.Vydaj = aplRecord.Vydaj * (-1)
            aplRecord.Vydaj_mj = aplRecord.Vydaj_mj * (-1)
            aplRecord.CisloPovodnejFA = "0"
            OasisHlavicka.Dobropis = True
            OasisHlavicka.Typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", "200-dbp"))

        End If

        If OasisHlavicka.Dobropis Then
            aplRecord.CisloPovodnejFA = "0"
        End If

        ' All three accounts are looked up again from column 11; when it is not an account, they
        ' end up empty.
        aplRecord.UcetFaPol = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet= ? ", pRiadok.Split(";")(11)))
        aplRecord.UcetSklDL = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet= ? ", pRiadok.Split(";")(11)))
        aplRecord.UcetSklMD = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet= ? ", pRiadok.Split(";")(11)))

        Return aplRecord

    End Function

    ''' <summary>
    ''' Updates an existing item in place: the gross price becomes the net price plus column 5, e.g.
    ''' net 100 and "23.00" give 123 where the comma is the decimal separator, and the VAT rate is
    ''' set to the application's base rate.
    ''' </summary>
    Private Function PrepisPolozku(Uow As UnitOfWorkSelneRix, pRiadok As String,
                                   oasisPolozka As tPolFS) As tPolFS

        Dim aplRecord = oasisPolozka

        Dim cena1 As String = Retazce.ChrTran(pRiadok.Split(";")(5), ".", ",")

        aplRecord.CenaDph = aplRecord.CenaBezDph + Convert.ToDecimal(cena1)

        aplRecord.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento = ?", Uow.AplikaciaDataSelneRix.ZakladnaSadzbaDPH()))

        Return aplRecord

    End Function

    ''' <summary>
    ''' Creates and commits a non-stock goods card for catalog number iCislo in a separate unit of
    ''' work, so the card is saved at once and apart from the caller's pending changes, then returns
    ''' it loaded into the caller's unit of work by key. A missing catalog is created with the base
    ''' VAT rate and unit "ks".
    ''' </summary>
    Private Function ZalozKartuCislo(pRiadok As String, Uow As UnitOfWorkSelneRix, iCislo As String, contiSklad As tSklad) As tKarta
        Dim conitCatalogy As tKatalog, aiKartaOid As Guid

        Using aoUow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(Uow.AplikaciaData)

            conitCatalogy = aoUow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Cislo = ? ", iCislo))
            If conitCatalogy Is Nothing Then
                conitCatalogy = New tKatalog(aoUow)
                conitCatalogy.Cislo = iCislo
                conitCatalogy.Nazov = "Neexistuje ucet " + iCislo
                conitCatalogy.DphSadzba = aoUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento = ?", Uow.AplikaciaDataSelneRix.ZakladnaSadzbaDPH()))
                conitCatalogy.MJ = aoUow.FindObject(Of tMJ)(CriteriaOperator.Parse("Kod = ?", "ks"))
            End If

            Dim contiProduct As tKarta
            contiProduct = New tKartaNeskladova(aoUow)
            contiProduct.Katalog = conitCatalogy
            contiProduct.Typ = eTypKarty.Tovar
            ' The warehouse belongs to the caller's session, so it is re-fetched in aoUow before
            ' assignment, since XPO objects cannot reference objects from another session.
            contiProduct.Sklad = aoUow.GetObjectByOid(contiSklad)
            aoUow.CommitChanges()
            aiKartaOid = contiProduct.Oid
        End Using

        ' Loading the card by key into Uow gives an object the caller can attach to its own items.
        Return Uow.GetObjectByKey(Of tKarta)(aiKartaOid)
    End Function

    ''' <summary>
    ''' Works like ZalozKartuCislo, except that a new catalog is named by the number alone and the
    ''' card gets the analytic account from column 11 as its non-stock account.
    ''' </summary>
    Private Function ZalozKartuUcet(pRiadok As String, Uow As UnitOfWorkSelneRix, iCislo As String, contiSklad As tSklad) As tKarta
        Dim conitCatalogy As tKatalog, aiKartaOid As Guid

        Using aoUow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(Uow.AplikaciaData)

            conitCatalogy = aoUow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Cislo = ? ", iCislo))
            If conitCatalogy Is Nothing Then
                conitCatalogy = New tKatalog(aoUow)
                conitCatalogy.Cislo = iCislo
                conitCatalogy.Nazov = iCislo
                conitCatalogy.DphSadzba = aoUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento = ?", Uow.AplikaciaDataSelneRix.ZakladnaSadzbaDPH()))
                conitCatalogy.MJ = aoUow.FindObject(Of tMJ)(CriteriaOperator.Parse("Kod = ?", "ks"))
            End If

            Dim contiProduct As tKarta
            contiProduct = New tKartaNeskladova(aoUow)
            contiProduct.Katalog = conitCatalogy
            contiProduct.Typ = eTypKarty.Tovar
            contiProduct.UcetNeskladovy = aoUow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet = ?", pRiadok.Split(";")(11)))
            contiProduct.Sklad = aoUow.GetObjectByOid(contiSklad)
            aoUow.CommitChanges()
            aiKartaOid = contiProduct.Oid
        End Using

        Return Uow.GetObjectByKey(Of tKarta)(aiKartaOid)
    End Function

    ''' <summary>
    ''' Opens a folder picker at the current folder text and writes the chosen path back only on OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lDialog As FolderBrowserDialog = New FolderBrowserDialog

        lDialog.RootFolder = Environment.SpecialFolder.MyComputer
        lDialog.ShowNewFolderButton = True
        lDialog.Description = "Adresár pre import"
        lDialog.SelectedPath = Me.BButtonEditAdresar.Text

        If lDialog.ShowDialog() = DialogResult.OK Then
            Me.BButtonEditAdresar.Text = lDialog.SelectedPath

        End If
    End Sub

    ''' <summary>
    ''' Runs the normal import: on success the summary is shown and the form closes; on failure the
    ''' collected messages are shown and the form stays open.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavrat As String = String.Empty

        If Validator() = False Then
            Exit Sub
        End If

        If ImportSpusti(Me.BButtonEditAdresar.Text, lTextNavrat) = True Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick one CSV file and shows only its name in the file editor; ImportSpusti
    ''' reads the folder, not this field. The file is opened once to test that it can be read and is
    ''' closed at once; a file that cannot be opened shows a message that someone has it open.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim lFileDialog As New OpenFileDialog
        Dim lFilePath As String
        Dim lExport As String

        If Me.BButtonEditAdresar.Text <> "" Then
            lExport = Me.BButtonEditAdresar.Text
        Else
            lExport = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        lFileDialog.InitialDirectory = lExport
        lFileDialog.Filter = "CSV súbor (*.csv)|*.csv"
        lFileDialog.FilterIndex = 1
        lFileDialog.RestoreDirectory = True
        lFileDialog.Multiselect = False

        If lFileDialog.ShowDialog() = DialogResult.OK Then
            Dim lInfoSubor As FileInfo = Nothing

            ' Multiselect is off, so a confirmed dialog yields one name.
            Dim pocet = lFileDialog.FileNames.Length

            If pocet = 1 Then
                Dim sourceStream As System.IO.Stream

                Try
                    sourceStream = lFileDialog.OpenFile()
                Catch ex As Exception
                    sourceStream = Nothing
                End Try

                If sourceStream IsNot Nothing Then
                    lFilePath = lFileDialog.FileName

                    lInfoSubor = New FileInfo(lFilePath)

                    Me.BButtonEditSubor.Text = lInfoSubor.Name

                    sourceStream.Close()
                    sourceStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Switches ImportSpusti from creating invoices to updating due dates; the due-date button sets
    ''' it.
    ''' </summary>
    Private opravaSplatnost As Boolean = False

    ''' <summary>
    ''' Same flow as the import button, but the flag is raised before the folder check and stays set
    ''' afterwards, so later passes from this form also run in due-date mode.
    ''' </summary>
    Private Sub BSimpleButtonSplatnost_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSplatnost.Click
        'opravaSplatnost aby prav list zostal nezmeneny
        opravaSplatnost = True
        Dim lTextNavrat As String = String.Empty

        If Validator() = False Then
            Exit Sub
        End If

        If ImportSpusti(Me.BButtonEditAdresar.Text, lTextNavrat) = True Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If
    End Sub

    ''' <summary>
    ''' Updates due dates of stored invoices: for each row whose column 1 matches an existing
    ''' CisloFa, it sets the due date from column 13, recalculates the balance and commits. Unlike
    ''' ImportCSV it needs no document type, creates nothing and skips rows whose invoice is not
    ''' found; the file is then moved to the backup folder in the same way.
    ''' </summary>
    Private Function ImportSplatnost(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lVysledok As Boolean = True
        Dim lTmpCount As Integer = 0

        pTextNavrat = String.Empty

        Dim lZaloha As FileInfo = New FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSubor As FileInfo = New FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        If lSubor.Exists = False Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSubor.FullName)
            Return False
        End If

        Dim lSuborText As String
        Try
            lSuborText = Subory.FileToStr(lSubor.FullName)
        Catch ex As Exception
            lSuborText = String.Empty
        End Try

        'mala by tam byt hlavicka
        If lSuborText.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSubor.FullName)
            Return False
        End If

        Dim lPocetRiadkov As Integer = Retazce.PocetVyskytov(lSuborText, vbCr)
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString(), -1, True, False)

        Dim lUow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(AplikaciaData)

        'Obsahuje dokladove vazby oasis
        Dim OasisHlavicka As tDokladVE = Nothing

        For Each lRiadok As String In lSuborText.Split(vbCr)
            lRiadok = lRiadok.Trim(vbCrLf.ToCharArray)
            If lRiadok = "" Then
                Continue For
            End If

            lTmpCount = lTmpCount + 1
            If lTmpCount > lPocetRiadkov Then
                lTmpCount = lPocetRiadkov - 1
            End If
            ' Rows need at least 12 fields for the progress text and 14 for the due date in column
            ' 13.
            AplikaciaWin.AktualizujProgress(String.Format("Pelvino {0}/{1}: FV {2}/{3}: ", lTmpCount, lPocetRiadkov, lRiadok.Split(";")(1), lRiadok.Split(";")(11)), String.Empty, String.Empty,
                        lTmpCount, False, False)

            ' The header row is recognised by "Doklad" in column 0; every other non-empty row
            ' needs a whole number in column 1.
            If lRiadok.Split(";")(0) = "Doklad" Then
                Continue For
            End If
            OasisHlavicka = lUow.FindObject(Of tDokladVE)(CriteriaOperator.Parse("CisloFa = ?", Convert.ToInt64(lRiadok.Split(";")(1))))
            If OasisHlavicka Is Nothing Then
                Continue For
            End If
            OasisHlavicka.AplikacnaLogikaVypnuta = True

            OasisHlavicka.CisloFa = Convert.ToInt64(lRiadok.Split(";")(1))

            OasisHlavicka.DatumSplatnosti = Convert.ToDateTime(lRiadok.Split(";")(13))
            ' The balance is recalculated after the date change and before the per-row commit.
            OasisHlavicka.SaldoPrepocet()

            lUow.CommitChanges()

        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        ' As in ImportCSV, an older backup copy is deleted so the move can succeed.
        Subory.SuborVymaz(lZaloha.FullName)
        Try
            lSubor.MoveTo(lZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSubor.FullName, lZaloha.FullName)
            lVysledok = False
        End Try

        Return lVysledok
    End Function

End Class
End Namespace
