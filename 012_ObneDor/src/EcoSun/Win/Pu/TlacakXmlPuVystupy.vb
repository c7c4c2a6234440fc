' Prints accounting reports and builds XML tax-filing files for the node chosen in a print tree,
' switching throughout on oTlacakTree.ParentIndex. PoShowGroup prepares the form for that node: it
' opens a fresh unit of work, sets the caption and data source of the document lookup, or shows
' the account and period pickers for main ledger nodes. Validator checks the selection. Tlac then
' either passes a report name to PripravReport or hands XML nodes to GenerovatXML and its exporter
' helpers. Data comes from the calling panel when JeToMojPanel is true; otherwise it comes from
' MainCollection, which PripravMainKolekciu fills from the lookup value or the checked accounts.
' The fields Uow, MainCollection and TypCollection carry this state from one step to the next, and
' UpravDataSource later filters cash-document reports by the cash desk's currency.
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win.uPanelVyberObdobia

Namespace EcoSun.Win.Pu
''' <summary>
''' Tlac, ChcemPridatVlastne, PripravMainKolekciu and PoShowGroup each map tree node values to their
''' own part of the behaviour. A new node therefore needs a matching case in each of them, and
''' report names must agree between Tlac and ChcemPridatVlastne.
''' </summary>
Public Class TlacakXmlPuVystupy
    Inherits TlacakEcoSun
    ''' <summary>
    ''' This initializer runs after the base constructor returns and reads the application-wide
    ''' oAplikaciaWin. Every exporter created below, and the temp directory lookup in the runtime
    ''' constructor, receives this instance.
    ''' </summary>
    Dim AplikaciaData As AplikaciaData = oAplikaciaWin.AplikaciaData

    ''' <summary>
    ''' Designer-style constructor. It sets none of the print type, temp directory or unit of work
    ''' that the parameterized constructor sets here.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Runtime constructor. The base receives the print parameters, tree item and application
    ''' window. This class then switches the print type to Report, resolves the temp directory with
    ''' the Vytvorit option, and opens the unit of work that PripravMainKolekciu and
    ''' VypocetPohybyNaUctoch query until PoShowGroup replaces it.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        TypTlacenia = eTypTlaceniaTlacak.Report
        tempDirectory = AplikaciaData.Cesty.DefaultDir(ObneDor.Fw.Base.Cesty.eTypDefault.tmp, ObneDor.Fw.Base.EnumDefDir.Vytvorit)
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
    End Sub
    Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub
    ''' <summary>
    ''' Does anything only when the base Tlac returns True, and returns True in every case, so a
    ''' caller cannot tell from the result whether a report or a file was produced. The first Select
    ''' decides where the data comes from; the second decides what is produced from it.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean

        If MyBase.Tlac(odkial, cotlacim) Then
            ' XML nodes need no preparation here, because each exporter helper chooses its own
            ' source later. For any other node, a call from the node's own panel prints from the
            ' grid. HlavnaKniha_Kniha is the exception and always goes to the Else branch, so its
            ' rows are rebuilt from the checked accounts even when called from its panel.
            Select Case oTlacakTree.ParentIndex
                Case CInt(eTlacakTreeItemPuVystupy.dph_PokladnicnyDoklad), CInt(eTlacakTreeItemPuVystupy.dph_KontrolnyVykaz), CInt(eTlacakTreeItemPuVystupy.dph_SuhrnnyVykaz), CInt(eTlacakTreeItemPuVystupy.dph_OSVvykaz), _
                    CInt(eTlacakTreeItemPuVystupy.UctovaZavierka), ObneDor.EcoSun.Win.eTlacakTreeItemPuVystupy.DPPO_DanovePriznanie, ObneDor.EcoSun.Win.eTlacakTreeItemPuVystupy.Dzmv_Dzmv

                Case Else
                    If MyBase.JeToMojPanel() AndAlso Not oTlacakTree.ParentIndex = CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Kniha) Then
                        OdkialTlacim = eGroupNastavenieTlace.PodlaGridu
                    Else
                        Me.PripravMainKolekciu(odkial)
                    End If
            End Select

            ' Maps each report node to its layout name and passes the node caption as title. The
            ' same name must appear in ChcemPridatVlastne so that user-defined variants attach to
            ' the layout that is actually printed.
            Select Case oTlacakTree.ParentIndex
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_NovyDoklad)
                    PripravReport("RPT_PU_PokladnaDokladNovyDM", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac pokladnicneho lokladu DM'
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_DokladDMPolozkovo)
                    PripravReport("RPT_PU_PokladnaDokladDMPolozkovo", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac pokladnicneho lokladu DM polozkovo'
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_Deník)
                    PripravReport("RPT_PU_PokladnaPoDokladoch", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac pokladnicneho denika'
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_PoUctoch)
                    PripravReport("RPT_PU_PokladnaPoUctoch", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac pokladnicneho denika'
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_Kniha)
                    PripravReport("RPT_PU_PokladnaKniha", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac pokladnicnej knihy'
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_NovyDokladCM)
                    PripravReport("RPT_PU_PokladnaDokladNovyCM", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac pokladnicneho lokladu CM'
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_DokladVsetko)
                    PripravReport("RPT_PU_PokladnaDokladNovyViac", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac pokladnicneho lokladu viac'
                Case CInt(eTlacakTreeItemPuVystupy.Banka_NovyDoklad)
                    PripravReport("RPT_PU_BankaDoklad", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac bankoveho lokladu'
                Case CInt(eTlacakTreeItemPuVystupy.Banka_PoUctoch)
                    PripravReport("RPT_PU_BankaPoUctoch", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac bankoveho denika'
                ' The seven XML nodes produce a file instead of a report. These case values are
                ' enum members rather than CInt conversions, and they compare equal to the integer
                ' ParentIndex.
                Case eTlacakTreeItemPuVystupy.dph_PokladnicnyDoklad, eTlacakTreeItemPuVystupy.dph_KontrolnyVykaz, eTlacakTreeItemPuVystupy.dph_SuhrnnyVykaz, eTlacakTreeItemPuVystupy.dph_OSVvykaz, _
                     eTlacakTreeItemPuVystupy.UctovaZavierka, ObneDor.EcoSun.Win.eTlacakTreeItemPuVystupy.DPPO_DanovePriznanie, ObneDor.EcoSun.Win.eTlacakTreeItemPuVystupy.Dzmv_Dzmv
                    GenerovatXML()
                Case CInt(eTlacakTreeItemPuVystupy.dph_PokladnicnyDokladVsetky)
                    PripravReport("RPT_PU_DPDph", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac DP DPH'
                Case CInt(eTlacakTreeItemPuVystupy.dph_KontrolnyVykazVsetky)
                    PripravReport("RPT_PU_KVDph", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac KV DPH'
                Case CInt(eTlacakTreeItemPuVystupy.dph_PokladnicnyDokladVsetkyOsetreny)
                    PripravReport("RPT_PU_DPDph_s", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac DP DPH'
                Case CInt(eTlacakTreeItemPuVystupy.dph_KontrolnyVykazVsetkyOsetreny)
                    PripravReport("RPT_PU_KVDph_s", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac KV DPH'
                Case CInt(eTlacakTreeItemPuVystupy.dph_SuhrnnyVykazVsetkyOsetreny)
                    PripravReport("RPT_PU_SVDph_s", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac SV DPH'
                Case CInt(eTlacakTreeItemPuVystupy.Dennik_Davka)
                    PripravReport("RPT_PU_DennikDavka", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac Dennik'
                Case CInt(eTlacakTreeItemPuVystupy.Dennik_DennikNaUcte)
                    PripravReport("RPT_PU_DennikPoUctoch", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac Dennik'
                Case CInt(eTlacakTreeItemPuVystupy.Dennik_RozpadUctu)
                    PripravReport("RPT_PU_DennikRozpadUctu", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac Dennik'
                Case CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Opis)
                    PripravReport("RPT_PU_HlavnaKnihaOpis", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac Hlavna Kniha'
                Case CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Kniha)
                    PripravReport("RPT_PU_HlavnaKnihaPohyby", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac Hlavna Kniha'
                Case CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Rozsirena)
                    PripravReport("RPT_PU_HlavnaKnihaRozsirena", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac Hlavna Kniha – rozsirena'
                Case CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Rocna)
                    PripravReport("RPT_PU_HlavnaKnihaRocna", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False) 'tlac Hlavna Kniha – ročná'
                Case CInt(eTlacakTreeItemPuVystupy.Dzmv)
                    PripravReport("RPT_PU_DzMV", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            End Select
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs only for nodes whose TypStav is MaVlastne. It ties the user-defined variants to the
    ''' same report name that Tlac prints for that node. The XML nodes have no case because they
    ''' have no report layout.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then
            Select Case oTlacakTree.ParentIndex
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_NovyDoklad)
                    PridajVlastne(oTlacakTree, "RPT_PU_PokladnaDokladNovyDM") 'tlac pokladnicneho lokladu DM'
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_DokladDMPolozkovo)
                    PridajVlastne(oTlacakTree, "RPT_PU_PokladnaDokladDMPolozkovo") 'tlac pokladnicneho lokladu DM polozkovo'
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_Deník)
                    PridajVlastne(oTlacakTree, "RPT_PU_PokladnaPoDokladoch") 'tlac pokladnicneho denika'
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_PoUctoch)
                    PridajVlastne(oTlacakTree, "RPT_PU_PokladnaPoUctoch") 'tlac pokladnicneho denika'
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_Kniha)
                    PridajVlastne(oTlacakTree, "RPT_PU_PokladnaKniha") 'tlac pokladnicnej knihy'
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_NovyDokladCM)
                    PridajVlastne(oTlacakTree, "RPT_PU_PokladnaDokladNovyCM") 'tlac pokladnicneho lokladu CM'
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_DokladVsetko)
                    PridajVlastne(oTlacakTree, "RPT_PU_PokladnaDokladNovyViac") 'tlac pokladnicneho lokladu viac'
                Case CInt(eTlacakTreeItemPuVystupy.Banka_NovyDoklad)
                    PridajVlastne(oTlacakTree, "RPT_PU_BankaDoklad") 'tlac bankoveho lokladu'
                Case CInt(eTlacakTreeItemPuVystupy.Banka_PoUctoch)
                    PridajVlastne(oTlacakTree, "RPT_PU_BankaPoUctoch") 'tlac bankoveho denika'
                Case CInt(eTlacakTreeItemPuVystupy.dph_PokladnicnyDokladVsetky)
                    PridajVlastne(oTlacakTree, "RPT_PU_DPDph") 'tlac DP DPH'
                Case CInt(eTlacakTreeItemPuVystupy.dph_KontrolnyVykazVsetky)
                    PridajVlastne(oTlacakTree, "RPT_PU_KVDph") 'tlac KV DPH'
                Case CInt(eTlacakTreeItemPuVystupy.dph_PokladnicnyDokladVsetkyOsetreny)
                    PridajVlastne(oTlacakTree, "RPT_PU_DPDph_s") 'tlac DP DPH'
                Case CInt(eTlacakTreeItemPuVystupy.dph_KontrolnyVykazVsetkyOsetreny)
                    PridajVlastne(oTlacakTree, "RPT_PU_KVDph_s") 'tlac KV DPH'
                Case CInt(eTlacakTreeItemPuVystupy.dph_SuhrnnyVykazVsetkyOsetreny)
                    PridajVlastne(oTlacakTree, "RPT_PU_SVDph_s") 'tlac SV DPH'
                Case CInt(eTlacakTreeItemPuVystupy.Dennik_Davka)
                    PridajVlastne(oTlacakTree, "RPT_PU_DennikDavka") 'tlac Dennik'
                Case CInt(eTlacakTreeItemPuVystupy.Dennik_DennikNaUcte)
                    PridajVlastne(oTlacakTree, "RPT_PU_DennikPoUctoch") 'tlac Dennik'
                Case CInt(eTlacakTreeItemPuVystupy.Dennik_RozpadUctu)
                    PridajVlastne(oTlacakTree, "RPT_PU_DennikRozpadUctu") 'tlac Dennik'
                Case CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Opis)
                    PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKnihaOpis") 'tlac Hlavna Kniha'
                Case CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Kniha)
                    PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKnihaPohyby") 'tlac Hlavna Kniha'
                Case CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Rozsirena)
                    PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKnihaRozsirena") 'tlac Hlavna Kniha – rozšírená'
                Case CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Rocna)
                    PridajVlastne(oTlacakTree, "RPT_PU_HlavnaKnihaRocna") 'tlac Hlavna Kniha – ročná'
                Case CInt(eTlacakTreeItemPuVystupy.Dzmv)
                    PridajVlastne(oTlacakTree, "RPT_PU_DzMV") 'tlac Dzmv
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Sends each XML node to its exporter helper. Every call asks to show the file after creation
    ''' and passes False for lNeprepisuj. Where the helper uses it, the node value passed as lAke
    ''' goes on to the exporter's RozhodniAkyXml.
    ''' </summary>
    Private Sub GenerovatXML()
        Select Case oTlacakTree.ParentIndex
            Case eTlacakTreeItemPuVystupy.dph_PokladnicnyDoklad
                TlacXMLDPH_DP(True, eTlacakTreeItemPuVystupy.dph_PokladnicnyDoklad, False)        'tlac XML DP'
            Case eTlacakTreeItemPuVystupy.dph_KontrolnyVykaz
                TlacXMLDPH_KV(True, eTlacakTreeItemPuVystupy.dph_KontrolnyVykaz, False)        'tlac XML KV'
            Case eTlacakTreeItemPuVystupy.dph_SuhrnnyVykaz
                TlacXMLDPH_SV(True, eTlacakTreeItemPuVystupy.dph_SuhrnnyVykaz, False)        'tlac XML SV'
            Case eTlacakTreeItemPuVystupy.dph_OSVvykaz
                TlacXMLDPH_OSS(True, eTlacakTreeItemPuVystupy.dph_OSVvykaz, False)        'tlac XML OSS'

            Case eTlacakTreeItemPuVystupy.UctovaZavierka
                TlacXMLUctZav(True, eTlacakTreeItemPuVystupy.UctovaZavierka, False)        'tlac XML UctZav'

            Case eTlacakTreeItemPuVystupy.DPPO_DanovePriznanie
                TlacXMLDPPO(True, eTlacakTreeItemPuVystupy.DPPO_DanovePriznanie, False)        'tlac XML DPPO'

            Case eTlacakTreeItemPuVystupy.Dzmv_Dzmv
                TlacXMLDMV(True, eTlacakTreeItemPuVystupy.Dzmv_Dzmv, False)        'tlac XML DMV

        End Select
    End Sub

    ''' <summary>
    ''' Builds the DPH return file. The exporter reads either the calling panel or a MainCollection
    ''' holding the single document picked in the lookup. The recalculation check reads lDphVykaz
    ''' from the exporter after RozhodniAkyXml has run, so those two steps must stay in this order.
    ''' </summary>
    Private Sub TlacXMLDPH_DP(ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)

        Dim vExportToAll As New ExportToXmlDPH_DP(AplikaciaData)
        If Me.JeToMojPanel Then
            vExportToAll.SetSourceObject(oTlacakParametreEcoSun.Panel)
        Else
            ' The collection is rebuilt from the current lookup value just before it is handed to
            ' the exporter. A selection changed since the last print is therefore honoured.
            PripravMainKolekciu(0)
            vExportToAll.SetSourceObject(MainCollection)
        End If
        vExportToAll.RozhodniAkyXml(lAke, lNeprepisuj)

        ' A return flagged for recalculation stops here with a prohibition message. None of the
        ' later steps run: no preview, no PrelozDoCielovehoAdresare call and no dialog.
        If vExportToAll.lDphVykaz.PotrebnyPrepocet Then
            ObneDor.Fw.Win.Info.Zakaz("Výkaz je potrebné pred vygenerovaním prepočítať.")
        Else
            If lShowAfterCreate Then vExportToAll.otvorTargetXml()
            ' After PrelozDoCielovehoAdresare, every branch of the dialog below reads the final
            ' file path from VyslednaCielovaCesta.
            vExportToAll.PrelozDoCielovehoAdresare(False)
            ' Follow-up dialog. A result other than OK, or any choice not listed in the Select,
            ' leaves the file where it is and does nothing more.
            Dim DialogStyriMoznosti As New ObneDor.Fw.Win.DialogStyriMoznosti("Vyberte možnosť", " ")
            If DialogStyriMoznosti.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Select Case DialogStyriMoznosti.Stav
                    Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cislouno
                        ' FileInfo is used only to take the directory part of the generated path.
                        ' Shell execution of a folder path opens it in the default file manager.
                        Dim xoFileInfo As New IO.FileInfo(vExportToAll.VyslednaCielovaCesta)
                        Dim xoProc As New Process
                        xoProc.StartInfo.UseShellExecute = True
                        xoProc.StartInfo.FileName = xoFileInfo.DirectoryName
                        xoProc.Start()
                    Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cisloDva
                        ' The filing client receives the form code and the file path joined by an
                        ' equals sign as its query string. For example, a path C:\tmp\dp.xml gives
                        ' DPH-25=C:\tmp\dp.xml. The path is appended as it stands.
                        Dim vsubor As String = "DPH-25=" + vExportToAll.VyslednaCielovaCesta
                        Dim link As String = "https://edane.financnasprava.sk/win/prod/install/DRSR.Win.DP.DRKlient.application" + "?" + vsubor 'nova verzia
                        ObneDor.Fw.Base.Systemove.OtvorLink(link)
                    Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cisloTri
                        ' Opens the tax administration portal's home page without passing the
                        ' generated file.
                        ObneDor.Fw.Base.Systemove.OtvorLink("https://www.financnasprava.sk/")
                End Select

            End If
        End If
    End Sub
    ''' <summary>
    ''' Control statement export. It follows the same steps as TlacXMLDPH_DP, but reads the
    ''' recalculation flag from lKontrolnyVykaz and uses its own form code when starting the filing
    ''' client.
    ''' </summary>
    Private Sub TlacXMLDPH_KV(ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)
        Dim RozpraceneNastalo As Boolean = True
        Dim vExportToAll As New ExportToXmlDPH_KV(AplikaciaData)
        If Me.JeToMojPanel Then
            vExportToAll.SetSourceObject(oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            vExportToAll.SetSourceObject(MainCollection)
        End If
        ' RozhodniAkyXml must run before lKontrolnyVykaz is read below, just as in the DPH return
        ' export.
        vExportToAll.RozhodniAkyXml(lAke, lNeprepisuj)

        If vExportToAll.lKontrolnyVykaz.PotrebnyPrepocet Then
            ObneDor.Fw.Win.Info.Zakaz("Výkaz je potrebné pred vygenerovaním prepočítať.")
        Else
            If lShowAfterCreate Then vExportToAll.otvorTargetXml()
            vExportToAll.PrelozDoCielovehoAdresare(False)
            Dim DialogStyriMoznosti As New ObneDor.Fw.Win.DialogStyriMoznosti("Vyberte možnosť", " ")
            If DialogStyriMoznosti.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Select Case DialogStyriMoznosti.Stav
                    Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cislouno
                        ' Opens the folder that holds the generated control statement, taken from
                        ' VyslednaCielovaCesta.
                        Dim xoFileInfo As New IO.FileInfo(vExportToAll.VyslednaCielovaCesta)
                        Dim xoProc As New Process
                        xoProc.StartInfo.UseShellExecute = True
                        xoProc.StartInfo.FileName = xoFileInfo.DirectoryName
                        xoProc.Start()
                    Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cisloDva
                        Dim vsubor As String = "KVDPHv21=" + vExportToAll.VyslednaCielovaCesta
                        If vExportToAll.lKontrolnyVykaz.Rok = 2023 And vExportToAll.lKontrolnyVykaz.Mesiac > 6 Or
                            vExportToAll.lKontrolnyVykaz.Rok = 2023 And vExportToAll.lKontrolnyVykaz.Kvartal > 2 Or
                            vExportToAll.lKontrolnyVykaz.Rok > 2023 Then
                            vsubor = "KVDPHv23=" + vExportToAll.VyslednaCielovaCesta
                        End If
                        vsubor = "KVDPHv25=" + vExportToAll.VyslednaCielovaCesta
                        ' Starts the filing client with the form code and file path as query
                        ' string, in the same form as the DPH return.
                        ObneDor.Fw.Base.Systemove.OtvorLink("https://edane.financnasprava.sk/win/prod/install/DRSR.Win.DP.DRKlient.application" & "?" & vsubor)
                    Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cisloTri
                        ObneDor.Fw.Base.Systemove.OtvorLink("https://www.financnasprava.sk/")
                End Select
            End If

        End If
    End Sub


    ''' <summary>
    ''' Summary statement export. It uses the same source selection as the other DPH exports, but
    ''' has no recalculation check and no follow-up dialog. PrelozDoCielovehoAdresare receives True
    ''' here, where the other exports pass False.
    ''' </summary>
    Private Sub TlacXMLDPH_SV(ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)

        Dim vExportToAll As New ExportToXmlDPH_SV(AplikaciaData)
        If Me.JeToMojPanel Then
            vExportToAll.SetSourceObject(oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            vExportToAll.SetSourceObject(MainCollection)
        End If
        vExportToAll.RozhodniAkyXml(lAke, lNeprepisuj)
        If lShowAfterCreate Then vExportToAll.otvorTargetXml()
        vExportToAll.PrelozDoCielovehoAdresare(True)
    End Sub

    ''' <summary>
    ''' OSS statement export. It uses the exporter's other call sequence: SpustitGenerovanie builds
    ''' the file, OtvorXml optionally shows it and FinalXml finishes it. There is no recalculation
    ''' check and no follow-up dialog.
    ''' </summary>
    Private Sub TlacXMLDPH_OSS(ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)

        Dim vExportToAll As New ExportToXmlDPH_OSS(AplikaciaData)
        If Me.JeToMojPanel Then
            vExportToAll.SetSourceObject(oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            vExportToAll.SetSourceObject(MainCollection)
        End If
        vExportToAll.SpustitGenerovanie()
        If lShowAfterCreate Then vExportToAll.OtvorXml()
        vExportToAll.FinalXml()
    End Sub
    ''' <summary>
    ''' Financial statements export. It follows the DPH return steps without a recalculation check,
    ''' so the follow-up dialog always appears once the file has been placed.
    ''' </summary>
    Private Sub TlacXMLUctZav(ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)
        Dim vExportToAll As New ExportToXmlUctZav(AplikaciaData)
        If Me.JeToMojPanel Then
            vExportToAll.SetSourceObject(oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            vExportToAll.SetSourceObject(MainCollection)
        End If
        vExportToAll.RozhodniAkyXml(lAke, lNeprepisuj)

        If lShowAfterCreate Then vExportToAll.otvorTargetXml()
        vExportToAll.PrelozDoCielovehoAdresare(False)
        Dim DialogStyriMoznosti As New ObneDor.Fw.Win.DialogStyriMoznosti("Vyberte možnosť", " ")
        If DialogStyriMoznosti.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Select Case DialogStyriMoznosti.Stav
                Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cislouno
                    ' Same folder-opening branch as the DPH exports, using this exporter's final
                    ' path.
                    Dim xoFileInfo As New IO.FileInfo(vExportToAll.VyslednaCielovaCesta)
                    Dim xoProc As New Process
                    xoProc.StartInfo.UseShellExecute = True
                    xoProc.StartInfo.FileName = xoFileInfo.DirectoryName
                    xoProc.Start()
                Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cisloDva
                    Dim vsubor As String = "UZPODv14=" + vExportToAll.VyslednaCielovaCesta

                    ' Form code UZPODv14 and the path are passed to the filing client as its query
                    ' string.
                    ObneDor.Fw.Base.Systemove.OtvorLink("https://edane.financnasprava.sk/win/prod/install/DRSR.Win.DP.DRKlient.application" & "?" & vsubor)
                Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cisloTri
                    ObneDor.Fw.Base.Systemove.OtvorLink("https://www.financnasprava.sk/")
            End Select

        End If
    End Sub
    ''' <summary>
    ''' Export for the DPPO_DanovePriznanie node. It follows the same steps as TlacXMLUctZav,
    ''' including the unconditional follow-up dialog, and uses form code DPPOv22.
    ''' </summary>
    Private Sub TlacXMLDPPO(ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)
        Dim vExportToAll As New ExportToXmlDanovePriznanie(AplikaciaData)
        If Me.JeToMojPanel Then
            vExportToAll.SetSourceObject(oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            vExportToAll.SetSourceObject(MainCollection)
        End If
        vExportToAll.RozhodniAkyXml(lAke, lNeprepisuj)

        If lShowAfterCreate Then vExportToAll.otvorTargetXml()
        vExportToAll.PrelozDoCielovehoAdresare(False)
        Dim DialogStyriMoznosti As New ObneDor.Fw.Win.DialogStyriMoznosti("Vyberte možnosť", " ")
        If DialogStyriMoznosti.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Select Case DialogStyriMoznosti.Stav
                Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cislouno
                    Dim xoFileInfo As New IO.FileInfo(vExportToAll.VyslednaCielovaCesta)
                    Dim xoProc As New Process
                    xoProc.StartInfo.UseShellExecute = True
                    xoProc.StartInfo.FileName = xoFileInfo.DirectoryName
                    xoProc.Start()
                Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cisloDva
                    Dim vsubor As String = ""
                    Dim nastala As Boolean = True

                    vsubor = "DPPOv22=" + vExportToAll.VyslednaCielovaCesta

                    ' Starts the filing client with the DPPOv22 code and the final path.
                    ObneDor.Fw.Base.Systemove.OtvorLink("https://edane.financnasprava.sk/win/prod/install/DRSR.Win.DP.DRKlient.application" & "?" & vsubor)
                Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cisloTri
                    ObneDor.Fw.Base.Systemove.OtvorLink("https://www.financnasprava.sk/")
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Export for the Dzmv_Dzmv node. It builds the file with the SpustitGenerovanie, OtvorXml and
    ''' FinalXml sequence used for OSS. It then offers the same follow-up dialog as the other
    ''' exports, reading the path from VyslednaCielovaCesta after FinalXml.
    ''' </summary>
    Private Sub TlacXMLDMV(ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)
        Dim vExportToAll As New ExportToXmlDmv(AplikaciaData)
        If Me.JeToMojPanel Then
            vExportToAll.SetSourceObject(oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            vExportToAll.SetSourceObject(MainCollection)
        End If
        vExportToAll.SpustitGenerovanie()
        If lShowAfterCreate Then vExportToAll.OtvorXml()
        vExportToAll.FinalXml()


        Dim DialogStyriMoznosti As New ObneDor.Fw.Win.DialogStyriMoznosti("Vyberte možnosť", " ")
        If DialogStyriMoznosti.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Select Case DialogStyriMoznosti.Stav
                Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cislouno
                    Dim xoFileInfo As New IO.FileInfo(vExportToAll.VyslednaCielovaCesta)
                    Dim xoProc As New Process
                    xoProc.StartInfo.UseShellExecute = True
                    xoProc.StartInfo.FileName = xoFileInfo.DirectoryName
                    xoProc.Start()
                Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cisloDva
                    ' Form code DMV-20 and the path form the filing client's query string.
                    Dim vsubor As String = "DMV-20=" + vExportToAll.VyslednaCielovaCesta

                    ObneDor.Fw.Base.Systemove.OtvorLink("https://edane.financnasprava.sk/win/prod/install/DRSR.Win.DP.DRKlient.application" & "?" & vsubor)
                Case ObneDor.Fw.Win.DialogStyriMoznosti.eStav.cisloTri
                    ObneDor.Fw.Base.Systemove.OtvorLink("https://www.financnasprava.sk/")
            End Select

        End If
    End Sub
    ''' <summary>
    ''' Fills MainCollection from the form's selections and returns True. It returns False without
    ''' touching MainCollection when the call comes from the node's own panel, because that panel is
    ''' then the data source; HlavnaKniha_Kniha is always built here. The period range is assigned
    ''' to Uow.ParamObjekt before any collection is created on Uow.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Dim ret As Boolean = True
        Dim vSelected As XPObjectObneDor
        Dim vSelectedCrit As CriteriaOperator


        Dim vZoznamAnalytychUctov As New List(Of String)
        Dim vZoznamObdobi As New List(Of Integer)

        ' Both lists are read for every node. The period list feeds the unit of work; the account
        ' list is used only by the main ledger branch.
        vZoznamAnalytychUctov = DajZoznamUctov()
        vZoznamObdobi = DajZoznamObdobi()
        Dim mod_ = vZoznamObdobi.Count
        ' Only the first and last entries are used, as a range: periods [3, 4, 5] give 3 to 5, and
        ' [7] gives 7 to 7. An empty list, which DajZoznamObdobi can return, makes Item(0) throw.
        Dim oParamObdobia = New ParametreObdobiaPreUow(vZoznamObdobi.Item(0), vZoznamObdobi.Item(mod_ - 1))
        Uow.ParamObjekt = oParamObdobia

        ' MaHodnotu guards the cast, so an empty lookup leaves vSelected unset.
        If MaHodnotu(BGridLookUpEditXno1.EditValue) Then
            vSelected = CType(BGridLookUpEditXno1.EditValue, XPObjectObneDor)
            If vSelected IsNot Nothing Then vSelectedCrit = CriteriaOperator.Parse("Oid = ?   ", vSelected.Oid)
        End If
        ' This is the same condition PoShowGroup uses to bind the lookup. The cases below
        ' therefore read a lookup that was filled for the same node. Plain Or evaluates both
        ' sides, and both only read state.
        If Not MyBase.JeToMojPanel Or Me.oTlacakTree.ParentIndex = CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Kniha) Then
            Select Case oTlacakTree.ParentIndex
                Case eTlacakTreeItemPuVystupy.Pokladna_NovyDoklad, _
                     eTlacakTreeItemPuVystupy.Pokladna_Deník, _
                     eTlacakTreeItemPuVystupy.Pokladna_PoUctoch, _
                     eTlacakTreeItemPuVystupy.Pokladna_Kniha, _
                     eTlacakTreeItemPuVystupy.Pokladna_NovyDokladCM, _
                     eTlacakTreeItemPuVystupy.Pokladna_DokladDMPolozkovo

                    ' Each document-based node gets a collection of its persistent type on Uow
                    ' that holds only the object picked in the lookup. Reports and exports built
                    ' from it therefore see a single document.
                    TypCollection = GetType(tPokladnicnyDoklad)
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                    MainCollection.Add(BGridLookUpEditXno1.EditValue)
                Case eTlacakTreeItemPuVystupy.Banka_NovyDoklad, _
                    eTlacakTreeItemPuVystupy.Banka_PoUctoch
                    ' Both bank nodes use tBankovyDoklad, the type the lookup was bound to in
                    ' PoShowGroup.
                    TypCollection = GetType(tBankovyDoklad)
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                    MainCollection.Add(BGridLookUpEditXno1.EditValue)

                Case eTlacakTreeItemPuVystupy.dph_PokladnicnyDoklad, _
                     eTlacakTreeItemPuVystupy.dph_PokladnicnyDokladVsetky, _
                    eTlacakTreeItemPuVystupy.dph_PokladnicnyDokladVsetkyOsetreny
                    ' DPH return nodes, including the XML node, use tDphVykaz.
                    TypCollection = GetType(tDphVykaz)
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                    MainCollection.Add(BGridLookUpEditXno1.EditValue)

                Case eTlacakTreeItemPuVystupy.dph_KontrolnyVykaz, _
                    eTlacakTreeItemPuVystupy.dph_KontrolnyVykazVsetky, _
                      eTlacakTreeItemPuVystupy.dph_KontrolnyVykazVsetkyOsetreny
                    ' Control statement nodes, including the XML node, use tKontrolnyVykaz.
                    TypCollection = GetType(tKontrolnyVykaz)
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                    MainCollection.Add(BGridLookUpEditXno1.EditValue)


                Case eTlacakTreeItemPuVystupy.dph_SuhrnnyVykaz, _
                     eTlacakTreeItemPuVystupy.dph_SuhrnnyVykazVsetkyOsetreny
                    TypCollection = GetType(tSuhrnnyVykaz)
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                    MainCollection.Add(BGridLookUpEditXno1.EditValue)

                Case eTlacakTreeItemPuVystupy.dph_OSVvykaz
                    TypCollection = GetType(tOssVykaz)
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                    MainCollection.Add(BGridLookUpEditXno1.EditValue)

                Case eTlacakTreeItemPuVystupy.Dennik_Davka, _
                     eTlacakTreeItemPuVystupy.Dennik_DennikNaUcte, _
                     eTlacakTreeItemPuVystupy.Dennik_RozpadUctu
                    TypCollection = GetType(tDennik)
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                    MainCollection.Add(BGridLookUpEditXno1.EditValue)

                Case eTlacakTreeItemPuVystupy.HlavnaKniha_Opis, _
                     eTlacakTreeItemPuVystupy.HlavnaKniha_Kniha, _
                     eTlacakTreeItemPuVystupy.HlavnaKniha_Rozsirena, _
                     eTlacakTreeItemPuVystupy.HlavnaKniha_Rocna

                    ' The main ledger ignores the lookup. Its rows come from every account that
                    ' DajZoznamUctov returns, loaded by VypocetPohybyNaUctoch into the collection
                    ' created here.
                    TypCollection = GetType(tHlavnaKniha)
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                    VypocetPohybyNaUctoch(vZoznamAnalytychUctov)
                Case eTlacakTreeItemPuVystupy.UctovaZavierka
                    TypCollection = GetType(tUctZavVykaz)
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                    MainCollection.Add(BGridLookUpEditXno1.EditValue)

                Case eTlacakTreeItemPuVystupy.DPPO_DanovePriznanie
                    TypCollection = GetType(tDanovePriznanieVykaz)
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                    MainCollection.Add(BGridLookUpEditXno1.EditValue)

                ' The XML node and the report node for DzMV share the tDmvVykaz type and the
                ' picked object.
                Case eTlacakTreeItemPuVystupy.Dzmv_Dzmv, eTlacakTreeItemPuVystupy.Dzmv
                    TypCollection = GetType(tDmvVykaz)
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                    MainCollection.Add(BGridLookUpEditXno1.EditValue)

            End Select
        Else
            ' The caller's own panel supplies the data, so MainCollection is left as it was.
            ret = False
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Adds main ledger rows for the given account codes to MainCollection, which the caller must
    ''' already have created on Uow. The LINQ query returns only Oids sorted by account code, and
    ''' each row is then fetched by Oid through Uow. MainCollection therefore ends up in account
    ''' order: accounts [311, 211] put 211's rows before 311's. An empty list adds nothing.
    ''' </summary>
    Public Sub VypocetPohybyNaUctoch(ByVal lZoznamUctov As List(Of String))
        Dim HlKnUctu As tHlavnaKniha
        Dim vLHotoTamMa = (From a In New XPQuery(Of tHlavnaKniha)(Uow)
                Where lZoznamUctov.Contains(a.Ucet.Ucet)
                Order By a.Ucet.Ucet Select a.Oid).ToList()
        For Each Gid In vLHotoTamMa
            HlKnUctu = Uow.FindObject(Of tHlavnaKniha)(CriteriaOperator.Parse("Oid = ?", Gid))
            MainCollection.Add(HlKnUctu)
        Next
    End Sub

    ''' <summary>
    ''' Main ledger nodes always pass, because they rely on the account and period pickers rather
    ''' than the lookup. Other nodes need a lookup value unless they are called from their own
    ''' panel. Without one, the user is warned to pick the document the output file is built from,
    ''' and printing is refused.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If Me.oTlacakTree.Index = eTlacakTreeItemPuVystupy.HlavnaKniha_Opis Or _
            Me.oTlacakTree.Index = eTlacakTreeItemPuVystupy.HlavnaKniha_Kniha Or _
            Me.oTlacakTree.Index = eTlacakTreeItemPuVystupy.HlavnaKniha_Rozsirena Or _
            Me.oTlacakTree.Index = eTlacakTreeItemPuVystupy.HlavnaKniha_Rocna Then
            Return True
        End If


        If Not MyBase.JeToMojPanel Then
            If Not MaHodnotu(BGridLookUpEditXno1.EditValue) Then
                ObneDor.Fw.Win.Info.Vystraha("Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns the values of the checked accounts, or of every account when none is checked, and
    ''' drops empty values. For items 211, 311 and 321, checking only 311 gives [311], and checking
    ''' none gives all three. The empty placeholder that PoShowGroup adds when there are no accounts
    ''' yields an empty list.
    ''' </summary>
    Private Function DajZoznamUctov() As List(Of String)
        Dim ret As New List(Of String)

        For Each Entry As Object In BCheckedComboBoxEditUcet.Properties.Items

            ' Entry is late bound and its CheckState is converted to Boolean, so any state other
            ' than Unchecked counts as checked. The count of checked values is recomputed on every
            ' pass through the loop.
            If Entry.CheckState Or BCheckedComboBoxEditUcet.Properties.GetItems.GetCheckedValues.Count = 0 Then
                Dim Ucet As String = Entry.Value.ToString
                If Not String.IsNullOrEmpty(Ucet) Then
                    ret.Add(Ucet)
                End If
            End If
        Next

        Return ret

    End Function
    ''' <summary>
    ''' Turns the period picker's mode into the list of period numbers that PripravMainKolekciu
    ''' reduces to a first-to-last range.
    ''' </summary>
    Private Function DajZoznamObdobi() As List(Of Integer)
        Dim ret As New List(Of Integer)
        Dim sposobVyberu = Me.UPanelVyberObdobia1.GetSposobVyberuObdobia

        Select Case sposobVyberu

            ' A chosen period or the current one gives a one-element list.
            Case eSposobVyberuObdobia.Vybrane, eSposobVyberuObdobia.Aktualne
                ret.Add(Me.UPanelVyberObdobia1.VybraneObdobie)
            Case eSposobVyberuObdobia.Vsetky
                ' All periods: 1 to 12 in a calendar year, otherwise 1 to the year's PocetObdobi,
                ' such as 1 to 13.
                If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    For i As Integer = 1 To 12
                        ret.Add(i)
                    Next
                Else
                    For i As Integer = 1 To Uow.AplikaciaData.ROT.AppRok.PocetObdobi
                        ret.Add(i)
                    Next
                End If
            Case eSposobVyberuObdobia.Interval
                If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    ' Calendar year: only the months of the two interval dates are used. For
                    ' example, 15 March to 20 May gives [3, 4, 5]. An end month earlier than the
                    ' start month gives an empty list.
                    Dim mesiacOd As Integer = Me.UPanelVyberObdobia1.VybranyIntervalOd.Month
                    Dim mesiacDo As Integer = Me.UPanelVyberObdobia1.VybranyIntervalDo.Month
                    For i = mesiacOd To mesiacDo
                        ret.Add(i)
                    Next
                Else
                    Dim obdobieOd As Integer
                    Dim obdobieDo As Integer
                    ' Non-calendar year: each interval date is converted to a period number. If
                    ' either conversion fails, the list is returned as it stands, still empty, so
                    ' the caller's Item(0) throws.
                    If Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(Me.UPanelVyberObdobia1.VybranyIntervalOd, obdobieOd) = False Then Return ret
                    If Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(Me.UPanelVyberObdobia1.VybranyIntervalDo, obdobieDo) = False Then Return ret

                    ' For example, dates falling in periods 2 and 4 give [2, 3, 4].
                    For i = obdobieOd To obdobieDo
                        ret.Add(i)
                    Next
                End If
            ' Any other selection mode falls back to the single chosen period.
            Case Else
                ret.Add(Me.UPanelVyberObdobia1.VybraneObdobie)
        End Select

        Return ret
    End Function

    ''' <summary>
    ''' Filters the prepared report's data source by the currency of each document's cash desk. The
    ''' new collection is built on the report's own unit of work, so the objects taken from the
    ''' report's data source belong to the same session as the collection they are added to.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        Dim vNewCollection = New XPCollectionSunDisplay(Me.rpt.rpt.uow, GetType(tPokladnicnyDoklad), False)

        Select Case Me.oTlacakTree.ParentIndex
            Case eTlacakTreeItemPuVystupy.Pokladna_NovyDoklad, _
                eTlacakTreeItemPuVystupy.Pokladna_DokladVsetko, _
                eTlacakTreeItemPuVystupy.Pokladna_DokladDMPolozkovo
                ' The data source may hold documents or document items, checked by the
                ' collection's class type; for items, the parent document is added instead.
                ' Documents whose desk is Devizova are left out for these nodes: three documents,
                ' one of them from such a desk, leave two.
                If CType(CType(Me.rpt.rpt, XtraReportBase).DataSource, XPCollectionSunDisplay).ObjectClassInfo.ClassType Is GetType(tPokladnicnyDoklad) Then
                    For Each PokDok As tPokladnicnyDoklad In CType(Me.rpt.rpt, XtraReportBase).DataSource
                        If PokDok.Pokladna.Devizova Then Continue For
                        vNewCollection.Add(PokDok)
                    Next
                ElseIf CType(CType(Me.rpt.rpt, XtraReportBase).DataSource, XPCollectionSunDisplay).ObjectClassInfo.ClassType Is GetType(tPokladnicnyDokladPol) Then
                    For Each PokDokPol As tPokladnicnyDokladPol In CType(Me.rpt.rpt, XtraReportBase).DataSource
                        If PokDokPol.PokladnaDoklad.Pokladna.Devizova Then Continue For
                        vNewCollection.Add(PokDokPol.PokladnaDoklad)
                    Next
                End If
                ' An empty result only shows a notice that the selected documents are in a foreign
                ' currency. The empty collection still replaces the data source, so the report
                ' prints nothing.
                If vNewCollection.Count = 0 Then ObneDor.Fw.Win.Info.Oznam("Vybrané doklady sú v cudzej mene.")
                CType(Me.rpt.rpt, XtraReportBase).DataSource = vNewCollection

            ' For document sources, the foreign-currency variant keeps only the documents whose
            ' desk is Devizova. The notice below fires when none are.
            Case eTlacakTreeItemPuVystupy.Pokladna_NovyDokladCM
                If CType(CType(Me.rpt.rpt, XtraReportBase).DataSource, XPCollectionSunDisplay).ObjectClassInfo.ClassType Is GetType(tPokladnicnyDoklad) Then
                    For Each PokDok As tPokladnicnyDoklad In CType(Me.rpt.rpt, XtraReportBase).DataSource
                        If PokDok.Pokladna.Devizova Then vNewCollection.Add(PokDok)
                    Next
                ElseIf CType(CType(Me.rpt.rpt, XtraReportBase).DataSource, XPCollectionSunDisplay).ObjectClassInfo.ClassType Is GetType(tPokladnicnyDokladPol) Then
                    For Each PokDokPol As tPokladnicnyDokladPol In CType(Me.rpt.rpt, XtraReportBase).DataSource
                        If PokDokPol.PokladnaDoklad.Pokladna.Devizova Then Continue For
                        vNewCollection.Add(PokDokPol.PokladnaDoklad)
                    Next
                End If
                If vNewCollection.Count = 0 Then ObneDor.Fw.Win.Info.Oznam("Vybrané doklady nie sú v cudzej mene.")
                CType(Me.rpt.rpt, XtraReportBase).DataSource = vNewCollection

            ' Other nodes keep the report's data source unchanged.
            Case Else
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Prepares the form each time the node's group is shown, after the base has done its part. It
    ''' opens a fresh unit of work, sets the lookup caption for the node, chooses which pickers are
    ''' visible and binds the lookup or fills the account list.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        Dim vHKQuery = New XPQuery(Of tHlavnaKniha)(Uow)
        MyBase.PoShowGroup()
        ' A new unit of work replaces the one from the constructor or from the previous node. The
        ' lookup sources bound below, and PripravMainKolekciu later, use this one.
        Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        Select Case Me.oTlacakTree.ParentIndex
            Case CInt(eTlacakTreeItemPuVystupy.Pokladna_NovyDoklad), CInt(eTlacakTreeItemPuVystupy.Pokladna_Deník), _
                    CInt(eTlacakTreeItemPuVystupy.Pokladna_PoUctoch), CInt(eTlacakTreeItemPuVystupy.Pokladna_Kniha), _
                    CInt(eTlacakTreeItemPuVystupy.Pokladna_NovyDokladCM), CInt(eTlacakTreeItemPuVystupy.Pokladna_DokladDMPolozkovo)
                LayoutControlItemPuVykaz.Text = "Výber pokladničného dokladu"
            Case CInt(eTlacakTreeItemPuVystupy.Banka_NovyDoklad), CInt(eTlacakTreeItemPuVystupy.Banka_PoUctoch)
                LayoutControlItemPuVykaz.Text = "Výber bankového dokladu"
            Case CInt(eTlacakTreeItemPuVystupy.dph_PokladnicnyDokladVsetky), CInt(eTlacakTreeItemPuVystupy.dph_PokladnicnyDokladVsetkyOsetreny), _
                CInt(eTlacakTreeItemPuVystupy.dph_PokladnicnyDoklad)
                LayoutControlItemPuVykaz.Text = "Výber DPH výkazu"
            Case CInt(eTlacakTreeItemPuVystupy.dph_KontrolnyVykaz), CInt(eTlacakTreeItemPuVystupy.dph_KontrolnyVykazVsetky), _
                    CInt(eTlacakTreeItemPuVystupy.dph_KontrolnyVykazVsetkyOsetreny)
                LayoutControlItemPuVykaz.Text = "Výber Kontrolného výkazu"
            Case CInt(eTlacakTreeItemPuVystupy.dph_SuhrnnyVykaz), CInt(eTlacakTreeItemPuVystupy.dph_SuhrnnyVykazVsetkyOsetreny)
                LayoutControlItemPuVykaz.Text = "Výber Súhrnného výkazu"
            Case CInt(eTlacakTreeItemPuVystupy.dph_OSVvykaz)
                LayoutControlItemPuVykaz.Text = "Výber Oss výkazu"
            Case CInt(eTlacakTreeItemPuVystupy.Dennik_Davka), CInt(eTlacakTreeItemPuVystupy.Dennik_DennikNaUcte), CInt(eTlacakTreeItemPuVystupy.Dennik_RozpadUctu)
                LayoutControlItemPuVykaz.Text = "Výber denníkovej položky"
            Case CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Opis), CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Kniha), _
                    CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Rozsirena), CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Rocna)
                LayoutControlItemPuVykaz.Text = "Výber účtu hlavnej knihy"
            Case CInt(eTlacakTreeItemPuVystupy.UctovaZavierka)
                LayoutControlItemPuVykaz.Text = "Výber Účtovnej závierky"
            Case eTlacakTreeItemPuVystupy.Dzmv
                LayoutControlItemPuVykaz.Text = "Výber DzMV"
        End Select

        ' Defaults: the document lookup is shown and the account and period pickers are hidden.
        ' Only the main ledger branch below reverses this.
        LayoutControlItemPuVykaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        BLayoutControlItemUcet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        BLayoutControlItemVyberObdobia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        ' Lookup binding is needed only when data does not come from the node's own panel, plus
        ' for HlavnaKniha_Kniha. Otherwise the lookup's content is hidden, because the panel
        ' supplies the data.
        If Not MyBase.JeToMojPanel Or Me.oTlacakTree.ParentIndex = CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Kniha) Then
            Dim vCriteria As CriteriaOperator = Nothing
            Dim vXPSSC As XPServerCollectionSourceSun = Nothing
            Select Case Me.oTlacakTree.ParentIndex
                Case CInt(eTlacakTreeItemPuVystupy.Pokladna_NovyDoklad), CInt(eTlacakTreeItemPuVystupy.Pokladna_NovyDokladCM), CInt(eTlacakTreeItemPuVystupy.Pokladna_Deník), CInt(eTlacakTreeItemPuVystupy.Pokladna_DokladDMPolozkovo),
                        CInt(eTlacakTreeItemPuVystupy.Pokladna_Kniha), CInt(eTlacakTreeItemPuVystupy.Pokladna_PoUctoch)

                    ' vCriteria stays Nothing, so the lookup offers every record of the type
                    ' without a filter. BindXpoGridLookup receives Popis and the listed property
                    ' paths, which differ per document type.
                    vXPSSC = New XPServerCollectionSourceSun(Uow, GetType(tPokladnicnyDoklad), vCriteria, False)
                    BindXpoGridLookup(BGridLookUpEditXno1, "Popis", vXPSSC, String.Empty, New String() {"CisloDokladu", "Datum", "Pokladna.Cislo", "DruhDokladu.Druh", "Prijem", "Vydaj"}, Nothing, 0, "")
                Case CInt(eTlacakTreeItemPuVystupy.Banka_NovyDoklad), CInt(eTlacakTreeItemPuVystupy.Banka_PoUctoch)
                    vXPSSC = New XPServerCollectionSourceSun(Uow, GetType(tBankovyDoklad), vCriteria, False)
                    BindXpoGridLookup(BGridLookUpEditXno1, "Popis", vXPSSC, String.Empty, New String() {"CisloDokladu", "Datum", "Banka.Cislo", "DruhDokladu.Druh", "Kredit", "Debet"}, Nothing, 0, "")
                Case CInt(eTlacakTreeItemPuVystupy.dph_PokladnicnyDokladVsetky), CInt(eTlacakTreeItemPuVystupy.dph_PokladnicnyDokladVsetkyOsetreny), _
                        CInt(eTlacakTreeItemPuVystupy.dph_PokladnicnyDoklad)
                    ' The DPH return lookup lists Popis, Rok and DanovaPovinnost.
                    vXPSSC = New XPServerCollectionSourceSun(Uow, GetType(tDphVykaz), vCriteria, False)
                    BindXpoGridLookup(BGridLookUpEditXno1, "Popis", vXPSSC, String.Empty, New String() {"Popis", "Rok", "DanovaPovinnost"}, Nothing, 0, "")
                Case CInt(eTlacakTreeItemPuVystupy.dph_KontrolnyVykaz), CInt(eTlacakTreeItemPuVystupy.dph_KontrolnyVykazVsetky), _
                        CInt(eTlacakTreeItemPuVystupy.dph_KontrolnyVykazVsetkyOsetreny)
                    vXPSSC = New XPServerCollectionSourceSun(Uow, GetType(tKontrolnyVykaz), vCriteria, False)
                    BindXpoGridLookup(BGridLookUpEditXno1, "Popis", vXPSSC, String.Empty, New String() {"Popis", "Rok"}, Nothing, 0, "")
                Case CInt(eTlacakTreeItemPuVystupy.dph_SuhrnnyVykaz), CInt(eTlacakTreeItemPuVystupy.dph_SuhrnnyVykazVsetkyOsetreny)
                    vXPSSC = New XPServerCollectionSourceSun(Uow, GetType(tSuhrnnyVykaz), vCriteria, False)
                    BindXpoGridLookup(BGridLookUpEditXno1, "Popis", vXPSSC, String.Empty, New String() {"Popis", "Rok"}, Nothing, 0, "")
                Case CInt(eTlacakTreeItemPuVystupy.dph_OSVvykaz)
                    vXPSSC = New XPServerCollectionSourceSun(Uow, GetType(tOssVykaz), vCriteria, False)
                    BindXpoGridLookup(BGridLookUpEditXno1, "Popis", vXPSSC, String.Empty, New String() {"Popis", "Rok"}, Nothing, 0, "")
                Case CInt(eTlacakTreeItemPuVystupy.Dennik_DennikNaUcte), CInt(eTlacakTreeItemPuVystupy.Dennik_Davka), CInt(eTlacakTreeItemPuVystupy.Dennik_RozpadUctu)
                    ' The journal lookup lists document number, item, document kind and both
                    ' amount sides.
                    vXPSSC = New XPServerCollectionSourceSun(Uow, GetType(tDennik), vCriteria, False)
                    BindXpoGridLookup(BGridLookUpEditXno1, "Popis", vXPSSC, String.Empty, New String() {"CisloDokladu", "Polozka", "DruhDokladu.Druh", "MaDat", "Dal"}, Nothing, 0, "")

                Case CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Opis), CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Kniha), CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Rozsirena), CInt(eTlacakTreeItemPuVystupy.HlavnaKniha_Rocna)
                    ' The main ledger swaps the pickers: the lookup is hidden, and the account and
                    ' period pickers are shown for DajZoznamUctov and DajZoznamObdobi to read.
                    LayoutControlItemPuVykaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    BLayoutControlItemUcet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    BLayoutControlItemVyberObdobia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    ' Collects the distinct non-empty account codes of all main ledger rows. The
                    ' account picker is then filled with them sorted by code.
                    Dim PolozkyHKnihy = (From hk In vHKQuery Where hk.Ucet IsNot Nothing AndAlso Not String.IsNullOrEmpty(hk.Ucet.Ucet) Group By Ucet = hk.Ucet Into hkg = Group Select New With {Ucet.Ucet} Distinct).ToList()

                    For Each item In PolozkyHKnihy.OrderBy(Function(x) x.Ucet)
                        If Not String.IsNullOrEmpty(item.Ucet) Then BCheckedComboBoxEditUcet.Properties.Items.Add(item.Ucet)
                    Next
                    ' A placeholder empty item keeps the list from being empty. DajZoznamUctov
                    ' skips it because its value is empty.
                    If BCheckedComboBoxEditUcet.Properties.Items.Count = 0 Then
                        BCheckedComboBoxEditUcet.Properties.Items.Add(String.Empty)
                    End If
                    ' When a panel is present, the account of its first selected row, or of the
                    ' focused row when nothing is selected, is checked in advance. Printing from
                    ' the ledger panel therefore starts with that account.
                    If oTlacakParametreEcoSun.Panel IsNot Nothing Then
                        Dim hk As tHlavnaKniha
                        If oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows().Count = 0 Then
                            hk = oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle)
                        Else
                            hk = oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows()(0))
                        End If
                        Dim mojUcetovaPolozka As DevExpress.XtraEditors.Controls.CheckedListBoxItem
                        Dim index = BCheckedComboBoxEditUcet.Properties.GetItems().IndexOf(hk.Ucet.Ucet)
                        ' Získať referenciu na konkrétnu položku pomocou indexu
                        mojUcetovaPolozka = BCheckedComboBoxEditUcet.Properties.GetItems()(index)
                        ' Nastaviť jej hodnotu CheckState na Checked
                        mojUcetovaPolozka.CheckState = CheckState.Checked
                    End If

                Case CInt(eTlacakTreeItemPuVystupy.UctovaZavierka)
                    ' Financial statements and DzMV lookups list Popis and the period range from
                    ' ObdobieOd to ObdobieDo.
                    vXPSSC = New XPServerCollectionSourceSun(Uow, GetType(tUctZavVykaz), vCriteria, False)
                    BindXpoGridLookup(BGridLookUpEditXno1, "Popis", vXPSSC, String.Empty, New String() {"Popis", "ObdobieOd", "ObdobieDo"}, Nothing, 0, "")
                Case CInt(eTlacakTreeItemPuVystupy.Dzmv)
                    vXPSSC = New XPServerCollectionSourceSun(Uow, GetType(tDmvVykaz), vCriteria, False)
                    BindXpoGridLookup(BGridLookUpEditXno1, "Popis", vXPSSC, String.Empty, New String() {"Popis", "ObdobieOd", "ObdobieDo"}, Nothing, 0, "")

            End Select
        Else
            ' The calling panel supplies the data, so only the lookup's content is hidden while
            ' its layout item stays visible.
            LayoutControlItemPuVykaz.ContentVisible = False
        End If
    End Sub

End Class
End Namespace
