' Imports documents from every XML file in a chosen folder, as receipts in Prijemka_PE mode or as
' invoices in Faktura_FS mode, and logs each decision to a timestamped text file that is opened at
' the end. ImportSpusti opens the shared log writer and calls Import for each file. Import
' deserializes the file; skips existing, unsupported or locked-period documents; builds headers,
' lines and a VAT correction; commits each document; and moves the file into a Zaloha subfolder.
' TTpoh, writerTXT and the two counters are form state read by all these steps. Option Compare
' Text makes string = and <> here ignore letter case.
Option Compare Text

Imports System.Data.Common
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Fenrevel
''' <summary>
''' The form must be built with the constructor that takes a mode. Every import branch tests TTpoh,
''' and every unit of work is created from oAplikaciaData, which only that constructor sets.
''' </summary>
<Obsolete("Pozri EcosunXmlExportImportForm. Toto je len pre spätnú kompatibilitu. Časom odstrániť")>
Public Class ImportIneXmlEcosunPE
    Inherits bXtraForm

    ''' <summary>
    ''' Mode fixed at construction. Import, VytvorHlavickuXMl, VytvorPolozkuXml and ZalozKartuXML
    ''' each branch on it being Prijemka_PE or Faktura_FS, and a value equal to neither leaves those
    ''' branches unexecuted.
    ''' </summary>
    Private TTpoh As Data.eTpoh
    ''' <summary>
    ''' Counts every XML document seen, whether imported or not, over all files of a run. It starts
    ''' at zero with the form and is only incremented, so the totals line in the log covers every
    ''' run made from the same form instance.
    ''' </summary>
    Private pocetDokladov As Integer = 0
    ''' <summary>
    ''' Counts documents skipped because of an unsupported type prefix, a locked month or an
    ''' existing match. It is a subset of pocetDokladov and accumulates the same way.
    ''' </summary>
    Private pocetNeImportovanych As Integer = 0
    ''' <summary>
    ''' Source of every UnitOfWorkEcoSun the form creates. It is set only by the two-argument
    ''' constructor, before InitValues needs it.
    ''' </summary>
    Private oAplikaciaData As AplikaciaData
    ''' <summary>
    ''' Folder of the current run. The log file is created inside it, next to the imported XML
    ''' files.
    ''' </summary>
    Private tempUserDirectory As String
    ''' <summary>
    ''' Log writer opened by ImportSpusti and closed after the last file. Import and
    ''' VytvorPolozkuXml write to it, so they may only be called while it is open.
    ''' </summary>
    Private writerTXT As StreamWriter
    ''' <summary>
    ''' UTF-8 encoding constructed with False, so the log file gets no byte order mark at its start.
    ''' </summary>
    Private utf8WithoutBom As New System.Text.UTF8Encoding(False)
    Private showAfterCreate As Boolean
    ''' <summary>
    ''' Replaced at the start of each run by a full path with a minute-level timestamp, so this
    ''' default value is only seen before the first run.
    ''' </summary>
    Private resultFileName As String = "Ecosun_protokol.txt"

    ''' <summary>
    ''' Chooses the source of DatumP in VytvorHlavickuXMl: the import day, the XML issue date DatumV
    ''' or the XML delivery date Datum. Member order matters, because the radio group value is read
    ''' back with CInt and index 0, Importu, is the default.
    ''' </summary>
    Public Enum eDatumPrijmu
        Importu
        Vystavenia
        Dodania
    End Enum
    ''' <summary>
    ''' Builds only the designer controls. The lookups are not bound, and oAplikaciaData and TTpoh
    ''' keep their default values.
    ''' </summary>
    Public Sub New(oAplikaciaData As AplikaciaData)
        ' This call is required by the designer.
        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the data context and mode before InitializeComponent and InitValues, because
    ''' InitValues opens a unit of work from oAplikaciaData. The icon is taken from the
    ''' application's main form.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData, pTpoh As Data.eTpoh)
        ' This call is required by the designer.
        oAplikaciaData = lAplikaciaData
        TTpoh = pTpoh
        InitializeComponent()
        InitValues()
        Me.Icon = AplikaciaWin.MainForm.Icon
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Fills the pickers from one unit of work that outlives this method, since the bound
    ''' collections keep using it. The three document-type pickers differ only in the TypPohybu.Kod
    ''' filter (100, 115, 117). VytvorHlavickuXMl reads them for XML type prefixes 200, 215 and 217
    ''' respectively.
    ''' </summary>
    Private Sub InitValues()
        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
        Dim skladKolekcia As New XPCollectionSun(uow, GetType(tSklad))
        ' The warehouse picker lists every tSklad with Cislo and Nazov columns. In receipt mode
        ' its selection becomes the warehouse of every imported line and of every new card.
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditSklad, "Cislo", skladKolekcia, "Oid", New String() {"Cislo", "Nazov"}, Nothing, 0)

        Dim tDokT As New XPCollectionSun(uow, GetType(tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 100"))
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", tDokT, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

        Dim tDokTeu As New XPCollectionSun(uow, GetType(tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 115"))
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladuEU, "Kod", tDokTeu, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

        Dim tDokTeumimo As New XPCollectionSun(uow, GetType(tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 117"))
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladuEUmimo, "Kod", tDokTeumimo, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

        ' Radio items come from eDatumPrijmu, and selecting index 0 makes Importu the preselected
        ' choice.
        ObneDor.Fw.Win.SpolFun.BindRadioGroupWithEnum(BRadioGroupDatumPrijmu, GetType(ImportIneXmlEcosunPE.eDatumPrijmu), True)
        BRadioGroupDatumPrijmu.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Returns False and moves focus to the folder box when the path is empty or does not name an
    ''' existing folder. ImportSpusti checks the folder again through Subory.AdresarKontrola.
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
    ''' Runs the whole import for one folder and returns True only when Import returned True for
    ''' every file. pTextNavrat collects one message per failed file plus a final count line. The
    ''' early returns happen before the log file is created, so no log is written for a missing
    ''' folder, an uncreatable Zaloha folder or a folder without XML files.
    ''' </summary>
    Private Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim uspesnost As Boolean = True
        pTextNavrat = String.Empty
        Dim adresar As New DirectoryInfo(pAdresar)
        ' Import moves each processed file into this subfolder, so the subfolder must exist before
        ' the first file is read.
        Dim zalohaAdresar As New DirectoryInfo(Path.Combine(adresar.FullName, "Zaloha"))
        If Subory.AdresarKontrola(adresar.FullName) = False Then
            pTextNavrat = $"Adresár ""{adresar.FullName}"" neexistuje!"
            Return False
        End If
        If Subory.AdresarKontrolaVytvor(zalohaAdresar.FullName, True) = False Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{zalohaAdresar.FullName}""!"
            Return False
        End If
        ' Only the top level is searched, so files already moved into Zaloha are not picked up
        ' again on the next run.
        Dim xmlSubory As FileInfo() = adresar.GetFiles("*.xml", SearchOption.TopDirectoryOnly)
        If xmlSubory.Count = 0 Then
            pTextNavrat = $"Adresár ""{adresar.FullName}"" neobsahuje žiadne XML súbory!"
            Return False
        End If
        ' This unit of work is used only to read the login name for the log header. Each file gets
        ' its own session inside Import.
        Dim Uow As New UnitOfWorkEcoSun(oAplikaciaData)
        tempUserDirectory = adresar.FullName
        ' The file name pattern is Ecosun_protokol_YYYY_MM_DD_HH_mm.txt with zero-padded parts.
        ' Two runs started in the same minute produce the same name, and the writer below, opened
        ' with append False, overwrites the earlier log.
        resultFileName = "Ecosun_protokol_" & Now.Year.ToString & "_" & Now.Month.ToString("00") & "_" &
                         Now.Day.ToString("00") & "_" & Now.Hour.ToString("00") & "_" & Now.Minute.ToString("00") & ".txt"
        resultFileName = Path.Combine(tempUserDirectory, resultFileName)
        writerTXT = My.Computer.FileSystem.OpenTextFileWriter(resultFileName, False, Me.utf8WithoutBom)
        writerTXT.Write("Import faktúr do PE: " & Uow.AplikaciaData.AktualnyUzivatel.LoginMeno)
        writerTXT.WriteLine()
        Dim importovaneSubory As Integer
        Dim textSpracovania As String = String.Empty
        ' Each file gets a blank line and a header in the log before Import writes its
        ' per-document lines. A False from Import adds its message to pTextNavrat and the loop
        ' continues with the next file, so one missing file does not stop the run.
        For Each s In xmlSubory
            textSpracovania = String.Empty
            writerTXT.WriteLine()
            writerTXT.Write("*** Importovaný súbor: " & s.FullName)
            writerTXT.WriteLine()
            If Import(s, adresar, zalohaAdresar, textSpracovania) = False Then
                pTextNavrat = $"{pTextNavrat}{textSpracovania}{vbCrLf}"
                uspesnost = False
                Continue For
            End If
            importovaneSubory += 1
        Next
        writerTXT.WriteLine()
        ' The totals use the form-level counters, so they include documents from every file of the
        ' run.
        writerTXT.Write("Koniec. Dátum importu " & Now.Date.ToString("dd.MM.yyyy") & ". Celkom doklady: " & pocetDokladov.ToString & ", z toho neimportovanych " & pocetNeImportovanych.ToString & ".")
        writerTXT.Close()
        ' UseShellExecute hands the log path to the shell, which opens it in the program
        ' associated with .txt files.
        Dim newProcess As New Process()
        newProcess.StartInfo.UseShellExecute = True
        newProcess.StartInfo.FileName = resultFileName
        newProcess.Start()
        ' Trimming removes CR and LF characters from both ends. With no failures, pTextNavrat is
        ' vbCrLf followed by the count line, and the trim leaves just the count line, e.g.
        ' "Importované: súbory 2/doklady 7." for two files and seven documents.
        pTextNavrat = $"{pTextNavrat}{vbCrLf}Importované: súbory {importovaneSubory}/doklady {pocetDokladov}."
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToArray())
        Return uspesnost

    End Function

    ''' <summary>
    ''' Imports one XML file through a dedicated unit of work. It returns False only when the file
    ''' is missing; exceptions from deserialization or persistence propagate to the caller. Each
    ''' document is committed on its own, so documents committed before an exception stay saved. A
    ''' failed move into the backup folder sets pTextNavrat but still returns True.
    ''' </summary>
    Public Function Import(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        pTextNavrat = String.Empty
        Dim zalohaSubor As New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim spracovanySubor As New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))
        If spracovanySubor.Exists = False Then
            pTextNavrat = $"Súbor ""{spracovanySubor.FullName}"" neexistuje!"
            Return False
        End If
        ' Counts the documents of this file only, for the progress text; pocetDokladov keeps the
        ' run total.
        Dim pocetSpracovanych As Integer = 0
        Dim fi As New FileInfo(spracovanySubor.FullName)
        Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
            ' The whole file is deserialized into DokladyFS before any document is processed, so
            ' malformed XML stops the file before anything from it is saved.
            Dim serializer As New XmlSerializer(GetType(DokladyFS))
            Dim lDoklady As DokladyFS
            Using stream As New FileStream(pSubor.FullName, FileMode.Open, FileAccess.Read)
                lDoklady = DirectCast(serializer.Deserialize(stream), DokladyFS)
                AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lDoklady.Doklady.Count.ToString, -1, True, False)

                Dim Doklad As tDokladPE = Nothing
                Dim hPolozka As tPolFS = Nothing
                For Each dok As DokladFS In lDoklady.Doklady
                    pocetSpracovanych += 1
                    pocetDokladov += 1
                    AplikaciaWin.AktualizujProgress($"Ecosun XML {pocetSpracovanych}/{lDoklady.Doklady.Count.ToString}", String.Empty, String.Empty, pocetSpracovanych, False, False)
                    Dim org As tOrganizacia
                    ' Receipt mode resolves the document's own organization (VlastnaOrganizacia),
                    ' while invoice mode resolves the partner (Organizacia). A Nothing result is
                    ' passed into the duplicate query, and VytvorHlavickuXMl later creates the
                    ' organization.
                    org = NajdiOrganizaciu(uow, dok, Me.TTpoh = Data.eTpoh.Prijemka_PE)

                    ' Duplicate check. A receipt header stores the XML CisloFa in VS (see
                    ' VytvorHlavickuXMl), so receipt mode compares VS with it, while invoice mode
                    ' compares CisloFa directly. Both also require the same organization.
                    If Me.TTpoh = Data.eTpoh.Prijemka_PE Then
                        Doklad = uow.FindObject(Of tDokladPE)(CriteriaOperator.Parse($"{NameOf(tDokladPE.Organizacia)} = ? And {NameOf(tDokladPE.VS)} = ?", org, dok.CisloFa))
                    Else
                        Doklad = uow.FindObject(Of tDokladPE)(CriteriaOperator.Parse($"{NameOf(tDokladPE.Organizacia)} = ? And {NameOf(tDokladPE.CisloFa)} == ?", org, dok.CisloFa))
                    End If


                    ' Only a document with no match is imported. An existing match is logged,
                    ' counted as not imported and skipped.
                    If Doklad Is Nothing Then

                        ' The first three characters of TypDokladu must be 200, 215 or 217; other
                        ' types are logged and skipped. Substring(0, 3) throws for a type shorter
                        ' than three characters.
                        If dok.TypDokladu.Substring(0, 3) <> "200" And dok.TypDokladu.Substring(0, 3) <> "215" And dok.TypDokladu.Substring(0, 3) <> "217" Then
                            writerTXT.Write("Typ " & dok.TypDokladu & " neimportujem: faktúra číslo " & dok.CisloFa.ToString & " Celkom:" & dok.Celkom.ToString("0.0000"))
                            writerTXT.WriteLine()
                            Doklad = Nothing
                            pocetNeImportovanych += 1
                            Continue For
                        End If
                        ' Only the month number of the tax-point date is passed, as text without a
                        ' leading zero, e.g. "3" for March. A locked month is logged and the
                        ' document is skipped.
                        If DataSpolfunEcoSun.jeZamknutyMesiac(dok.DatumDanPln.Month.ToString, uow.AplikaciaData) Then
                            writerTXT.Write("Obdobie " & dok.DatumDanPln.Month.ToString & " zamknuté: faktúra číslo " & dok.CisloFa.ToString & " Celkom:" & dok.Celkom.ToString("0.0000") & " Dátum:" & dok.DatumDanPln.ToString("dd.MM.yyyy"))
                            writerTXT.WriteLine()
                            Doklad = Nothing
                            pocetNeImportovanych += 1
                            Continue For
                        End If

                        ' The header is created in this file's session and is not saved until the
                        ' CommitChanges below.
                        Doklad = VytvorHlavickuXMl(dok, uow, org)
                    Else
                        writerTXT.Write("Doklad už existuje " & dok.CisloFa.ToString & "/vs " & dok.VS & " Celkom:" & dok.Celkom.ToString("0.0000") & " Dátum:" & dok.DatumDanPln.ToString("dd.MM.yyyy"))
                        writerTXT.WriteLine()
                        pocetNeImportovanych += 1
                        Doklad = Nothing
                        Continue For
                    End If
                    If Doklad IsNot Nothing Then
                        ' Each XML line is matched against existing lines before it is created, so
                        ' a line already present under the same key is logged and not added again.
                        For Each pol In dok.Polozky
                            Dim polozkaXML As tPolFS = Nothing
                            If Me.TTpoh = Data.eTpoh.Prijemka_PE Then

                                ' The picker's object belongs to the InitValues session, so its
                                ' Oid is used to load the same warehouse in this session.
                                Dim jewelIID = CType(BLookUpEditSklad.EditValue, tSklad).Oid
                                Dim lSklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Oid)} = ?", jewelIID))
                                If pol.Nazov IsNot Nothing And pol.Katalog IsNot Nothing Then
                                Else
                                    Dim aaa As String = "aaa"
                                End If
                                ' Receipt lines are matched by name, number, row order and the
                                ' header's VS. Doklad was just created here, and its VS equals the
                                ' XML CisloFa.
                                polozkaXML = uow.FindObject(Of tPolFS)(CriteriaOperator.Parse($"{NameOf(tPolFS.Nazov)}= ? And {NameOf(tPolFS.Cislo)} = ? And  {NameOf(tPolFS.PoradieRiadku)}=? And {NameOf(tPolFS.DokladPE)}.{NameOf(tDokladPE.VS)}=?",
                                                               pol.Nazov, pol.Cislo, pol.Poradie, DirectCast(Doklad, tDokladPEVE).VS))
                            End If

                            If Me.TTpoh = Data.eTpoh.Faktura_FS Then
                                ' Invoice lines are matched by name, by the catalog number and
                                ' warehouse number of their card, by row order and by the header
                                ' key.
                                polozkaXML = uow.FindObject(Of tPolFS)(CriteriaOperator.Parse($"{NameOf(tPolFS.Nazov)}= ? And {NameOf(tPolFS.SkladKarta)}.{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And {NameOf(tPolFS.SkladKarta)}.{NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)}=? And {NameOf(tPolFS.PoradieRiadku)}=? And {NameOf(tPolFS.DokladPE)}.{NameOf(tDokladPE.VS)}=?",
                                                               pol.Nazov, pol.Katalog.Cislo, pol.Sklad.Cislo, pol.Poradie, CType(Doklad, tDokladFS).CisloFa))
                            End If
                            ' Lines without a catalog are only logged, and a matched line is
                            ' logged as not imported. Otherwise VytvorPolozkuXml builds the line
                            ' and it is added to the header's Polozky.
                            If pol.Katalog IsNot Nothing Then
                                If polozkaXML Is Nothing Then
                                    If pol.Katalog.Cislo = "45010" Then
                                        Dim aaa As String = "aaa"
                                    End If
                                    writerTXT.Write("Položka: " & pol.Katalog.Cislo & "  " & pol.Katalog.CenaBezDph1.ToString("#0.00000") & ".")
                                    writerTXT.WriteLine()
                                    polozkaXML = VytvorPolozkuXml(Doklad, pol, uow)
                                    CType(Doklad, tDokladFS).Polozky.Add(polozkaXML)
                                Else
                                    writerTXT.Write("Neimportujem: " & pol.Katalog.Cislo & "  " & pol.Katalog.CenaBezDph1.ToString("#0.00000") & ".")
                                    writerTXT.WriteLine()
                                End If
                            Else
                                writerTXT.Write("Bez katalogu.")
                                writerTXT.WriteLine()
                            End If
                        Next
                    End If
                    ' Prepocet must run after all lines are added and before VytvorKorekciu, which
                    ' compares the recalculated per-rate totals of the header with the totals
                    ' stated in the XML.
                    Doklad.Prepocet()
                    ' The Boolean result is not used. When a correction is created, VytvorKorekciu
                    ' has already added it to the header's VAT lines.
                    If VytvorKorekciu(Doklad, dok, uow) Then

                    End If
                    ' The XML due date is assigned again after Prepocet, with
                    ' AplikacnaLogikaVypnuta raised, so the committed value is the one from the
                    ' file.
                    Doklad.AplikacnaLogikaVypnuta = True
                    CType(Doklad, tDokladFS).DatumSplatnosti = dok.DatumSplatnosti
                    Doklad.AplikacnaLogikaVypnuta = False
                    ' The first commit saves the header, its lines, the correction and any rows
                    ' created along the way.
                    uow.CommitChanges()
                    ' Receipt mode then moves line prices into catalogs whose CenaBezDph1 is still
                    ' 0, clears the line's price-set fields and commits a second time. With
                    ' SkladKarta Nothing, the ?. comparison yields Nothing, which If treats as
                    ' False, so such lines are skipped.
                    If Me.TTpoh = Data.eTpoh.Prijemka_PE Then
                        writerTXT.Write("Otočená prijemka zapísaná: VS " & DirectCast(Doklad, tDokladPEVE).VS & " Celkom:" & DirectCast(Doklad, tDoklad).Celkom.ToString("0.0000"))
                        writerTXT.WriteLine()
                        Doklad.AplikacnaLogikaVypnuta = True
                        For Each polozka As tPolFS In CType(Doklad, tDokladFS).Polozky
                            If polozka.SkladKarta?.Katalog.CenaBezDph1 = 0 Then
                                polozka.SkladKarta.Katalog.CenaBezDph1 = polozka.CenaBezDphVSade
                                polozka.SkladKarta.Katalog.CenaDph1 = polozka.CenaDphVSade
                                polozka.CenaBezDphVSade = 0
                                polozka.CenaDphVSade = 0
                                writerTXT.Write("Prepisana cena1 v katalogu " & polozka.SkladKarta.Katalog.Cislo & " na cenu " & polozka.SkladKarta.Katalog.CenaBezDph1.ToString("#0.00000"))
                                writerTXT.WriteLine()
                            End If
                        Next
                        writerTXT.WriteLine()
                        uow.CommitChanges()
                        Doklad.AplikacnaLogikaVypnuta = False

                    End If
                    ' Invoice mode writes the XML Cislo and CisloFa over the header after the
                    ' first commit, with AplikacnaLogikaVypnuta raised, and stores them with a
                    ' second commit.
                    If Me.TTpoh = Data.eTpoh.Faktura_FS Then
                        Doklad.AplikacnaLogikaVypnuta = True
                        CType(Doklad, tDokladFS).Cislo = dok.Cislo
                        CType(Doklad, tDokladFS).CisloFa = dok.CisloFa
                        writerTXT.Write("Došlá faktúra zapísaná: Číslo " & CType(Doklad, tDokladFS).CisloFa.ToString & " Celkom:" & DirectCast(Doklad, tDoklad).Celkom.ToString("0.0000"))
                        writerTXT.WriteLine()
                        uow.CommitChanges()
                        Doklad.AplikacnaLogikaVypnuta = False
                    End If
                Next
                AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
            End Using
        End Using
        ' FileInfo.MoveTo throws when the destination exists, so an earlier backup with the same
        ' name is deleted first. The move comes after both Using blocks, so the read stream no
        ' longer holds the file.
        Subory.SuborVymaz(zalohaSubor.FullName)
        Try
            spracovanySubor.MoveTo(zalohaSubor.FullName)
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{spracovanySubor.FullName}"" nie je možné presunúť do ""{zalohaSubor.FullName}""!"
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Creates a new tDokladPE in the caller's session with a fresh Guid and fills it from one XML
    ''' document; nothing is committed here. The object is read and written through several CType
    ''' views (tDokladFS, tDokladPEVE, tDoklad, tDokladFenrevelShop, XpoEcoSun), and each cast must
    ''' succeed at run time for the same instance.
    ''' </summary>
    Private Function VytvorHlavickuXMl(pDoklad As DokladFS, uow As UnitOfWorkEcoSun, lOrganizacia As tOrganizacia) As tDokladPE

        '**** Hlavicka
        Dim Doklad As tDokladPE = Nothing
        Doklad = New tDokladPE(uow)
        Doklad.Oid = Guid.NewGuid()
        Doklad.DphVypocet = Data.eDphVypocet.KoncovaCena
        CType(Doklad, tDokladFS).FA = pDoklad.FA
        CType(Doklad, tDokladFS).DL = pDoklad.DL
        ' VS holds the XML invoice number as text, and Import's receipt duplicate check relies on
        ' this.
        CType(Doklad, tDokladPEVE).VS = pDoklad.CisloFa.ToString
        CType(Doklad, tDoklad).DatumV = pDoklad.DatumV
        CType(Doklad, tDokladFenrevelShop).Datum = pDoklad.Datum
        CType(Doklad, tDoklad).DatumDanPln = pDoklad.DatumDanPln
        CType(Doklad, tDokladFS).DatumSplatnosti = pDoklad.DatumSplatnosti
        CType(Doklad, tDokladFS).Popis = pDoklad.Popis
        ' The radio value is read as Integer. If EditValue is Nothing, CInt gives 0, which is
        ' Importu, so the import day is used.
        Select Case CInt(BRadioGroupDatumPrijmu.EditValue)
            Case eDatumPrijmu.Importu
                CType(Doklad, Data.tDokladPEVE).DatumP = Now.Date
            Case eDatumPrijmu.Vystavenia
                CType(Doklad, Data.tDokladPEVE).DatumP = pDoklad.DatumV
            Case eDatumPrijmu.Dodania
                CType(Doklad, tDokladPEVE).DatumP = pDoklad.Datum
        End Select

        ' Typ dokladu 
        ' Tu by som mal nastavovat tlacidlom aby bol vybrany z typov z peaddinu, aby sa da nastavit jeho
        ' primmary key ID/OID ktory ma prideleny z Ecosunu
        ' ??? mala by to byt vec prijmu do Ecosunu ???

        If Me.TTpoh = Data.eTpoh.Prijemka_PE Then
            ' Each prefix uses the type chosen in its picker, reloaded by Oid in this session.
            ' When the picker is empty, it falls back to the type with code 200-00, 215-00 or
            ' 217-00. Import lets only these three prefixes through, so Case Else is not reached
            ' from it and would leave Typ unset.
            Select Case pDoklad.TypDokladu.Substring(0, 3)
                Case "200"
                    ' Po vybere tlacitkom sa to urici
                    If BLookUpEditTypDokladu.EditValue Is Nothing Then
                        Doklad.Typ = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-00"))
                    Else
                        Dim jewelIID = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
                        Doklad.Typ = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", jewelIID))
                    End If
                Case "215"
                    If BLookUpEditTypDokladuEU.EditValue Is Nothing Then
                        Doklad.Typ = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "215-00"))
                    Else
                        Dim jewelIID = CType(BLookUpEditTypDokladuEU.EditValue, tDokladTyp).Oid
                        Doklad.Typ = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", jewelIID))
                    End If
                Case "217"
                    If BLookUpEditTypDokladuEUmimo.EditValue Is Nothing Then
                        Doklad.Typ = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "217-00"))
                    Else
                        Dim jewelIID = CType(BLookUpEditTypDokladuEUmimo.EditValue, tDokladTyp).Oid
                        Doklad.Typ = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", jewelIID))
                    End If
                Case Else
                    Dim i As Integer = 0
            End Select
        End If
        ' Invoice mode looks the type up by the full XML code. A missing type is created with
        ' TypPohybu taken from the code's first three characters, and only in that case is Tpoh
        ' set to Faktura_FS.
        If Me.TTpoh = Data.eTpoh.Faktura_FS Then
            doklad.Typ = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"Kod=?", pDoklad.TypDokladu))
            If doklad.Typ Is Nothing Then
                Dim typ As New tDokladTyp(uow)
                typ.Oid = System.Guid.NewGuid
                typ.Kod = pDoklad.TypDokladu
                typ.TypPohybu = uow.FindObject(Of tTypPohybu)(CriteriaOperator.Parse($"Kod=?", pDoklad.TypDokladu.Substring(0, 3)))
                typ.Nazov = "Import Ecosun"
                typ.DphVypocet = Data.eDphVypocet.KoncovaCena
                doklad.Typ = typ
                CType(doklad, tDokladFenrevelShop).Tpoh = Data.eTpoh.Faktura_FS
            End If
        End If

        ' In receipt mode the organization comes from Import's lookup or is created from
        ' VlastnaOrganizacia. Addresses are matched within the organization's Adresy by Ulica and
        ' Mesto only, so two addresses differing only in PSC or country count as the same. An
        ' unmatched address is created and added to Adresy.
        If Me.TTpoh = Data.eTpoh.Prijemka_PE Then
            '***** Organizacia
            Dim org As tOrganizacia = lOrganizacia
            If org Is Nothing Then
                org = VytvorOrganizaciu(uow, pDoklad, True)
            End If
            ' Receipt headers are marked with Tpoh Faktura_FS as well, regardless of the mode the
            ' form runs in.
            CType(Doklad, tDokladFenrevelShop).Tpoh = Data.eTpoh.Faktura_FS
            CType(Doklad, tDokladFenrevelShop).Organizacia = org
            CType(Doklad, tDokladFenrevelShop).ICDPH = org.ICDPH
            CType(Doklad, tDokladFenrevelShop).OrganizaciaNazov = org.Nazov
            CType(Doklad, tDokladFenrevelShop).Organizacia.FakturacnaAdresa = CType(Doklad, tDokladFenrevelShop).Organizacia.Adresy.
                                                                    NajdiObjekt(Of tAdresa)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tAdresa.Ulica)} = ? And {NameOf(tAdresa.Mesto)} = ?",
                                                                    pDoklad.VlastnaOrganizacia.FakturacnaAdresa.Ulica, pDoklad.VlastnaOrganizacia.FakturacnaAdresa.Mesto))


            If CType(Doklad, tDokladFenrevelShop).Organizacia.FakturacnaAdresa Is Nothing Then
                CType(Doklad, tDokladFenrevelShop).Organizacia.FakturacnaAdresa = VytvorAdresu(pDoklad.VlastnaOrganizacia.FakturacnaAdresa, uow)
                CType(Doklad, tDokladFenrevelShop).Organizacia.Adresy.Add(CType(Doklad, XpoEcoSun).VlastnaOrganizacia.FakturacnaAdresa)
            End If
            CType(Doklad, tDoklad).FakturacnaAdresa = CType(Doklad, XpoEcoSun).VlastnaOrganizacia.FakturacnaAdresa

            ' The postal address is looked up separately only when the XML gives one whose Oid
            ' differs from the billing address. Otherwise the postal address is set to the billing
            ' address.
            If pDoklad.Organizacia.PostovaAdresa IsNot Nothing Then
                If pDoklad.Organizacia.FakturacnaAdresa.Oid <> pDoklad.VlastnaOrganizacia.PostovaAdresa.Oid Then
                    CType(Doklad, tDokladFenrevelShop).Organizacia.PostovaAdresa = CType(Doklad, tDokladFenrevelShop).Organizacia.Adresy.
                                                                    NajdiObjekt(Of tAdresa)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tAdresa.Ulica)} = ? And {NameOf(tAdresa.Mesto)} = ?",
                                                                    pDoklad.VlastnaOrganizacia.PostovaAdresa.Ulica, pDoklad.VlastnaOrganizacia.PostovaAdresa.Mesto))


                    If CType(Doklad, tDokladFenrevelShop).Organizacia.PostovaAdresa Is Nothing Then
                        CType(Doklad, tDokladFenrevelShop).Organizacia.PostovaAdresa = VytvorAdresu(pDoklad.VlastnaOrganizacia.PostovaAdresa, uow)
                        CType(Doklad, tDokladFenrevelShop).Organizacia.Adresy.Add(CType(Doklad, XpoEcoSun).VlastnaOrganizacia.PostovaAdresa)
                    Else
                    End If

                Else
                    CType(Doklad, tDokladFenrevelShop).Organizacia.PostovaAdresa = CType(Doklad, XpoEcoSun).VlastnaOrganizacia.FakturacnaAdresa
                End If
            Else
                CType(Doklad, tDokladFenrevelShop).Organizacia.PostovaAdresa = CType(Doklad, XpoEcoSun).VlastnaOrganizacia.FakturacnaAdresa
            End If
        End If
        ' Invoice mode mirrors the receipt branch but uses the XML partner Organizacia. It also
        ' resolves the delivery address: the same street-and-city match when its Oid differs from
        ' the billing address, and the billing address otherwise or when no delivery address is
        ' given.
        If Me.TTpoh = Data.eTpoh.Faktura_FS Then
            Dim org As tOrganizacia = lOrganizacia
            If org Is Nothing Then
                org = VytvorOrganizaciu(uow, pDoklad, False)
            End If
            CType(Doklad, tDokladFenrevelShop).Organizacia = org
            CType(Doklad, tDokladFenrevelShop).ICDPH = org.ICDPH
            CType(Doklad, tDokladFenrevelShop).Organizacia.FakturacnaAdresa = CType(Doklad, tDokladFenrevelShop).Organizacia.Adresy.
                                                                        NajdiObjekt(Of tAdresa)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tAdresa.Ulica)} = ? And {NameOf(tAdresa.Mesto)} = ?",
                                                                        pDoklad.Organizacia.FakturacnaAdresa.Ulica, pDoklad.Organizacia.FakturacnaAdresa.Mesto))

            If CType(Doklad, tDokladFenrevelShop).Organizacia.FakturacnaAdresa Is Nothing Then
                CType(Doklad, tDokladFenrevelShop).Organizacia.FakturacnaAdresa = VytvorAdresu(pDoklad.Organizacia.FakturacnaAdresa, uow)
                CType(Doklad, tDokladFenrevelShop).Organizacia.Adresy.Add(CType(Doklad, tDokladFenrevelShop).Organizacia.FakturacnaAdresa)
            End If
            CType(Doklad, tDoklad).FakturacnaAdresa = CType(Doklad, tDokladFenrevelShop).Organizacia.FakturacnaAdresa

            If pDoklad.Organizacia.PostovaAdresa IsNot Nothing Then

                If pDoklad.Organizacia.FakturacnaAdresa.Oid <> pDoklad.Organizacia.PostovaAdresa.Oid Then
                    CType(Doklad, tDokladFenrevelShop).Organizacia.PostovaAdresa = CType(Doklad, tDokladFenrevelShop).Organizacia.Adresy.
                                                                        NajdiObjekt(Of tAdresa)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tAdresa.Ulica)} = ? And {NameOf(tAdresa.Mesto)} = ?",
                                                                        pDoklad.Organizacia.PostovaAdresa.Ulica, pDoklad.Organizacia.PostovaAdresa.Mesto))
                    If CType(Doklad, tDokladFenrevelShop).Organizacia.PostovaAdresa Is Nothing Then
                        CType(Doklad, tDokladFenrevelShop).Organizacia.PostovaAdresa = VytvorAdresu(pDoklad.Organizacia.PostovaAdresa, uow)
                        CType(Doklad, tDokladFenrevelShop).Organizacia.Adresy.Add(CType(Doklad, tDokladFenrevelShop).Organizacia.PostovaAdresa)
                    Else
                    End If
                Else
                    CType(Doklad, tDokladFenrevelShop).Organizacia.PostovaAdresa = CType(Doklad, tDokladFenrevelShop).Organizacia.FakturacnaAdresa
                End If
            Else
                CType(Doklad, tDokladFenrevelShop).Organizacia.PostovaAdresa = CType(Doklad, tDokladFenrevelShop).Organizacia.FakturacnaAdresa
            End If
            If pDoklad.AdresaDorucenia IsNot Nothing Then
                If pDoklad.AdresaDorucenia.Oid <> pDoklad.Organizacia.FakturacnaAdresa.Oid Then
                    CType(Doklad, tDoklad).AdresaDorucenia = CType(Doklad, tDokladFenrevelShop).Organizacia.Adresy.NajdiObjekt(Of tAdresa)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tAdresa.Ulica)} = ? And {NameOf(tAdresa.Mesto)} = ?", pDoklad.AdresaDorucenia.Ulica, pDoklad.AdresaDorucenia.Mesto))
                    If CType(Doklad, tDoklad).AdresaDorucenia Is Nothing Then
                        CType(Doklad, tDoklad).AdresaDorucenia = VytvorAdresu(pDoklad.AdresaDorucenia, uow)
                        CType(Doklad, tDokladFenrevelShop).Organizacia.Adresy.Add(CType(Doklad, tDoklad).AdresaDorucenia)
                    End If
                Else
                    CType(Doklad, tDoklad).AdresaDorucenia = CType(Doklad, tDokladFenrevelShop).Organizacia.FakturacnaAdresa
                End If
            Else
                CType(Doklad, tDoklad).AdresaDorucenia = CType(Doklad, tDokladFenrevelShop).Organizacia.FakturacnaAdresa
            End If

        End If


        ' FormaUhrady
        CType(Doklad, tDoklad).FormaUhrady = pDoklad.FormaUhrady

        '***Dans.symbol
        CType(Doklad, tDoklad).HS = uow.FindObject(Of tHS)(CriteriaOperator.Parse($"Cislo=?", pDoklad.HS))
        ' HS is found by Cislo or created with the name Import Ecosun. A new tHS is saved with the
        ' document's commit.
        If CType(Doklad, tDoklad).HS Is Nothing Then
            Dim hs As New tHS(uow)
            hs.Oid = System.Guid.NewGuid
            hs.Cislo = pDoklad.HS
            hs.Nazov = "Import Ecosun"
            CType(Doklad, tDoklad).HS = hs
        End If

        '**** BankovyUcetVlastny Prijm
        ' Ktore je vlastnym bankovsnym uctom len to, ze spoloznost si od nejake inej #1 prenajima fakturovanie
        ' v inom pripade typ #0 bude ucet organizacie ku ktorej je doklad uctovany
        If Me.TTpoh = Data.eTpoh.Prijemka_PE Then
            ' Only receipts take the own account BankovyUcetVlastny, matched by IBAN. A new
            ' account is created and added to the organization's BankoveUcty, while an existing
            ' one is linked without being added.
            If pDoklad.BankovyUcetVlastny IsNot Nothing Then
                CType(Doklad, tDoklad).BankovyUcet = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse($"IBAN=?", pDoklad.BankovyUcetVlastny))
                If CType(Doklad, tDoklad).BankovyUcet Is Nothing Then
                    Dim bu As New tBankovyUcet(uow)
                    bu.Oid = System.Guid.NewGuid
                    bu.IBAN = pDoklad.BankovyUcetVlastny
                    bu.Popis = "Import Ecosun"
                    CType(Doklad, tDoklad).BankovyUcet = bu
                    CType(Doklad, tDokladFenrevelShop).Organizacia.BankoveUcty.Add(bu)
                End If
            End If
        End If

        '**** BankovyUcetOK Prijm
        ' Ktore je vlastnym bankovsnym uctom len to, ze spoloznost si od nejake inej #1 prenajima fakturovanie
        ' v inom pripade typ #0 bude ucet organizacie ku ktorej je doklad uctovany
        If Me.TTpoh = Data.eTpoh.Faktura_FS Then
            ' Only invoices take the partner account BankovyUcet, under the same IBAN
            ' match-or-create rule.
            If pDoklad.BankovyUcet IsNot Nothing Then
                CType(Doklad, tDoklad).BankovyUcet = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse($"IBAN=?", pDoklad.BankovyUcet))
                If CType(Doklad, tDoklad).BankovyUcet Is Nothing Then
                    Dim bu As New tBankovyUcet(uow)
                    bu.Oid = System.Guid.NewGuid
                    bu.IBAN = pDoklad.BankovyUcet
                    bu.Popis = "Import Ecosun"
                    CType(Doklad, tDoklad).BankovyUcet = bu
                    CType(Doklad, tDokladFenrevelShop).Organizacia.BankoveUcty.Add(bu)
                End If
            End If
        End If


        '***Dobropis
        CType(Doklad, tDoklad).Dobropis = pDoklad.Dobropis
        ' The remaining text fields are copied as they are, and every header built here gets
        ' OznacX set to "I".
        CType(Doklad, tDoklad).Poznamka2 = pDoklad.PoznamkaText

        CType(Doklad, tDoklad).TextSpodnyText = pDoklad.TextSpodnyText
        CType(Doklad, tDoklad).TextVrchnyText = pDoklad.TextVrchnyText
        CType(Doklad, tDoklad).OznacX = "I"
        Dim ttt As Boolean = False
        Return Doklad

    End Function


    ''' <summary>
    ''' Returns Nothing for a missing XML organization. Otherwise it returns the match from
    ''' NajdiOrganizaciu, or a new organization created in uow.
    ''' </summary>
    Public Shared Function NajdiAleboVytvorOrganizaciu(uow As UnitOfWorkEcoSun, xmlOrg As Organizacia) As tOrganizacia
        If xmlOrg Is Nothing Then Return Nothing
        Dim org As tOrganizacia = NajdiOrganizaciu(uow, xmlOrg)
        If org Is Nothing Then
            org = VytvorOrganizaciu(uow, xmlOrg)
        End If
        Return org
    End Function
    ''' <summary>
    ''' True selects the XML document's own organization (VlastnaOrganizacia), and False selects the
    ''' partner (Organizacia).
    ''' </summary>
    Public Shared Function NajdiOrganizaciu(uow As UnitOfWorkEcoSun, d As DokladFS, Optional zXmlPouziVlastnuOrgANieOrg As Boolean = False) As tOrganizacia
        Dim xmlOrg As Organizacia = If(zXmlPouziVlastnuOrgANieOrg = True, d.VlastnaOrganizacia, d.Organizacia)
        Return NajdiOrganizaciu(uow, xmlOrg)
    End Function
    ''' <summary>
    ''' Tries the identifiers in a fixed order (ICO, ICDPH, DIC, then the name) and stops at the
    ''' first query that finds a row; empty identifiers are skipped. The name is lowercased on both
    ''' sides, so "ALFA" in the XML matches a stored "Alfa". With every identifier empty it returns
    ''' Nothing.
    ''' </summary>
    Public Shared Function NajdiOrganizaciu(uow As UnitOfWorkEcoSun, xmlOrg As Organizacia) As tOrganizacia
        If xmlOrg Is Nothing Then Return Nothing
        Dim org As tOrganizacia = Nothing

        If org Is Nothing AndAlso xmlOrg.ICO.IsNotEmpty Then org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ? ", xmlOrg.ICO))
        If org Is Nothing AndAlso xmlOrg.ICDPH.IsNotEmpty Then org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICDPH)} = ? ", xmlOrg.ICDPH))
        If org Is Nothing AndAlso xmlOrg.DIC.IsNotEmpty Then org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.DIC)} = ? ", xmlOrg.DIC))
        If org Is Nothing AndAlso xmlOrg.Nazov.IsNotEmpty Then org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"lower({NameOf(tOrganizacia.Nazov)}) = ? ", xmlOrg.Nazov.ToLower))
        Return org
    End Function

    Public Shared Function VytvorOrganizaciu(uow As UnitOfWorkEcoSun, d As DokladFS, Optional zXmlPouziVlastnuOrgANieOrg As Boolean = False) As tOrganizacia
        Dim xmlOrg As Organizacia = If(zXmlPouziVlastnuOrgANieOrg = True, d.VlastnaOrganizacia, d.Organizacia)
        Return VytvorOrganizaciu(uow, xmlOrg)
    End Function

    ''' <summary>
    ''' Creates a new organization with a fresh Guid from the XML data, without looking for an
    ''' existing one. Phone, mobile and mail become tKomunikacneCislo rows only when non-empty, and
    ''' both addresses are created anew.
    ''' </summary>
    Public Shared Function VytvorOrganizaciu(uow As UnitOfWorkEcoSun, xmlOrg As Organizacia) As tOrganizacia
        If xmlOrg Is Nothing Then Return Nothing
        Dim org As tOrganizacia = Nothing
        org = New tOrganizacia(uow)
        org.Oid = Guid.NewGuid()
        ' tGlobalOrganizacia
        org.IdOrganizacie = xmlOrg.IdOrganizacie
        org.ICO = xmlOrg.ICO
        org.DIC = xmlOrg.DIC
        org.ICDPH = xmlOrg.ICDPH
        ' Bazova trieda Organizacia
        org.Nazov = xmlOrg.Nazov
        org.Telefon = VytvorKomunikacneCislo(uow, org, Data.eTypCisla.Telefón, xmlOrg.Telefon)
        org.Mobil = VytvorKomunikacneCislo(uow, org, Data.eTypCisla.Mobil, xmlOrg.Mobil)
        org.Mail = VytvorKomunikacneCislo(uow, org, Data.eTypCisla.Mail, xmlOrg.Mail)
        org.FakturacnaAdresa = VytvorAdresu(xmlOrg.FakturacnaAdresa, uow)
        org.PostovaAdresa = VytvorAdresu(xmlOrg.PostovaAdresa, uow)
        ' Every branch of the Select below assigns PravnySubjekt, so PravnySubjektString decides
        ' the final value. It is compared with the enum names ignoring case, and an unknown or
        ' empty text gives Nezaradený.
        org.PravnySubjekt = xmlOrg.PravnySubjekt
        Select Case xmlOrg.PravnySubjektString
            Case Data.EnumPravnySubjekt.Fyzický.ToString
                org.PravnySubjekt = Data.EnumPravnySubjekt.Fyzický
            Case Data.EnumPravnySubjekt.FyzickaBezIco.ToString
                org.PravnySubjekt = Data.EnumPravnySubjekt.FyzickaBezIco
            Case Data.EnumPravnySubjekt.Nezaradený.ToString
                org.PravnySubjekt = Data.EnumPravnySubjekt.Nezaradený
            Case Data.EnumPravnySubjekt.NeznamaZemePanamska.ToString
                org.PravnySubjekt = Data.EnumPravnySubjekt.NeznamaZemePanamska
            Case Data.EnumPravnySubjekt.Právnický.ToString
                org.PravnySubjekt = Data.EnumPravnySubjekt.Právnický
            Case Data.EnumPravnySubjekt.PravnickaBezIco.ToString
                org.PravnySubjekt = Data.EnumPravnySubjekt.PravnickaBezIco
            Case Else
                org.PravnySubjekt = Data.EnumPravnySubjekt.Nezaradený
        End Select

        Return org

    End Function

    ''' <summary>
    ''' Returns Nothing for a missing XML address. Stat is looked up by StatKod only when the XML
    ''' gives one, and stays Nothing when no tStat matches.
    ''' </summary>
    Private Shared Function VytvorAdresu(xmlAdresa As Adresa, uow As UnitOfWorkEcoSun) As tAdresa
        Dim adr As tAdresa = Nothing
        If xmlAdresa IsNot Nothing Then
            adr = New tAdresa(uow)
            adr.Oid = System.Guid.NewGuid
            adr.Ulica = xmlAdresa.Ulica
            adr.PSC = xmlAdresa.PSC
            adr.Mesto = xmlAdresa.Mesto
            If xmlAdresa.Stat.IsNotEmpty Then adr.Stat = uow.FindObject(Of tStat)(CriteriaOperator.Parse($"StatKod=?", xmlAdresa.Stat))
        End If
        Return adr
    End Function
    ''' <summary>
    ''' Returns Nothing for an empty number. TypCisla is the first tTypCisla whose TypID equals typ,
    ''' or Nothing if none does.
    ''' </summary>
    Private Shared Function VytvorKomunikacneCislo(uow As UnitOfWorkEcoSun, org As tOrganizacia, typ As Data.eTypCisla, cislo As String) As tKomunikacneCislo
        Dim kc As tKomunikacneCislo = Nothing
        If cislo.IsNotEmpty Then
            kc = New tKomunikacneCislo(uow)
            kc.Cislo = cislo
            kc.TypCisla = uow.Query(Of tTypCisla).Where(Function(tc) tc.TypID = typ).FirstOrDefault
            kc.Organizacia = org
        End If
        Return kc
    End Function
    ''' <summary>
    ''' Builds one new line for pHlavicka in the import session. The warehouse is the picker's in
    ''' receipt mode and the XML warehouse, found by Cislo, in invoice mode. A missing card is
    ''' created through ZalozKartuXML when CheckEditFajkaKatalog is checked and the catalog number
    ''' is not "."; otherwise the card with catalog "." in warehouse "00" is used. The VAT rate and
    ''' unit are matched or created, and quantities and prices are copied from the XML.
    ''' </summary>
    Private Function VytvorPolozkuXml(pHlavicka As Data.tDokladPE, pPolozka As PolFS, uow As UnitOfWorkEcoSun) As tPolFS

        Dim polozka As tPolFS = Nothing
        Dim skladkarta As tKarta
        Dim Sklad As tSklad = Nothing
        Dim Katalog As tKatalog = Nothing
        polozka = New tPolFS(uow)
        polozka.Oid = Guid.NewGuid
        polozka.Cislo = pPolozka.Cislo
        ' Setting DokladFS links the line to the header. Import still adds the returned line to
        ' Polozky.
        polozka.DokladFS = pHlavicka
        polozka.Nazov = pPolozka.Nazov
        polozka.AplikacnaLogikaVypnuta = True

        polozka.PoradieRiadku = pPolozka.Poradie


        If Me.TTpoh = Data.eTpoh.Prijemka_PE Then
            Dim jewelIID = CType(BLookUpEditSklad.EditValue, tSklad).Oid
            Sklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Oid)} = ?", jewelIID))
        End If
        If Me.TTpoh = Data.eTpoh.Faktura_FS And pPolozka.Sklad IsNot Nothing Then
            Sklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"Cislo=?", pPolozka.Sklad.Cislo))
        End If
        polozka.AplikacnaLogikaVypnuta = False
        ' When the XML catalog is not in the database, the card is created, or the fallback card
        ' is used, right here. In that case Katalog stays Nothing and the block below is skipped.
        If pPolozka.Katalog IsNot Nothing Then
            Katalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse($"Cislo=?", pPolozka.Katalog.Cislo))
            If Katalog Is Nothing Then
                If CheckEditFajkaKatalog.Checked = True And pPolozka.Katalog.Cislo <> "." Then
                    skladkarta = ZalozKartuXML(uow, pPolozka.Katalog, pPolozka.Sklad)
                Else
                    skladkarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", "00"))
                End If
                polozka.SkladKarta = skladkarta
            End If
        End If

        'ToTo je zaloz kartu ak nieje to vytvor Return
        ' 17.9 UPRAVA - problem kartycky sa nenachadzali, problem v nastaveni skladu. Je to 73
        If Sklad IsNot Nothing And Katalog IsNot Nothing Then
            ' With both catalog and warehouse known, the card is looked up by that pair. When it
            ' is missing, it is created or replaced by the fallback card under the same rule.
            polozka.SkladKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"Katalog=? and Sklad=?", Katalog, Sklad))
            If polozka.SkladKarta Is Nothing Then
                'ToTo je zaloz kartu ak nieje to vytvor Return
                If CheckEditFajkaKatalog.Checked = True And pPolozka.Katalog.Cislo <> "." Then
                    skladkarta = ZalozKartuXML(uow, pPolozka.Katalog, pPolozka.Sklad)
                Else
                    skladkarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", "00"))
                End If
                polozka.SkladKarta = skladkarta
            Else

            End If

            ' When the card's catalog still has a CenaBezDph1 of 0, its first price set is filled
            ' from the XML catalog, the line's price-set fields get the XML prices, and the change
            ' is logged. A Nothing card skips this, since ?. makes the comparison Nothing.
            If polozka.SkladKarta?.Katalog.CenaBezDph1 = 0 Then
                polozka.SkladKarta.Katalog.CenaBezDph1 = pPolozka.Katalog.CenaBezDph1
                polozka.SkladKarta.Katalog.CenaDph1 = pPolozka.Katalog.CenaDph1
                polozka.SkladKarta.Katalog.CenaBezDph1S = Katalog.CenaBezDph1S
                polozka.SkladKarta.Katalog.CenaDph1S = pPolozka.Katalog.CenaDph1S
                polozka.SkladKarta.Katalog.PlatnostCeny1 = pHlavicka.DatumDanPln
                polozka.SkladKarta.Katalog.PlatnostCeny1 = pPolozka.Katalog.PlatnostCeny1
                polozka.SkladKarta.Katalog.Prirazka1 = pPolozka.Katalog.Prirazka1
                polozka.SkladKarta.Katalog.DruhCeny1 = pPolozka.Katalog.DruhCeny1
                polozka.CenaBezDphVSade = pPolozka.Katalog.CenaBezDph1
                polozka.CenaDphVSade = pPolozka.Katalog.CenaDph1
                writerTXT.Write("Nulova cena :" & polozka.SkladKarta.Sklad.Cislo & "/" & polozka.SkladKarta.Katalog.Cislo & ". Importovana= " & Katalog.Cislo & " importovana CenaBezDph1=" & pPolozka.Katalog.CenaBezDph1.ToString("#0.0000") & ".")
                writerTXT.WriteLine()
            End If

        End If

        ' The VAT rate is matched by exact percent. A missing rate is created with PlatnostOd set
        ' to Date.MinValue, so it is valid from the earliest possible date.
        polozka.DphSadzba = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"Percento=?", pPolozka.PercentoDPH))
        If polozka.DphSadzba Is Nothing Then
            Dim sd As New tDphSadzba(uow)
            sd.Oid = Guid.NewGuid
            sd.Percento = pPolozka.PercentoDPH
            sd.PlatnostOd = Date.MinValue
            polozka.DphSadzba = sd
        End If

        polozka.AplikacnaLogikaVypnuta = True
        ' When TuzSamozdanenie is set, the rate found above is replaced by the card catalog's
        ' rate, and DphPlnenie comes from the global PlnenieDphKomodityVstup setting.
        If pPolozka.TuzSamozdanenie Then
            polozka.DphSadzba = polozka.SkladKarta.Katalog?.DphSadzba
            polozka.DphPlnenie = uow.GetObjectByOid(Of tDphPlnenie)(uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PlnenieDphKomodityVstup)
        End If
        polozka.MJ = uow.FindObject(Of tMJ)(CriteriaOperator.Parse($"Kod=?", pPolozka.MJ))
        If polozka.MJ Is Nothing Then
            Dim mj As New tMJ(uow)
            mj.Oid = Guid.NewGuid
            mj.Kod = pPolozka.MJ
            mj.Nazov = "Import Ecosun"
            polozka.MJ = mj
        End If
        polozka.TuzSamozdanenie = pPolozka.TuzSamozdanenie

        ' Receipt mode swaps directions: the XML Vydaj becomes Prijem and the XML Prijem becomes
        ' Vydaj, so an XML line issuing 5 units enters as a receipt of 5 units. Invoice mode
        ' copies both directions as they are and resolves DphPlnenie by code.
        If Me.TTpoh = Data.eTpoh.Prijemka_PE Then
            '' ak je fktura sa nastavuje vydaj
            polozka.Prijem = pPolozka.Vydaj
            polozka.Prijem_mj = pPolozka.Vydaj_mj
            '' ak je prijemka sa nastavuje 
            polozka.Vydaj = pPolozka.Prijem
            polozka.Vydaj_mj = pPolozka.Prijem_mj
        End If
        If Me.TTpoh = Data.eTpoh.Faktura_FS Then
            polozka.Vydaj = pPolozka.Vydaj
            polozka.Vydaj_mj = pPolozka.Vydaj_mj
            polozka.Prijem = pPolozka.Prijem
            polozka.Prijem_mj = pPolozka.Prijem_mj
            polozka.DphPlnenie = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse($"Kod=?", pPolozka.DphPlnenie))
        End If
        ' Prices and CmCena values are copied from the XML while AplikacnaLogikaVypnuta is still
        ' True, and the flag is lowered only after all of them are set.
        polozka.CenaBezDph = pPolozka.CenaBezDPH
        polozka.CenaDph = pPolozka.CenaDPH
        polozka.Cena_mj = pPolozka.Cena_mj
        polozka.CmCenaBezDph = pPolozka.CmCenaBezDPH
        polozka.CmCenaDph = pPolozka.CmCenaDPH
        polozka.AplikacnaLogikaVypnuta = False
        If pPolozka.PoznamkaText IsNot Nothing Then
            polozka.PoznamkaText = pPolozka.PoznamkaText
        Else
            Dim aaa As String = "aaa"
        End If
        Dim ttt As Boolean = False
        polozka.AplikacnaLogikaVypnuta = False
        Return polozka
    End Function

    ''' <summary>
    ''' Creates a card, plus a catalog or warehouse when missing, in a separate unit of work that is
    ''' committed at once, then returns the card loaded by key into the caller's session. The card
    ''' therefore stays saved even if the caller's document is never committed. An existing catalog
    ''' is reused unchanged; only a new one receives the XML names, VAT rate, unit, group, customs
    ''' code, supplier relation and eight price sets.
    ''' </summary>
    Private Function ZalozKartuXML(Uow As UnitOfWorkEcoSun, contiKatalog As Katalog, contiSklad As Sklad) As tKarta
        Dim Karta As tKarta
        Dim katID As Guid
        Dim Sklad As tSklad = Nothing
        Dim Katalog As tKatalog
        Using lokalnyUow As New UnitOfWorkEcoSun(Uow.AplikaciaData)
            ' The picker warehouse is reloaded by Oid in the local session, because the card
            ' created below is saved through that session.
            If Me.TTpoh = Data.eTpoh.Prijemka_PE Then
                Dim jewelIID = CType(BLookUpEditSklad.EditValue, tSklad).Oid
                Sklad = lokalnyUow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Oid)} = ?", jewelIID))
            End If

            ' Invoice mode looks the warehouse up by Cislo. When it is missing, the warehouse is
            ' created in the local session with Neviazany set to False.
            If Me.TTpoh = Data.eTpoh.Faktura_FS Then
                Sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"Cislo=?", contiSklad.Cislo))
                If Sklad Is Nothing Then
                    Sklad = New tSklad(lokalnyUow)
                    Sklad.Oid = Guid.NewGuid
                    Sklad.Cislo = contiSklad.Cislo
                    Sklad.Nazov = contiSklad.Nazov
                    Sklad.Neviazany = False
                End If
            End If


            Katalog = lokalnyUow.FindObject(Of tKatalog)(CriteriaOperator.Parse($"Cislo=?", contiKatalog.Cislo))
            If Katalog Is Nothing Then
                Katalog = New tKatalog(lokalnyUow)
                Katalog.Oid = Guid.NewGuid
                Katalog.Cislo = contiKatalog.Cislo
                Katalog.Nazov = contiKatalog.Nazov
                Katalog.Nazov3 = contiKatalog.Nazov3
                Katalog.Nazov2 = contiKatalog.Nazov2
                Katalog.Charakter = contiKatalog.Charakter

                ' The new catalog's VAT rate is matched by percent, or created valid from
                ' Date.MinValue, as in VytvorPolozkuXml.
                Katalog.DphSadzba = lokalnyUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"Percento=?", contiKatalog.DPH))
                If Katalog.DphSadzba Is Nothing Then
                    Dim sd As New tDphSadzba(lokalnyUow)
                    sd.Oid = Guid.NewGuid
                    sd.Percento = contiKatalog.DPH
                    sd.PlatnostOd = Date.MinValue
                    Katalog.DphSadzba = sd
                End If
                If contiKatalog.MJ.IsNotEmpty Then
                    Katalog.MJ = lokalnyUow.FindObject(Of tMJ)(CriteriaOperator.Parse($"Kod=?", contiKatalog.MJ))
                    If Katalog.MJ Is Nothing Then
                        Dim mj As New tMJ(lokalnyUow)
                        mj.Oid = Guid.NewGuid
                        mj.Kod = contiKatalog.MJ
                        mj.Nazov = "Import Ecosun"
                        Katalog.MJ = mj
                    End If
                End If
                ' Group and customs code are found by code or created with the name Import Ecosun,
                ' and a new group takes the catalog's VAT rate.
                If contiKatalog.Skupina.IsNotEmpty Then
                    Katalog.KartaSkupina = lokalnyUow.FindObject(Of tKartaSkupina)(CriteriaOperator.Parse($"Skupina=?", contiKatalog.Skupina))
                    If Katalog.KartaSkupina Is Nothing Then
                        Dim sk As New tKartaSkupina(lokalnyUow)
                        sk.Oid = Guid.NewGuid
                        sk.Skupina = contiKatalog.Skupina
                        sk.Nazov = "Import Ecosun"
                        sk.DphSadzba = Katalog.DphSadzba
                        Katalog.KartaSkupina = sk
                    End If
                End If
                If contiKatalog.ColnySadzobnik IsNot Nothing Then
                    Katalog.ColnySadzobnik = lokalnyUow.FindObject(Of tColnySadzobnik)(CriteriaOperator.Parse($"Kod=?", contiKatalog.ColnySadzobnik.Kod))
                    If Katalog.ColnySadzobnik Is Nothing Then
                        Dim cs As New tColnySadzobnik(lokalnyUow)
                        cs.Oid = Guid.NewGuid
                        cs.Kod = contiKatalog.ColnySadzobnik.Kod
                        cs.Nazov = "Import Ecosun"
                        cs.Komodita = contiKatalog.ColnySadzobnik.Komodita
                        cs.BRILETOR = contiKatalog.ColnySadzobnik.BRILETOR
                        Katalog.ColnySadzobnik = cs
                    End If
                End If
                Katalog.KatalogoveCislo = contiKatalog.KatalogoveCislo
                ' An exception from the supplier relation, such as a catalog number mismatch,
                ' leaves this Using block before CommitChanges, so nothing from the local session
                ' is saved.
                Katalog.HlavnyDodavatel = NajdiAleboVytvorOrganizaciuRelaciu(lokalnyUow, contiKatalog.HlavnyDodavatel, Katalog)
                Dim ccc As Boolean = True
                ' All eight price sets are copied field by field while AplikacnaLogikaVypnuta is
                ' raised on the catalog.
                Katalog.AplikacnaLogikaVypnuta = True
                Katalog.CenaBezDph1 = contiKatalog.CenaBezDph1
                Katalog.CenaDph1 = contiKatalog.CenaDph1
                Katalog.CenaBezDph1S = contiKatalog.CenaBezDph1S
                Katalog.CenaDph1S = contiKatalog.CenaDph1S
                Katalog.PlatnostCeny1 = contiKatalog.PlatnostCeny1
                Katalog.Prirazka1 = contiKatalog.Prirazka1
                Katalog.DruhCeny1 = contiKatalog.DruhCeny1
                Katalog.CenaBezDph2 = contiKatalog.CenaBezDph2
                Katalog.CenaDph2 = contiKatalog.CenaDph2
                Katalog.CenaBezDph2S = contiKatalog.CenaBezDph2S
                Katalog.CenaDph2S = contiKatalog.CenaDph2S
                Katalog.PlatnostCeny2 = contiKatalog.PlatnostCeny2
                Katalog.Prirazka2 = contiKatalog.Prirazka2
                Katalog.DruhCeny2 = contiKatalog.DruhCeny2
                Katalog.CenaBezDph3 = contiKatalog.CenaBezDph3
                Katalog.CenaDph3 = contiKatalog.CenaDph3
                Katalog.CenaBezDph3S = contiKatalog.CenaBezDph3S
                Katalog.CenaDph3S = contiKatalog.CenaDph3S
                Katalog.PlatnostCeny3 = contiKatalog.PlatnostCeny3
                Katalog.Prirazka3 = contiKatalog.Prirazka3
                Katalog.DruhCeny3 = contiKatalog.DruhCeny3
                Katalog.CenaBezDph4 = contiKatalog.CenaBezDph4
                Katalog.CenaDph4 = contiKatalog.CenaDph4
                Katalog.CenaBezDph4S = contiKatalog.CenaBezDph4S
                Katalog.CenaDph4S = contiKatalog.CenaDph4S
                Katalog.PlatnostCeny4 = contiKatalog.PlatnostCeny4
                Katalog.Prirazka4 = contiKatalog.Prirazka4
                Katalog.DruhCeny4 = contiKatalog.DruhCeny4
                Katalog.CenaBezDph5 = contiKatalog.CenaBezDph5
                Katalog.CenaDph5 = contiKatalog.CenaDph5
                Katalog.CenaBezDph5S = contiKatalog.CenaBezDph5S
                Katalog.CenaDph5S = contiKatalog.CenaDph5S
                Katalog.PlatnostCeny5 = contiKatalog.PlatnostCeny5
                Katalog.Prirazka5 = contiKatalog.Prirazka5
                Katalog.DruhCeny5 = contiKatalog.DruhCeny5
                Katalog.CenaBezDph6 = contiKatalog.CenaBezDph6
                Katalog.CenaDph6 = contiKatalog.CenaDph6
                Katalog.CenaBezDph6S = contiKatalog.CenaBezDph6S
                Katalog.CenaDph6S = contiKatalog.CenaDph6S
                Katalog.PlatnostCeny6 = contiKatalog.PlatnostCeny6
                Katalog.Prirazka6 = contiKatalog.Prirazka6
                Katalog.DruhCeny6 = contiKatalog.DruhCeny6
                Katalog.CenaBezDph7 = contiKatalog.CenaBezDph7
                Katalog.CenaDph7 = contiKatalog.CenaDph7
                Katalog.CenaBezDph7S = contiKatalog.CenaBezDph7S
                Katalog.CenaDph7S = contiKatalog.CenaDph7S
                Katalog.PlatnostCeny7 = contiKatalog.PlatnostCeny7
                Katalog.Prirazka7 = contiKatalog.Prirazka7
                Katalog.DruhCeny7 = contiKatalog.DruhCeny7
                Katalog.CenaBezDph8 = contiKatalog.CenaBezDph8
                Katalog.CenaDph8 = contiKatalog.CenaDph8
                Katalog.CenaBezDph8S = contiKatalog.CenaBezDph8S
                Katalog.CenaDph8S = contiKatalog.CenaDph8S
                Katalog.PlatnostCeny8 = contiKatalog.PlatnostCeny8
                Katalog.Prirazka8 = contiKatalog.Prirazka8
                Katalog.DruhCeny8 = contiKatalog.DruhCeny8
                Katalog.AplikacnaLogikaVypnuta = False
            End If


            ' The card class follows the catalog character, and any other character gives
            ' tKartaSkladova.
            If contiKatalog.Charakter = Data.eCharakterKarty.Skladová Then
                Karta = New tKartaSkladova(lokalnyUow)
            ElseIf contiKatalog.Charakter = Data.eCharakterKarty.Neskladová Then
                Karta = New tKartaNeskladova(lokalnyUow)
            ElseIf contiKatalog.Charakter = Data.eCharakterKarty.Komis Then
                Karta = New tKartaKomis(lokalnyUow)
            ElseIf contiKatalog.Charakter = Data.eCharakterKarty.Obal Then
                Karta = New tKartaObal(lokalnyUow)
            Else
                Karta = New tKartaSkladova(lokalnyUow)
            End If

            Karta.Oid = Guid.NewGuid
            Karta.Katalog = Katalog
            Karta.Typ = Karta.Typ
            Karta.Sklad = Sklad
            Karta.DphSadzba = Katalog.DphSadzba

            ' The commit must happen inside the Using block, because GetObjectByKey below loads
            ' the card from the database into the caller's session after this session is disposed.
            lokalnyUow.CommitChanges()
            katID = Karta.Oid
        End Using
        Return Uow.GetObjectByKey(Of tKarta)(katID)


    End Function
    ''' <summary>
    ''' Adds at most one correction line when the header's recalculated totals per VAT group differ
    ''' from those in the XML. A header without VAT lines gets none, and the method returns False.
    ''' The base and reduced groups compare base, VAT and total, while the zero group compares only
    ''' the base. korekciaDph keeps the result of the last differing group, and that line is added
    ''' to DphPolozky.
    ''' </summary>
    Private Function VytvorKorekciu(pHlavicka As Data.tDokladPE, pDoklad As DokladFS, uow As UnitOfWorkEcoSun) As Boolean
        Dim vytvorena As Boolean = False
        If CType(pHlavicka, tDokladFS).DphPolozky.Count = 0 Then Return vytvorena
        Dim korekciaDph As tDph = Nothing
        If CType(pHlavicka, tDoklad).ZakladZakladna <> pDoklad.ZakladZakladna Or
           CType(pHlavicka, tDoklad).DphZakladna <> pDoklad.DphZakladna Or
           CType(pHlavicka, tDoklad).CelkomZakladna <> pDoklad.CelkomZakladna Then
            korekciaDph = VytvorKorekciuDph(pHlavicka, uow, pDoklad, Data.eDphTyp.Základná)
        End If
        If CType(pHlavicka, tDoklad).ZakladZnizena <> pDoklad.ZakladZnizena Or
           CType(pHlavicka, tDoklad).DphZnizena <> pDoklad.DphZnizena Or
           CType(pHlavicka, tDoklad).CelkomZnizena <> pDoklad.CelkomZnizena Then
            korekciaDph = VytvorKorekciuDph(pHlavicka, uow, pDoklad, Data.eDphTyp.Znížená)
        End If
        If CType(pHlavicka, tDoklad).ZakladNulova <> pDoklad.ZakladNulova Then
            korekciaDph = VytvorKorekciuDph(pHlavicka, uow, pDoklad, Data.eDphTyp.Nulová)
        End If

        If korekciaDph IsNot Nothing Then
            CType(pHlavicka, tDokladFS).DphPolozky.Add(korekciaDph)
            vytvorena = True
        End If
        Return vytvorena
    End Function
    ''' <summary>
    ''' Copies the header's existing non-self-assessed VAT line of the given type, zeroes its
    ''' pre-deduction and report amounts, and sets the amounts to header minus XML. With no such
    ''' line it returns Nothing. For example, a header ZakladZakladna of 100.00 and an XML value of
    ''' 100.01 give a Zaklad of -0.01. For the zero group, Dph is 0 and Celkom is the base
    ''' difference. The caller attaches the line.
    ''' </summary>
    Private Function VytvorKorekciuDph(pHlavicka As Data.tDokladPE, uow As UnitOfWorkEcoSun, pDoklad As DokladFS, typ As Data.eDphTyp) As tDph
        Dim dph As tDph = Nothing
        Dim povodnyDph As tDph = uow.FindObject(Of tDph)(CriteriaOperator.Parse($"{NameOf(tDph.DokladPE)}= ? And {NameOf(tDph.TypDph)} = ? And {NameOf(tDph.Samozdanenie)}=? ", pHlavicka, typ, False))
        If povodnyDph IsNot Nothing Then
            dph = New tDph(uow)
            dph.ImportPropertyFrom(povodnyDph, False)
            dph.ZakladPredOdpoctom = 0
            dph.DphPredOdpoctom = 0
            dph.CelkomPredOdpoctom = 0
            dph.ZakladVykaz = 0
            dph.DphVykaz = 0
            dph.CelkomVykaz = 0
            With dph
                .Zaklad = If(typ = Data.eDphTyp.Základná, CType(pHlavicka, tDoklad).ZakladZakladna - pDoklad.ZakladZakladna,
                             If(typ = Data.eDphTyp.Znížená, CType(pHlavicka, tDoklad).ZakladZnizena - pDoklad.ZakladZnizena,
                                CType(pHlavicka, tDoklad).ZakladNulova - pDoklad.ZakladNulova))
            End With
            With dph
                .Dph = If(typ = Data.eDphTyp.Základná, CType(pHlavicka, tDoklad).DphZakladna - pDoklad.DphZakladna,
                                                If(typ = Data.eDphTyp.Znížená, CType(pHlavicka, tDoklad).DphZnizena - pDoklad.DphZnizena,
                                                  0))
            End With
            With dph
                .Celkom = If(typ = Data.eDphTyp.Základná, CType(pHlavicka, tDoklad).CelkomZakladna - pDoklad.CelkomZakladna,
                                                If(typ = Data.eDphTyp.Znížená, CType(pHlavicka, tDoklad).CelkomZnizena - pDoklad.CelkomZnizena,
                                                  CType(pHlavicka, tDoklad).ZakladNulova - pDoklad.ZakladNulova))
            End With
            dph.CharakterPolozky = Data.eCharakterPolozkyDph.KorekciaZakladov
        End If

        Return dph

    End Function

    ''' <summary>
    ''' Returns Nothing unless the XML relation has an organization and both catalog numbers.
    ''' Otherwise it reuses the first relation with the same KatalogoveCislo, catalog Cislo and
    ''' organization name, or creates one linked to tKat and to a found or new organization. A new
    ''' relation whose tKat.Cislo differs from the XML KatalogCislo raises an exception; under
    ''' Option Compare Text, a difference in letter case alone does not.
    ''' </summary>
    Public Shared Function NajdiAleboVytvorOrganizaciuRelaciu(uow As Data.UnitOfWorkEcoSun, xmlOrgRel As OrganizaciaRelacia, tKat As tKatalog) As tOrganizaciaRelacia
        Dim org As tOrganizaciaRelacia = Nothing
        If xmlOrgRel IsNot Nothing Then
            If xmlOrgRel.Organizacia IsNot Nothing AndAlso xmlOrgRel.KatalogoveCislo.IsNotEmpty AndAlso xmlOrgRel.KatalogCislo.IsNotEmpty Then
                org = uow.Query(Of tOrganizaciaRelacia).Where(Function(r) r.KatalogoveCislo = xmlOrgRel.KatalogoveCislo AndAlso r.Katalog.Cislo = xmlOrgRel.KatalogCislo AndAlso r.Organizacia.Nazov = xmlOrgRel.Organizacia.Nazov).FirstOrDefault
                If org Is Nothing Then
                    org = New tOrganizaciaRelacia(uow)
                    org.Oid = Guid.NewGuid()
                    org.Organizacia = NajdiAleboVytvorOrganizaciu(uow, xmlOrgRel.Organizacia)
                    org.Katalog = tKat
                    org.KatalogoveCislo = xmlOrgRel.KatalogoveCislo
                    If tKat.Cislo <> xmlOrgRel.KatalogCislo Then Throw New Exception("Nezhodujú sa čísla katalógu")
                End If
            End If
        End If
        Return org
    End Function
    ''' <summary>
    ''' Opens a folder picker starting at the typed path and copies the chosen folder into the box
    ''' only when the user confirms.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick

        Dim selectFolder As New FolderBrowserDialog
        selectFolder.RootFolder = System.Environment.SpecialFolder.MyComputer
        selectFolder.ShowNewFolderButton = True
        selectFolder.Description = "Adresár pre import"
        selectFolder.SelectedPath = BButtonEditAdresar.Text
        If selectFolder.ShowDialog = Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = selectFolder.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Validates the folder and runs the import. On success the summary is shown and the form
    ''' closes; otherwise the collected messages are shown and the form stays open for another
    ''' attempt.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim TextSpracovania As String = String.Empty
        If Me.Validator = False Then Exit Sub
        If ImportSpusti(BButtonEditAdresar.Text, TextSpracovania) = True Then
            Info.Oznam(TextSpracovania)
            Me.Close()
        Else
            Info.Zakaz(TextSpracovania)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Lets the user pick a single .txt file, starting in the import folder or in My Documents. The
    ''' file is opened once, only to test that it can be read, and is closed at once. Only its name,
    ''' without the path, goes into the box; a file that cannot be opened produces a message box
    ''' instead.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim myStream As System.IO.Stream
        Dim file As System.IO.FileInfo
        Dim OpenFileDialog As System.Windows.Forms.OpenFileDialog
        OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Dim SelectedFileName As String
        Dim path As String
        If BButtonEditAdresar.Text <> "" Then
            path = BButtonEditAdresar.Text
        Else
            path = (My.Computer.FileSystem.SpecialDirectories.MyDocuments).AddBs
        End If
        OpenFileDialog.InitialDirectory = path
        OpenFileDialog.Filter = "TXT súbor (*.txt)|*.txt"
        OpenFileDialog.FilterIndex = 1
        OpenFileDialog.RestoreDirectory = True
        OpenFileDialog.Multiselect = False
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim file_info As System.IO.FileInfo = Nothing
            Dim file_count As Integer
            file_count = OpenFileDialog.FileNames.Length
            If file_count = 1 Then
                Try
                    myStream = OpenFileDialog.OpenFile()
                Catch Err As Exception
                    myStream = Nothing
                End Try
                If (Not (myStream Is Nothing)) Then
                    SelectedFileName = OpenFileDialog.FileName
                    file_info = New System.IO.FileInfo(SelectedFileName)
                    BButtonEditSubor.Text = file_info.Name
                    myStream.Close()
                    myStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Performs the same selection as BButtonEditSubor_ButtonClick, but writes the chosen name into
    ''' BButtonEditSuborPol.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick
        Dim myStream As System.IO.Stream
        Dim file As System.IO.FileInfo
        Dim OpenFileDialog As System.Windows.Forms.OpenFileDialog
        OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Dim SelectedFileName As String
        Dim path As String
        If BButtonEditAdresar.Text <> "" Then
            path = BButtonEditAdresar.Text
        Else
            path = (My.Computer.FileSystem.SpecialDirectories.MyDocuments).AddBs
        End If
        OpenFileDialog.InitialDirectory = path
        OpenFileDialog.Filter = "TXT súbor (*.txt)|*.txt"
        OpenFileDialog.FilterIndex = 1
        OpenFileDialog.RestoreDirectory = True
        OpenFileDialog.Multiselect = False
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim file_info As System.IO.FileInfo = Nothing
            Dim file_count As Integer
            file_count = OpenFileDialog.FileNames.Length
            If file_count = 1 Then
                Try
                    myStream = OpenFileDialog.OpenFile()
                Catch Err As Exception
                    myStream = Nothing
                End Try
                If (Not (myStream Is Nothing)) Then
                    SelectedFileName = OpenFileDialog.FileName
                    file_info = New System.IO.FileInfo(SelectedFileName)
                    BButtonEditSuborPol.Text = file_info.Name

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
