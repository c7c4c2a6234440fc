' Builds the output for one payment order header (tPrikazHlavicka) in one of two ways. The first
' is a SEPA XML file that XMLHelper fills from a pain template. The second is a printable form,
' made either as a DevExpress report (PDF export, preview or designer) or as per-page FDF files
' beside a copied PDF form. Each path picks a GeneratorHomeBankingBase subclass by a Select Case
' on a bank type id, passes it Me, then reads its ChybaVRiadku and PopisChyby after each step.
' Errors collect in PopisZleGenerovania and MamChyby, and results go back onto the header.
' PripravPDFzFDF fills nPocetStran and aSubory, which UkazFDFSubory later reads.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Cesty
Imports ObneDor.Fw.Win
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports ObneDor.Fw.Win.Info
Imports ObneDor.Fw.Win.DialogUtils
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.Parameters

Public Class PrikazHB
    Public oPrikazHlavicka As tPrikazHlavicka
    ''' <summary>
    ''' Both file helpers have the same type; the constructor creates this one with True and the
    ''' print one with False. This one takes the XML output and the error text file, and the print
    ''' one takes the PDF, FDF and test dumps.
    ''' </summary>
    Public oSpracovanieSuboruVyrobHB As SpracovanieSuboruVyrobHB
    Public oSpracovanieSuboruVyrobTLA As SpracovanieSuboruVyrobHB
    Public oAplikaciaWin As AplikaciaWin
    Public oColection As XPCollectionSun
    Public otypHB As tCisHomeBank
    ''' <summary>
    ''' Set on each run of generujHBSuborSEPAUhrada, which then reads its ChybaVRiadku and
    ''' PopisChyby after the header step and after the items step.
    ''' </summary>
    Public oGeneratorHomeBanking As GeneratorHomeBankingBase
    ''' <summary>
    ''' When True, PripravPDFzFDF writes the FDF key and value pairs of each page to a text file
    ''' instead of creating FDF files.
    ''' </summary>
    Public TestMod As Boolean
    ''' <summary>
    ''' A new instance is created for each XML run, filled by the generator, and saved only when
    ''' MamChyby is still False.
    ''' </summary>
    Public lXml As XMLHelper
    ''' <summary>
    ''' Chooses the report name in generujTLASubor, and it takes priority over TlacQRnaPolozke.
    ''' </summary>
    Public KontrolnaTlacSPoznamkou As Boolean = False
    Public TlacQRnaPolozke As Boolean = False
    Public OkamzitaPlatbaInstant As Boolean = False

    ''' <summary>
    ''' Grows with each error description. Only generujHBSuborSEPAUhrada clears it, so a print run
    ''' appends to whatever text is already here.
    ''' </summary>
    Public PopisZleGenerovania As String = String.Empty
    ''' <summary>
    ''' Any failing step sets this to True. Only the FDF branch of generujTLASubor resets it, so on
    ''' a reused instance an earlier failure still counts in the XML path.
    ''' </summary>
    Public MamChyby As Boolean
    Private TextInfo As String
    Private builder As Text.StringBuilder
    Private oGeneratorTllace As GeneratorHomeBankingBase
    ''' <summary>
    ''' Running item number written to tPrikazHlavicka.Cislo. It is reset at the start of both
    ''' generate methods and counts every item, including rejected ones.
    ''' </summary>
    Private PorCislo As Int32 = 0
    ''' <summary>
    ''' Count of items handed to the print generator; nothing in the XML path increments it.
    ''' </summary>
    Private PocGenerovOK As Int32 = 0
    Private PocGenerovZlych As Int32 = 0
    Public oreportName As String = String.Empty
    '---------------------
    Private nPocetStran As Integer = 0
    ''' <summary>
    ''' Indexed from 1 to nPocetStran after the ReDim in PripravPDFzFDF, so element 0 stays unused.
    ''' </summary>
    Private aSubory(1) As String
    '------------------------
    Public Sub New(ByVal lPrikazHlavicka As tPrikazHlavicka,
                   ByVal ltypHB As tCisHomeBank,
                   ByVal lcolection As XPCollectionSun,
                   ByVal lAplikaciaWin As AplikaciaWin)

        oPrikazHlavicka = lPrikazHlavicka
        otypHB = ltypHB

        oAplikaciaWin = lAplikaciaWin
        builder = New System.Text.StringBuilder()

        oColection = lcolection

        ' The Boolean argument is the only difference between the two helpers; what it changes
        ' lies inside SpracovanieSuboruVyrobHB.
        oSpracovanieSuboruVyrobHB = New SpracovanieSuboruVyrobHB(
            True)
        oSpracovanieSuboruVyrobTLA = New SpracovanieSuboruVyrobHB(
            False)

    End Sub

    ''' <summary>
    ''' Picks a free output file, chooses a generator, and lets it build the XML header and then the
    ''' items into lXml. After errors it shows a warning and writes the text file; otherwise it
    ''' saves the XML and marks the header with GenerovaneOK, the timestamp and typSuboruHB 1.
    ''' bezHlasky is passed only to ZapisDoSuboru.
    ''' </summary>
    Public Sub generujHBSuborSEPAUhrada(ByVal bezHlasky As Boolean,
                                        ByVal prepisovatSubor As Boolean,
                                        ByVal pKumulovatPolozky As Boolean,
                                        ByVal uhradaCezApi As Boolean,
                                        Optional ByVal inkasny As Boolean = False,
                                        Optional pOkamzitaPlatbaInstant As Boolean = False)

        ' Folder that holds the pain template XML files opened by XMLHelper further down.
        Dim cestaFRXND As String = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(
            eTypDefault.XML_Consolidator_HB_2024, EnumDefDir.Substituujuci)
        ' The target name is chosen before any generator work, so the prepisovatSubor delete below
        ' acts on this exact path.
        Dim subor As String = oSpracovanieSuboruVyrobHB.NajdiVolnySubor(otypHB, False, False)
        TextInfo = String.Empty
        PorCislo = 0
        PopisZleGenerovania = String.Empty
        PocGenerovZlych = 0
        PocGenerovOK = 0
        ' Status flags on the header are cleared first, so they stay False if generation stops
        ' early or fails.
        oPrikazHlavicka.GenerovaneOK = False
        oPrikazHlavicka.TlaceneOK = False
        oPrikazHlavicka.typSuboruHB = 0
        ' XML SEPA Home Banking súbor
        If oPrikazHlavicka IsNot Nothing And otypHB IsNot Nothing Then

            ' A collection order always uses the single collection generator, whatever the bank
            ' type is.
            If inkasny Then
                oGeneratorHomeBanking = VyberGeneratorSEPAINKASO()
            Else
                oGeneratorHomeBanking = VyberGeneratorSEPA(otypHB)
            End If

            ' Only this branch can give Nothing here, because the transfer selector falls back to
            ' a default generator.
            If oGeneratorHomeBanking Is Nothing Then
                Dim popChyby As String = My.Resources.Pro_PrikazHB_PreTentoTypNieJeDefinovanyZiadnyGenerator
                PopisZleGenerovania &= vbCrLf & vbCrLf & popChyby
                Vystraha(popChyby)
                oPrikazHlavicka.MalChyby = True
                MamChyby = True
            Else
                Dim PopisChyby As String = String.Empty
                Dim MaChybu As Boolean = False
                Dim popChyby As String = String.Empty

                ' Removes an existing file of the same name before XMLHelper is given it as the
                ' output path.
                If prepisovatSubor Then
                    If My.Computer.FileSystem.FileExists(subor) Then My.Computer.FileSystem.DeleteFile(subor)
                End If

                If inkasny Then
                    ' The pain.008 template is used for collections and pain.001 for credit
                    ' transfers; both come from cestaFRXND.
                    lXml = New XMLHelper(IO.Path.Combine(cestaFRXND, "pain_008_001_02.xml"), subor)
                Else
                    lXml = New XMLHelper(IO.Path.Combine(cestaFRXND, "pain_001_001_03.xml"), subor)
                End If

                ' Both options are set on the generator before it builds anything, so the header
                ' and item steps see them.
                oGeneratorHomeBanking.KumulovatPolozky = pKumulovatPolozky
                oGeneratorHomeBanking.OkamzitaPlatbaInstant = pOkamzitaPlatbaInstant

                'vytvorime hlavicku XMLku
                oGeneratorHomeBanking.VytvorHlavickuXML(lXml)
                ' A header error does not stop the items step, so both failures can be reported in
                ' one run. PocGenerovZlych then counts failed steps (0 to 2), not items.
                If oGeneratorHomeBanking.ChybaVRiadku Then
                    popChyby &= oGeneratorHomeBanking.PopisChyby
                    MamChyby = True
                    ' The resource format gets the earlier text, three line breaks and the
                    ' collected error text.
                    PopisZleGenerovania = String.Format(My.Resources.Pro_PrikazHB_012ChybaVHlavickeXML34,
                                                        PopisZleGenerovania, vbCrLf, vbCrLf, vbCrLf, popChyby)
                    PocGenerovZlych += 1
                End If

                oGeneratorHomeBanking.VytvorPolozkyXML(lXml)
                If oGeneratorHomeBanking.ChybaVRiadku Then
                    ' popChyby is appended to and never reset, so when both steps fail the item
                    ' message also repeats the header error text.
                    popChyby &= oGeneratorHomeBanking.PopisChyby
                    MamChyby = True
                    PopisZleGenerovania = String.Format(My.Resources.Pro_PrikazHB_012ChybyVDavkachATransakciach34, PopisZleGenerovania, vbCrLf, vbCrLf, vbCrLf, popChyby)
                    PocGenerovZlych += 1
                End If

                oPrikazHlavicka.PocGenOK = PocGenerovOK
                oPrikazHlavicka.PocGenZle = PocGenerovZlych
            End If

        End If

        ' Checks the instance-wide flag, so errors here and any set before this call both block
        ' saving.
        If MamChyby Then
            oPrikazHlavicka.MalChyby = True
            Vystraha(My.Resources.Pro_PrikazHB_DosloKuChybamPriGenerovani)
            oSpracovanieSuboruVyrobHB.ZapisDoSuboru(otypHB, PopisZleGenerovania, bezHlasky, True, False, String.Empty)
            oSpracovanieSuboruVyrobHB.UkazSubor(String.Empty)
        Else
            ' Empty xmlns attributes are removed before the single save, so they never reach the
            ' file.
            lXml.RemoveEmptyAttributesXmlns()
            lXml.SaveXML(False)
            ' With uhradaCezApi the file is saved but not opened for the user.
            If Not uhradaCezApi Then
                oSpracovanieSuboruVyrobHB.UkazSubor(subor)
            End If
            oPrikazHlavicka.GenerovaneOK = True
            oPrikazHlavicka.datumTlaGener = Now
            oPrikazHlavicka.typSuboruHB = 1
        End If
    End Sub

    ''' <summary>
    ''' lprevi selects the report action: 0 exports a PDF, 1 shows a preview, 2 opens the designer.
    ''' If the generator's InyTypReportu is not 0, the FDF path runs instead and lprevi and inkasny
    ''' are ignored.
    ''' </summary>
    Public Sub generujTLASubor(ByVal bezHlasky As Boolean,
                               lprevi As Int32,
                               ByVal prepisovatSubor As Boolean,
                               ByVal JeSEPA As Boolean,
                               ByVal tlacUniverzal As Boolean,
                               Optional ByVal inkasny As Boolean = False)

        TextInfo = String.Empty
        PorCislo = 0
        oPrikazHlavicka.typSuboru = 0
        oPrikazHlavicka.GenerovaneOK = False
        oPrikazHlavicka.TlaceneOK = False

        If oPrikazHlavicka IsNot Nothing And
          (otypHB IsNot Nothing Or tlacUniverzal) Then

            ' Commits pending changes in the header's unit of work before any output is built.
            CType(oPrikazHlavicka.Session, UnitOfWorkSun).CommitChanges()

            'KED JE SEPA FDF formulár
            If JeSEPA Then
                oGeneratorTllace = VyberGeneratorSEPA_TLA()
            Else
                If tlacUniverzal Then
                    ' The universal print always uses the 0900 generator, so otypHB may be Nothing
                    ' on this path, as the condition above allows.
                    Dim lUniverzal As New GeneratoryHomeBanking_0900(Me)
                    oGeneratorTllace = lUniverzal
                Else
                    oGeneratorTllace = VyberGeneratorTLA()
                End If
            End If

            If oGeneratorTllace Is Nothing Then
                Dim popChyby As String = My.Resources.Pro_PrikazHB_PreTentoTypNieJeDefinovanyZiadnyGenerator
                PopisZleGenerovania &= vbCrLf & vbCrLf & popChyby
                oPrikazHlavicka.MalChyby = True
                Vystraha(popChyby)
                MamChyby = True
            Else
                ' The universal path skips VyberReport, which takes otypHB.
                If tlacUniverzal = True Then

                Else
                    oGeneratorTllace.VyberReport(otypHB)
                End If
                ' InyTypReportu 0 selects the DevExpress report; any other value selects the FDF
                ' and PDF form.
                If oGeneratorTllace.InyTypReportu = 0 Then
                    oreportName = oGeneratorTllace.oreportName
                    ' Items are sorted ascending by Ucel before the report reads them.
                    Dim lSort As SortingCollection = New SortingCollection()
                    lSort.Add(New SortProperty(String.Format("{0}", "Ucel"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                    oPrikazHlavicka.Polozky.Sorting = lSort

                    ' The name falls back only when the generator gave none, but tlacUniverzal
                    ' then overrides it and inkasny overrides everything. For example, universal
                    ' printing with KontrolnaTlacSPoznamkou gives PrikUhr_0900Pozn, and adding
                    ' inkasny turns it into PrikUhr_0900_Inkasny.
                    If String.IsNullOrEmpty(oreportName) Then
                        If KontrolnaTlacSPoznamkou Then
                            oreportName = "PrikUhr_0900Pozn"
                        Else
                            If TlacQRnaPolozke = True Then
                                oreportName = "PrikUhr_0900QR"
                            Else
                                oreportName = "PrikUhr_0900"
                            End If
                        End If
                    End If
                    If tlacUniverzal Then
                        If KontrolnaTlacSPoznamkou Then
                            oreportName = "PrikUhr_0900Pozn"
                        Else
                            If TlacQRnaPolozke = True Then
                                oreportName = "PrikUhr_0900QR"
                            Else
                                oreportName = "PrikUhr_0900"
                            End If
                        End If
                    End If

                    If inkasny Then
                        oreportName = "PrikUhr_0900_Inkasny"
                    End If

                    If String.IsNullOrEmpty(oreportName) Then
                        Dim popChyby As String = My.Resources.Pro_PrikazHB_PreTentoTypNieJeDefinovanyZiadnyVystup
                        PopisZleGenerovania &= vbCrLf & vbCrLf & popChyby
                        oPrikazHlavicka.MalChyby = True
                        Vystraha(popChyby)
                        MamChyby = True
                    Else
                        TextInfo = "Tlacak"

                        ' The report type comes from configuration and is built by reflection, so
                        ' it must derive from ReportPrehladBase and have a constructor that takes
                        ' these nine arguments. Otherwise CreateInstance or the cast throws.
                        Dim aReport As ReportPrehladBase = System.Activator.CreateInstance(oAplikaciaWin.SpolocneAppWin.TypReportu,
                                                                                           AplikaciaWin.MainForm, Nothing,
                                                                                           GetType(tPrikazHlavicka),
                                                                                           oColection, oreportName, "PrikazUhrada",
                                                                                           String.Empty, Nothing, False)

                        ' The PDF goes to a free file from the print helper, the preview control
                        ' is disposed after export, and the file is then shown. typSuboru becomes
                        ' 10 for a PDF and 11 for a preview, and stays 0 for the designer.
                        If lprevi = 0 Then 'PDF
                            Dim subor As String = oSpracovanieSuboruVyrobTLA.NajdiVolnySubor(otypHB, False, False)
                            aReport.PripravFormularPreReport(True)
                            aReport.ShowPreviewReportInicializuj()
                            aReport.rpt.ExportToPdf(subor, Nothing)
                            aReport.lReportPreview.Dispose()
                            oSpracovanieSuboruVyrobTLA.SuborSCestou = subor
                            oSpracovanieSuboruVyrobTLA.UkazSubor(String.Empty)
                            oPrikazHlavicka.typSuboru = 10
                        ElseIf lprevi = 1 Then 'nahlad
                            aReport.ShowPreviewReport(Nothing, Nothing, True)
                            oPrikazHlavicka.typSuboru = 11
                        ElseIf lprevi = 2 Then 'dizajner
                            aReport.ShowDesignerReport(Nothing, False)
                        End If

                        ' This is set after any lprevi value, including values that match none of
                        ' the branches.
                        oPrikazHlavicka.TlaceneOK = True
                        oPrikazHlavicka.datumTlaGener = Now
                    End If

                Else
                    ' Cleared here so that only errors from PripravPDFzFDF decide between the
                    ' error file and showing the FDF files.
                    MamChyby = False

                    PripravPDFzFDF(prepisovatSubor)

                    If MamChyby Then
                        Vystraha(My.Resources.Pro_PrikazHB_DoslokKChybamPriGenerovani)
                        oPrikazHlavicka.MalChyby = True
                        'Textik a subor a sprava
                        oSpracovanieSuboruVyrobHB.ZapisDoSuboru(otypHB, PopisZleGenerovania, bezHlasky, True, False, String.Empty)
                        oSpracovanieSuboruVyrobHB.UkazSubor(String.Empty)
                    Else

                        UkazFDFSubory()
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps the XTypFRX id (the _01P variants) to the same XML generator classes that
    ''' VyberGeneratorSEPA uses. Any unknown id gets the default generator, so this returns Nothing
    ''' only when XTypFRX is Nothing.
    ''' </summary>
    Private Function VyberGeneratorSEPA_TLA() As GeneratorHomeBankingBase
        Dim lHB As GeneratorHomeBankingBase = Nothing
        If otypHB.XTypFRX Is Nothing Then
            Return Nothing
        End If
        Select Case otypHB.XTypFRX.IdTypeHB
            Case eTypyHomeBank.B8130_01P
                lHB = New XMLGeneratorSEPA_8130(Me)
            Case eTypyHomeBank.B8050_01P
                lHB = New XMLGeneratorSEPA_8050(Me)
            Case eTypyHomeBank.B7500_01P
                lHB = New XMLGeneratorSEPA_7500(Me)
            Case eTypyHomeBank.B8330_01P
                lHB = New XMLGeneratorSEPA_8330(Me)
            Case eTypyHomeBank.B7300_01P
                lHB = New XMLGeneratorSEPA_7300(Me)
            Case eTypyHomeBank.B8320_01P
                lHB = New XMLGeneratorSEPA_8320(Me)
            Case eTypyHomeBank.B8100_01P
                lHB = New XMLGeneratorSEPA_8100(Me)
            Case eTypyHomeBank.B8370_01P
                lHB = New XMLGeneratorSEPA_8370(Me)
            Case eTypyHomeBank.B5200_01P
                lHB = New XMLGeneratorSEPA_5200(Me)
            Case eTypyHomeBank.B6500_01P
                lHB = New XMLGeneratorSEPA_6500(Me)
            Case eTypyHomeBank.B5600_01P
                lHB = New XMLGeneratorSEPA_5600(Me)
            Case eTypyHomeBank.B0900_01P
                lHB = New XMLGeneratorSEPA_0900(Me)
            Case eTypyHomeBank.B1100_01P
                lHB = New XMLGeneratorSEPA_1100(Me)
            Case eTypyHomeBank.B1111_01P
                lHB = New XMLGeneratorSEPA_1111(Me)
            Case eTypyHomeBank.B3000_01P
                lHB = New XMLGeneratorSEPA_3000(Me)
            Case eTypyHomeBank.B3100_01P
                lHB = New XMLGeneratorSEPA_3100(Me)
            Case eTypyHomeBank.B0200_01P
                lHB = New XMLGeneratorSEPA_0200(Me)
            Case eTypyHomeBank.B5500_01P
                lHB = New XMLGeneratorSEPA_5500(Me)
            Case eTypyHomeBank.B7910_01P
                lHB = New XMLGeneratorSEPA_7910(Me)
            Case eTypyHomeBank.B1090_01P
                lHB = New XMLGeneratorSEPA_1090(Me)
            Case eTypyHomeBank.B60000_01P
                lHB = New XMLGeneratorSEPA_60000(Me)
            Case eTypyHomeBank.B6678_01P
                lHB = New XMLGeneratorSEPA_6678(Me)
            Case eTypyHomeBank.B7814_01P
                lHB = New XMLGeneratorSEPA_7814(Me)
            Case Else
                lHB = New XMLGeneratorSEPA_ver001_001_03(Me)
        End Select

        Return lHB
    End Function

    ''' <summary>
    ''' Splits the items into pages of nMaxPocetZaznamovNaStranu items. For each page it fills a
    ''' fresh dictionary through the generator, then writes one FDF file and copies the PDF form
    ''' into a numbered folder. With 23 items and a maximum of 10 it makes 3 pages holding 10, 10
    ''' and 3 items. Zero items give zero pages, and a maximum of 0 makes CInt throw
    ''' OverflowException.
    ''' </summary>
    Public Sub PripravPDFzFDF(ByVal prepisovatSubor As Boolean)
        Dim PocetZaznamov As Int32 = oPrikazHlavicka.Polozky.Count
        nPocetStran = 0
        nPocetStran = CInt(Math.Ceiling(PocetZaznamov / oGeneratorTllace.nMaxPocetZaznamovNaStranu))

        ' Resizes to nPocetStran + 1 elements, so page numbers 1 to nPocetStran can be used
        ' directly as indexes.
        ReDim aSubory(nPocetStran)

        Dim linesfdf As Dictionary(Of String, String)
        Dim PopisChyby As String = String.Empty
        Dim MaChybu As Boolean = False
        Dim popChyby As String = String.Empty
        Dim i As Int32 = 0
        Dim adresaFDF As String
        Dim adresaPDF As String

        oPrikazHlavicka.PocetStranFDF = 0
        oPrikazHlavicka.typSuboru = 0

        Dim polozka As tPrikazPolozka
        Dim lFdfhelper As New FDFHelper
        Dim cislovaniAdresa As String = String.Empty 'Nastaví číslovaný alebo volný adresár
        Dim defTLA As String = String.Empty 'Default XML priečinok pre výrobu TLA

        ' Each page gets its own dictionary, assigned to the generator before NaplnFDFHlavicku,
        ' because the generator writes into linesFdf.
        For strnaMierka As Int32 = 1 To nPocetStran
            linesfdf = New Dictionary(Of String, String)
            oGeneratorTllace.linesFdf = linesfdf
            oGeneratorTllace.NaplnFDFHlavicku(eAkyTyp.typ1, eAkyTyp.typ1)
            ' Reset for each page before any NaplnFDFPolozku call on that page.
            oGeneratorTllace.nCelkomNaStranku = 0


            ' i counts through the whole collection across pages, while iPolozka is the position
            ' on the current page that is passed to the generator. The early exit ends the last,
            ' partly filled page.
            For iPolozka As Int32 = 1 To oGeneratorTllace.nMaxPocetZaznamovNaStranu
                If i > PocetZaznamov - 1 Then Exit For
                polozka = oPrikazHlavicka.Polozky.Object(i)
                polozka.NeVyhovuje = False
                popChyby = String.Empty
                MaChybu = False

                ' Items with an amount of zero or less never reach the generator; they are counted
                ' as failed and flagged NeVyhovuje.
                If polozka.Ciastka <= 0 Then
                    MaChybu = True
                    polozka.NeVyhovuje = True
                    popChyby = String.Format(My.Resources.Pro_PrikazHB_CiastkaMusiBytVacsiaAko00, vbCrLf)
                    MamChyby = True
                End If

                ' Numbering includes rejected items, so the number in the error text matches the
                ' item's position in the order.
                PorCislo += 1
                polozka.Cislo = PorCislo

                If Not MaChybu Then
                    PocGenerovOK += 1
                    oGeneratorTllace.NaplnFDFPolozku(polozka, iPolozka)

                    ' The generator's own row error is added after any amount error, and the item
                    ' is flagged as well.
                    If oGeneratorTllace.ChybaVRiadku Then
                        polozka.NeVyhovuje = True
                        popChyby &= oGeneratorTllace.PopisChyby
                        PocGenerovZlych += 1
                        MamChyby = True
                    End If
                    PopisChyby = String.Empty
                Else
                    PocGenerovZlych += 1
                End If

                ' Each failing item adds a block with its running number and its error text to the
                ' error report.
                If polozka.NeVyhovuje Then
                    MamChyby = True
                    PopisZleGenerovania = String.Format(My.Resources.Pro_PrikazHB_012PolozkaCislo345,
                                                        PopisZleGenerovania, vbCrLf, vbCrLf,
                                                        PorCislo.ToString, vbCrLf, popChyby)
                    polozka.PopisChyby = popChyby
                End If
                ' Runs for every item, so an item that passes gets an empty PopisChyby and loses
                ' any earlier error text.
                polozka.PopisChyby = popChyby
                i += 1
            Next

            ' The header is filled a second time after the items, with typ2 as the second
            ' argument; what each call writes is up to the generator.
            oGeneratorTllace.NaplnFDFHlavicku(eAkyTyp.typ1, eAkyTyp.typ2)

            ' The test dump joins each key and value with no separator and skips Nothing values.
            ' It writes and shows one file per page, and no FDF or PDF is produced.
            If TestMod Then
                Dim linesFDFText As String = String.Empty
                For Each key As KeyValuePair(Of String, String) In linesfdf
                    If key.Value IsNot Nothing Then
                        linesFDFText += key.Key.ToString & key.Value.ToString & vbCrLf
                    End If
                Next

                oSpracovanieSuboruVyrobTLA.ZapisDoSuboru(otypHB, linesFDFText, True, True, False, String.Empty)
                oSpracovanieSuboruVyrobTLA.UkazSubor(String.Empty)
            Else
                ' The template folder and the numbered output folder are resolved only on the
                ' first page and reused for the later pages.
                If String.IsNullOrEmpty(cislovaniAdresa) Then
                    defTLA = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(eTypDefault.Vyroba_TLA, EnumDefDir.Substituujuci)

                    cislovaniAdresa = oSpracovanieSuboruVyrobTLA.DajCislovanyVolnyAdresar(otypHB) 'Spracovania sú oddelené, lebo ich rôzni užívatelia potrebujú nachvíľu otvorené.
                End If
                oSpracovanieSuboruVyrobTLA.CestaSuboru = cislovaniAdresa
                oSpracovanieSuboruVyrobTLA.NazovSuboru = oGeneratorTllace.FDFFileName

                oPrikazHlavicka.typSuboru = 20
                ' The FDF template is FDFFileName.fdf in the template folder, and page N is
                ' written as FDFFileName_N.fdf; for example, page 2 becomes name_2.fdf. A missing
                ' template is logged and the page is skipped.
                adresaFDF = IO.Path.Combine(defTLA, oGeneratorTllace.FDFFileName & ".fdf")
                If File.Exists(adresaFDF) Then
                    Dim nazovFDFSuboru As String = oGeneratorTllace.FDFFileName & "_" & strnaMierka.ToString & ".fdf"
                    lFdfhelper.VytvorFdf(adresaFDF,
                                         IO.Path.Combine(cislovaniAdresa, nazovFDFSuboru),
                                         linesfdf)
                    aSubory(strnaMierka) = nazovFDFSuboru
                Else
                    MamChyby = True
                    PopisZleGenerovania &= vbCrLf & "Hlavne generovanie FDF:" & vbCrLf & "Chyba mi FDF subor:" & adresaFDF
                End If

                ' The PDF form is copied into the numbered folder once and an existing copy is
                ' kept. TlaceneOK is set for each page on which the form exists.
                adresaPDF = IO.Path.Combine(defTLA, oGeneratorTllace.PDFFileName)
                If File.Exists(adresaPDF) Then
                    If Not IO.File.Exists(IO.Path.Combine(cislovaniAdresa, oGeneratorTllace.PDFFileName)) Then
                        IO.File.Copy(adresaPDF, IO.Path.Combine(cislovaniAdresa, oGeneratorTllace.PDFFileName))
                    End If
                    oPrikazHlavicka.TlaceneOK = True
                    oPrikazHlavicka.datumTlaGener = Now
                Else
                    MamChyby = True
                    PopisZleGenerovania &= vbCrLf & "Hlavne generovanie FDF:" & vbCrLf & "Chyba mi PDF subor:" & adresaPDF
                End If
            End If
        Next
        oPrikazHlavicka.PocetStranFDF = nPocetStran

    End Sub

    ''' <summary>
    ''' Opens the FDF files for pages 1 to nPocetStran in turn. When there are several pages it asks
    ''' after each one whether to go on, and a negative answer stops the loop.
    ''' </summary>
    Public Sub UkazFDFSubory()
        Dim s As String

        If nPocetStran > 0 Then

            For i = 1 To nPocetStran
                s = aSubory(nPocetStran)

                ' The path is plain string concatenation, so it depends on CestaSuboru ending with
                ' a directory separator; Path.Combine with one argument returns it unchanged.
                oSpracovanieSuboruVyrobHB.UkazSubor(IO.Path.Combine(oSpracovanieSuboruVyrobTLA.CestaSuboru + oSpracovanieSuboruVyrobTLA.NazovSuboru + "_" + i.ToString + ".FDF"))

                If nPocetStran > 1 Then
                    If Not Yn(String.Format(My.Resources.Pro_PrikazHB_ZobrazujemPrikaz0Z1, i.ToString, nPocetStran.ToString), My.Resources.Pro_PrikazHB_ChceteDalsi) Then
                        Exit For
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Shows the output of the XML file helper, such as the error file written after a failed run.
    ''' </summary>
    Public Sub UkazSubor()
        oSpracovanieSuboruVyrobHB.UkazSubor(String.Empty)
    End Sub

    ''' <summary>
    ''' Only five bank families have a print generator, most with _01P and _02P variants; 5600 has
    ''' _01P only. Any other id returns Nothing, which generujTLASubor reports as no defined
    ''' generator.
    ''' </summary>
    Private Function VyberGeneratorTLA() As GeneratorHomeBankingBase
        Dim lHB As GeneratorHomeBankingBase = Nothing

        Select Case otypHB.XTypFRX.IdTypeHB
            Case eTypyHomeBank.B0200_01P, eTypyHomeBank.B0200_02P
                lHB = New GeneratorHomeBanking_0200(Me)
            Case eTypyHomeBank.B0900_01P, eTypyHomeBank.B0900_02P
                lHB = New GeneratoryHomeBanking_0900(Me)
            Case eTypyHomeBank.B1100_01P, eTypyHomeBank.B1100_02P
                lHB = New GeneratorHomeBanking_1100(Me)
            Case eTypyHomeBank.B5600_01P
                lHB = New GeneratorHomeBanking_5600(Me)
            Case eTypyHomeBank.B7500_01P, eTypyHomeBank.B7500_02P
                lHB = New GeneratorHomeBanking_7500(Me)
            Case Else
        End Select

        Return lHB
    End Function

    ''' <summary>
    ''' Chooses by the XTypHB id of the otypHB field (the _01S variants). Unknown ids get the
    ''' default generator, so this never returns Nothing.
    ''' </summary>
    Private Function VyberGeneratorSEPA(ltypHB As tCisHomeBank) As GeneratorHomeBankingBase
        Dim lHB As GeneratorHomeBankingBase = Nothing

        Select Case otypHB.XTypHB.IdTypeHB
            Case eTypyHomeBank.B8130_01S
                lHB = New XMLGeneratorSEPA_8130(Me)
            Case eTypyHomeBank.B8050_01S
                lHB = New XMLGeneratorSEPA_8050(Me)
            Case eTypyHomeBank.B7500_01S
                lHB = New XMLGeneratorSEPA_7500(Me)
            Case eTypyHomeBank.B8330_01S
                lHB = New XMLGeneratorSEPA_8330(Me)
            Case eTypyHomeBank.B7300_01S
                lHB = New XMLGeneratorSEPA_7300(Me)
            Case eTypyHomeBank.B8320_01S
                lHB = New XMLGeneratorSEPA_8320(Me)
            Case eTypyHomeBank.B8100_01S
                lHB = New XMLGeneratorSEPA_8100(Me)
            Case eTypyHomeBank.B8370_01S
                lHB = New XMLGeneratorSEPA_8370(Me)
            Case eTypyHomeBank.B5200_01S
                lHB = New XMLGeneratorSEPA_5200(Me)
            Case eTypyHomeBank.B6500_01S
                lHB = New XMLGeneratorSEPA_6500(Me)
            Case eTypyHomeBank.B5600_01S
                lHB = New XMLGeneratorSEPA_5600(Me)
            Case eTypyHomeBank.B0900_01S
                lHB = New XMLGeneratorSEPA_0900(Me)
            Case eTypyHomeBank.B1100_01S
                lHB = New XMLGeneratorSEPA_1100(Me)
            Case eTypyHomeBank.B1111_01S
                lHB = New XMLGeneratorSEPA_1111(Me)
            Case eTypyHomeBank.B3000_01S
                lHB = New XMLGeneratorSEPA_3000(Me)
            Case eTypyHomeBank.B3100_01S
                lHB = New XMLGeneratorSEPA_3100(Me)
            Case eTypyHomeBank.B0200_01S
                lHB = New XMLGeneratorSEPA_0200(Me)
            Case eTypyHomeBank.B5500_01S
                lHB = New XMLGeneratorSEPA_5500(Me)
            Case eTypyHomeBank.B7910_01S
                lHB = New XMLGeneratorSEPA_7910(Me)
            Case eTypyHomeBank.B1090_01S
                lHB = New XMLGeneratorSEPA_1090(Me)
            Case eTypyHomeBank.B60000_01S
                lHB = New XMLGeneratorSEPA_60000(Me)
            Case eTypyHomeBank.B6678_01S
                lHB = New XMLGeneratorSEPA_6678(Me)
            Case eTypyHomeBank.B7814_01S
                lHB = New XMLGeneratorSEPA_7814(Me)
            Case Else
                lHB = New XMLGeneratorSEPA_ver001_001_03(Me)
        End Select

        Return lHB
    End Function
    ''' <summary>
    ''' Collection orders always use the single collection generator, whatever the bank type.
    ''' </summary>
    Private Function VyberGeneratorSEPAINKASO() As GeneratorHomeBankingBase
        Dim lHB As GeneratorHomeBankingBase = Nothing

        lHB = New XMLGeneratorSEPA_Inkaso(Me)

        Return lHB
    End Function

End Class
