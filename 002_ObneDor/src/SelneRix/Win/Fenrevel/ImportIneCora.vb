' Imports semicolon-separated CSV files from a chosen directory as issued invoice documents
' (tDokladVE) with items (tPolFS). The import button runs Validator, then ImportSpusti, which
' passes each top-level .csv file to ImportCSV. ImportCSV groups consecutive rows by the invoice
' number in column 13: VytvorHlavicku runs once per group and VytvorPolozku once per row, and
' VytvorPolozku calls ZalozKartu when no card exists. Each finished group is recalculated and
' committed, and the processed file is then moved into a "Zaloha" subfolder. Option Compare Text
' makes every string = and <> in this file case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel

Public Class ImportIneCora
    Inherits bXtraForm

    ''' <summary>
    ''' Holds the caller-supplied origin from the constructor until VytvorHlavicku overwrites it
    ''' with "novy" for a newly created header or "stary" for a reused one.
    ''' </summary>
    Private opakovane As String
    Private lObjektImportu As XPObjectObneDor

    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the arguments and copies the main form icon when a main form exists. It fills the
    ''' document-type lookup, then prefills the import directory from configuration.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, odkial As String,
                   Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.opakovane = odkial
        ZatazenkyCisla = ""
        Me.lObjektImportu = objektImportu

        If AplikaciaWin.MainForm IsNot Nothing Then
            Icon = AplikaciaWin.MainForm.Icon
        End If

        InitValues()
        Dim lUowES As New UnitOfWorkSelneRix(AplikaciaData)
        ' The default directory is the GlobalOasis ZatazenkaCesta setting with "\out" appended.
        ' The user can still change it through the button edit.
        BButtonEditAdresar.Text = lUowES.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.ZatazenkaCesta & "\out"
    End Sub

    ''' <summary>
    ''' Binds BLookUpEditTypDokladu to document types whose movement type code is 200, keyed by Oid
    ''' and showing Kod and Nazov. VytvorHlavicku later reads the chosen tDokladTyp from its
    ''' EditValue.
    ''' </summary>
    Private Sub InitValues()
        Dim lUowES As New UnitOfWorkSelneRix(AplikaciaData)
        Dim lCollectionTypDokladu As New XPCollectionSun(lUowES, GetType(tDokladTyp),
                                                         DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                             "TypPohybu.Kod = 200"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", lCollectionTypDokladu, "Oid", {"Kod", "Nazov"}, Nothing, 0)
    End Sub

    ''' <summary>
    ''' Precondition check for ImportSpusti: the directory text must be non-empty and must name an
    ''' existing directory. On failure it shows a prohibition message, focuses the editor and
    ''' returns False.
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
    ''' Returns True only when every CSV file imports without error. pTextNavrat collects each
    ''' failed file's message followed by a newline, then a summary count, and surrounding CR/LF
    ''' characters are trimmed off.
    ''' </summary>
    Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lOk As Boolean
        Dim lOkImport As Boolean
        Dim lSucetBad As String = String.Empty
        Dim lPocetImportovanychSuborov As Integer

        lOk = True
        pTextNavrat = String.Empty
        Dim lAdresar As New IO.DirectoryInfo(pAdresar)
        Dim lAdresarZaloha As New IO.DirectoryInfo(IO.Path.Combine(lAdresar.FullName, "Zaloha"))

        If Subory.AdresarKontrola(lAdresar.FullName) = False Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neexistuje!"
            Return False
        End If

        ' The backup folder sits inside the import directory and is created before any file is
        ' processed, because ImportCSV moves each finished file into it.
        If Subory.AdresarKontrolaVytvor(lAdresarZaloha.FullName, True) = False Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lAdresarZaloha.FullName}""!"
            Return False
        End If

        ' Only the top level is searched, so files already moved into Zaloha are not picked up
        ' again. An empty directory ends the import with False.
        Dim lFileInfosCsv = lAdresar.GetFiles("*.csv", IO.SearchOption.TopDirectoryOnly)
        If lFileInfosCsv.Count = 0 Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neobsahuje žiadne CSV súbory!"
            Return False
        Else
            For Each lSubor As IO.FileInfo In lFileInfosCsv
                lSucetBad = String.Empty
                lOkImport = ImportCSV(lSubor, lAdresar, lAdresarZaloha, lSucetBad)
                If lOkImport = False Then
                    pTextNavrat &= $"{lSucetBad}{vbNewLine}"
                    lOk = False
                Else
                    lPocetImportovanychSuborov += 1
                End If
            Next

            ' Example: three files, the second fails. The text is that file's error plus the line
            ' "Počet naimportovaných súborov: 2.", and the method returns False.
            pTextNavrat = $"{pTextNavrat}{vbNewLine}Počet naimportovaných súborov: {lPocetImportovanychSuborov}."
            pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)

            Return lOk
        End If
    End Function

    Private ParZatazenkaP As String
    Private ZatazenkyCisla As String

    ''' <summary>
    ''' Reads one file, creates or extends invoices row by row, commits each invoice group and
    ''' finally moves the file to the backup folder. A read failure is caught and treated as empty
    ''' content, and an empty file is rejected before any database work.
    ''' </summary>
    Private Function ImportCSV(pSubor As IO.FileInfo, pAdresar As IO.DirectoryInfo, pZaloha As IO.DirectoryInfo,
                               ByRef pTextNavrat As String) As Boolean
        Dim lOk = True
        Dim lSuborZaloha As IO.FileInfo
        Dim lSuborNaImport As IO.FileInfo
        Dim lSubor As String
        Dim lPocetRiadkov As Integer
        Dim lPocetImportovanychRiadkov As Integer = 0

        pTextNavrat = String.Empty
        lSuborZaloha = New IO.FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        lSuborNaImport = New IO.FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        If lSuborNaImport.Exists = False Then
            pTextNavrat = $"Súbor ""{lSuborNaImport.FullName}"" neexistuje!"
            Return False
        End If

        Try
            lSubor = ObneDor.Fw.Base.Subory.FileToStr(lSuborNaImport.FullName)
        Catch ex As Exception
            lSubor = String.Empty
        End Try

        If lSubor.IsEmpty Then
            pTextNavrat = $"Súbor ""{lSuborNaImport.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If
        ' The row count is the number of CR characters and serves as the progress maximum. A file
        ' whose last row has no line break holds one row more than counted, which is why the
        ' counter below is capped at count minus one.
        lPocetRiadkov = ObneDor.Fw.Base.Retazce.PocetVyskytov(lSubor, vbCr)
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString, -1, True, False)

        Dim lUow As New UnitOfWorkSelneRix(AplikaciaData)
        Dim VHlavicka As tDokladVE = Nothing
        Dim VPolozka As tPolFS = Nothing
        Dim posCisloFa As String = ""
        Dim posSumaCenaDph As Decimal = 0
        ' The text is split on CR and each piece is trimmed of CR and LF, so CRLF endings leave no
        ' stray LF. Blank pieces, such as the one after a trailing line break, are skipped.
        For Each lRiadok In lSubor.Split({vbCr}, StringSplitOptions.None)
            Dim lRiadok1 As String = lRiadok.Trim((vbCr & vbLf).ToCharArray)
            If lRiadok1 = "" Then
                Continue For
            End If

            lPocetImportovanychRiadkov += 1
            If lPocetImportovanychRiadkov > lPocetRiadkov _
            Then
                lPocetImportovanychRiadkov = lPocetRiadkov - 1
            End If
            ' Each non-empty row must have at least 31 semicolon-separated fields, because columns
            ' up to 30 are read by index. The progress text shows column 13, the invoice number,
            ' and column 2, the partner name.
            AplikaciaWin.AktualizujProgress($"Cora {lPocetImportovanychRiadkov}/{lPocetRiadkov}: FV {lRiadok1.Split(";")(13)}/{lRiadok1.Split(";")(2)}: ", String.Empty, String.Empty,
                                         lPocetImportovanychRiadkov, False, False)

            ' Rows whose invoice number converts to zero are skipped. A non-numeric value there
            ' makes Convert.ToDecimal throw, and the exception leaves this method uncaught.
            If Convert.ToDecimal(lRiadok1.Split(";")(13)) = 0 Then
                Continue For
            End If

            ' Rows of one invoice must be consecutive. Example: numbers 101, 101, 102 give header
            ' 101 two items, and header 101 is finalized when the row with 102 arrives.
            If posCisloFa <> lRiadok1.Split(";")(13) Then
                ' A group is finalized only when its running sum is non-zero. A group whose column
                ' 20 × column 24 products sum to zero is neither recalculated nor committed at
                ' this point.
                If posSumaCenaDph <> 0 Then
                    VHlavicka.Prepocet()
                    lUow.CommitChanges()
                    ' After the first commit, CisloFa is set again from the group's number while
                    ' application logic is off, so that value is stored through SaldoPrepocet and
                    ' the second commit.
                    VHlavicka.AplikacnaLogikaVypnuta = True
                    VHlavicka.CisloFa = Convert.ToInt32(posCisloFa)
                    VHlavicka.SaldoPrepocet()
                    VHlavicka.AplikacnaLogikaVypnuta = False
                    lUow.CommitChanges()
                End If
                VHlavicka = VytvorHlavicku(lUow, pSubor.Name, lRiadok1)
                posSumaCenaDph = 0
            End If

            VPolozka = VytvorPolozku(lUow, lRiadok1, VHlavicka)
            ' The sum accumulates column 20 × column 24, for example 2 × 12.00 + 1 × 5.50 = 29.50.
            ' It serves only as the non-zero test for finalizing the group.
            posSumaCenaDph += Convert.ToDecimal(lRiadok1.Split(";")(20)) * Convert.ToDecimal(lRiadok1.Split(";")(24))
            VHlavicka.Polozky.Add(VPolozka)
            posCisloFa = lRiadok1.Split(";")(13)

        Next

        ' The last group has no following row to trigger its finalization, so the same steps are
        ' repeated here after the loop.
        If posSumaCenaDph <> 0 Then
            VHlavicka.Prepocet()
            lUow.CommitChanges()
            VHlavicka.AplikacnaLogikaVypnuta = True
            VHlavicka.CisloFa = Convert.ToInt32(posCisloFa)
            VHlavicka.SaldoPrepocet()
            VHlavicka.AplikacnaLogikaVypnuta = False
            lUow.CommitChanges()
        End If

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' Any older backup with the same name is deleted first, because FileInfo.MoveTo fails when
        ' the target exists. A failed move turns the result False even though the invoices are
        ' already committed.
        Subory.SuborVymaz(lSuborZaloha.FullName)
        Try
            lSuborNaImport.MoveTo(lSuborZaloha.FullName)
        Catch ex As Exception
            pTextNavrat =
                $"Súbor ""{lSuborNaImport.FullName}"" nie je možné presunúť do ""{lSuborZaloha.FullName}""!"
            lOk = False
        End Try

        Return lOk
    End Function

    ''' <summary>
    ''' Looks up an existing tDokladVE whose CisloFa equals column 13 as Int64. A found header is
    ''' reused as it is and only gets more items. Otherwise a new header is filled from this row:
    ''' type, flags, numbers, dates, HS and partner.
    ''' </summary>
    Private Function VytvorHlavicku(Uow As UnitOfWorkSelneRix, pSuborMeno As String, pRiadok As String) As tDokladVE
        Dim VHlavicka As tDokladVE = Nothing

        Dim posCisloFa As String = ""
        posCisloFa = pRiadok.Split(";")(13)

        VHlavicka = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{NameOf(tDokladFS.CisloFa)} = ?",
                                                              Convert.ToInt64(posCisloFa)))

        If VHlavicka Is Nothing Then
            opakovane = "novy"

            VHlavicka = New tDokladVE(Uow)
            VHlavicka.Oid = Guid.NewGuid

            Dim tPDTyp As tDokladTyp = Nothing
            ' The lookup's selected type is fetched again in this unit of work by Oid. If it is
            ' not found there, the type with code "200-00" is used instead.
            Dim tPDTyp1 As Guid = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
            tPDTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?",
                                                                   tPDTyp1))
            If tPDTyp Is Nothing Then
                tPDTyp = Uow.FindObject(Of tDokladTyp)(
                    CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-00"))
            End If

            VHlavicka.Typ = tPDTyp

            VHlavicka.FA = True
            VHlavicka.DL = False

            VHlavicka.VS = pRiadok.Split(";")(13)
            VHlavicka.CisloExternejOBJ = pRiadok.Split(";")(29)
            VHlavicka.CisloOP = pRiadok.Split(";")(10)

            ' Column 5 supplies the document, tax and issue dates, column 6 the due date and
            ' column 11 DatumP. Convert.ToDateTime parses them with the current culture.
            VHlavicka.Datum = Convert.ToDateTime(pRiadok.Split(";")(5))
            VHlavicka.DatumDanPln = Convert.ToDateTime(pRiadok.Split(";")(5))
            VHlavicka.DatumV = Convert.ToDateTime(pRiadok.Split(";")(5))

            VHlavicka.DatumSplatnosti = Convert.ToDateTime(pRiadok.Split(";")(6)) 'tDokladFS
            VHlavicka.DatumP = Convert.ToDateTime(pRiadok.Split(";")(11)) 'tDokladPEVE

            VHlavicka.Popis = pSuborMeno

            ' The header receives HS "040" only when such a record exists; otherwise HS keeps its
            ' default.
            Dim aHS As tHS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)} = ?",
                                                                       "040"))
            If aHS IsNot Nothing _
                Then
                VHlavicka.HS = aHS
            End If

            Dim lOrganizacia As tOrganizacia
            ' The partner is matched by ICO from column 1, or by the name in column 2 when the ICO
            ' is empty.
            If pRiadok.Split(";")(1).IsEmpty = True Then
                lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Nazov)}= ? ",
                                                                                      pRiadok.Split(";")(2)))
            Else
                lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)}= ? ",
                                                                                      pRiadok.Split(";")(1)))
            End If

            ' An unmatched partner is created as a customer with name, ICO and a billing address
            ' holding only the city from column 3. Its short name is "imp" plus today's date, and
            ' its legal form is physical when the ICO is empty, legal otherwise.
            If lOrganizacia Is Nothing Then
                lOrganizacia = New tOrganizacia(Uow)
                lOrganizacia.Nazov = pRiadok.Split(";")(2)
                lOrganizacia.ICO = pRiadok.Split(";")(1)

                Dim lAdresa As New tAdresa(Uow)
                lAdresa.Mesto = pRiadok.Split(";")(3)
                lOrganizacia.FakturacnaAdresa = lAdresa

                lOrganizacia.SkratenyNazov = "imp" & Date.Now.Date.ToString
                lOrganizacia.TypPartnera = EnumTypPartnera.Odberatel
                If lOrganizacia.ICO.IsEmpty _
                    Then
                    lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický
                Else
                    lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Právnický
                End If
            End If

            VHlavicka.Organizacia = lOrganizacia
            If lOrganizacia.FakturacnaAdresa IsNot Nothing Then
                VHlavicka.FakturacnaAdresa = VHlavicka.Organizacia.FakturacnaAdresa
            End If

            VHlavicka.ICDPH = lOrganizacia.ICDPH

        Else
            opakovane = "stary"
        End If

        ' This runs for new and reused headers alike, so CisloFa always reflects column 13.
        VHlavicka.CisloFa = Convert.ToInt64(posCisloFa) 'tDokladFS

        Return VHlavicka
    End Function

    ''' <summary>
    ''' Builds one item for the header from a row. The item number comes from column 17, falling
    ''' back to column 16 and then to ".". The warehouse is "04", or "00" when "04" is missing. The
    ''' card is looked up by catalog number and warehouse and is created by ZalozKartu when absent.
    ''' </summary>
    Private Function VytvorPolozku(Uow As UnitOfWorkSelneRix, pRiadok As String, OasisHlavicka As tDokladVE) As tPolFS
        Dim VPolozka As tPolFS = Nothing

        Dim Sklad As String = "04"
        Dim iKartu As tKarta = Nothing
        Dim iCislo As String = "."
        iCislo = If(pRiadok.Split(";")(17).Trim = "", pRiadok.Split(";")(16).Trim, pRiadok.Split(";")(17).Trim)
        If iCislo = "" Then iCislo = "."

        Dim sSklad As tSklad = Uow.FindObject(Of tSklad)(
            CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", Sklad))
        If sSklad Is Nothing Then
            sSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", "00"))
        End If

        iKartu = Uow.FindObject(Of tKarta)(
            CriteriaOperator.Parse($"({NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)}= ?) And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)",
                                   iCislo, sSklad.Cislo))


        If iKartu Is Nothing Then
            iKartu = ZalozKartu(pRiadok, Uow, iCislo, sSklad)
        End If
        iKartu.Typ = eTypKarty.Neskladová

        Dim Ucet As tUcetAnalytika = Nothing
        ' The account number comes from column 30, defaulting to "602400". When that account
        ' exists, it is written to all four card accounts and all three item accounts.
        Dim UcetCislo As String = pRiadok.Split(";")(30).Trim
        If UcetCislo = "" Then
            UcetCislo = "602400"
        End If
        Ucet = Uow.FindObject(Of tUcetAnalytika)(
            CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)}= ? ", UcetCislo))

        VPolozka = New tPolFS(Uow)
        VPolozka.SetDokladFenrevel(OasisHlavicka)
        VPolozka.SkladKarta = iKartu

        If Ucet IsNot Nothing Then
            If iKartu.Typ = eTypKarty.Neskladová Then
                VPolozka.UcetFaPol = Ucet
            End If

            iKartu.UcetNakladovy = Ucet
            iKartu.UcetNeskladovy = Ucet
            iKartu.UcetObstarania = Ucet
            iKartu.UcetVynosovy = Ucet

            VPolozka.UcetFaPol = Ucet
            VPolozka.UcetSklDL = Ucet
            VPolozka.UcetSklMD = Ucet
        End If


        ' The unit comes from the card's catalog, the VAT rate is matched by the percentage in
        ' column 23, the quantity comes from column 20 and the price without VAT from column 21.
        VPolozka.MJ = iKartu.Katalog.MJ
        VPolozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?",
                                                                            Convert.ToDecimal(pRiadok.Split(";")(23))))
        VPolozka.Vydaj = Convert.ToDecimal(pRiadok.Split(";")(20))
        VPolozka.Vydaj_mj = Convert.ToDecimal(pRiadok.Split(";")(20))
        VPolozka.CenaBezDph = Convert.ToDecimal(pRiadok.Split(";")(21))

        ' A zero quantity becomes 1, or -1 when the price is negative, and the price is then made
        ' positive. Example: quantity 0 and price -15.00 give Vydaj -1 and CenaBezDph 15.00.
        If VPolozka.Vydaj = 0 Then
            VPolozka.Vydaj = 1

            If VPolozka.CenaBezDph < 0 Then
                VPolozka.Vydaj = -1
                VPolozka.CenaBezDph = Math.Abs(VPolozka.CenaBezDph)
            End If
        End If

        VPolozka.CenaDph = Convert.ToDecimal(pRiadok.Split(";")(24)) / Math.Abs(VPolozka.Vydaj)
        ' The note in column 9 is stored as RTF.
        VPolozka.Poznamka = Retazce.Text2Rtf(pRiadok.Split(";")(9))

        Return VPolozka
    End Function

    ''' <summary>
    ''' Creates a non-stock card in a separate unit of work and commits it immediately, so the card
    ''' persists even if the invoice commit later fails. It then returns the same card loaded into
    ''' the caller's unit of work. The catalog is reused by number, or created with the name from
    ''' column 18, the VAT from column 23 and the unit code from column 19, and a missing unit is
    ''' created too.
    ''' </summary>
    Private Function ZalozKartu(pRiadok As String, Uow As UnitOfWorkSelneRix, iCislo As String,
                                contiSklad As tSklad) As tKarta
        Dim newKartaOid As Guid

        Using UowIn As New UnitOfWorkSelneRix(Uow.AplikaciaData)
            Dim iKatalog As tKatalog
            Dim iKarta As tKarta

            iKatalog = Nothing
            iKarta = Nothing
            iKatalog = UowIn.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ",
                                                                        iCislo))
            If iKatalog Is Nothing Then
                iKatalog = New tKatalog(UowIn)
                iKatalog.Cislo = iCislo
                iKatalog.Nazov = pRiadok.Split(";")(18)
                iKatalog.DphSadzba = UowIn.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?",
                                                                                      Convert.ToDecimal(pRiadok.Split(";")(23))))
                Dim Mj As tMJ = UowIn.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?",
                                                                          pRiadok.Split(";")(19)))
                If Mj Is Nothing Then
                    Mj = New tMJ(UowIn)
                    Mj.Kod = pRiadok.Split(";")(19)
                End If
                iKatalog.MJ = Mj
            End If

            iKarta = New tKartaNeskladova(UowIn)
            iKarta.Typ = eTypKarty.Neskladová
            iKarta.Katalog = iKatalog

            Dim Ucet As tUcetAnalytika = Nothing
            Dim UcetCislo As String = pRiadok.Split(";")(30).Trim
            If UcetCislo = "" Then
                UcetCislo = "602400"
            End If
            Ucet = UowIn.FindObject(Of tUcetAnalytika)(
                CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)}= ? ", UcetCislo))
            If Ucet IsNot Nothing Then
                iKarta.UcetNakladovy = Ucet
                iKarta.UcetNeskladovy = Ucet
                iKarta.UcetObstarania = Ucet
                iKarta.UcetVynosovy = Ucet

                ' The card takes the account's HS, or HS "040" when the account has none and "040"
                ' exists.
                iKarta.HS = Ucet.HS
                If Ucet.HS Is Nothing Then
                    Dim aHS As tHS = UowIn.FindObject(Of tHS)(
                        CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", "040"))
                    If aHS IsNot Nothing Then
                        iKarta.HS = aHS
                    End If
                End If
            End If

            ' The warehouse comes from the caller's session, so it is re-fetched into UowIn by
            ' Oid, because XPO objects cannot reference objects held by another session.
            iKarta.Sklad = UowIn.GetObjectByOid(Of tSklad)(contiSklad)
            UowIn.CommitChanges()

            newKartaOid = iKarta.Oid
        End Using

        ' The key is read after the commit, and GetObjectByKey loads the saved card into the
        ' caller's session for the item to reference.
        Return Uow.GetObjectByKey(Of tKarta)(newKartaOid)
    End Function

    ''' <summary>
    ''' Opens a folder browser that starts from the current directory text and writes the chosen
    ''' path back into the field.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) _
        Handles BButtonEditAdresar.ButtonClick
        Dim Adresar As New FolderBrowserDialog

        Adresar.RootFolder = Environment.SpecialFolder.MyComputer
        Adresar.ShowNewFolderButton = True
        Adresar.Description = "Adresár pre import"
        Adresar.SelectedPath = BButtonEditAdresar.Text
        If Adresar.ShowDialog = DialogResult.OK Then
            BButtonEditAdresar.Text = Adresar.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Runs validation and then the import. On success it shows the summary and closes the form. On
    ''' failure it shows the collected errors and leaves the form open.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim Text As String = String.Empty

        If Validator() = False Then
            Exit Sub
        End If

        If ImportSpusti(BButtonEditAdresar.Text, Text) Then
            Info.Oznam(Text)
            Me.Close()
        Else
            Info.Zakaz(Text)
            Exit Sub
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick one CSV file, starting in the import directory or, when that is empty, in
    ''' the documents folder. Only the file name is shown in BButtonEditSubor.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) _
        Handles BButtonEditSubor.ButtonClick
        Dim cestaSubor As String
        Dim adrLocal As String

        Dim otvorDialog As New OpenFileDialog

        If BButtonEditAdresar.Text <> "" _
            Then
            adrLocal = BButtonEditAdresar.Text
        Else
            adrLocal = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        otvorDialog.InitialDirectory = adrLocal

        otvorDialog.Filter = "CSV súbor (*.csv)|*.csv"
        otvorDialog.FilterIndex = 1
        otvorDialog.RestoreDirectory = True
        otvorDialog.Multiselect = False

        If otvorDialog.ShowDialog() = DialogResult.OK Then
            Dim otvoreny As IO.FileInfo = Nothing
            Select Case otvorDialog.FileNames.Length
                Case 1
                    Dim sr As IO.Stream
                    Try
                        ' The file is opened only to test that it can be read. If opening throws,
                        ' the stream stays Nothing and a message reports the file as open by
                        ' someone else.
                        sr = otvorDialog.OpenFile()
                    Catch
                        sr = Nothing
                    End Try

                    If sr IsNot Nothing Then
                        cestaSubor = otvorDialog.FileName
                        otvoreny = New IO.FileInfo(cestaSubor)
                        BButtonEditSubor.Text = otvoreny.Name

                        ' The test stream is closed at once, so the file is not held open.
                        sr.Close()
                        sr.Dispose()
                    Else
                        MsgBox("Súbor má niekto otvorený ...")
                    End If

                Case Else
                    Exit Sub
            End Select
        End If
    End Sub
End Class
End Namespace
