' Imports semicolon-separated sales files from a chosen folder into the accounting database,
' creating invoices with items, payment records and cash receipts, then moves each file into a
' backup subfolder. The import button checks the folder, ImportSpusti loops over the CSV files,
' and ImportCSV groups rows by fields 0 and 1, builds one invoice per group through VytvorHlavicku
' and VytvorPolozku, and finalizes it when the group ends. Finalizing runs VytvorUhradu, which
' splits item totals by note prefix into payments through SaldoUhrada and, for cash,
' UhradaPokladnicnyDokladPol. That last method leaves the cash receipt number and accounting kind
' in two form fields, and the finalization copies them onto the invoice afterwards, so it must run
' first. Option Compare Text makes every = and Select Case string comparison in this file
' case-insensitive.
Option Compare Text

Imports System.IO
Imports System.Linq
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win


Namespace EcoSun.Win.Fenrevel
Public Class ImportIneXstationWelvaTor

    Inherits ObneDor.Fw.Win.bXtraForm

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Dim opakovane As String

    Private lObjektImportu As XPObjectObneDor
    Private ParZatazenkaP As String
    ''' <summary>
    ''' Number of the last cash receipt touched by UhradaPokladnicnyDokladPol. It starts at 0 in the
    ''' constructor and keeps its value across documents and files, so a document paid only by
    ''' non-cash tags gets whatever number the last cash payment left here.
    ''' </summary>
    Dim ZatazenkyCisla As Int64
    ''' <summary>
    ''' Accounting kind taken from that same cash receipt; ImportCSV copies it to the invoice and
    ''' its postings after VytvorUhradu.
    ''' </summary>
    Dim llDruhUctDokladu As tDruhUctDokladu
    ''' <summary>
    ''' Holds the message of the last successful file move; ImportSpusti puts it in front of the
    ''' imported-file count in its summary.
    ''' </summary>
    Dim ppTextNavrat As String = ""
    ''' <summary>
    ''' Loads the document-type lookup and presets the import folder; odkial and objektImportu are
    ''' only stored.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)

        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        opakovane = odkial
        ZatazenkyCisla = 0
        lObjektImportu = objektImportu

        If AplikaciaWin.MainForm IsNot Nothing Then Me.Icon = AplikaciaWin.MainForm.Icon

        Me.InitValues()

        Dim uowEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' The default folder is the configured path with \out appended, e.g. a configured C:\Data
        ' gives C:\Data\out.
        BButtonEditAdresar.Text = uowEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta & "\out"

    End Sub


    Private Sub InitValues()

        Dim lUow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' Only document types whose movement code is 203 or 204 are offered; VytvorHlavicku falls
        ' back to the chosen one when no type fits the row's tHS.
        Dim xpDoklTypy = New XPCollectionSun(lUow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 203 or TypPohybu.Kod = 204"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", xpDoklTypy, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)


    End Sub

    ''' <summary>
    ''' Checks that the folder box is filled and names an existing directory, showing a blocking
    ''' message and focusing the box when it is not.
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
    ''' Imports every top-level CSV file of pAdresar after making sure the Zaloha backup subfolder
    ''' exists. A failing file does not stop the loop: its message is appended and the result
    ''' becomes False, while files that succeed are still counted. Only the top directory is
    ''' searched, so files already moved into Zaloha are not picked up again. Returns False at once
    ''' when the folder is missing, the backup folder cannot be made, or no CSV file exists.
    ''' </summary>
    Public Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        pTextNavrat = String.Empty
        Dim Sprava As String = String.Empty
        Dim Uspech As Boolean = True

        Dim zdroj As New DirectoryInfo(pAdresar)
        Dim zaloha As New DirectoryInfo(Path.Combine(zdroj.FullName, "Zaloha"))

        If Subory.AdresarKontrola(zdroj.FullName) = False Then
            pTextNavrat = $"Adresár ""{zdroj.FullName}"" neexistuje!"
            Return False
        End If

        If Subory.AdresarKontrolaVytvor(zaloha.FullName, True) = False Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{zaloha.FullName}""!"
            Return False
        End If

        Dim suboryCSV = zdroj.GetFiles("*.csv", SearchOption.TopDirectoryOnly)

        If suboryCSV.Count = 0 Then
            pTextNavrat = $"Adresár ""{zdroj.FullName}"" neobsahuje žiadne CSV súbory!"
            Return False
        End If

        Dim pocetImport As Integer

        For Each subor In suboryCSV
            Sprava = String.Empty
            If ImportCSV(subor, zdroj, zaloha, Sprava) = False Then
                pTextNavrat = $"{pTextNavrat}{Sprava}{vbNewLine}"
                Uspech = False
            Else
                pocetImport += 1 'ak doslo k importu, tak zvysim pocetImport
            End If
        Next

        ' The summary starts from the field ppTextNavrat, which ImportCSV fills with the last move
        ' message, and ends with the count; surrounding line breaks are trimmed next.
        pTextNavrat = $"{ppTextNavrat}{vbNewLine}Počet naimportovaných súborov: {pocetImport}."
        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)
        Return Uspech

    End Function

    ''' <summary>
    ''' Imports one file inside a single unit of work, then moves it into the backup folder. Each
    ''' non-empty line needs at least six semicolon fields, and item lines are read up to field 11.
    ''' Field 0 is matched to tHS.CisloExtUcto, field 1 is the document number, field 2 its date,
    ''' field 3 the partner name and payment group, field 4 the catalog number, field 5 the VAT rate
    ''' with a percent sign, fields 6 and 8 the cash net and gross prices, and fields 9 and 11 the
    ''' other net and gross prices.
    ''' </summary>
    Private Function ImportCSV(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean

        pTextNavrat = String.Empty
        Dim txt As String
        Dim Ok As Boolean = True

        Dim zaloha As New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim suborImportuj As New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))

        If suborImportuj.Exists = False Then
            pTextNavrat = $"Súbor ""{suborImportuj.FullName}"" neexistuje!"
            Return False
        End If

        ' A read error is treated like an empty file, so both cases return the same message.
        Try
            txt = Subory.FileToStr(suborImportuj.FullName)
        Catch ex As Exception
            txt = String.Empty
        End Try

        If txt.IsEmpty Then
            pTextNavrat = $"Súbor ""{suborImportuj.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If

        ' The progress total counts CR characters. A file without CR falls back to counting LF,
        ' and a file with neither (a single line) uses 5.
        Dim pocetRiadkov As Integer = Retazce.PocetVyskytov(txt, vbCr)

        If pocetRiadkov = 0 Then
            pocetRiadkov = Retazce.PocetVyskytov(txt, vbLf)

            If pocetRiadkov < 1 Then pocetRiadkov = 5
        End If

        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, pocetRiadkov.ToString, -1, True, False)

        Dim uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim okDokladVE As tDokladVE = Nothing
        Dim okPolFS As tPolFS = Nothing
        Dim lsaldoUhrada As tSaldoPol = Nothing
        Dim predosleCislo As String = ""
        Dim uhradaCena As Decimal
        Dim ParCisloDokladuPlne As String = ""
        Dim aci As Integer = 0
        ' Splitting on CR leaves a leading LF on each piece of a CRLF file, and the trim below
        ' removes it. A file with no CR gives a single piece and is split on LF instead.
        Dim poleRiadkov As String() = txt.Split(vbCr)
        If poleRiadkov.Count = 1 Then
            poleRiadkov = txt.Split(vbLf) 'zlepsik spravil toto aby to rezalo aj z linuxu
        End If

        For Each tempRiadok As String In poleRiadkov
            tempRiadok = tempRiadok.Trim(vbNewLine.ToCharArray)
            If tempRiadok <> "" Then
                aci = aci + 1
                ' Keeps the counter inside the progress range: with 3 CR characters but a fourth
                ' unterminated line, aci would reach 4 and is set to 2.
                If aci > pocetRiadkov Then aci = pocetRiadkov - 1
                If aci < 1 Then aci = 1
                AplikaciaWin.AktualizujProgress($"X-station {aci}/{pocetRiadkov}: {tempRiadok.Split(";")(0)} {tempRiadok.Split(";")(1)} {tempRiadok.Split(";")(2)} {tempRiadok.Split(";")(4)} {tempRiadok.Split(";")(5)} ", String.Empty, String.Empty, aci, False, False)
                ' An empty field 1 marks a breakdown row. It adds zero-quantity items to the
                ' current document, or only clears the running total when no document is open.
                If tempRiadok.Split(";")(1) = "" Then
                    'riadok s rozpisom sumy a dph za jedno ks
                    If okDokladVE Is Nothing Then
                        'mozno uz bola vytvorena hlavicka
                        uhradaCena = 0
                    Else
                        ' NulaKS items get quantity 0, so VytvorUhradu, which multiplies gross
                        ' price by quantity, adds nothing for them.
                        okPolFS = VytvorPolozku(uow, tempRiadok, okDokladVE, "HOT", "NulaKS")
                        If okPolFS IsNot Nothing Then CType(okDokladVE, tDokladFS).Polozky.Add(okPolFS)

                        okPolFS = VytvorPolozku(uow, tempRiadok, okDokladVE, "PK", "NulaKS")
                        If okPolFS IsNot Nothing Then CType(okDokladVE, tDokladFS).Polozky.Add(okPolFS)
                    End If
                Else
                    'riadok s polozkami
                    If predosleCislo <> tempRiadok.Split(";")(0) + tempRiadok.Split(";")(1) Then
                        ' A document is finalized only when its summed gross amount is not zero,
                        ' and the order matters. Items are recalculated and committed. Then, with
                        ' application logic off, Cislo is set from field 1 and CisloFa from the
                        ' group key; UhradaPokladnicnyDokladPol uses Cislo to find its cash
                        ' receipt. ZatazenkyCisla and llDruhUctDokladu are copied onto the invoice
                        ' only after VytvorUhradu has filled them.
                        If uhradaCena <> 0 Then
                            'uprava v DB
                            CType(okDokladVE, tDokladPEVE).Prepocet()
                            uow.CommitChanges()
                            'uhrad upravim
                            okDokladVE.AplikacnaLogikaVypnuta = True
                            ' Both numbers go through Convert.ToInt32, so a field with non-digits
                            ' or a key longer than Int32 allows throws here.
                            CType(okDokladVE, tDokladFS).Cislo = Convert.ToInt32(ParCisloDokladuPlne)
                            CType(okDokladVE, tDokladFS).CisloFa = Convert.ToInt32(predosleCislo)
                            CType(okDokladVE, tDoklad).SaldoPrepocet()
                            okDokladVE.AplikacnaLogikaVypnuta = False
                            uow.CommitChanges()
                            lsaldoUhrada = VytvorUhradu(uow, okDokladVE)
                            'na koniec vratim cislo dokladu
                            okDokladVE.AplikacnaLogikaVypnuta = True
                            ' CisloFa is overwritten with the cash receipt number produced during
                            ' VytvorUhradu.
                            CType(okDokladVE, tDokladFS).CisloFa = ZatazenkyCisla
                            CType(okDokladVE, tDoklad).DruhUctDokladu = llDruhUctDokladu
                            CType(okDokladVE, tDokladPEVE).Prepocet()
                            CType(okDokladVE, tDoklad).SaldoPrepocet()
                            ' The accounting kind is also set on every posting linked to the
                            ' invoice, so the postings agree with the header.
                            Dim KontacieFa As New XPCollection(Of tKontacia)(CType(okDokladVE, tDokladFS).KontacieFA)
                            For Each K In KontacieFa
                                K.DruhDokladu = llDruhUctDokladu
                            Next
                            okDokladVE.AplikacnaLogikaVypnuta = False
                            uow.CommitChanges()
                        End If

                        okDokladVE = VytvorHlavicku(uow, pSubor.Name, tempRiadok)
                        uhradaCena = 0
                    End If

                    ' Nothing from VytvorHlavicku means the number already exists under another
                    ' file name, so the row is dropped. Because predosleCislo stays unchanged,
                    ' every later row of that group retries the header lookup and is dropped too.
                    If okDokladVE Is Nothing Then
                        'neuspesne pokusy vytvorit hlavicku spojene s rovnakym stvorcislom,zahodim z uhradaCena
                        uhradaCena = 0
                    Else
                        okPolFS = VytvorPolozku(uow, tempRiadok, okDokladVE, "HOT", "JedenKS")
                        ' The running total adds the cash gross price from field 8 and the other
                        ' gross price from field 11. Dots become commas, so "12.50" parses as
                        ' 12,50 under a comma-decimal culture. A zero-priced part still adds 0
                        ' even though no item is created for it.
                        uhradaCena = uhradaCena + Convert.ToDecimal(tempRiadok.Split(";")(8).Replace(".", ","))
                        If okPolFS IsNot Nothing Then CType(okDokladVE, tDokladFS).Polozky.Add(okPolFS)

                        okPolFS = VytvorPolozku(uow, tempRiadok, okDokladVE, "PK", "JedenKS")
                        uhradaCena = uhradaCena + Convert.ToDecimal(tempRiadok.Split(";")(11).Replace(".", ","))
                        If okPolFS IsNot Nothing Then CType(okDokladVE, tDokladFS).Polozky.Add(okPolFS)

                        predosleCislo = tempRiadok.Split(";")(0) + tempRiadok.Split(";")(1)
                        ' ParCisloDokladuPlne keeps field 1 alone for the Cislo number, while
                        ' predosleCislo keeps the joined key.
                        ParCisloDokladuPlne = tempRiadok.Split(";")(1)
                    End If
                End If
            End If
        Next
        ' The last group has no following key change, so it is finalized here after the loop with
        ' the same steps.
        If uhradaCena <> 0 Then
            'uprava v DB
            CType(okDokladVE, tDokladPEVE).Prepocet()
            uow.CommitChanges()
            'uhrad upravim
            okDokladVE.AplikacnaLogikaVypnuta = True
            CType(okDokladVE, tDokladFS).Cislo = Convert.ToInt32(ParCisloDokladuPlne)
            CType(okDokladVE, tDokladFS).CisloFa = Convert.ToInt32(predosleCislo)
            CType(okDokladVE, tDoklad).SaldoPrepocet()
            okDokladVE.AplikacnaLogikaVypnuta = False
            uow.CommitChanges()
            lsaldoUhrada = VytvorUhradu(uow, okDokladVE)
            'na koniec vratim cislo dokladu
            okDokladVE.AplikacnaLogikaVypnuta = True
            CType(okDokladVE, tDokladFS).CisloFa = ZatazenkyCisla
            CType(okDokladVE, tDoklad).DruhUctDokladu = llDruhUctDokladu
            CType(okDokladVE, tDokladPEVE).Prepocet()
            CType(okDokladVE, tDoklad).SaldoPrepocet()
            Dim KontacieFa As New XPCollection(Of tKontacia)(CType(okDokladVE, tDokladFS).KontacieFA)
            For Each K In KontacieFa
                K.DruhDokladu = llDruhUctDokladu
            Next
            okDokladVE.AplikacnaLogikaVypnuta = False
            uow.CommitChanges()
        End If

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' The older backup copy is removed because moving onto an existing file name would fail.
        Subory.SuborVymaz(zaloha.FullName)

        Try
            suborImportuj.MoveTo(zaloha.FullName)

            ppTextNavrat = $"Súbor presunutý do ""{zaloha.FullName}""."
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{suborImportuj.FullName}"" nie je možné presunúť do ""{zaloha.FullName}""!"
            Ok = False
        End Try

        Return Ok

    End Function

    ''' <summary>
    ''' Finds or creates the invoice header for one row. An existing tDokladVE with the same CisloOP
    ''' (field 1) and tHS is reused only when its Popis equals this file name. Rerunning the same
    ''' file therefore adds to the same document, while the same number from a different file
    ''' returns Nothing. A new header takes its dates, numbers and partner from the row.
    ''' </summary>
    Private Function VytvorHlavicku(Uow As UnitOfWorkEcoSun, pSuborMeno As String, pRiadok As String) As tDokladVE
        Dim ihs As tHS
        ihs = Uow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.CisloExtUcto)), pRiadok.Split(";")(0)))
        Dim OasisHlavicka As tDokladVE = Nothing
        Dim predosleCislo As String = ""


        predosleCislo = pRiadok.Split(";")(0) + pRiadok.Split(";")(1)

        OasisHlavicka = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ? ", NameOf(tDoklad.CisloOP), NameOf(tDoklad.HS)), pRiadok.Split(";")(1), ihs))

        If OasisHlavicka Is Nothing Then
            'doklad sa v evidencii nenasiel a musim ho vytvorit
            opakovane = "novy"

            OasisHlavicka = New tDokladVE(Uow)
            OasisHlavicka.Oid = Guid.NewGuid()

            Dim idt As tDokladTyp = Nothing
            ' A type must be chosen in the lookup, because EditValue is cast and its Oid read even
            ' on paths that do not use it.
            Dim lpohybDokladTyp As Guid = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid

            ' Without a matching tHS, the chosen type is used, with the type coded 204-00 as
            ' fallback. With a tHS, a type of movement code 204 belonging to that tHS is tried
            ' before those two.
            If ihs Is Nothing Then
                idt = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Oid)), lpohybDokladTyp))
                If idt Is Nothing Then idt = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Kod)), "204-00"))
            Else
                idt = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.TypPohybu)}.{NameOf(tTypPohybu.Kod)} = ? and {NameOf(tDokladTyp.HS)} = ?", "204", ihs))
                If idt Is Nothing Then
                    idt = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Oid)), lpohybDokladTyp))
                    If idt Is Nothing Then idt = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Kod)), "204-00"))
                End If
            End If

            OasisHlavicka.Typ = idt
            CType(OasisHlavicka, tDokladFS).FA = True
            CType(OasisHlavicka, tDokladFS).DL = True

            CType(OasisHlavicka, tDokladPEVE).VS = pRiadok.Split(";")(1)
            CType(OasisHlavicka, tDoklad).CisloExternejOBJ = pRiadok.Split(";")(1)
            CType(OasisHlavicka, tDoklad).CisloOP = pRiadok.Split(";")(1)
            ' All five dates come from field 2 and are parsed with the current culture, so the
            ' file's date format must match it.
            CType(OasisHlavicka, tDokladFenrevelShop).Datum = Convert.ToDateTime(pRiadok.Split(";")(2))
            CType(OasisHlavicka, tDoklad).DatumDanPln = Convert.ToDateTime(pRiadok.Split(";")(2))
            CType(OasisHlavicka, tDoklad).DatumV = Convert.ToDateTime(pRiadok.Split(";")(2))
            CType(OasisHlavicka, tDokladFS).DatumSplatnosti = Convert.ToDateTime(pRiadok.Split(";")(2))
            CType(OasisHlavicka, tDokladPEVE).DatumP = Convert.ToDateTime(pRiadok.Split(";")(2))
            CType(OasisHlavicka, tDoklad).Popis = pSuborMeno
            If ihs IsNot Nothing Then CType(OasisHlavicka, tDoklad).HS = ihs


            Dim lOrganizacia As tOrganizacia
            ' The partner is looked up by the name in field 3, or by the name "1" when that field
            ' is empty.
            If pRiadok.Split(";")(3).IsEmpty Then
                lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tOrganizacia.Nazov)), "1"))
            Else
                lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tOrganizacia.Nazov)), pRiadok.Split(";")(3)))
            End If

            ' A missing partner is created with field 3 (or "1") as its name, ICO and billing
            ' city. It is marked as a customer, with a short name of "imp" plus today's date.
            If lOrganizacia Is Nothing Then
                lOrganizacia = New tOrganizacia(Uow)
                lOrganizacia.Nazov = If(pRiadok.Split(";")(3).IsEmpty, "1", pRiadok.Split(";")(3))
                lOrganizacia.ICO = If(pRiadok.Split(";")(3).IsEmpty, "1", pRiadok.Split(";")(3))
                Dim lAdresa As New tAdresa(Uow)
                lAdresa.Mesto = If(pRiadok.Split(";")(3).IsEmpty, "1", pRiadok.Split(";")(3))
                lOrganizacia.FakturacnaAdresa = lAdresa
                lOrganizacia.SkratenyNazov = "imp" & Date.Now.Date.ToString
                lOrganizacia.TypPartnera = EnumTypPartnera.Odberatel
                If lOrganizacia.ICO.IsEmpty Then
                    lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Ine
                Else
                    lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Firma
                End If
            End If

            CType(OasisHlavicka, tDokladFenrevelShop).Organizacia = lOrganizacia
            If lOrganizacia.FakturacnaAdresa IsNot Nothing Then
                CType(OasisHlavicka, tDoklad).FakturacnaAdresa = CType(OasisHlavicka, tDokladFenrevelShop).Organizacia.FakturacnaAdresa
            End If

            CType(OasisHlavicka, tDokladFenrevelShop).ICDPH = lOrganizacia.ICDPH

        Else
            'doklad sa v evidencii nasiel
            opakovane = "stary"
            ' A matching file name means a rerun: the header is returned and the caller adds the
            ' items again.
            If OasisHlavicka.Popis = pSuborMeno Then
                'pokracujem dalej a v dalsej funkcii sa to vyriesi
            Else
                'zastavim, lebo niekto uz robil druhu davku
                VytvorHlavicku = Nothing
                Exit Function
            End If
        End If

        Return OasisHlavicka

    End Function

    ''' <summary>
    ''' Builds one invoice item for the cash part (HOT, fields 6 and 8) or the other part (PK,
    ''' fields 9 and 11) of a row. It returns Nothing when that part's net price is zero. The card
    ''' is found or created before that check, so a zero-priced row still leaves a card behind.
    ''' JedenKS items carry quantity 1 with accounts from the card and tHS from the header; NulaKS
    ''' items carry quantity 0 and no accounts.
    ''' </summary>
    Private Function VytvorPolozku(Uow As UnitOfWorkEcoSun, pRiadok As String, OasisHlavicka As tDokladVE, Hot_pk As String, NulaJeden As String) As tPolFS

        Dim lsklad As String = "00"

        Dim lkarta As tKarta = Nothing
        Dim lpolozka As tPolFS
        lpolozka = Nothing

        Dim pcp_Material As String = "."
        pcp_Material = pRiadok.Split(";")(4).Trim
        If pcp_Material = "" Then pcp_Material = "."

        Dim ilSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tSklad.Cislo)), lsklad))
        If ilSklad Is Nothing Then ilSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tSklad.Cislo)), "00"))
        ' The card query reads ilSklad.Cislo, so a warehouse numbered "00" must exist.
        lkarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"({NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)}= ?) And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", pcp_Material, ilSklad.Cislo))
        If lkarta Is Nothing Then
            lkarta = ZalozKartu(pRiadok, Uow, pcp_Material, ilSklad)
        Else
        End If
        ' Every card used here, found or new, is set to the non-stock type.
        lkarta.Typ = eTypKarty.Neskladova

        'teraz definujem polozku
        If Hot_pk = "HOT" And Convert.ToDecimal(pRiadok.Split(";")(6).Replace(".", ",")) = 0 Then
            VytvorPolozku = Nothing
            Exit Function
        End If
        If Hot_pk = "PK" And Convert.ToDecimal(pRiadok.Split(";")(9).Replace(".", ",")) = 0 Then
            VytvorPolozku = Nothing
            Exit Function
        End If

        lpolozka = New tPolFS(Uow)

        lpolozka.SetDokladFenrevel(OasisHlavicka)

        lpolozka.SkladKarta = lkarta

        ' The VAT rate is matched by percent after removing the sign, e.g. "20%" gives 20. An
        ' unknown rate leaves DphSadzba as Nothing.
        lpolozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), Convert.ToDecimal(pRiadok.Split(";")(5).Replace("%", ""))))

        If NulaJeden = "JedenKS" Then
            lpolozka.MJ = lkarta.Katalog.MJ
            lpolozka.UcetFaPol = lkarta.UcetVynosovy
            lpolozka.UcetSklDL = lkarta.UcetVynosovy
            lpolozka.UcetSklMD = lkarta.UcetVynosovy
            lpolozka.HsFaPol = CType(OasisHlavicka, tDoklad).HS
            lpolozka.HsSklMD = CType(OasisHlavicka, tDoklad).HS
            lpolozka.HsSklDL = CType(OasisHlavicka, tDoklad).HS
            ' A zero VAT rate with a catalog number beginning "Poh" (in any case, because of
            ' Option Compare Text) switches all three accounts to 64840 when that account exists.
            If Convert.ToDecimal(pRiadok.Split(";")(5).Replace("%", "")) = 0 And Strings.Left(pcp_Material, 3) = "Poh" Then
                Dim Penalty = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tUcetAnalytika.Ucet)), "64840"))
                If Penalty IsNot Nothing Then
                    lpolozka.UcetFaPol = Penalty
                    lpolozka.UcetSklDL = Penalty
                    lpolozka.UcetSklMD = Penalty
                End If
            Else

            End If
            lpolozka.Vydaj = 1
            lpolozka.Vydaj_mj = 1
        Else
            lpolozka.Vydaj = 0
            lpolozka.Vydaj_mj = 0
        End If

        If Hot_pk = "HOT" Then
            lpolozka.CenaBezDph = Convert.ToDecimal(pRiadok.Split(";")(6).Replace(".", ","))

            lpolozka.CenaDph = Convert.ToDecimal(pRiadok.Split(";")(8).Replace(".", ","))
        Else
            lpolozka.CenaBezDph = Convert.ToDecimal(pRiadok.Split(";")(9).Replace(".", ","))

            lpolozka.CenaDph = Convert.ToDecimal(pRiadok.Split(";")(11).Replace(".", ","))
        End If
        ' The note begins with field 3 and the part tag, e.g. "1-HOT-Nealko-20%". VytvorUhradu
        ' groups payments by the first four characters, so field 3 must be one character for the
        ' item to count.
        lpolozka.Poznamka = pRiadok.Split(";")(3) + "-" + Hot_pk + "-" + pRiadok.Split(";")(4).Trim + "-" + pRiadok.Split(";")(5).Trim

        If NulaJeden = "JedenKS" Then
            ' A negative line becomes quantity -1 with positive prices: net -5 and gross -6 give
            ' Vydaj -1 and prices 5 and 6. VytvorUhradu's gross × quantity then restores -6.
            If lpolozka.CenaBezDph < 0 Then
                lpolozka.Vydaj = -1
                lpolozka.Vydaj_mj = -1
                lpolozka.CenaBezDph = lpolozka.CenaBezDph * (-1)
                lpolozka.CenaDph = lpolozka.CenaDph * (-1)
            End If
        End If

        Return lpolozka
    End Function

    ''' <summary>
    ''' Creates a non-stock card, plus its catalog entry if missing, in a separate unit of work that
    ''' is committed at once, so the caller's pending changes stay uncommitted. The new card is then
    ''' reloaded into the caller's unit of work by Oid.
    ''' </summary>
    Private Function ZalozKartu(pRiadok As String, Uow As UnitOfWorkEcoSun, iCislo As String, contiSklad As tSklad) As tKarta
        ' s pevnym typom
        Dim lKatalog As tKatalog
        Dim lKartaNeskladova As tKarta
        Dim lOid As Guid

        'prepnutie na druhe UOW, aby nemusel byt commit
        Using uowSun As New UnitOfWorkEcoSun(Uow.AplikaciaData)

            lKatalog = uowSun.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", NameOf(tKatalog.Cislo)), iCislo))

            If lKatalog Is Nothing Then
                lKatalog = New tKatalog(uowSun)
                lKatalog.Cislo = iCislo
                lKatalog.Nazov = iCislo
                lKatalog.DphSadzba = uowSun.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), Convert.ToDecimal(pRiadok.Split(";")(5).Replace("%", ""))))
                ' A missing unit "ks" is created on the fly.
                Dim lMJ As tMJ = uowSun.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), "ks"))
                If lMJ Is Nothing Then
                    lMJ = New tMJ(uowSun)
                    lMJ.Kod = "ks"
                End If
                lKatalog.MJ = lMJ
            Else
            End If
            lKartaNeskladova = New tKartaNeskladova(uowSun)

            lKartaNeskladova.Typ = eTypKarty.Neskladova
            lKartaNeskladova.Katalog = lKatalog
            Dim Ucet As String = "604000"
            Dim tucet As tUcetAnalytika = Nothing
            ' The account is chosen by the first six characters, or by the whole number when it
            ' has five characters or fewer. Shorter case texts such as "Kava", "Bar", "LPG" or
            ' "Výkup" match only a catalog number equal to them: "Kava" maps to 604713, but "Kava
            ' 200g" gives "Kava 2" and falls to 604000.
            Dim kz = iCislo.Substring(0, If(iCislo.Length > 5, 6, iCislo.Length))

            Select Case kz
                Case "Umyvan"
                    Ucet = "60240"
                Case = "Bar"
                    Ucet = "604714"
                Case = "Pohonn"
                    Ucet = "604700"
                Case = "Mot. o"
                    Ucet = "604701"
                Case = "Cukrov"
                    Ucet = "604702"
                Case = "Nealko"
                    Ucet = "604703"
                Case = "Alkoho"
                    ' Only the exact text "Alkohol bez kolku" (in any case) gets 604704; other
                    ' names beginning "Alkoho" get 604712.
                    If iCislo = "Alkohol bez kolku" Then
                        Ucet = "604704"
                    Else
                        Ucet = "604712"
                    End If
                Case = "Bagety"
                    Ucet = "604705"
                Case = "Autoko"
                    Ucet = "604706"
                Case = "Autodo"
                    Ucet = "604707"
                Case = "Cigare"
                    Ucet = "604708"
                Case = "Cigary"
                    Ucet = "604711"
                Case = "Zmesi,"
                    Ucet = "604709"
                Case = "Ostatn"
                    Ucet = "604710"
                Case = "Kavova"
                    Ucet = "604713"
                Case = "Kavoma"
                    Ucet = "604713"
                Case = "Kava"
                    Ucet = "604713"
                Case = "Potrav"
                    Ucet = "604715"
                Case = "Noviny"
                    Ucet = "604716"
                Case = "Sluzby"
                    Ucet = "60210"
                Case = "Dialni"
                    Ucet = "395100"
                Case = "Výkup"
                    Ucet = "315230"
                Case = "AD BLU"
                    Ucet = "604777"
                Case = "LPG"
                    Ucet = "604888"
                Case Else
                    Ucet = "604000"
            End Select

            ' If the chosen account does not exist, the card keeps no accounts, and JedenKS items
            ' then get Nothing as their accounts.
            tucet = uowSun.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tUcetAnalytika.Ucet)), Ucet))
            If tucet IsNot Nothing Then
                lKartaNeskladova.UcetNakladovy = tucet
                lKartaNeskladova.UcetNeskladovy = tucet
                lKartaNeskladova.UcetObstarania = tucet
                lKartaNeskladova.UcetVynosovy = tucet
                lKartaNeskladova.UcetSkladovy = tucet
            End If

            ' The warehouse belongs to the caller's unit of work, so it is fetched into uowSun by
            ' Oid before it is assigned.
            lKartaNeskladova.Sklad = uowSun.GetObjectByOid(Of tSklad)(contiSklad)
            uowSun.CommitChanges()
            lOid = lKartaNeskladova.Oid
        End Using
        Return Uow.GetObjectByKey(Of tKarta)(lOid)
    End Function

    ''' <summary>
    ''' Sums gross price × quantity of the document's items for each note prefix from "1-HO" to
    ''' "4-PK". It then creates or updates one payment per nonzero sum through SaldoUhrada, tagged
    ''' "1-HOT", "1-PK" and so on, and items with other prefixes are ignored. Finally it recomputes
    ''' the saldo's paid total. It always returns Nothing; callers rely on its side effects on
    ''' ZatazenkyCisla and llDruhUctDokladu.
    ''' </summary>
    Private Function VytvorUhradu(Uow As UnitOfWorkEcoSun, OasisHlavicka As tDokladVE) As tSaldoPol

        Dim UhradaHOT As tSaldoPol
        Dim UhradaPK As tSaldoPol

        Dim HUS As tSaldoPol
        Dim PKS As tSaldoPol

        Dim HJE As tSaldoPol
        Dim PJE As tSaldoPol

        Dim HZE As tSaldoPol
        Dim PZE As tSaldoPol

        Dim CenaHotovost As Decimal = 0
        Dim CenaPokladnicna As Decimal = 0
        Dim CenaHotovostHUS As Decimal = 0
        Dim CenaPokladnicnaPKS As Decimal = 0
        Dim CenaHotovostHJE As Decimal = 0
        Dim CenaPokladnicnaPJE As Decimal = 0
        Dim CenaHotovostHZE As Decimal = 0
        Dim CenaPokladnicnaPZE As Decimal = 0

        For Each polozkaFS As tPolFS In New XPCollection(Of tPolFS)(CType(OasisHlavicka, tDokladFS).Polozky)
            Select Case polozkaFS.Poznamka.Substring(0, 4)
                Case "1-HO"
                    CenaHotovost = CenaHotovost + (polozkaFS.CenaDph * polozkaFS.Vydaj)
                Case "1-PK"
                    CenaPokladnicna = CenaPokladnicna + (polozkaFS.CenaDph * polozkaFS.Vydaj)
                Case "2-HO"
                    CenaHotovostHUS = CenaHotovostHUS + (polozkaFS.CenaDph * polozkaFS.Vydaj)
                Case "2-PK"
                    CenaPokladnicnaPKS = CenaPokladnicnaPKS + (polozkaFS.CenaDph * polozkaFS.Vydaj)
                Case "3-HO"
                    CenaHotovostHJE = CenaHotovostHJE + (polozkaFS.CenaDph * polozkaFS.Vydaj)
                Case "3-PK"
                    CenaPokladnicnaPJE = CenaPokladnicnaPJE + (polozkaFS.CenaDph * polozkaFS.Vydaj)
                Case "4-HO"
                    CenaHotovostHZE = CenaHotovostHZE + (polozkaFS.CenaDph * polozkaFS.Vydaj)
                Case "4-PK"
                    CenaPokladnicnaPZE = CenaPokladnicnaPZE + (polozkaFS.CenaDph * polozkaFS.Vydaj)
            End Select
        Next

        Dim lSaldo = CType(OasisHlavicka, tDoklad).Saldo

        ' Payments run in a fixed order, cash before the other form in each group. This matters
        ' because SaldoUhrada stamps ZatazenkyCisla as it stands at that moment.
        If CenaHotovost <> 0 Then
            UhradaHOT = SaldoUhrada(Uow, OasisHlavicka, CenaHotovost, "1-HOT")
        End If
        If CenaPokladnicna <> 0 Then
            UhradaPK = SaldoUhrada(Uow, OasisHlavicka, CenaPokladnicna, "1-PK")
        End If
        If CenaHotovostHUS <> 0 Then
            HUS = SaldoUhrada(Uow, OasisHlavicka, CenaHotovostHUS, "2-HOT")
        End If
        If CenaPokladnicnaPKS <> 0 Then
            PKS = SaldoUhrada(Uow, OasisHlavicka, CenaPokladnicnaPKS, "2-PK")
        End If
        If CenaHotovostHJE <> 0 Then
            HJE = SaldoUhrada(Uow, OasisHlavicka, CenaHotovostHJE, "3-HOT")
        End If
        If CenaPokladnicnaPJE <> 0 Then
            PJE = SaldoUhrada(Uow, OasisHlavicka, CenaPokladnicnaPJE, "3-PK")
        End If
        If CenaHotovostHZE <> 0 Then
            HZE = SaldoUhrada(Uow, OasisHlavicka, CenaHotovostHZE, "4-HOT")
        End If
        If CenaPokladnicnaPZE <> 0 Then
            PZE = SaldoUhrada(Uow, OasisHlavicka, CenaPokladnicnaPZE, "4-PK")
        End If

        CType(OasisHlavicka, tDoklad).Saldo.SumujUhradene(True)

        Return Nothing
    End Function

    ''' <summary>
    ''' Finds the payment by source document Oid and tag, so a rerun updates its amount instead of
    ''' adding another. Characters 2–3 of the tag decide the form: "1-HOT" gives "HO" (cash) and
    ''' "1-PK" gives "PK" (transfer), so the tag must have one character before the dash. Changes
    ''' are committed at the end.
    ''' </summary>
    Private Function SaldoUhrada(Uow As UnitOfWorkEcoSun, OasisHlavicka As tDokladVE, uhrada As Decimal, Hot_pk As String) As tSaldoPol

        Dim lPol As tSaldoPol = Uow.FindObject(Of tSaldoPol)(CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ?", NameOf(tSaldoPol.OidZdroj), NameOf(tSaldoPol.Poznamka)), OasisHlavicka.Oid, Hot_pk))

        If lPol Is Nothing Then

            lPol = New tSaldoPol(Uow)
            lPol.Typ = eSaldoPolTyp.Uhrada

            Dim lDoklPok As tPokladnicnyDoklad = Nothing
            lPol.FormaUhrady = If(Hot_pk.Substring(2, 2) = "HO", eFormaUhrady.HOT, eFormaUhrady.PrevodnyPrikaz)
            lPol.Poznamka = Hot_pk
            lPol.Uhrada = uhrada
            lPol.Datum = CType(OasisHlavicka, tDokladFenrevelShop).Datum
            lPol.Tabulka = OasisHlavicka.GetType.ToString
            lPol.RokZdroja = CType(OasisHlavicka, tDokladFenrevelShop).Datum.Year.ToString
            lPol.Saldo = CType(OasisHlavicka, tDoklad).Saldo
            CType(OasisHlavicka, tDoklad).Saldo.Polozky.Add(lPol)
            CType(OasisHlavicka, tDoklad).Uhrady.Add(lPol)
        Else
            lPol.Uhrada = uhrada
        End If

        ' The cash register is found by the header's tHS, and its account is read here directly,
        ' so a register must exist for that tHS.
        Dim llPokladna = Uow.FindObject(Of tPokladna)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tPokladna.HS)), CType(OasisHlavicka, tDoklad).HS))
        CType(OasisHlavicka, tDoklad).Ucet = llPokladna.Ucet
        If Hot_pk.Substring(2, 2) = "HO" Then
            If llPokladna IsNot Nothing Then
                ' The first tag character becomes the cash receipt line number, e.g. "3-HOT" gives
                ' 3.
                lPol.OidPokladnicnyDokladPol = UhradaPokladnicnyDokladPol(Uow, OasisHlavicka, lPol, Hot_pk.Substring(0, 1).ToInteger, llPokladna).Oid
                lPol.Ucet = llPokladna.Ucet
                lPol.DruhDokladu = llPokladna.PrijemDruhDokladu
                lPol.OidZdroj = OasisHlavicka.Oid
                lPol.ZauctUhr = True 'je to faktura,ktora je o par liend nizsie zauctovana a tam je nastaveny HS v saldopolozke,v pokl.doklade a vo faktrure
                lPol.UctovaneInde = True
            End If
        End If
        If Hot_pk.Substring(2, 2) = "PK" Then
            If llPokladna IsNot Nothing Then
                ' An analytic account with synthetic 315 and this tHS is preferred. The fallback
                ' is "315" plus the register account from its fourth character on, e.g. "211456"
                ' gives "456" and then "315456".
                Dim lUcet315 As String = If(llPokladna.Ucet.Ucet.Length > 3, llPokladna.Ucet.Ucet.Substring(3, llPokladna.Ucet.Ucet.Length - 3), "")

                Dim UcetPKS As tUcetAnalytika = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Syntetika)}.{NameOf(tSystemovyUcet.Ucet)} = ? And {NameOf(tUcetAnalytika.HS)} = ?", "315", CType(OasisHlavicka, tDoklad).HS))
                Dim UcetPch As tUcetAnalytika

                If UcetPKS IsNot Nothing Then
                    lPol.Ucet = UcetPKS
                Else
                    UcetPch = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)} = ?", "315" + lUcet315))
                    If UcetPch IsNot Nothing Then
                        lPol.Ucet = UcetPch
                    End If
                End If
                lPol.DruhDokladu = llPokladna.PrijemDruhDokladu
                lPol.OidZdroj = OasisHlavicka.Oid
            End If
        End If

        ' For cash tags, ZatazenkyCisla was just set from the receipt; for other tags it still
        ' holds the last value set earlier.
        lPol.CisloDokladu = ZatazenkyCisla
        lPol.Datum = CType(OasisHlavicka, tDokladFenrevelShop).Datum
        lPol.HS = CType(OasisHlavicka, tDoklad).HS
        CType(OasisHlavicka, tDoklad).Saldo.CisloDokladu = ZatazenkyCisla
        CType(OasisHlavicka, tDoklad).DruhUctDokladu = llPokladna.PrijemDruhDokladu

        Uow.CommitChanges()

        Return lPol

    End Function

    ''' <summary>
    ''' Finds or creates one cash receipt per date, register and note (a fixed prefix plus the
    ''' invoice Cislo), and within it one line per payment tag. On reuse, the receipt and line
    ''' amounts are set to this payment's amount. The receipt number and kind are left in
    ''' ZatazenkyCisla and llDruhUctDokladu for the callers.
    ''' </summary>
    Private Function UhradaPokladnicnyDokladPol(Uow As UnitOfWorkEcoSun, OasisHlavicka As tDokladVE, lsaldoUhrada As tSaldoPol, polozka As Integer, jjPokladna As tPokladna) As tPokladnicnyDokladPol

        Dim pokladnicnyDoklad As tPokladnicnyDoklad = Uow.FindObject(Of tPokladnicnyDoklad)(CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ? And {2} = ?", NameOf(tPokladnicnyDoklad.Poznamka), NameOf(tPokladnicnyDoklad.Datum), NameOf(tPokladnicnyDoklad.Pokladna)), "X-station " + CType(OasisHlavicka, tDokladFS).Cislo.ToString, CType(OasisHlavicka, tDokladFenrevelShop).Datum, jjPokladna))
        If pokladnicnyDoklad Is Nothing Then
            pokladnicnyDoklad = New tPokladnicnyDoklad(Uow)
            pokladnicnyDoklad.Oid = Guid.NewGuid
            pokladnicnyDoklad.Datum = CType(OasisHlavicka, tDokladFenrevelShop).Datum
            pokladnicnyDoklad.Prijem = lsaldoUhrada.Uhrada
            pokladnicnyDoklad.Organizacia = CType(OasisHlavicka, tDokladFenrevelShop).Organizacia
            pokladnicnyDoklad.Pokladna = jjPokladna
            pokladnicnyDoklad.DruhDokladu = jjPokladna.PrijemDruhDokladu
            pokladnicnyDoklad.Poznamka = "X-station " + CType(OasisHlavicka, tDokladFS).Cislo.ToString
            pokladnicnyDoklad.PV = ePoklPohyb.Prijem
            pokladnicnyDoklad.Zaradeny = True
            pokladnicnyDoklad.ERP = True
            pokladnicnyDoklad.UctovaneInde = True
            pokladnicnyDoklad.Zauct = True
        Else
            pokladnicnyDoklad.Prijem = lsaldoUhrada.Uhrada
        End If

        Dim lPokladnicnyDokladPol As tPokladnicnyDokladPol = Uow.FindObject(Of tPokladnicnyDokladPol)(CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ?", NameOf(tPokladnicnyDokladPol.Poznamka), NameOf(tPokladnicnyDokladPol.PokladnaDoklad)), "X-station " + CType(OasisHlavicka, tDokladFS).Cislo.ToString + " " + lsaldoUhrada.Poznamka, pokladnicnyDoklad))

        If lPokladnicnyDokladPol Is Nothing Then

            lPokladnicnyDokladPol = New tPokladnicnyDokladPol(Uow)
            lPokladnicnyDokladPol.Oid = Guid.NewGuid
            lPokladnicnyDokladPol.PokladnaDoklad = pokladnicnyDoklad
            lPokladnicnyDokladPol.Uhrada = lsaldoUhrada
            lPokladnicnyDokladPol.Prijem = lsaldoUhrada.Uhrada
            lPokladnicnyDokladPol.Poznamka = "X-station " + CType(OasisHlavicka, tDokladFS).Cislo.ToString + " " + lsaldoUhrada.Poznamka
            lPokladnicnyDokladPol.Polozka = polozka

            Dim lUcetTrzby As tUcetAnalytika
            ' The line gets account 604111 only if that account exists.
            lUcetTrzby = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)} = ?", "604111"))
            If lUcetTrzby IsNot Nothing Then lPokladnicnyDokladPol.Ucet = lUcetTrzby
            pokladnicnyDoklad.Polozky.Add(lPokladnicnyDokladPol)
        Else
            lPokladnicnyDokladPol.Prijem = lsaldoUhrada.Uhrada
        End If
        ZatazenkyCisla = pokladnicnyDoklad.CisloDokladu
        llDruhUctDokladu = pokladnicnyDoklad.DruhDokladu
        Return lPokladnicnyDokladPol
    End Function

    ''' <summary>
    ''' Opens a folder dialog at the current box value and writes the choice back into the box.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim fbd As New FolderBrowserDialog
        fbd.RootFolder = Environment.SpecialFolder.MyComputer
        fbd.ShowNewFolderButton = True
        fbd.Description = "Adresár pre import"
        fbd.SelectedPath = BButtonEditAdresar.Text

        If fbd.ShowDialog() = DialogResult.OK Then
            BButtonEditAdresar.Text = fbd.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Checks the folder, runs the import and shows the summary; the form closes only when every
    ''' file succeeded.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click

        Dim pTextNavrat As String = String.Empty

        If Validator() = False Then Exit Sub

        If ImportSpusti(BButtonEditAdresar.Text, pTextNavrat) Then
            'nahodit message,ze vsetko OK
            Info.Oznam(pTextNavrat)
            Me.Close()
        Else
            'nahodit chybove okno
            Info.Zakaz(pTextNavrat)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick one CSV file, starting in the import folder or My Documents. The file is
    ''' opened once only to test that it can be opened, and only its name is shown; the import
    ''' itself reads the whole folder.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim myStream As IO.Stream
        Dim CestaPodlaSubor As String
        Dim strFileName As String
        Dim openFileDialog1 As New OpenFileDialog()
        If BButtonEditAdresar.Text <> "" Then
            strFileName = BButtonEditAdresar.Text
        Else
            strFileName = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        openFileDialog1.InitialDirectory = strFileName
        openFileDialog1.Filter = "CSV súbor (*.csv)|*.csv"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True
        openFileDialog1.Multiselect = False

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim poleNazvov As FileInfo = Nothing
            Dim temp As Integer = openFileDialog1.FileNames.Length
            If temp = 1 Then
                Try
                    ' If OpenFile fails, for example on a locked file, myStream stays Nothing and
                    ' a message is shown.
                    myStream = openFileDialog1.OpenFile()
                Catch
                    myStream = Nothing
                End Try

                If (myStream IsNot Nothing) Then
                    CestaPodlaSubor = openFileDialog1.FileName
                    poleNazvov = New FileInfo(CestaPodlaSubor)
                    BButtonEditSubor.Text = poleNazvov.Name
                    myStream.Close()
                    myStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If
        End If

    End Sub


End Class
End Namespace
