' Imports semicolon-separated CSV files from a chosen folder into the accounting data. It either
' creates issued invoice documents, with their customer organization and one item per VAT-rate
' amount, or only rewrites the due date of invoices that already exist. A button click runs
' Validator, then ImportSpusti, which walks every top-level *.csv file and hands each one to
' ImportCSV or ImportSplatnost depending on the opravaSplatnost flag; each processed file is then
' moved into a Zaloha subfolder. ImportCSV calls VytvorHlavicku for the header and VytvorPolozku
' once per non-zero amount column, and commits its unit of work after each row. Header types, item
' accounts and the reverse-charge card come from lookup editors filled by InitValues, and Option
' Compare Text makes every string comparison here case-insensitive.
Option Compare Text

Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ILogger = ObneDor.EcoSun.Data.ILogger
Imports IFileLogger = ObneDor.EcoSun.Data.IFileLogger

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Dialog form whose inputs are the folder editor, the document-type, account and card lookups, and
''' the two import buttons; the import code reads those lookups directly while it creates documents.
''' </summary>
Public Class ImportIneTorravio
    Inherits bXtraForm
    ''' <summary>
    ''' Set from the constructor argument, then overwritten by VytvorHlavicku with "novy" when it
    ''' creates a header or "stary" when the header already exists; VytvorPolozku343 reads it to
    ''' decide whether an existing item may be reused.
    ''' </summary>
    Dim opakovane As String
    Dim lObjektImportu As XPObjectObneDor
    Dim ParZatazenkaP As String
    Dim ZatazenkyCisla As String
    ''' <summary>
    ''' Chooses the branch in ImportSpusti: False runs ImportCSV and True runs ImportSplatnost. Only
    ''' the due-date button sets it, and nothing in this form sets it back to False.
    ''' </summary>
    Dim opravaSplatnost As Boolean = False
    Dim myLogger As ILogger
    Public Sub New()

        Me.InitializeComponent()

    End Sub
    ''' <summary>
    ''' Lookups are bound by InitValues before the folder default is filled in, and the form takes
    ''' the main window's icon when a main form exists.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
        opakovane = odkial
        ZatazenkyCisla = ""
        Me.lObjektImportu = objektImportu
        Me.InitValues()
        If AplikaciaWin.MainForm IsNot Nothing Then Me.Icon = AplikaciaWin.MainForm.Icon


        ' A separate unit of work is created just to read the configured ZatazenkaCesta setting;
        ' for example, a configured path C:\Data gives the default import folder C:\Data\out.
        Dim UOW = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Me.BButtonEditAdresar.Text = UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta + "\out"

    End Sub
    ''' <summary>
    ''' Binds every lookup the import later reads. There are three document-type editors, two
    ''' filtered by movement type 200 and one by 215, and four account editors limited to synthetic
    ''' accounts 602, 604 or 605. There is also a search editor over stock cards that shows
    ''' warehouse number, catalog number and name. All collections share contiUnit, and each editor
    ''' gets its own collection instance even where the criteria are identical.
    ''' </summary>
    Private Sub InitValues()
        Dim contiUnit As New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim tDokladTypData As New XPCollectionSun(contiUnit, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"), New SortProperty(-1) {})
        Call BindXpoLookup(Me.BLookUpEditTypDokladu, "Kod", tDokladTypData, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)
        Dim tDokladTypData7 As New XPCollectionSun(contiUnit, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"), New SortProperty(-1) {})
        Call BindXpoLookup(Me.BLookUpEditTypDokladu7, "Kod", tDokladTypData7, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

        Dim tDokladTypDataEU As New XPCollectionSun(contiUnit, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 215"), New SortProperty(-1) {})
        Call BindXpoLookup(Me.BLookUpEditTypDokladuEU, "Kod", tDokladTypDataEU, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

        Dim tUcetKmenData As New XPCollectionSun(contiUnit, GetType(tUcetAnalytika), CriteriaOperator.Parse("Syntetika.Ucet = 602 or Syntetika.Ucet = 604 or Syntetika.Ucet = 605"), New SortProperty(-1) {})

        Call BindXpoLookup(Me.BLookUpEditDphZakladna, "Ucet", tUcetKmenData, "Oid", New String() {"Ucet", "Nazov"}, Nothing, 0)

        Dim tUcetKmenData2 As New XPCollectionSun(contiUnit, GetType(tUcetAnalytika), CriteriaOperator.Parse("Syntetika.Ucet = 602 or Syntetika.Ucet = 604 or Syntetika.Ucet = 605"), New SortProperty(-1) {})

        Call BindXpoLookup(Me.BLookUpEditDphZnizena, "Ucet", tUcetKmenData2, "Oid", New String() {"Ucet", "Nazov"}, Nothing, 0)
        Dim tUcetKmenData3 As New XPCollectionSun(contiUnit, GetType(tUcetAnalytika), CriteriaOperator.Parse("Syntetika.Ucet = 602 or Syntetika.Ucet = 604 or Syntetika.Ucet = 605"), New SortProperty(-1) {})

        Call BindXpoLookup(Me.BLookUpEditDphNulova, "Ucet", tUcetKmenData3, "Oid", New String() {"Ucet", "Nazov"}, Nothing, 0)
        Dim tUcetKmenData4 As New XPCollectionSun(contiUnit, GetType(tUcetAnalytika), CriteriaOperator.Parse("Syntetika.Ucet = 602 or Syntetika.Ucet = 604 or Syntetika.Ucet = 605"), New SortProperty(-1) {})

        Call BindXpoLookup(Me.BLookUpEditDphPDP, "Ucet", tUcetKmenData4, "Oid", New String() {"Ucet", "Nazov"}, Nothing, 0)


        Dim tKartaData As New XPServerCollectionSourceSun(contiUnit, GetType(tKarta))
        Call BindSearchLookUpEdit(Me.BLookUpEditKarta, "Katalog.Cislo", tKartaData, "Oid", New String() {"Sklad.Cislo", "Katalog.Cislo", "Katalog.Nazov"}, Nothing, 0, "")


    End Sub
    ''' <summary>
    ''' Checks only that the folder text is non-empty and that the folder exists, and puts focus
    ''' back on the editor when either check fails; the CSV content is not examined until
    ''' ImportSpusti runs.
    ''' </summary>
    Private Function Validator() As Boolean
        If ExtensionsString.IsEmpty(Me.BButtonEditAdresar.Text) Then
            Call Info.Zakaz("Nie je zadaný adresár pre import!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If
        If Not My.Computer.FileSystem.DirectoryExists(Me.BButtonEditAdresar.Text) Then
            Call Info.Zakaz("Zadaný adresár neexistuje!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If
        Return True

    End Function
    ''' <summary>
    ''' Returns True only when every CSV file imported. Each failing file adds its message and a
    ''' line break to pTextNavrat, and the loop still carries on with the remaining files. For
    ''' example, with three files of which the second fails, the result is False and the text is
    ''' that file's message followed by the count line ending in 2.
    ''' </summary>
    Public Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lReturn As Boolean


        Dim lRet As String = String.Empty

        lReturn = True
        pTextNavrat = String.Empty
        Dim lDI As New DirectoryInfo(pAdresar)
        ' The backup folder sits inside the import folder, so files moved there drop out of the
        ' *.csv search, which looks at the top directory only.
        Dim lDIZaloha As New DirectoryInfo(Path.Combine(lDI.FullName, "Zaloha"))
        Dim lFII() As FileInfo
        Dim lPocet As Integer

        ' 1. kontrola adresara na import
        If Not Subory.AdresarKontrola(lDI.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lDI.FullName)
            Return False
        End If
        ' 2. kontrola zalohovacieho adresara (vytvorim, ak neexsituje)
        If Not Subory.AdresarKontrolaVytvor(lDIZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lDIZaloha.FullName)
            Return False
        End If

        lFII = lDI.GetFiles("*.csv", SearchOption.TopDirectoryOnly)
        If lFII.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne CSV súbory!", lDI.FullName)
            Return False
        End If
        ' Each file is handled independently; lRet is cleared first so a success does not carry an
        ' earlier file's message.
        For Each nn As FileInfo In lFII
            lRet = String.Empty

            If opravaSplatnost Then
                If Not ImportSplatnost(nn, lDI, lDIZaloha, lRet) Then
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lRet, vbCrLf)
                    lReturn = False
                Else
                    ' Counts only successful files; the Integer starts at 0.
                    lPocet += 1
                End If
            Else
                If Not ImportCSV(nn, lDI, lDIZaloha, lRet) Then
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lRet, vbCrLf)
                    lReturn = False
                Else
                    lPocet += 1
                End If

            End If
        Next
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, lPocet)
        ' Removes leading and trailing CR and LF characters. When no file failed, the text is a
        ' line break followed by the count line, and this trim leaves just the count line.
        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)
        Return lReturn

    End Function
    ''' <summary>
    ''' Imports one file row by row, treating each non-blank row as one invoice keyed by the Int64
    ''' in column 0. A row whose invoice number already exists is only logged, while any other row
    ''' gets a new header, its items and a commit. The file is moved to the backup folder once the
    ''' loop ends, whether or not any row created a document. pTextNavrat is filled only when the
    ''' file is missing, unreadable, empty or cannot be moved.
    ''' </summary>
    Private Function ImportCSV(ByVal pSubor As System.IO.FileInfo, ByVal pAdresar As System.IO.DirectoryInfo, ByVal pZaloha As System.IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lReturn As Boolean

        Dim lCelySubor As String
        Dim lPocetRadkov As Integer
        Dim lAktualnyRiadok As Integer = 0

        lReturn = True
        pTextNavrat = String.Empty
        Dim lSuborZaloha As System.IO.FileInfo
        ' The backup path keeps the same file name, so importing a file whose name is already in
        ' the backup folder replaces that older copy.
        lSuborZaloha = New System.IO.FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSuborImport As System.IO.FileInfo = New System.IO.FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        If Not lSuborImport.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSuborImport.FullName)
            Return False
        End If
        ' Any read error becomes an empty string, so the unreadable case and the empty case share
        ' one message.
        Try
            lCelySubor = Subory.FileToStr(lSuborImport.FullName)
        Catch ex As Exception
            lCelySubor = String.Empty
        End Try
        If ExtensionsString.IsEmpty(lCelySubor) Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSuborImport.FullName)
            Return False
        End If
        ' The count of CR characters is the progress total. A file without a final line break has
        ' one more row than this count, and the clamp in the loop absorbs the difference.
        lPocetRadkov = Retazce.PocetVyskytov(lCelySubor, vbCr)

        Call AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRadkov.ToString, -1, True, False)

        Dim UOW = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim oasisHlavicka As tDokladVE = Nothing
        Dim OasisPolozka As tPolFS = Nothing

        Dim lCisloFa As String = ""
        Dim lDatSplatnosti As String = ""
        ' Splitting on CR alone leaves the LF of each CRLF at the start of the next piece. The
        ' trim below removes it, and pieces left empty are skipped without being counted.
        Dim arrRiadkov() As String = lCelySubor.Split(vbCr)

        For Each lRiadokTemp As String In arrRiadkov
            Dim lRiadok As String = CStr(lRiadokTemp)
            lRiadok = CStr(lRiadok).Trim(vbCrLf.ToCharArray)
            If CStr(lRiadok) = "" Then Continue For

            lAktualnyRiadok += 1
            ' Example: three rows with no trailing CR give a total of 2. The third row raises the
            ' counter to 3, which exceeds 2, so the counter is reset to 1 and the progress value
            ' stays in range.
            If lAktualnyRiadok > lPocetRadkov Then lAktualnyRiadok = lPocetRadkov - 1
            ' The progress text reads columns 0 and 11, so every non-blank row, including any
            ' header line, needs at least twelve fields before anything else happens. The rest of
            ' the loop reads columns up to 26.
            AplikaciaWin.AktualizujProgress(String.Format("Torravio {0}/{1}: FV {2}/{3}: ", lAktualnyRiadok, lPocetRadkov, CStr(lRiadok).Split(";")(0), CStr(lRiadok).Split(";")(11)), String.Empty, String.Empty, lAktualnyRiadok, False, False)


            lCisloFa = CStr(lRiadok).Split(";")(0)
            lDatSplatnosti = CStr(lRiadok).Split(";")(5)

            ' Duplicate check by invoice number. Convert.ToInt64 throws on a non-numeric column 0,
            ' and with no Try in this loop the exception leaves ImportCSV. Invoices already
            ' committed from earlier rows stay saved, and the file is not moved.
            oasisHlavicka = UOW.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0} = ?", "CisloFa"), Convert.ToInt64(lCisloFa)))

            If oasisHlavicka IsNot Nothing Then
                ' A file logger is opened and disposed for each message, and the organization name
                ' in the text comes from the existing document, not from column 11.
                Using lLogger As IFileLogger = Logger.GetLogger(UOW.AplikaciaData, "TorravioImport", False, True, True)
                    Call lLogger.ReportInfo("* Neimportujem doklad: " + lCisloFa + "  firma " + CStr(lRiadok).Split(";")(11) + " dátum  " + CStr(lRiadok).Split(";")(2) + ", už existuje pre " + CType(oasisHlavicka, tDokladFenrevelShop).Organizacia.Nazov)
                End Using
            Else
                ' VytvorHlavicku repeats the invoice-number lookup. Because this branch runs only
                ' when nothing was found, it builds a new header and sets opakovane to "novy".
                oasisHlavicka = VytvorHlavicku(UOW, pSubor.Name, CStr(lRiadok))

                If Not oasisHlavicka Is Nothing Then


                    Using lLogger As IFileLogger = Logger.GetLogger(UOW.AplikaciaData, "TorravioImport", False, True, True)
                        Call lLogger.ReportInfo("* Zapisujem doklad: " + lCisloFa + "  firma " + CStr(lRiadok).Split(";")(11) + " dátum  " + CStr(lRiadok).Split(";")(2) + ", dopisujem pre " + CType(oasisHlavicka, tDokladFenrevelShop).Organizacia.Nazov)
                    End Using

                    'drevo základná sadzba
                    If CStr(lRiadok).Split(";")(16).Length > 1 Then
                        If Convert.ToDecimal(Retazce.ChrTran(CStr(lRiadok).Split(";")(16), ".", ",")) <> 0 Then
                            OasisPolozka = VytvorPolozku(UOW, CStr(lRiadok), oasisHlavicka, "V")
                            CType(oasisHlavicka, tDokladFS).Polozky.Add(OasisPolozka)
                        End If
                    End If
                    'drevo znížená sadzba
                    If CStr(lRiadok).Split(";")(19).Length > 1 Then
                        If Convert.ToDecimal(Retazce.ChrTran(CStr(lRiadok).Split(";")(19), ".", ",")) <> 0 Then

                            OasisPolozka = VytvorPolozku(UOW, CStr(lRiadok), oasisHlavicka, "M")
                            CType(oasisHlavicka, tDokladFS).Polozky.Add(OasisPolozka)
                        End If
                    End If
                    'nulová sadzba
                    If CStr(lRiadok).Split(";")(21).Length > 1 Then
                        If Convert.ToDecimal(Retazce.ChrTran(CStr(lRiadok).Split(";")(21), ".", ",")) <> 0 Then
                            OasisPolozka = VytvorPolozku(UOW, CStr(lRiadok), oasisHlavicka, "0")
                            CType(oasisHlavicka, tDokladFS).Polozky.Add(OasisPolozka)
                        End If
                    End If

                    'PDP
                    If CStr(lRiadok).Split(";")(22).Length > 1 Then
                        If Convert.ToDecimal(Retazce.ChrTran(CStr(lRiadok).Split(";")(22), ".", ",")) <> 0 Then
                            OasisPolozka = VytvorPolozku(UOW, CStr(lRiadok), oasisHlavicka, "P")
                            CType(oasisHlavicka, tDokladFS).Polozky.Add(OasisPolozka)
                        End If
                    End If
                    'zníž 2
                    If CStr(lRiadok).Split(";")(26).Length > 1 Then
                        If Convert.ToDecimal(Retazce.ChrTran(CStr(lRiadok).Split(";")(26), ".", ",")) <> 0 Then
                            OasisPolozka = VytvorPolozku(UOW, CStr(lRiadok), oasisHlavicka, "5")
                            CType(oasisHlavicka, tDokladFS).Polozky.Add(OasisPolozka)
                        End If
                    End If

                    ' Totals are recalculated from the added items before application logic is
                    ' switched off. The number fields and due date written afterwards are the last
                    ' writes to them before SaldoPrepocet and the commit.
                    CType(oasisHlavicka, tDokladPEVE).Prepocet()
                    oasisHlavicka.AplikacnaLogikaVypnuta = True


                    DirectCast(oasisHlavicka, tDokladFS).CisloFa = Convert.ToInt64(lCisloFa)
                    DirectCast(oasisHlavicka, tDokladPEVE).CisloKV = lCisloFa
                    DirectCast(oasisHlavicka, tDokladPEVE).VS = lCisloFa
                    ' Due date from column 5, converted with the current culture's date format.
                    CType(oasisHlavicka, tDokladFS).DatumSplatnosti = Convert.ToDateTime(lDatSplatnosti)

                    ' VytvorPolozku sets Dobropis when an item has a negative net price, but only
                    ' items created from that point on get CisloPovodnejFA "0" there; this loop
                    ' marks the earlier ones too. For example, it covers a positive base-rate item
                    ' followed by a negative reduced-rate one.
                    If CType(oasisHlavicka, tDoklad).Dobropis Then
                        For Each oasisPol As tPolFS In CType(oasisHlavicka, tDokladFS).Polozky
                            oasisPol.CisloPovodnejFA = "0"
                        Next
                    End If

                    CType(oasisHlavicka, tDoklad).SaldoPrepocet()
                    ' Each row is committed on its own, persisting one invoice together with any
                    ' organization and address created for it in the same unit of work.
                    UOW.CommitChanges()

                End If
            End If


        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        'presun suboru zo vstupu do zalohovacieho adresara


        Subory.SuborVymaz(lSuborZaloha.FullName)

        ' Move the file.
        Try
            ' Any older copy with the same name was deleted just before this, since
            ' FileInfo.MoveTo fails when the destination exists. A failure here still leaves every
            ' row of the file committed.
            lSuborImport.MoveTo(lSuborZaloha.FullName)
        Catch e As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSuborImport.FullName, lSuborZaloha.FullName)
            lReturn = False
        End Try

        Return lReturn

    End Function

    ''' <summary>
    ''' Finds the header by invoice number, or builds a new tDokladVE from the row, and records
    ''' which case happened in opakovane. A found header is returned unchanged. For a new one, the
    ''' type comes from the type editors, dates from columns 2 and 5, the credit-note flag from
    ''' column 6, and the customer from column 7 onward. An organization and its address are created
    ''' when no organization with that short name exists.
    ''' </summary>
    Private Function VytvorHlavicku(Uow As UnitOfWorkEcoSun, pSuborMeno As String, pRiadok As String) As tDokladVE

        Dim hlavicka As tDokladVE

        Dim lCisloTorravioP As String = ""

        lCisloTorravioP = pRiadok.Split(";")(0)
        ' Hlavička


        hlavicka = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0} = ?", "CisloFa"), Convert.ToInt64(lCisloTorravioP)))
        If hlavicka Is Nothing Then
            opakovane = "novy"
            hlavicka = New tDokladVE(Uow)
            hlavicka.Oid = Guid.NewGuid
            Dim oTypDokladu As tDokladTyp = Nothing
            Dim lKodTypDokladu As String = "200-Torravio"
            oTypDokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), lKodTypDokladu))


            ' Each type editor's selected object is re-read by Oid through Uow, so the header
            ' references an object of this unit of work. If the Oid is not found, the type with
            ' code "200-00" is used instead. The EditValue cast has no null check, so each type
            ' editor needs a selection.
            Dim lTypOid As Guid = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
            Dim oTypDokladuNew As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), lTypOid))
            If oTypDokladuNew Is Nothing Then
                oTypDokladuNew = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-00"))
            End If


            Dim lTypOidTuzem As Guid = CType(Me.BLookUpEditTypDokladu7.EditValue, tDokladTyp).Oid
            Dim oTypDokladuNewTuzem As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), lTypOidTuzem))
            If oTypDokladuNewTuzem Is Nothing Then
                oTypDokladuNewTuzem = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-00"))
            End If
            ' The EU type editor also needs a selection; its fallback is the type with code
            ' "215-00".
            Dim lTypOidEU As Guid = CType(Me.BLookUpEditTypDokladuEU.EditValue, tDokladTyp).Oid
            Dim oTypDokladuNewEU As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), lTypOidEU))
            If oTypDokladuNewEU Is Nothing Then
                oTypDokladuNewEU = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "215-00"))
            End If

            CType(hlavicka, tDoklad).Typ = oTypDokladuNew

            DirectCast(hlavicka, tDokladFS).FA = True
            DirectCast(hlavicka, tDokladFS).DL = False
            DirectCast(hlavicka, tDokladFS).CisloFa = Convert.ToInt64(lCisloTorravioP)

            ' A seven-character invoice number switches the header to the domestic type from
            ' BLookUpEditTypDokladu7, and any other length keeps the BLookUpEditTypDokladu type.
            ' For example, "1234567" gets the domestic type and "12345678" does not.
            If lCisloTorravioP.Length = 7 Then

                CType(hlavicka, tDoklad).Typ = oTypDokladuNewTuzem
            End If

            CType(hlavicka, tDoklad).CisloOP = lCisloTorravioP

            DirectCast(hlavicka, tDokladPEVE).CisloKV = pRiadok.Split(";")(0)
            DirectCast(hlavicka, tDokladFS).ManualneCisloFa = True


            ' Issue date, tax-point date and DatumV all come from column 2, converted with the
            ' current culture.
            DirectCast(hlavicka, tDokladFenrevelShop).Datum = Convert.ToDateTime(pRiadok.Split(";")(2))
            CType(hlavicka, tDoklad).DatumDanPln = Convert.ToDateTime(pRiadok.Split(";")(2))
            CType(hlavicka, tDoklad).DatumV = Convert.ToDateTime(pRiadok.Split(";")(2))
            DirectCast(hlavicka, tDokladFS).DatumSplatnosti = Convert.ToDateTime(pRiadok.Split(";")(5))

            DirectCast(hlavicka, tDokladPEVE).VS = pRiadok.Split(";")(0)
            CType(hlavicka, tDoklad).CisloOP = lCisloTorravioP
            DirectCast(hlavicka, tDokladFS).CisloFa = Convert.ToInt64(lCisloTorravioP)

            DirectCast(hlavicka, tDokladPEVE).CisloKV = pRiadok.Split(";")(0)
            CType(hlavicka, tDoklad).Popis = pSuborMeno


            ' Column 6 equal to "D" marks a credit note, and under Option Compare Text "d" matches
            ' as well. VytvorPolozku can also set this flag later from a negative amount.
            DirectCast(hlavicka, tDoklad).Dobropis = IIf(pRiadok.Split(";")(6) = "D", True, False)


            Dim lOrganiz As tOrganizacia = Nothing
            Dim lAdresa As tAdresa = Nothing
            Dim lStat As tStat = Nothing

            ' The customer is matched on SkratenyNazov against column 7, which is the same value
            ' stored as ICO for a new organization. An existing organization is reused as it is,
            ' and its name, tax numbers and address are not updated from the row.
            lOrganiz = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "SkratenyNazov"), CStr(pRiadok.Split(";")(7))))
            If lOrganiz Is Nothing Then
                lOrganiz = New tOrganizacia(Uow)
                lOrganiz.SkratenyNazov = pRiadok.Split(";")(7)
                lOrganiz.Nazov = pRiadok.Split(";")(11)


                ' Columns 7 to 9 give ICO, ICDPH and DIC. Columns 12 to 14 give the street, postal
                ' code and city of a single address, which serves as both billing and postal
                ' address and is added to the organization's address list.
                lOrganiz.ICO = pRiadok.Split(";")(7)
                lOrganiz.ICDPH = pRiadok.Split(";")(8)
                lOrganiz.DIC = pRiadok.Split(";")(9)

                lAdresa = New tAdresa(Uow)
                lAdresa.Ulica = pRiadok.Split(";")(12)
                lAdresa.PSC = pRiadok.Split(";")(13)
                lAdresa.Mesto = pRiadok.Split(";")(14)
                lStat = Uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "Sk"))

                lOrganiz.FakturacnaAdresa = lAdresa
                lOrganiz.PostovaAdresa = lAdresa
                lOrganiz.Adresy.Add(lAdresa)

                ' Column 10 equal to "P" (case-insensitive) gives PravnySubjekt 0, and anything
                ' else, including an empty field, gives 1.
                If pRiadok.Split(";")(10) = "P" Then
                    lOrganiz.PravnySubjekt = 0
                Else
                    lOrganiz.PravnySubjekt = 1
                End If

            End If

            'nastavenia fakturacna
            CType(hlavicka, tDokladFenrevelShop).Organizacia = lOrganiz

            ' The billing address is copied only when the organization has one, which is always
            ' the case for an organization created above.
            If CType(lOrganiz, tOrganizaciaBase).FakturacnaAdresa IsNot Nothing Then
                CType(hlavicka, tDoklad).FakturacnaAdresa = CType(hlavicka, tDokladFenrevelShop).Organizacia.FakturacnaAdresa
            End If
            ' ICDPH is taken from the organization, so for an existing organization its stored
            ' value is used rather than column 8.
            CType(hlavicka, tDokladFenrevelShop).ICDPH = lOrganiz.ICDPH


        Else
            ' The existing header is returned without any field changes.
            opakovane = "stary"
        End If

        Return hlavicka

    End Function

    ''' <summary>
    ''' Builds one item of the header for one amount kind. Kinds V, M and 5 take the rate percent,
    ''' net amount and VAT amount from columns 15-17, 18-20 and 25-27. Kinds 0 and P use a 0 percent
    ''' rate with no VAT, and take the net amount from column 21 or 22. Kind P uses the card chosen
    ''' in BLookUpEditKarta, and other kinds use the card with catalog number "." in warehouse "00".
    ''' The item account comes from the matching account editor, and kind 5 shares the reduced-rate
    ''' editor.
    ''' </summary>
    Private Function VytvorPolozku(Uow As UnitOfWorkEcoSun, pRiadok As String, OasisHlavicka As tDokladVE, VM0P As String) As tPolFS
        Dim Radka As tPolFS = Nothing
        Dim lSklad As String = "00"
        Dim lKod As String = "."
        Dim lCenaBezDph As String = ""
        Dim lCenaDPH As String = ""

        Dim contiSklad As tSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), lSklad))
        If contiSklad Is Nothing Then
            contiSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "00"))
        End If


        Dim karta As tKarta = Nothing

        Dim lKartaOid As Guid
        Dim lUcetOid As Guid

        If VM0P = "P" Then
            ' Kind P needs a card selected in BLookUpEditKarta. Its Oid is re-read in Uow so the
            ' item refers to an object of this unit of work.
            lKartaOid = CType(Me.BLookUpEditKarta.EditValue, tKarta).Oid
            karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), lKartaOid))
        Else

            ' For other kinds the card may not exist; the item then has no card, and the unit of
            ' measure falls back to "ks" below.
            karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"),
                                                                     lKod, contiSklad.Cislo))
        End If
        Radka = New tPolFS(Uow)
        Radka.SetDokladFenrevel(OasisHlavicka)
        Radka.SkladKarta = karta

        If karta IsNot Nothing Then

            If karta.Katalog.MJ IsNot Nothing Then
                Radka.MJ = karta.Katalog.MJ
            End If
        End If
        ' The unit comes from the card's catalog when available, otherwise from the unit with code
        ' "ks".
        If Radka.MJ Is Nothing Then
            Radka.MJ = Uow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
        End If

        'drevo základná sadzba
        If VM0P = "V" Then
            ' The rate is found by its percentage. A percent with no matching tDphSadzba leaves
            ' DphSadzba as Nothing, because FindObject returns Nothing when no object matches.
            Radka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Convert.ToDecimal(pRiadok.Split(";")(15))))
            lCenaBezDph = Retazce.ChrTran(pRiadok.Split(";")(16), ".", ",")
            lCenaDPH = Retazce.ChrTran(pRiadok.Split(";")(17), ".", ",")
            lUcetOid = CType(Me.BLookUpEditDphZakladna.EditValue, tUcetAnalytika).Oid
            Radka.Poznamka = Retazce.Text2Rtf("Položka v základnej sadzbe")
            Radka.Nazov = "Položka v základnej sadzbe"
            'drevo znížená sadzba
        ElseIf VM0P = "M" Then
            Radka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Convert.ToDecimal(pRiadok.Split(";")(18))))
            lCenaBezDph = Retazce.ChrTran(pRiadok.Split(";")(19), ".", ",")
            lCenaDPH = Retazce.ChrTran(pRiadok.Split(";")(20), ".", ",")
            lUcetOid = CType(Me.BLookUpEditDphZnizena.EditValue, tUcetAnalytika).Oid
            Radka.Poznamka = Retazce.Text2Rtf("Položka v zníženej sadzbe")
            Radka.Nazov = "Položka v zníženej sadzbe"
            'zníž2
        ElseIf VM0P = "5" Then
            Radka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Convert.ToDecimal(pRiadok.Split(";")(25))))

            lCenaBezDph = Retazce.ChrTran(pRiadok.Split(";")(26), ".", ",")
            lCenaDPH = Retazce.ChrTran(pRiadok.Split(";")(27), ".", ",")
            lUcetOid = CType(Me.BLookUpEditDphZnizena.EditValue, tUcetAnalytika).Oid
            Radka.Poznamka = Retazce.Text2Rtf("Položka v druhej zníženej sadzbe")
            Radka.Nazov = "Položka v druhej zníženej sadzbe"

            'nulová sadzba
        ElseIf VM0P = "0" Then
            Radka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), 0))
            lCenaBezDph = Retazce.ChrTran(pRiadok.Split(";")(21), ".", ",")
            lCenaDPH = "0"
            lUcetOid = CType(Me.BLookUpEditDphNulova.EditValue, tUcetAnalytika).Oid
            Radka.Poznamka = Retazce.Text2Rtf("Položka v nulovej sadzbe")
            Radka.Nazov = "Položka v nulovej sadzbe"
            'PDP
        ElseIf VM0P = "P" Then
            Radka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), 0))
            lCenaBezDph = Retazce.ChrTran(pRiadok.Split(";")(22), ".", ",")
            lCenaDPH = "0"
            lUcetOid = CType(Me.BLookUpEditDphPDP.EditValue, tUcetAnalytika).Oid
            Radka.Poznamka = Retazce.Text2Rtf("Položka s prenosom daňovej povinnosti")
            Radka.Nazov = "Položka s prenosom daňovej povinnosti"
        End If

        ' The account chosen in the editor is re-read by Oid in Uow. The editor for the kind being
        ' imported must have a selection, or the cast above fails.
        Radka.UcetFaPol = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), lUcetOid))

        Radka.CenaBezDph = Convert.ToDecimal(lCenaBezDph)
        ' CenaDph holds the gross amount, net plus VAT. For example, net "100.00" and VAT "20.00"
        ' become 100 and 120.
        Radka.CenaDph = Convert.ToDecimal(lCenaBezDph) + Convert.ToDecimal(lCenaDPH)

        ' A negative net amount turns the item into a credit-note line: both prices become
        ' positive, the quantity becomes -1, and the whole header is flagged as Dobropis. For
        ' example, net -50 and VAT -10 give CenaBezDph 50, CenaDph 60 and Vydaj -1.
        If Radka.CenaBezDph < 0 Then

            Radka.CenaBezDph = Radka.CenaBezDph * (-1)
            Radka.CenaDph = Radka.CenaDph * (-1)

            Radka.Vydaj = -1
            Radka.Vydaj_mj = -1

            Radka.CisloPovodnejFA = "0"

            CType(OasisHlavicka, tDoklad).Dobropis = True

        Else

            Radka.Vydaj = 1
            Radka.Vydaj_mj = 1

        End If

        ' Once the header is a credit note, every later item also gets CisloPovodnejFA "0";
        ' ImportCSV marks the earlier ones after all items exist.
        If CType(OasisHlavicka, tDoklad).Dobropis Then

            Radka.CisloPovodnejFA = "0"

        End If

        ' For reverse charge, a quantity in column 23 replaces the ±1 set above, and the prices
        ' become unit prices. For example, net 300 with quantity "12" gives 25 per unit. A
        ' one-character quantity such as "3" fails the length test, so the item keeps quantity 1
        ' and price 300. The unit is looked up by the Oid text in column 24, and DphPlnenie is the
        ' record with code "N03".
        If VM0P = "P" Then
            If pRiadok.Split(";")(23).Length > 1 Then
                Radka.Vydaj = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";")(23), ".", ","))
                Radka.Vydaj_mj = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";")(23), ".", ","))
                Radka.MJ = Uow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), pRiadok.Split(";")(24)))
                ' A zero quantity divides by 1 instead, which leaves the price as it was.
                Radka.CenaBezDph = Radka.CenaBezDph / If(Radka.Vydaj <> 0, Radka.Vydaj, 1)
                Radka.CenaDph = Radka.CenaDph / If(Radka.Vydaj <> 0, Radka.Vydaj, 1)
                Radka.DphPlnenie = Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "N03"))

            End If
        End If

        Return Radka

    End Function

    ''' <summary>
    ''' Builds or reuses one item from a row where column 11 is an account number and column 5 an
    ''' amount. If that account exists, the card is found through it, and ZalozKartuUcet creates one
    ''' when none is found. Otherwise the card with catalog number "." in warehouse "01" (or "00"
    ''' when "01" is missing) is used, and ZalozKartuCislo creates one when none is found. When
    ''' opakovane is "stary", an existing item with the same card is reused instead of adding a
    ''' duplicate.
    ''' </summary>
    Private Function VytvorPolozku343(Uow As UnitOfWorkEcoSun, pRiadok As String, OasisHlavicka As tDokladVE) As tPolFS
        Dim Radka As tPolFS = Nothing

        Dim lSklad As String = "01"
        Dim lKod As String = "."
        Dim lKodNeskladovy As String = pRiadok.Split(";")(11)

        Dim lcisloKarty As String = ""

        Dim lCena As Decimal = 1
        Dim lCenaDPH As String = Retazce.ChrTran(pRiadok.Split(";")(5), ".", ",")
        Dim karta As tKarta = Nothing

        Dim contiSklad As tSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), lSklad))
        If contiSklad Is Nothing Then
            contiSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "00"))
        End If

        ' Whether an analytic account numbered like column 11 exists decides between the
        ' account-based and the catalog-based card lookup.
        Dim contiUcetAnal As tUcetAnalytika = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Ucet"), pRiadok.Split(";")(11)))

        If contiUcetAnal IsNot Nothing Then

            karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)", "UcetNeskladovy", "Ucet", "Sklad", "Cislo"),
                                                                     lKodNeskladovy, contiSklad.Cislo))
            If karta Is Nothing Then
                karta = Me.ZalozKartuUcet(pRiadok, Uow, lKod, contiSklad)
            End If
        Else

            karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"),
                                                                     lKod, contiSklad.Cislo))
            If karta Is Nothing Then
                karta = Me.ZalozKartuCislo(pRiadok, Uow, lKod, contiSklad)
            End If
        End If

        Dim KartaOid As Guid = karta.Oid
        Dim HlavickaOid As Guid = OasisHlavicka.Oid
        ' Starts True, because 1 converts to True, and becomes False when an item with the same
        ' card is found; only a header that already existed can have an item reused.
        Dim vytvoril As Boolean = 1

        ' Under Option Compare Text this comparison ignores case.
        If CStr(opakovane) = "stary" Then
            For Each itemPol As tPolFS In CType(OasisHlavicka, tDokladFS).Polozky

                If itemPol.SkladKarta.Oid = KartaOid Then
                    vytvoril = 0
                    Radka = itemPol
                    Exit For
                End If
            Next
            If vytvoril Then
                Radka = New tPolFS(Uow)
                Radka.SetDokladFenrevel(OasisHlavicka)
                Radka.SkladKarta = karta
                Radka.Poznamka = Retazce.Text2Rtf("Dopísaná nová.")
            End If
        Else
            Radka = New tPolFS(Uow)
            Radka.SetDokladFenrevel(OasisHlavicka)
            Radka.Poznamka = Retazce.Text2Rtf("Prvý import")
            Radka.SkladKarta = karta
        End If


        If karta IsNot Nothing Then

            If karta.Katalog.MJ IsNot Nothing Then
                Radka.MJ = karta.Katalog.MJ
            End If
        End If

        Radka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), "0"))

        ' The quantity is 0, both prices equal the column 5 amount, and the rate is 0 percent. A
        ' negative amount makes the net price positive, marks the header as a credit note and
        ' switches its type to the one with code "200-dbp". The quantity stays 0, since 0 times -1
        ' is 0.
        Radka.Vydaj = 0
        Radka.Vydaj_mj = 0
        Radka.CenaBezDph = Convert.ToDecimal(lCenaDPH)
        Radka.CenaDph = Convert.ToDecimal(lCenaDPH)
        If Radka.CenaBezDph < 0 Then

            Radka.CenaBezDph = Radka.CenaBezDph * (-1)
            Radka.Vydaj = Radka.Vydaj * (-1)
            Radka.Vydaj_mj = Radka.Vydaj_mj * (-1)
            Radka.CisloPovodnejFA = "0"

            CType(OasisHlavicka, tDoklad).Dobropis = True

            Dim xx As String = "200-dbp"
            CType(OasisHlavicka, tDoklad).Typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), xx))
        End If

        If CType(OasisHlavicka, tDoklad).Dobropis Then

            Radka.CisloPovodnejFA = "0"
        End If

        ' The same account from column 11 is used for the invoice item account and for both
        ' warehouse accounts.
        Radka.UcetFaPol = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), pRiadok.Split(";")(11)))
        Radka.UcetSklDL = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), pRiadok.Split(";")(11)))
        Radka.UcetSklMD = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), pRiadok.Split(";")(11)))

        Return Radka

    End Function

    ''' <summary>
    ''' Updates an existing item in place. The gross price becomes the item's current net price plus
    ''' the VAT amount from column 5, and the rate becomes the application's base VAT rate. For
    ''' example, net 100 with column 5 "20.00" gives CenaDph 120. The object passed in is the one
    ''' returned.
    ''' </summary>
    Private Function PrepisPolozku(Uow As UnitOfWorkEcoSun, pRiadok As String, oasisPolozka As tPolFS) As tPolFS

        Dim Radka As tPolFS = oasisPolozka

        Dim lCenaDPH As String = Retazce.ChrTran(pRiadok.Split(";")(5), ".", ",")

        Radka.CenaDph = Radka.CenaBezDph + Convert.ToDecimal(lCenaDPH)
        Radka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))

        Return Radka

    End Function

    ''' <summary>
    ''' Creates a non-stock card in its own unit of work and commits it immediately, so the card is
    ''' saved even if the caller's unit of work is never committed. The catalog entry with number
    ''' iCislo is reused, or created with a "Neexistuje ucet" name, the base VAT rate and unit "ks".
    ''' The warehouse is fetched into the new unit of work, and the new card is returned re-fetched
    ''' into Uow, because XPO objects cannot be mixed across sessions.
    ''' </summary>
    Private Function ZalozKartuCislo(pRiadok As String, Uow As UnitOfWorkEcoSun, iCislo As String,
                               contiSklad As tSklad) As tKarta

        Dim lNovyUow As New UnitOfWorkEcoSun(Uow.AplikaciaData)
        Dim lNovyOid As Guid

        Using lNovyUow

            Dim lNovyKatalog As tKatalog

            lNovyKatalog = lNovyUow.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), iCislo))


            If lNovyKatalog Is Nothing Then
                lNovyKatalog = New tKatalog(lNovyUow)
                lNovyKatalog.Cislo = iCislo
                lNovyKatalog.Nazov = "Neexistuje ucet " + iCislo
                lNovyKatalog.DphSadzba = lNovyUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))
                lNovyKatalog.MJ = lNovyUow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
            End If

            Dim lNovaKarta As New tKartaNeskladova(lNovyUow)
            lNovaKarta.Katalog = lNovyKatalog
            lNovaKarta.Typ = eTypKarty.Neskladová
            lNovaKarta.Sklad = lNovyUow.GetObjectByOid(Of tSklad)(contiSklad)


            lNovyUow.CommitChanges()
            ' The Oid is read after the commit and before the unit of work is disposed; it is then
            ' used to load the card in the caller's unit of work.
            lNovyOid = lNovaKarta.Oid

        End Using


        Return Uow.GetObjectByKey(Of tKarta)(lNovyOid)

    End Function


    ''' <summary>
    ''' Works like ZalozKartuCislo, except that a new catalog entry is named by iCislo itself. The
    ''' card's UcetNeskladovy is the account from column 11, which is the field VytvorPolozku343
    ''' searches to find this card on later rows.
    ''' </summary>
    Private Function ZalozKartuUcet(pRiadok As String, Uow As UnitOfWorkEcoSun, iCislo As String,
                               contiSklad As tSklad) As tKarta

        Dim lNovyUow As New UnitOfWorkEcoSun(Uow.AplikaciaData)
        Dim lNovyOid As Guid

        Using lNovyUow

            Dim lNovyKatalog As tKatalog

            lNovyKatalog = lNovyUow.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), iCislo))


            If lNovyKatalog Is Nothing Then
                lNovyKatalog = New tKatalog(lNovyUow)
                lNovyKatalog.Cislo = iCislo
                lNovyKatalog.Nazov = iCislo
                lNovyKatalog.DphSadzba = lNovyUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))
                lNovyKatalog.MJ = lNovyUow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
            End If

            Dim lNovaKarta As New tKartaNeskladova(lNovyUow)
            lNovaKarta.Katalog = lNovyKatalog
            lNovaKarta.Typ = eTypKarty.Neskladová
            lNovaKarta.UcetNeskladovy = lNovyUow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), pRiadok.Split(";")(11)))

            lNovaKarta.Sklad = lNovyUow.GetObjectByOid(Of tSklad)(contiSklad)


            lNovyUow.CommitChanges()
            lNovyOid = lNovaKarta.Oid

        End Using


        Return Uow.GetObjectByKey(Of tKarta)(lNovyOid)

    End Function

    ''' <summary>
    ''' Opens the folder browser at the current text, and writes the chosen path back only on OK;
    ''' cancelling keeps the existing text.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim fbd As New System.Windows.Forms.FolderBrowserDialog

        fbd.RootFolder = Environment.SpecialFolder.MyComputer
        fbd.ShowNewFolderButton = True
        fbd.Description = "Adresár pre import"
        fbd.SelectedPath = Me.BButtonEditAdresar.Text
        If fbd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Me.BButtonEditAdresar.Text = fbd.SelectedPath
        End If


    End Sub

    ''' <summary>
    ''' On success the summary is shown and the form closes. On failure the messages are shown and
    ''' the form stays open; files that succeeded were already moved to the backup folder, so a
    ''' rerun sees only the files still in the import folder.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavrat As String = String.Empty

        If Not Me.Validator() Then Return
        If Me.ImportSpusti(Me.BButtonEditAdresar.Text, lTextNavrat) Then
            Call Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Call Info.Zakaz(lTextNavrat)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Lets the user pick one CSV file, starting in the import folder, or in the Documents folder
    ''' when the folder text is empty. The file is opened once to test that it can be read and is
    ''' closed straight away, and only its name is shown in the editor.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim fbd As New System.Windows.Forms.OpenFileDialog()
        Dim lDirAdresa As String
        If CStr(Me.BButtonEditAdresar.Text) <> "" Then
            lDirAdresa = Me.BButtonEditAdresar.Text
        Else
            lDirAdresa = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If


        fbd.InitialDirectory = lDirAdresa
        fbd.Filter = "CSV súbor (*.csv)|*.csv"
        fbd.FilterIndex = 1
        fbd.RestoreDirectory = True
        fbd.Multiselect = False

        Dim aktFile As System.IO.FileInfo = Nothing


        If fbd.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Dim fileCount As Integer = fbd.FileNames.Length

            If fileCount = 1 Then

                Dim fileStream As System.IO.Stream
                Try
                    fileStream = fbd.OpenFile
                Catch
                    fileStream = Nothing
                End Try

                If Not fileStream Is Nothing Then
                    Dim suborName As String = fbd.FileName

                    aktFile = New System.IO.FileInfo(suborName)
                    Me.BButtonEditSubor.Text = aktFile.Name
                    fileStream.Close()
                    fileStream.Dispose()
                Else
                    ' A failing OpenFile is reported as the file being open elsewhere, whatever
                    ' the actual cause.
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the import button, but it first switches ImportSpusti to ImportSplatnost, so
    ''' existing invoices only get their due dates updated. The flag is set before validation, so it
    ''' stays set even when validation fails.
    ''' </summary>
    Private Sub BSimpleButtonSplatnost_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSplatnost.Click
        opravaSplatnost = True
        Dim lTextNavrat As String = String.Empty

        If Not Me.Validator() Then Return
        If Me.ImportSpusti(Me.BButtonEditAdresar.Text, lTextNavrat) Then
            Call Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Call Info.Zakaz(lTextNavrat)
        End If

    End Sub
    ''' <summary>
    ''' Updates due dates of invoices that already exist, with column 1 as the invoice number and
    ''' column 13 as the new due date. A row whose invoice is not found is skipped without a
    ''' message, and a row whose column 0 is "Doklad" is treated as a header and skipped. Each
    ''' updated invoice is recalculated and committed on its own. File checks, progress and the move
    ''' to the backup folder work as in ImportCSV.
    ''' </summary>
    Private Function ImportSplatnost(ByVal pSubor As System.IO.FileInfo, ByVal pAdresar As System.IO.DirectoryInfo, ByVal pZaloha As System.IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lReturn As Boolean


        Dim lCelySubor As String
        Dim lPocetRadkov As Integer
        Dim lAktualnyRiadok As Integer = 0

        lReturn = True
        pTextNavrat = String.Empty
        Dim lSuborZaloha As System.IO.FileInfo
        lSuborZaloha = New System.IO.FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSuborImport As System.IO.FileInfo = New System.IO.FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        If Not lSuborImport.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSuborImport.FullName)
            Return False
        End If
        Try
            lCelySubor = Subory.FileToStr(lSuborImport.FullName)
        Catch ex As Exception
            lCelySubor = String.Empty
        End Try
        If ExtensionsString.IsEmpty(lCelySubor) Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSuborImport.FullName)
            Return False
        End If
        lPocetRadkov = Retazce.PocetVyskytov(lCelySubor, vbCr)

        Call AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRadkov.ToString, -1, True, False)

        Dim UOW = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim oasisHlavicka As tDokladVE = Nothing
        Dim OasisPolozka As tPolFS = Nothing

        Dim lCisloFa As String = ""
        Dim lDatSplatnosti As String = ""

        For Each lRiadokTemp As String In lCelySubor.Split(vbCr)
            Dim lRiadok As String = CStr(lRiadokTemp)
            lRiadok = CStr(lRiadok).Trim(vbCrLf.ToCharArray)
            If CStr(lRiadok) = "" Then Continue For
            lAktualnyRiadok += 1
            If lAktualnyRiadok > lPocetRadkov Then lAktualnyRiadok = lPocetRadkov - 1
            ' The progress text reads columns 1 and 11 before the header check, so the header row
            ' also needs at least twelve fields.
            AplikaciaWin.AktualizujProgress(String.Format("Pelvino {0}/{1}: FV {2}/{3}: ", lAktualnyRiadok, lPocetRadkov, CStr(lRiadok).Split(";")(1), CStr(lRiadok).Split(";")(11)), String.Empty, String.Empty, lAktualnyRiadok, False, False)

            ' Case-insensitive because of Option Compare Text.
            If CStr(lRiadok).Split(";")(0) = "Doklad" Then Continue For

            lCisloFa = CStr(lRiadok).Split(";")(1)
            lDatSplatnosti = CStr(lRiadok).Split(";")(13)

            oasisHlavicka = UOW.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0} = ?", "CisloFa"), Convert.ToInt64(lCisloFa)))
            If oasisHlavicka IsNot Nothing Then

                ' Application logic is switched off before the due date is written, and the
                ' invoice number is written back with the same value it was found by.
                oasisHlavicka.AplikacnaLogikaVypnuta = True
                DirectCast(oasisHlavicka, tDokladFS).CisloFa = Convert.ToInt64(lCisloFa)
                CType(oasisHlavicka, tDokladFS).DatumSplatnosti = Convert.ToDateTime(lDatSplatnosti)

                ' The balance is recalculated after the due date changes, and each invoice is
                ' committed at once, so earlier rows stay saved if a later row throws.
                CType(oasisHlavicka, tDoklad).SaldoPrepocet()
                UOW.CommitChanges()

            End If

        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        'presun suboru zo vstupu do zalohovacieho adresara


        Subory.SuborVymaz(lSuborZaloha.FullName)

        ' Move the file.
        Try
            lSuborImport.MoveTo(lSuborZaloha.FullName)
        Catch e As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSuborImport.FullName, lSuborZaloha.FullName)
            lReturn = False
        End Try

        Return lReturn

    End Function



End Class
End Namespace
