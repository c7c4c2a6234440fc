' Imports semicolon-separated CSV rows and turns them into documents. The flow runs from the
' import button through Validator and ImportSpusti1 to ImportCSV. For each file, ImportCSV makes
' two passes. The first pass builds one tDokladVI whose items come from VytvorDokladPrevod, and it
' is committed once. The second pass calls VytvorDokladVydaj for each row, and each call creates
' and commits its own tDokladVE. After both passes the file is moved into a Zaloha subfolder.
' ImportCSV sets the field vydajSklad before either pass, and VytvorDokladVydaj reads it, so it
' must not be called on its own. Option Compare Text makes every string comparison here
' case-insensitive, including the "United Kingdom" and header checks.
Option Compare Text

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports System.IO


Namespace EcoSun.Win.Fenrevel
Public Class ImportIneJJprevodky
    Inherits bXtraForm
    Private lodkial As String
    Private lObjektImportu As XPObjectObneDor
    ''' <summary>
    ''' Holds the counter-warehouse that ImportCSV picks for the transfer header. VytvorDokladVydaj
    ''' takes its warehouse number for card lookups from this field, so it stays Nothing until
    ''' ImportCSV has run.
    ''' </summary>
    Private vydajSklad As tSklad

    ''' <summary>
    ''' Designer constructor; it skips InitValues, so both document-type lookups stay unbound and an
    ''' import started from this instance has no type to read.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The odkial argument is stored in lodkial and objektImportu in lObjektImportu. InitValues
    ''' must run after InitializeComponent, because it binds editors that the designer creates.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        lodkial = odkial
        lObjektImportu = objektImportu
        InitValues()
        Icon = AplikaciaWin.MainForm.Icon
    End Sub

    ''' <summary>
    ''' Binds two lookups. The first lists types whose TypPohybu.Kod is 253 and supplies the
    ''' transfer header type in ImportCSV. The second lists types with code 200 and supplies the
    ''' invoice type in VytvorDokladVydaj.
    ''' </summary>
    Private Sub InitValues()
        Dim lUnitOfWork As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim lCollDokladTyp = New XPCollectionSun(lUnitOfWork, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 253"))
        Call SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", lCollDokladTyp, "Oid", {"Kod", "Nazov"})
        Dim lCollDokladTyp200 = New XPCollectionSun(lUnitOfWork, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"))
        Call SpolFun.BindXpoLookup(BLookUpEditTypDokladu200, "Kod", lCollDokladTyp200, "Oid", {"Kod", "Nazov"})

    End Sub


    ''' <summary>
    ''' Checks only that the directory box is filled and that the folder exists. The file box and
    ''' both type lookups are not checked here.
    ''' </summary>
    Private Function Validator() As Boolean
        If ExtensionsString.IsEmpty(BButtonEditAdresar.Text) Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If
        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Imports every *.csv in the top level of the folder. A file that fails adds its message and a
    ''' line break, then the loop moves on to the next file. The result is False if any file failed,
    ''' and the text always ends with the count of imported files.
    ''' </summary>
    Private Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lNavrat As Boolean
        Dim lMsgChyba As String = String.Empty
        Dim lCountPocetSpracovaných As Integer

        lNavrat = True
        pTextNavrat = String.Empty

        Dim lDirectory = New DirectoryInfo(pAdresar)
        Dim lDirectoryZaloha = New DirectoryInfo(Path.Combine(lDirectory.FullName, "Zaloha"))

        If Not Subory.AdresarKontrola(lDirectory.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lDirectory.FullName)
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(lDirectoryZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lDirectoryZaloha.FullName)
            Return False
        End If

        ' An empty folder is reported as an error before anything is written or the backup folder
        ' is used.
        Dim lFiles = lDirectory.GetFiles("*.csv", SearchOption.TopDirectoryOnly)
        If lFiles.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne CSV súbory!", lDirectory.FullName)
            Return False
        End If

        For Each lCSV As FileInfo In lFiles
            lMsgChyba = String.Empty
            If Not ImportCSV(lCSV, lDirectory, lDirectoryZaloha, lMsgChyba) Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lMsgChyba, vbCrLf)
                lNavrat = False
                Continue For
            End If
            lCountPocetSpracovaných = lCountPocetSpracovaných + 1
        Next

        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, lCountPocetSpracovaných)

        ' Trims CR and LF characters from both ends. With three successes the text "\r\nPočet
        ' naimportovaných súborov: 3." loses its leading line break. After a failure it starts
        ' with that file's message.
        pTextNavrat = pTextNavrat.Trim(vbCrLf)
        Return lNavrat
    End Function

    ''' <summary>
    ''' Single-file variant of ImportSpusti, with the same folder checks and message format. The
    ''' count it reports can only be 0 or 1.
    ''' </summary>
    Private Function ImportSpusti1(pAdresar As String, pSubor As String, ByRef pTextNavrat As String) As Boolean
        Dim lNavrat As Boolean
        Dim lMsgChyba As String = String.Empty
        Dim lCountPocetSpracovaných As Integer

        lNavrat = True
        pTextNavrat = String.Empty

        ' pSubor holds only a file name, because the file picker stores FileInfo.Name. ImportCSV
        ' uses only the Name of this FileInfo and looks the file up in pAdresar, so the chosen
        ' file must sit in the folder typed in the directory box.
        Dim lSuborr = New FileInfo(pSubor)
        Dim lDirectory = New DirectoryInfo(pAdresar)
        Dim lDirectoryZaloha = New DirectoryInfo(Path.Combine(lDirectory.FullName, "Zaloha"))

        If Not Subory.AdresarKontrola(lDirectory.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lDirectory.FullName)
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(lDirectoryZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lDirectoryZaloha.FullName)
            Return False
        End If

        lMsgChyba = String.Empty
        If Not ImportCSV(lSuborr, lDirectory, lDirectoryZaloha, lMsgChyba) Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lMsgChyba, vbCrLf)
            lNavrat = False
        Else
            lCountPocetSpracovaných = lCountPocetSpracovaných + 1
        End If

        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, lCountPocetSpracovaných)

        pTextNavrat = pTextNavrat.Trim(vbCrLf)
        Return lNavrat
    End Function

    ''' <summary>
    ''' Processes one CSV file. A read error or empty content returns False with a message. A failed
    ''' move into the backup folder returns False after all data has already been committed.
    ''' Exceptions raised while building documents are not caught in this method.
    ''' </summary>
    Private Function ImportCSV(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lNavrat As Boolean = True
        pTextNavrat = String.Empty

        ' The source path is rebuilt from pAdresar and the file name, so any folder the FileInfo
        ' carried is ignored.
        Dim lSuborZaloha = New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSubor = New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))
        If Not lSubor.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSubor.FullName)
            Return False
        End If
        Dim lCSVText As String
        Try
            ' Any read exception is turned into empty text, so an unreadable file and an empty
            ' file get the same message.
            lCSVText = Subory.FileToStr(lSubor.FullName)
        Catch ex As Exception
            lCSVText = String.Empty
        End Try
        If ExtensionsString.IsEmpty(lCSVText) Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSubor.FullName)
            Return False
        End If
        ' Counts CR characters minus one, meant as the number of data rows. A header plus three
        ' rows, each ending in CRLF, has 4 CRs, which gives 3.
        Dim lPocetMaxSpracovaných As Integer = Retazce.PocetVyskytov(lCSVText, vbCr) - 1

        Dim lPredkonfiguracia As String = lodkial

        ' One unit of work holds the transfer header and all its items. They are saved together at
        ' the single CommitChanges after the first pass.
        Dim lUnitOfWorkEcoSun As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lDokladOasis = New tDokladVI(lUnitOfWorkEcoSun)
        lDokladOasis.Oid = Guid.NewGuid
        ' The code expects EditValue to hold a tDokladTyp object. The object is fetched again by
        ' Oid so that the header refers to an object of this unit of work. If nothing is found,
        ' the type with Kod "253-00" is used.
        Dim lTypPredOid = DirectCast(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
        Dim lTypPred As tDokladTyp = lUnitOfWorkEcoSun.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), lTypPredOid))
        If lTypPred Is Nothing Then
            lTypPred = lUnitOfWorkEcoSun.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "253-00"))
        End If
        lDokladOasis.Typ = lTypPred

        ' The header warehouse comes from the type's SkladOid. If no warehouse matches, the one
        ' numbered "00" is used. The counter-warehouse at the next lookup follows the same
        ' fallback.
        Dim lSklad As tSklad = lUnitOfWorkEcoSun.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Oid"), lDokladOasis.Typ.SkladOid))
        If lSklad Is Nothing Then
            lSklad = lUnitOfWorkEcoSun.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "00"))
        End If
        lDokladOasis.Sklad = lSklad

        Dim lProtisklad As tSklad = lUnitOfWorkEcoSun.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Oid"), lDokladOasis.Typ.ProtiSkladOid))
        If lProtisklad Is Nothing Then
            lProtisklad = lUnitOfWorkEcoSun.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "00"))
        End If
        vydajSklad = lProtisklad
        lDokladOasis.Protisklad = lProtisklad
        lDokladOasis.FA = False
        lDokladOasis.DL = True

        ' These dates stay only if no row is imported. Each VytvorDokladPrevod call overwrites
        ' them with its row's columns 49–51, so the header ends up with the last United Kingdom
        ' row's dates.
        lDokladOasis.Datum = Now
        lDokladOasis.DatumDanPln = Now
        lDokladOasis.DatumV = Now

        Dim lPocet As Integer = 0
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetMaxSpracovaných.ToString, -1, True)

        ' Splitting on CR leaves a LF at the start of each following piece, and the Trim removes
        ' it. The empty piece after the final CR is skipped by the emptiness check. lPocet counts
        ' every piece, the header included.
        For Each lRiadok As String In lCSVText.Split(vbCr)
            lRiadok = lRiadok.Trim(vbCrLf)
            lPocet = lPocet + 1
            If lRiadok <> "" Then
                ' Reads field 24 before the Select, so every non-empty line, the header too, needs
                ' at least 25 semicolon-separated fields or this line throws.
                AplikaciaWin.AktualizujProgress(String.Format("Prevodka {0}: {1}/{2}", lRiadok.Split(";")(24), lPocet, lPocetMaxSpracovaných), String.Empty, String.Empty, lPocet)
                Select Case lRiadok.Split(";")(0)
                    ' The header row matches this empty case and drops out of the Select without
                    ' creating anything. Only rows whose field 21 equals "United Kingdom" produce
                    ' items.
                    Case "Sales record number"
                    Case ""
                        Continue For
                    Case Else
                        'Vytvorenie dokladu
                        If lRiadok.Split(";")(21) = "United Kingdom" Then
                            Call VytvorDokladPrevod(lRiadok, lUnitOfWorkEcoSun, lDokladOasis)
                        End If
                End Select
            End If
        Next
        ' The header is recalculated and committed even when no row matched, which leaves a
        ' document with no items.
        lDokladOasis.Prepocet()
        lUnitOfWorkEcoSun.CommitChanges()
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)
        lPocet = 0
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetMaxSpracovaných.ToString, -1, True)

        ' The second pass re-reads the same text. Each matching row becomes a separate invoice
        ' committed in its own unit of work, so an exception part-way through leaves the transfer
        ' and the earlier invoices saved while the file stays in place.
        For Each lRiadok As String In lCSVText.Split(vbCr)
            lRiadok = lRiadok.Trim(vbCrLf)
            lPocet = lPocet + 1
            If lRiadok <> "" Then
                AplikaciaWin.AktualizujProgress(String.Format("Faktúra {0}: {1}/{2}", lRiadok.Split(";")(3), lPocet, lPocetMaxSpracovaných), String.Empty, String.Empty, lPocet)
                Select Case lRiadok.Split(";")(0)
                    Case "Sales record number"
                    Case ""
                        Continue For
                    Case Else
                        'Vytvorenie dokladu
                        If lRiadok.Split(";")(21) = "United Kingdom" Then
                            VytvorDokladVydaj(lRiadok, pSubor.Name)
                        End If
                End Select
            End If
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)
        ' Any earlier backup copy is deleted first, because FileInfo.MoveTo throws when the target
        ' file already exists.
        Subory.SuborVymaz(lSuborZaloha.FullName)
        Try
            lSubor.MoveTo(lSuborZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSubor.FullName, lSuborZaloha.FullName)
            lNavrat = False
        End Try
        Return lNavrat
    End Function


    ''' <summary>
    ''' Builds and commits one tDokladVE for a single CSV row in a fresh unit of work. Because it
    ''' uses its own unit of work, nothing is shared with the transfer header built in ImportCSV.
    ''' </summary>
    Private Sub VytvorDokladVydaj(pRiadok As String, pSuborr As String)
        Dim lOasisPolozka As tPolFS = Nothing
        Dim lCena As Decimal = 0

        Dim lUnitOfWorkEcoSun As New UnitOfWorkEcoSun(AplikaciaData)

        Dim lCurrentUser = AplikaciaData.AktualnyUzivatelFromUnit(lUnitOfWorkEcoSun)
        ' The current user must have a tNastaveniaOasisUzivatel record, otherwise reading its
        ' Sklad throws.
        Dim lNastaveniaOasisUzivatel = lUnitOfWorkEcoSun.FindObject(Of tNastaveniaOasisUzivatel)(CriteriaOperator.Parse("Uzivatel = ?", lCurrentUser))
        Dim lSkladEan = If(lNastaveniaOasisUzivatel.Sklad Is Nothing, "00", lNastaveniaOasisUzivatel.Sklad.Cislo)
        ' The warehouse number used for the card lookups below is taken from vydajSklad, which
        ' ImportCSV sets.
        lSkladEan = vydajSklad.Cislo

        Dim lDokladOasis = New tDokladVE(lUnitOfWorkEcoSun)
        lDokladOasis.Oid = Guid.NewGuid
        ' The invoice type comes from the code-200 lookup and is fetched again in this unit of
        ' work. If it is not found, reading VlastnyBU on it throws.
        Dim lTypPredOid = DirectCast(BLookUpEditTypDokladu200.EditValue, tDokladTyp).Oid
        Dim lTypPred As tDokladTyp = lUnitOfWorkEcoSun.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), lTypPredOid))
        Dim lSplitt As String() = pRiadok.Split(";")

        Dim lVlastnyBu = lTypPred.VlastnyBU
        ' The bank account falls back from the document type to the own organisation's main
        ' account. Info.Zakaz only shows a message and does not stop the method.
        If lVlastnyBu Is Nothing Then
            lVlastnyBu = lUnitOfWorkEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.HlavnyUcet
            If lVlastnyBu Is Nothing Then
                Info.Zakaz("Nie je zadaný bankový účet ani na TYPE dokladu, ani HLAVNÝ vlastnej organizácie ...")
            End If
        Else

        End If

        ' The account is loaded again by key so that the document refers to an object of this unit
        ' of work.
        lDokladOasis.VlastnyBU = lUnitOfWorkEcoSun.GetObjectByKey(Of tBankovyUcet)(lVlastnyBu.Oid)
        Dim lMesto As String = pRiadok.Split(";")(8) & " " & pRiadok.Split(";")(9)
        Dim lPSC As String = "gggg"
        ' The postcode is limited to the first 10 characters of field 10. A value like "SW1A 1AA"
        ' is kept unchanged.
        If pRiadok.Split(";")(10).Length > 10 Then
            lPSC = pRiadok.Split(";")(10).Substring(0, 10).PadLeft(10, "0")
        Else
            lPSC = pRiadok.Split(";")(10).Substring(0, pRiadok.Split(";")(10).Length)
        End If
        'Zákazník
        Dim lOrganizacia As tOrganizacia = lUnitOfWorkEcoSun.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? and FakturacnaAdresa.PSC=? and FakturacnaAdresa.Mesto=?", "Nazov"), pRiadok.Split(";")(3), lPSC, lMesto))
        Dim lStat As tStat
        ' An existing customer is found by name (field 3) together with the postcode and city
        ' above. If one matches, its billing address country is set from field 11 by the Stat
        ' property, and it is cleared when no country matches.
        If lOrganizacia IsNot Nothing Then
            lDokladOasis.Organizacia = lOrganizacia
            lDokladOasis.FakturacnaAdresa = lDokladOasis.Organizacia.FakturacnaAdresa
            lStat = lUnitOfWorkEcoSun.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Stat"), pRiadok.Split(";")(11)))
            If lStat Is Nothing Then
                lOrganizacia.FakturacnaAdresa.Stat = Nothing
            Else
                lOrganizacia.FakturacnaAdresa.Stat = lStat
            End If
        Else
            ' A new customer gets field 2 as its ID, cut to 18 characters, and field 3 as its
            ' name.
            lOrganizacia = New tOrganizacia(lUnitOfWorkEcoSun)

            If pRiadok.Split(";")(2).Length > 18 Then
                lOrganizacia.IdOrganizacie = pRiadok.Split(";")(2).Substring(0, 18)
            Else
                lOrganizacia.IdOrganizacie = pRiadok.Split(";")(2)
            End If
            lOrganizacia.Nazov = pRiadok.Split(";")(3)
            If lSplitt.Count = 12 Then 'mne tam uplne nesedi ten pocet
                If pRiadok.Split(";")(11) = "o" Or pRiadok.Split(";")(11) = "O" Then
                    lOrganizacia.PravnySubjekt = 2
                Else
                    lOrganizacia.PravnySubjekt = 2
                End If
            Else
                lOrganizacia.PravnySubjekt = 2
            End If

            Dim lFakturAdresa As tAdresa = New tAdresa(lUnitOfWorkEcoSun)
            lFakturAdresa.Ulica = pRiadok.Split(";")(6) & " " & pRiadok.Split(";")(7)
            lFakturAdresa.Mesto = pRiadok.Split(";")(8) & " " & pRiadok.Split(";")(9)
            lFakturAdresa.PSC = lPSC
            lFakturAdresa.Popis = pRiadok.Split(";")(11)

            ' Only the exact text "United Kingdom" (case-insensitive) in field 11 maps to the
            ' country whose Skratka2 is "GB". Any other value leaves the address without a
            ' country.
            If pRiadok.Split(";")(11) = "United Kingdom" Then
                lStat = lUnitOfWorkEcoSun.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "GB"))
            Else
                lStat = Nothing
            End If
            If lStat Is Nothing Then
                lFakturAdresa.Stat = Nothing
            Else
                lFakturAdresa.Stat = lStat
            End If


            lOrganizacia.FakturacnaAdresa = lFakturAdresa
            lOrganizacia.Adresy.Add(lFakturAdresa)
            lOrganizacia.EDIFakturacneMiesto = "import"
        End If
        ' The note is written for both new and existing customers, so an existing customer's note
        ' is replaced with the name of the latest import file.
        lOrganizacia.Poznamka = Retazce.Text2Rtf("import z " & pSuborr)
        lDokladOasis.Organizacia = lOrganizacia
        lDokladOasis.FakturacnaAdresa = lOrganizacia.FakturacnaAdresa

        lDokladOasis.Typ = lTypPred
        lDokladOasis.FA = True
        lDokladOasis.DL = True
        ' Convert.ToDateTime parses with the current culture, so fields 49–51 must be dates in
        ' that culture's format.
        lDokladOasis.Datum = Convert.ToDateTime(pRiadok.Split(";")(49))
        lDokladOasis.DatumDanPln = Convert.ToDateTime(pRiadok.Split(";")(50))
        lDokladOasis.DatumV = Convert.ToDateTime(pRiadok.Split(";")(51))


        ' If GBP is found, its rate for the tax date is used for both the rate and the VAT rate.
        ' If it is not found, Kurz keeps its default, and the price conversion below then divides
        ' by 1 when Kurz is 0.
        Dim lMena = lUnitOfWorkEcoSun.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0}= ?", "KodMeny"), "GBP"))
        If lMena IsNot Nothing Then
            lDokladOasis.Mena = lMena
            lDokladOasis.Kurz = lMena.DajKurzPreDatum(lDokladOasis.DatumDanPln)
            lDokladOasis.KurzDph = lDokladOasis.Kurz
        Else
        End If


        lOasisPolozka = New tPolFS(lUnitOfWorkEcoSun)
        lOasisPolozka.SetDokladFenrevel(lDokladOasis)

        ' The card is matched by a catalogue number that starts with field 24 within the warehouse
        ' from vydajSklad. If none matches, the card whose catalogue number is "." is used. The
        ' item name is field 24 and field 23 in either case.
        Dim lKarta As tKarta = lUnitOfWorkEcoSun.FindObject(Of tKarta)(CriteriaOperator.Parse(
                                                        String.Format("StartsWith({0}.{1}, ?) And (" & "{2}.{3} = ?)",
                                                                      "Katalog", "Cislo", "Sklad", "Cislo"),
                                                        pRiadok.Split(";")(24), lSkladEan))

        If lKarta Is Nothing Then
            lKarta = lUnitOfWorkEcoSun.FindObject(Of tKarta)(CriteriaOperator.Parse(
                                                        String.Format("{0}.{1} = ? And (" & "{2}.{3} = ?)",
                                                                      "Katalog", "Cislo", "Sklad", "Cislo"),
                                                        ".", lSkladEan))
            lOasisPolozka.SkladKarta = lKarta
            lOasisPolozka.Nazov = pRiadok.Split(";")(24) & " " & pRiadok.Split(";")(23)
        Else
            lOasisPolozka.SkladKarta = lKarta
            lOasisPolozka.Nazov = pRiadok.Split(";")(24) & " " & pRiadok.Split(";")(23)

        End If

        ' A card marked NeplatnaKarta is swapped for the "." card and the name is prefixed
        ' "Neplatna.". That "." card must exist in the warehouse, or reading PlatnostKarty throws.
        If lKarta.PlatnostKarty = ePlatnostKarty.NeplatnaKarta Then

            lKarta = lUnitOfWorkEcoSun.FindObject(Of tKarta)(CriteriaOperator.Parse(
                                                            String.Format("{0}.{1} = ? And (" & "{2}.{3} = ?)",
                                                                          "Katalog", "Cislo", "Sklad", "Cislo"),
                                                            ".", lSkladEan))
            lOasisPolozka.SkladKarta = lKarta
            lOasisPolozka.Nazov = "Neplatna." & pRiadok.Split(";")(24)
        End If


        ' This assignment is overwritten a few lines below. The type's basic rate stays only if no
        ' rate matches field 32.
        If lDokladOasis.Typ.DphSadzbaZakladna IsNot Nothing Then
            lOasisPolozka.DphSadzba = lDokladOasis.Typ.DphSadzbaZakladna
        End If

        Dim lCisloPoriadie As String
        ' Dots are turned into commas before CDec, which parses with the current culture, so a
        ' comma decimal separator is assumed. For example, "20.00" becomes "20,00" and finds the
        ' rate with Percento 20.
        If pRiadok.Split(";")(32).Contains(".") Then
            lCisloPoriadie = Retazce.ChrTran(pRiadok.Split(";")(32), ".", ",")
        Else
            lCisloPoriadie = pRiadok.Split(";")(32)
        End If
        lOasisPolozka.DphSadzba = lUnitOfWorkEcoSun.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), CDec(lCisloPoriadie)))
        If lOasisPolozka.DphSadzba Is Nothing Then
            lOasisPolozka.DphSadzba = lTypPred.DphSadzbaZakladna
        End If

        ' The quantity from field 26 is assigned as read, without the dot-to-comma swap used for
        ' the prices.
        lOasisPolozka.Vydaj = pRiadok.Split(";")(26)

        ' For the price without VAT (field 27), dots become commas and every "?" is removed. For
        ' example, "?12.50" becomes "12,50".
        If pRiadok.Split(";")(27).Contains(".") Then
            lCisloPoriadie = Retazce.ChrTran(pRiadok.Split(";")(27), ".", ",")
        Else
            lCisloPoriadie = pRiadok.Split(";")(27)
        End If
        If lCisloPoriadie.Contains("?") Then
            lCisloPoriadie = Retazce.ChrTran(lCisloPoriadie, "?", "")
        End If

        lOasisPolozka.CmCenaBezDph = lCisloPoriadie
        ' The price with VAT comes from field 46 and gets the same cleanup as field 27.
        If pRiadok.Split(";")(46).Contains(".") Then
            lCisloPoriadie = Retazce.ChrTran(pRiadok.Split(";")(46), ".", ",")
        Else
            lCisloPoriadie = pRiadok.Split(";")(46)
        End If
        If lCisloPoriadie.Contains("?") Then
            lCisloPoriadie = Retazce.ChrTran(lCisloPoriadie, "?", "")
        End If
        lOasisPolozka.CmCenaDph = lCisloPoriadie

        ' Currency prices are divided by the rate. With CmCenaBezDph 12 and Kurz 0.85, CenaBezDph
        ' is about 14.12. A rate of 0 is treated as 1.
        lOasisPolozka.CenaBezDph = lOasisPolozka.CmCenaBezDph / If(lDokladOasis.Kurz = 0, 1, lDokladOasis.Kurz)
        lOasisPolozka.CenaDph = lOasisPolozka.CmCenaDph / If(lDokladOasis.Kurz = 0, 1, lDokladOasis.Kurz)

        lDokladOasis.Polozky.Add(lOasisPolozka)

        ' Each row's invoice is recalculated and committed right away, before the next row is
        ' read.
        lDokladOasis.Prepocet()
        lUnitOfWorkEcoSun.CommitChanges()
    End Sub


    ''' <summary>
    ''' Adds one item for a CSV row to the shared transfer header. It does not commit; ImportCSV
    ''' commits the header once after the first pass.
    ''' </summary>
    Private Sub VytvorDokladPrevod(pRiadok As String, Uow As UnitOfWorkEcoSun, OasisHlavicka As tDokladVI)
        Dim lOasisPolozka As tPolFS = Nothing
        Dim lKarta As tKarta = Nothing
        Dim lSklad As tSklad = Nothing

        lOasisPolozka = New tPolFS(Uow)
        lOasisPolozka.SetDokladFenrevel(OasisHlavicka)
        Dim lOznaceniePaketu As String = pRiadok.Split(";")(24)
        ' Field 26 (quantity) and field 27 get commas in place of dots, so Convert.ToDecimal below
        ' parses under a comma-decimal culture. Only the quantity is used afterwards.
        Dim lCisloPoriadieVydaj As String = Retazce.ChrTran(pRiadok.Split(";")(26), ".", ",")
        Dim lCisloPoriadieCena As String = Retazce.ChrTran(pRiadok.Split(";")(27), ".", ",")

        ' The warehouse is read again from the header type's SkladOid. If no warehouse matches,
        ' the one numbered "00" is used.
        lSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Oid"), OasisHlavicka.Typ.SkladOid))
        If lSklad Is Nothing Then
            lSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "00"))
        End If

        ' Card lookup has three levels: a catalogue number that starts with field 24 in the
        ' warehouse, then the "." card in the warehouse, then the "." card in warehouse "00".
        lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(
                                                        String.Format("StartsWith({0}.{1}, ?) And (" & "{2}.{3} = ?)",
                                                                      "Katalog", "Cislo", "Sklad", "Cislo"),
                                                        lOznaceniePaketu, lSklad.Cislo))

        If lKarta Is Nothing Then
            lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(
                                                            String.Format("{0}.{1} = ? And (" & "{2}.{3} = ?)",
                                                                          "Katalog", "Cislo", "Sklad", "Cislo"),
                                                            ".", lSklad.Cislo))
            If lKarta Is Nothing Then
                lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(
                                                            String.Format("{0}.{1} = ? And (" & "{2}.{3} = ?)",
                                                                          "Katalog", "Cislo", "Sklad", "Cislo"),
                                                            ".", "00"))
            End If
            lOasisPolozka.SkladKarta = lKarta
            lOasisPolozka.Nazov = pRiadok.Split(";")(24) & " " & pRiadok.Split(";")(23)
        Else
            lOasisPolozka.SkladKarta = lKarta
            lOasisPolozka.Nazov = pRiadok.Split(";")(24) & " " & pRiadok.Split(";")(23)

        End If

        ' A card that is not PlatnaKarta is replaced by the "." card of lSklad only, without the
        ' "00" fallback. The name is then prefixed "Neplatna.".
        If lKarta.PlatnostKarty = ePlatnostKarty.PlatnaKarta Then
        Else
            lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(
                                                            String.Format("{0}.{1} = ? And (" & "{2}.{3} = ?)",
                                                                          "Katalog", "Cislo", "Sklad", "Cislo"),
                                                            ".", lSklad.Cislo))
            lOasisPolozka.SkladKarta = lKarta
            lOasisPolozka.Nazov = "Neplatna." & pRiadok.Split(";")(24)
        End If

        lOasisPolozka.SkladKarta = lKarta
        ' The unit and VAT rate come from the card's catalogue entry. When no card was found they
        ' stay unset, but the PlatnostKarty check above would already have thrown in that case.
        If lKarta IsNot Nothing Then
            lOasisPolozka.MJ = lKarta.Katalog.MJ
            lOasisPolozka.DphSadzba = lKarta.Katalog.DphSadzba
        Else
        End If


        lOasisPolozka.Vydaj = Convert.ToDecimal(lCisloPoriadieVydaj)

        OasisHlavicka.Polozky.Add(lOasisPolozka)

        ' The header dates are overwritten on every call, so the last imported row sets them.
        OasisHlavicka.Datum = Convert.ToDateTime(pRiadok.Split(";")(49))
        OasisHlavicka.DatumDanPln = Convert.ToDateTime(pRiadok.Split(";")(50))
        OasisHlavicka.DatumV = Convert.ToDateTime(pRiadok.Split(";")(51))

    End Sub

    ''' <summary>
    ''' Opens a folder browser that starts at the folder currently typed in the box and writes the
    ''' chosen path back only when the user confirms.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lBrowseFolder = New System.Windows.Forms.FolderBrowserDialog()
        lBrowseFolder.RootFolder = Environment.SpecialFolder.MyComputer
        lBrowseFolder.ShowNewFolderButton = True
        lBrowseFolder.Description = "Adresár pre import"
        lBrowseFolder.SelectedPath = BButtonEditAdresar.Text
        If lBrowseFolder.ShowDialog() = DialogResult.OK Then
            BButtonEditAdresar.Text = lBrowseFolder.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Runs the single-file import. On success it shows the summary and closes the form. On failure
    ''' the collected messages are shown and the form stays open for another attempt.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lText As String = String.Empty

        If Not Validator() Then Exit Sub
        If ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, lText) Then

            Info.Oznam(lText)
            Me.Close()
        Else
            Info.Zakaz(lText)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick one CSV. The file is opened once to test that it can be read, then closed
    ''' at once. Only the file name is stored in the box, so the file must be in the folder set in
    ''' the directory box.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim lBrowseFile = New System.Windows.Forms.OpenFileDialog()
        Dim lInitialDir As String
        Dim lFullPathFile As String
        Dim lFile As FileInfo
        Dim lSelectedFilesCount As Integer

        ' The dialog starts in the chosen import folder when one is set, and in the Documents
        ' folder otherwise.
        If Not BButtonEditAdresar.Text = "" Then lInitialDir = BButtonEditAdresar.Text Else lInitialDir = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        lBrowseFile.InitialDirectory = lInitialDir
        lBrowseFile.Filter = "CSV súbor (*.csv)|*.csv"
        lBrowseFile.FilterIndex = 1
        lBrowseFile.RestoreDirectory = True
        lBrowseFile.Multiselect = False
        If lBrowseFile.ShowDialog() = DialogResult.OK Then
            lFile = Nothing
            lSelectedFilesCount = lBrowseFile.FileNames.Length
            If lSelectedFilesCount = 1 Then
                Dim lStpm As Stream
                Try
                    ' If OpenFile throws, the stream stays Nothing, and the user is told the file
                    ' is opened by someone else.
                    lStpm = lBrowseFile.OpenFile
                Catch
                    lStpm = Nothing
                End Try
                If lStpm IsNot Nothing Then
                    lFullPathFile = lBrowseFile.FileName
                    lFile = New FileInfo(lFullPathFile)
                    BButtonEditSubor.Text = lFile.Name
                    lStpm.Close()
                    lStpm.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If
        End If
    End Sub
End Class
End Namespace
