' Imports semicolon-separated CSV files from a chosen directory into stock documents (headers with
' item rows), using XPO units of work. The Import button runs Validator and then ImportSpusti,
' which lists the CSV files and calls ImportCSV once per file. ImportCSV groups rows under a
' header from VytvorHlavicku and builds items with VytvorPolozku, which calls ZalozKartu when a
' stock card is missing. Each file ends with a commit and a move into a backup folder.
' VytvorHlavicku sets the fields opakovane and ZatazenkyCisla, and VytvorPolozku reads them, so a
' header must be resolved before its items. Option Compare Text makes every string comparison here
' case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class ImportIneZatazenkaAlnovel
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' VytvorHlavicku sets this to "novy" when it creates a header and to "stary" when it finds one
    ''' in the database. VytvorPolozku reads it to choose between always adding an item and reusing
    ''' an item that has the same card.
    ''' </summary>
    Dim opakovane As String
    Dim lObjektImportu As Fw.Data.XPObjectObneDor

    ''' <summary>
    ''' Holds the last value of the ZatazenkaTypP setting, which VytvorHlavicku reads again for
    ''' every new header.
    ''' </summary>
    Dim ParZatazenkaP As String
    ''' <summary>
    ''' Holds the document numbers handled during this form's lifetime, each followed by a
    ''' semicolon, e.g. "P310054;SV94005;". It spans every file and every import run of one form
    ''' instance, so an existing header's items are reset only the first time its number is seen.
    ''' </summary>
    Dim ZatazenkyCisla As String

    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Konštruktor formulára pre import
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <param name="odkial"></param>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, odkial As String, Optional objektImportu As Fw.Data.XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie vyžaduje Návrhár.
        InitializeComponent()

        ' Pridajte všetky inicializácie po funkcii InitializeComponent().
        Me.opakovane = odkial
        ' The list starts empty for each form instance, so a newly opened form resets found
        ' headers again on its first import.
        Me.ZatazenkyCisla = ""
        Me.lObjektImportu = objektImportu

        If Fw.Win.AplikaciaWin.MainForm IsNot Nothing Then
            Me.Icon = Fw.Win.AplikaciaWin.MainForm.Icon
        End If

        ' The lookup is bound before the stored document type is assigned to its EditValue below.
        InitValues()

        Dim uow As New UnitOfWorkEcoSun(Me.AplikaciaData)


        ' The preset directory and document type are read from the global settings through a
        ' separate unit of work.
        Me.BButtonEditAdresar.Text = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta
        Me.BLookUpEditTypDokladu.EditValue = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaTypP

    End Sub

    Private Sub InitValues()
        Dim LookUpTypDokladu As Fw.Data.XPCollectionSun

        Dim uow As New UnitOfWorkEcoSun(Me.AplikaciaData)

        ' Only document types whose movement type code is 151 are offered, with Kod and Nazov as
        ' columns.
        LookUpTypDokladu = New Fw.Data.XPCollectionSun(uow, GetType(tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 151"))
        Fw.Win.SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu, "Kod", LookUpTypDokladu,
                                     "Oid", {"Kod", "Nazov"}, Nothing, 0)

    End Sub

    ''' <summary>
    ''' Checks only the directory field; file contents are checked later, per file. On failure it
    ''' returns focus to the field so the user can correct it.
    ''' </summary>
    Private Function Validator() As Boolean
        If Me.BButtonEditAdresar.Text.IsEmpty Then
            Fw.Win.Info.Zakaz({"Nie je zadaný adresár pre import!"})
            Me.BButtonEditAdresar.Select()

            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(Me.BButtonEditAdresar.Text) Then
            Fw.Win.Info.Zakaz({"Zadaný adresár neexistuje!"})
            Me.BButtonEditAdresar.Select()

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' A file that fails does not stop the loop, but the result is True only if every file was
    ''' imported and moved. An empty pAdresar falls back to the directory field.
    ''' </summary>
    Public Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lSpolu As Integer

        Dim lImportOk As Boolean = True
        pTextNavrat = String.Empty

        If pAdresar.IsEmpty Then
            pAdresar = Me.BButtonEditAdresar.Text
        End If

        Dim lAdresar As New IO.DirectoryInfo(pAdresar)

        ' Kontrola existencie adresára, kontrola vytvorenia adresára, kontrola prítomnosti aspoň jedného súborov
        ' a kontrola obsahu *.csv / *.CSV
        Dim lAdresarZaloha As New IO.DirectoryInfo(
            IO.Path.Combine(lAdresar.FullName, "Zaloha"))

        If Not Fw.Base.Subory.AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If

        ' The Zaloha subfolder receives each processed file, which keeps that file out of the next
        ' run.
        If Not Fw.Base.Subory.AdresarKontrolaVytvor(lAdresarZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lAdresarZaloha.FullName)
            Return False
        End If

        ' TopDirectoryOnly keeps files already moved into Zaloha out of the list.
        Dim lcsvSubory As IO.FileInfo() = lAdresar.GetFiles("*.csv",
                                            IO.SearchOption.TopDirectoryOnly)

        If lcsvSubory.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne CSV súbory!", lAdresar.FullName)
            Return False
        End If

        Dim lTextZaznamu As String = String.Empty

        For Each lSubor As IO.FileInfo In lcsvSubory
            lTextZaznamu = String.Empty

            If ImportCSV(lSubor, lAdresar, lAdresarZaloha, lTextZaznamu) = False Then
                ' Each failure message goes on its own line. Example: two failures and three
                ' successes give two message lines followed by the count 3.
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lTextZaznamu, vbNewLine)

                lImportOk = False
            Else
                lSpolu += 1
            End If
        Next

        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbNewLine, lSpolu)

        ' With no failures the text starts with the newline added above; this Trim removes it,
        ' leaving only the count line.
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray())

        Return lImportOk
    End Function

    ''' <summary>
    ''' Metóda načítania príjemiek z CSV súboru
    ''' </summary>
    ''' <param name="pSubor">Súbor pre validáciu a import záznamov</param>
    ''' <param name="pAdresar">Adresár v ktorom sa súbory importujú</param>
    ''' <param name="pZaloha">Adresár do ktorého sa presúvajú naimportované súbory</param>
    ''' <param name="pTextNavrat">Text návratu pri chybe, ktorý sa zobrazí používateľovi</param>
    ''' <returns></returns>
    Private Function ImportCSV(pSubor As IO.FileInfo, pAdresar As IO.DirectoryInfo, pZaloha As IO.DirectoryInfo,
                               ByRef pTextNavrat As String) As Boolean
        ' Reads the whole file and builds all of its documents in one unit of work, committing
        ' once at the end. It returns False when the file is missing, unreadable or empty, or
        ' cannot be moved to the backup folder.
        Dim lVysledok As Boolean = True

        Dim lImportSubor As IO.FileInfo
        Dim lZalohaSubor As IO.FileInfo

        Dim lImportObsah As String

        Dim lPocetRiadkov As Integer
        Dim lRiadokPor As Integer = 0

        pTextNavrat = String.Empty

        lZalohaSubor = New IO.FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        lImportSubor = New IO.FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        If Not lImportSubor.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lImportSubor.FullName)
            Return False
        End If

        Try
            lImportObsah = Fw.Base.Subory.FileToStr(lImportSubor.FullName)
        Catch ex As Exception
            ' A read exception becomes empty content, so it is reported with the same message as
            ' an empty file.
            lImportObsah = String.Empty
        End Try

        If lImportObsah.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!",
                                        lImportSubor.FullName)
            Return False
        End If

        ' The total is the number of CR characters. A file whose last row has no line terminator
        ' therefore counts one less than its rows.
        lPocetRiadkov = Fw.Base.Retazce.PocetVyskytov(lImportObsah, vbCr)
        Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString, -1, True, False)

        ' ----------------------------
        '   Prechod jednotlivými riadkami
        ' ----------------------------
        Dim uow As New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim OasisHlavicka As tDokladPI = Nothing
        Dim OasisPolozka As tPolFS = Nothing
        Dim ZatazenkaCislo As String = ""

        ' Splitting on CR alone leaves the LF of each CRLF pair on the next piece; the Trim below
        ' strips it.
        Dim lRiadkyImport() As String = lImportObsah.Split(vbCr)

        For Each lRiadok As String In lRiadkyImport
            lRiadok = lRiadok.Trim(vbCrLf.ToCharArray())

            If lRiadok = "" Then
            Else
                lRiadokPor += 1
                ' Keeps the progress position within the total. Example: with a total of 2, a
                ' third row gets position 1.
                If lRiadokPor > lPocetRiadkov Then
                    lRiadokPor = lPocetRiadkov - 1
                End If
                Fw.Win.AplikaciaWin.AktualizujProgress(String.Format("Príjemka {0}/{1}: {2}/{3}", lRiadok.Split(";")(1), lRiadok.Split(";")(0), lRiadokPor, lPocetRiadkov),
                        String.Empty, String.Empty, lRiadokPor, False, False)

                ' Column 1 drives grouping. A row whose column 1 is "Číslo výdajky" is a heading.
                ' The data row right after it, or after a row whose column 1 is "1. OBJEDNAVKA",
                ' opens a header through VytvorHlavicku. Every later data row is added to the most
                ' recently opened header.
                Select Case lRiadok.Split(";")(1)
                    Case ";"
                    Case "Číslo výdajky"
                        ZatazenkaCislo = lRiadok.Split(";")(1)
                    Case Else
                        If ZatazenkaCislo = "Číslo výdajky" Or ZatazenkaCislo = "1. OBJEDNAVKA" Then
                            OasisHlavicka = VytvorHlavicku(uow, pSubor.Name, lRiadok.Split(";")(1))
                            OasisPolozka = VytvorPolozku(uow, lRiadok, OasisHlavicka)

                            OasisHlavicka.Polozky.Add(OasisPolozka)
                        ElseIf 1 = 0 And ZatazenkaCislo = lRiadok.Split(";")(1) Then
                            OasisPolozka = VytvorPolozku(uow, lRiadok, OasisHlavicka)
                            OasisHlavicka.Polozky.Add(OasisPolozka)
                            ZatazenkaCislo = lRiadok.Split(";")(1)
                        Else
                            Dim PosuvPrijmu As Boolean = False

                            OasisPolozka = VytvorPolozku(uow, lRiadok, OasisHlavicka)
                            OasisHlavicka.Polozky.Add(OasisPolozka)

                        End If
                End Select

                ' Column 1 is remembered after each row, so the next row can tell whether it
                ' directly follows a heading.
                ZatazenkaCislo = lRiadok.Split(";")(1)

            End If
        Next

        ' If the file ended on a data row, the current header's totals are recomputed and the
        ' commit saves everything this file's unit of work holds. A file that ends on a heading
        ' row commits nothing here, though cards made by ZalozKartu are already saved.
        If ZatazenkaCislo.IsNotEmpty Then


            If ZatazenkaCislo = "Číslo výdajky" Or ZatazenkaCislo = "1. OBJEDNAVKA" Then
            Else
                OasisHlavicka.Prepocet()

                OasisHlavicka.AplikacnaLogikaVypnuta = True

                If ZatazenkaCislo.Substring(0, 4) = "VEXP" Then

                ElseIf ZatazenkaCislo.Substring(0, 1) = "P" Then

                Else

                End If

                OasisHlavicka.AplikacnaLogikaVypnuta = False

                uow.CommitChanges()

            End If

        End If

        ' The backup copy with the same name is deleted first because FileInfo.MoveTo throws when
        ' the target exists. A failed move is reported even though the data is already committed.
        Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        '' Presun importovaného súboru automaticky do zálohy
        Fw.Base.Subory.SuborVymaz(lZalohaSubor.FullName)

        Try
            lImportSubor.MoveTo(lZalohaSubor.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lImportSubor.FullName, lZalohaSubor.FullName)
            lVysledok = False
        End Try

        Return lVysledok
    End Function

    ''' <summary>
    ''' Vytvorenie hlavičky dokladu
    ''' </summary>
    ''' <param name="Uow"></param>
    ''' <param name="pSuborMeno"></param>
    ''' <param name="CisloDL">Číslo záťažky zo súboru (s prefixom "P")</param>
    ''' <returns></returns>
    Private Function VytvorHlavicku(Uow As Data.UnitOfWorkEcoSun, pSuborMeno As String, CisloDL As String) As [tDokladPI]
        ' Finds the document by its number with the prefix removed, or creates it. It sets
        ' opakovane for VytvorPolozku and records the number in ZatazenkyCisla.
        Dim lHlavicka As tDokladPI = Nothing
        Dim CisloVyskladnenia As String = ""

        ' Vyhľadanie dokladu (hlavičky) podľa čísla záťažky.
        ' Odstráni sa prefix čísla
        If CisloDL.Substring(0, 4) = "VEXP" Then
            ' "VEXP" is tested before "P". Examples: "P310054" gives 310054, "SV94005" gives 94005
            ' and "VEXP123" gives 123; any other value is converted whole. A remainder that is not
            ' a number makes Convert.ToInt64 throw.
            CisloVyskladnenia = CisloDL.Substring(4, CisloDL.Length - 4)
        ElseIf CisloDL.Substring(0, 1) = "P" Then           ' P310054
            CisloVyskladnenia = CisloDL.Substring(1, CisloDL.Length - 1)
        ElseIf CisloDL.Substring(0, 2) = "SV" Then           ' SV94005
            CisloVyskladnenia = CisloDL.Substring(2, CisloDL.Length - 2)
        Else
            CisloVyskladnenia = CisloDL
        End If

        lHlavicka = Uow.FindObject(Of [tDokladPI])(
               DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                   String.Format("{0} = ?", "Cislo"), Convert.ToInt64(CisloVyskladnenia)))

        If lHlavicka Is Nothing Then
            opakovane = "novy"

            lHlavicka = New tDokladPI(Uow)
            lHlavicka.Oid = Guid.NewGuid

            ' Načítanie typu dokladu zo zadaného "KódTypDokladu" 
            ' pre záťažky importované z Oasisu
            Dim lTypDokladuOasis As tDokladTyp = Nothing
            ' The type code comes from the ZatazenkaTypP setting, or "151-00" when the setting is
            ' empty. If no type has that code, "151-00" is looked up instead.
            Dim ZatazenkaTypP As String = "151-00"

            ParZatazenkaP = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaTypP

            If ParZatazenkaP.IsEmpty Then
                ZatazenkaTypP = "151-00"
            Else
                ZatazenkaTypP = ParZatazenkaP
            End If

            lTypDokladuOasis = Uow.FindObject(Of [tDokladTyp])(
                                DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                    String.Format("{0} = ?", "Kod"), ZatazenkaTypP))

            If lTypDokladuOasis Is Nothing Then
                lTypDokladuOasis = Uow.FindObject(Of [tDokladTyp])(
                                DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                    String.Format("{0} = ?", "Kod"), "151-00"))
            End If

            If Me.BLookUpEditTypDokladu.EditValue Is Nothing Then
            Else

            End If

            lHlavicka.Typ = lTypDokladuOasis
            lHlavicka.FA = False

            lHlavicka.DL = True

            If CisloDL.Substring(0, 4) = "VEXP" Then
                ' The stored number follows the same prefix rules as the search above, so a later
                ' import of the same number finds this header once it is committed.
                lHlavicka.Cislo = Convert.ToInt64(CisloDL.Substring(4, CisloDL.Length - 4))
            ElseIf CisloDL.Substring(0, 1) = "P" Then
                lHlavicka.Cislo = Convert.ToInt64(CisloDL.Substring(1, CisloDL.Length - 1))
            Else
                If CisloDL.Substring(0, 2) = "SV" Then
                    lHlavicka.Cislo = Convert.ToInt64(CisloDL.Substring(2, CisloDL.Length - 2))
                Else
                    lHlavicka.Cislo = Convert.ToInt64(CisloDL)
                End If
            End If

            lHlavicka.Popis = pSuborMeno

            ' A later file in this session with the same number finds the committed header as
            ' "stary". Because the number is already recorded, its items are overwritten card by
            ' card instead of being zeroed first.
            Me.ZatazenkyCisla &= CisloDL & ";"
        Else
            opakovane = "stary"

            ' On the first encounter in this session, each existing item's quantity is set to 0
            ' and the old value is kept in Poznamka after "Predtým ". Items absent from the new
            ' file end at 0, while VytvorPolozku overwrites the matching ones.
            If Me.ZatazenkyCisla.Contains(CisloDL & ";") Then
            Else
                Me.ZatazenkyCisla &= CisloDL & ";"

                For Each lPolozka As tPolFS In lHlavicka.Polozky
                    lPolozka.Poznamka = "Predtým " & lPolozka.Prijem.ToStringInvariant(2, 2)
                    lPolozka.Prijem = 0
                Next

                lHlavicka.Popis = lHlavicka.Popis
            End If
        End If

        Return lHlavicka
    End Function

    ''' <summary>
    ''' Vytvorenie podpoložky - musí byť s rovnakou karta_ID
    ''' </summary>
    ''' <param name="Uow"></param>
    ''' <param name="pRiadok"></param>
    ''' <param name="OasisHlavicka"></param>
    ''' <returns></returns>
    Private Function VytvorPolozku(Uow As Data.UnitOfWorkEcoSun, pRiadok As String,
                                   OasisHlavicka As tDokladPI) As tPolFS
        ' Columns: 0 date, 1 document number, 2 warehouse number, 3 catalog number, 5 quantity, 6
        ' supplier price; ZalozKartu reads the name from column 4. The card must match both the
        ' catalog number and the warehouse, and a missing card is created.
        Dim lPolozka As tPolFS = Nothing

        Dim lCisloDokladu As String = pRiadok.Split(";")(1)
        Dim lSklad As String = pRiadok.Split(";")(2)
        Dim lDatum As String = pRiadok.Split(";")(0)
        Dim lKatalogCislo As String = pRiadok.Split(";")(3)
        ' Points become commas before Convert.ToDecimal, which parses with the current culture.
        ' Example: "12.50" becomes "12,50", which parses under a culture that uses the comma as
        ' its decimal separator.
        Dim lMnozstvo As String = Fw.Base.Retazce.ChrTran(pRiadok.Split(";")(5), ".", ",")

        Dim lCenaDodavatelska As String = Fw.Base.Retazce.ChrTran(pRiadok.Split(";")(6), ".", ",")

        ' pre nové pôjdem vždy na celý adresár, lebo konkrétny sklad zatiaľ nevyhľadám
        Dim lKarta As Data.tKarta = Nothing

        Dim lSklad1 As Data.tSklad = Uow.FindObject(Of [tSklad])(
                                DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                    String.Format("{0}= ? ", "Cislo"), lSklad))

        ' An unknown warehouse number falls back to the warehouse numbered "00".
        If lSklad1 Is Nothing Then
            lSklad1 = Uow.FindObject(Of [tSklad])(
                              DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                  String.Format("{0}= ? ", "Cislo"), "00"))

        End If

        lKarta = Uow.FindObject(Of Data.tKarta)(
                               DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                   String.Format("({0}.{1}= ?) And ({2}.{3} = ?)", "Katalog", "Cislo",
                                                 "Sklad", "Cislo"), lKatalogCislo, lSklad1.Cislo))

        If lKarta Is Nothing Then
            lKarta = ZalozKartu(pRiadok, Uow, lKatalogCislo, lSklad1)
        Else

        End If

        Dim p1 As Guid = lKarta.Oid
        Dim p2 As Guid = OasisHlavicka.Oid

        Dim PolozkaJeNova As Boolean = True

        ' For a found header, the item whose card Oid equals this card is reused, so a repeated
        ' import overwrites its quantity and price instead of adding a duplicate. Otherwise a new
        ' item is noted "Dopísaná nová.".
        If opakovane = "stary" Then
            ' Hlavičku bude treba refreshnúť, kvôli položkám treba overiť 
            ' ak je karta v položkách daného dokladu / hlavičky

            For Each Polozka As tPolFS In OasisHlavicka.Polozky
                ' Zistenie, či karta už je v niektorej položke

                If Polozka.SkladKarta.Oid = p1 Then
                    PolozkaJeNova = False

                    lPolozka = Polozka

                    Exit For
                End If
            Next

            If PolozkaJeNova Then
                lPolozka = New tPolFS(Uow)

                ' NEW ECOSUN
                lPolozka.SetDokladFenrevel(OasisHlavicka)

                ' NEW ECOSUN
                lPolozka.SkladKarta = lKarta
                lPolozka.Poznamka = pRiadok.Split(";")(1) & " Dopísaná nová."
            Else

                ' Dopis existujúcej
            End If
        Else
            ' For a new header, every row becomes a new item, even when two rows share a card.
            lPolozka = New tPolFS(Uow)

            ' NEW ECOSUN
            lPolozka.SetDokladFenrevel(OasisHlavicka)

            ' NEW ECOSUN
            lPolozka.Poznamka = pRiadok.Split(";")(1) & " Prvý import"
            lPolozka.SkladKarta = lKarta
        End If

        If lKarta IsNot Nothing Then
            lPolozka.MJ = lKarta.Katalog.MJ
            lPolozka.DphSadzba = lKarta.Katalog.DphSadzba
        Else
        End If

        ' ------
        '   Počet kusov
        ' 
        lPolozka.Prijem = Convert.ToDecimal(lMnozstvo)
        ' Prijem and Prijem_mj get the same quantity, with no unit conversion.
        lPolozka.Prijem_mj = Convert.ToDecimal(lMnozstvo)

        ' Cena dodávateľská bez DPH
        If lCenaDodavatelska.IsEmpty Then
            ' NEW ECOSUN
            lPolozka.CenaBezDph = 0
        Else
            ' NEW ECOSUN
            lPolozka.CenaBezDph = Convert.ToDecimal(lCenaDodavatelska)
        End If

        '' Dátumy do hlavičky
        OasisHlavicka.Datum = Convert.ToDateTime(lDatum)
        ' The header dates are overwritten by every row, so the last row of the header decides
        ' them. Convert.ToDateTime parses with the current culture.
        OasisHlavicka.DatumDanPln = Convert.ToDateTime(lDatum)
        OasisHlavicka.DatumV = Convert.ToDateTime(lDatum)

        Return lPolozka
    End Function

    ''' <summary>
    ''' Vytvorenie karty pre nový katalógový materiál
    ''' </summary>
    ''' <param name="Uow"></param>
    ''' <param name="pRiadok"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Je nutné zistiť, či je materiál v DB, ak nie, musí sa vložiť
    ''' </remarks>
    Private Function ZalozKartu(pRiadok As String, Uow As Data.UnitOfWorkEcoSun, iCislo As String,
                                contiSklad As [tSklad]) As Data.tKarta
        ' Works in its own unit of work and commits it separately, so the catalog entry and card
        ' stay saved even if the outer import never commits. XPO objects belong to one session, so
        ' the new card is returned by reloading its Oid into the caller's unit of work.
        Dim lKatalog As tKatalog
        ' vrátená karta na konci funkcie je lokálna, preto sa vrátenie vykoná z UOW do globálneho CONTEXT karty
        Dim lKartaSkladova As Data.tKarta
        Dim lOidKarta As Guid

        Using UowLocal As New Data.UnitOfWorkEcoSun(Uow.AplikaciaData)
            ' mám nájsť Katalogovú hodnotu ( materiálovú skladovú položku ) podľa kódu
            ' 
            lKatalog = UowLocal.FindObject(Of [tKatalog])(
                              DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                      String.Format("{0} = ? ", "Cislo"), iCislo))

            ' Položka nebola v katalógu nájdená, vykoná sa ad-hoc 
            ' vloženie katalógovej položky a skladovej jeho karty
            If lKatalog Is Nothing Then
                lKatalog = New tKatalog(UowLocal)

                lKatalog.Cislo = iCislo
                lKatalog.Nazov = pRiadok.Split(";")(4)

                ' A new catalog entry gets the VAT rate whose percentage equals ZakladnaSadzbaDPH
                ' and the unit with code "ks".
                lKatalog.DphSadzba = UowLocal.FindObject(Of [tDphSadzba])(
                                DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                    String.Format("{0} = ?", "Percento"),
                                    Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))

                lKatalog.MJ = UowLocal.FindObject(Of [tMJ])(
                                DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                    String.Format("{0} = ?", "Kod"), "ks"))
            Else

            End If

            ' A new card is created even when the catalog entry exists, because the caller found
            ' no card for this catalog and warehouse pair.
            lKartaSkladova = New [tKartaSkladova](UowLocal)
            lKartaSkladova.Katalog = lKatalog
            lKartaSkladova.Typ = eTypKarty.Tovar

            ' Ak existuje, prepojím s aktuálnym UOW
            lKartaSkladova.Sklad = UowLocal.GetObjectByOid(Of [tSklad])(contiSklad)

            UowLocal.CommitChanges()

            lOidKarta = lKartaSkladova.Oid
        End Using

        ' After the local commit, the Oid identifies the stored card, which the caller's unit of
        ' work can now load.
        Return Uow.GetObjectByKey(Of Data.tKarta)(lOidKarta)
    End Function

    ''' <summary>
    ''' The dialog opens at the current field text, and only an OK result changes the field.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim fFolderBrowser As New FolderBrowserDialog

        ' SpecialFolder enumeration contains a member
        ' for the client's MyComputer directory.
        fFolderBrowser.RootFolder = Environment.SpecialFolder.MyComputer
        ' allows the client to create a new folder
        ' from within the FolderBrowserDialog
        fFolderBrowser.ShowNewFolderButton = True
        ' sets text above tree view control in the dialog
        fFolderBrowser.Description = "Adresár pre import"
        ' preselects the currently entered folder
        fFolderBrowser.SelectedPath = Me.BButtonEditAdresar.Text

        If fFolderBrowser.ShowDialog() = DialogResult.OK Then
            Me.BButtonEditAdresar.Text = fFolderBrowser.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' On success it shows the summary and closes the form. On failure it shows the collected
    ''' messages and the form stays open.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavrat As String = String.Empty

        If Not Validator() Then
            Return
        End If

        If ImportSpusti(Me.BButtonEditAdresar.Text, lTextNavrat) Then
            Fw.Win.Info.Oznam({lTextNavrat})
            Me.Close()
        Else
            Fw.Win.Info.Zakaz({lTextNavrat})
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim fd As OpenFileDialog = New OpenFileDialog()
        Dim strFileName As String
        Dim InicialneUmiestnenie As String

        If Me.BButtonEditAdresar.Text <> "" Then
            InicialneUmiestnenie = Me.BButtonEditAdresar.Text
        Else
            InicialneUmiestnenie = Fw.Base.Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        fd.InitialDirectory = InicialneUmiestnenie
        fd.Filter = "CSV súbor (*.csv)|*.csv"
        fd.FilterIndex = 1
        fd.RestoreDirectory = True
        fd.Multiselect = False

        Dim odpoved As DialogResult = fd.ShowDialog()

        If odpoved = Windows.Forms.DialogResult.OK Then
            Dim lFi As IO.FileInfo = Nothing
            Dim lPoc As Integer

            lPoc = fd.FileNames.Length

            ' Multiselect is off, so one file is expected.
            If lPoc = 1 Then
                Dim fs As System.IO.Stream = Nothing

                Try
                    ' Opening the file briefly checks that it can be read. A failed open shows a
                    ' message; on success only the file name goes into the field and the stream is
                    ' closed at once.
                    fs = fd.OpenFile()
                Catch
                    fs = Nothing
                End Try

                If fs Is Nothing Then
                    MsgBox("Súbor má niekto otvorený ...")
                Else
                    strFileName = fd.FileName
                    lFi = New IO.FileInfo(strFileName)
                    Me.BButtonEditSubor.Text = lFi.Name

                    fs.Close()
                    fs.Dispose()
                End If

            End If
        End If

    End Sub

End Class
End Namespace
