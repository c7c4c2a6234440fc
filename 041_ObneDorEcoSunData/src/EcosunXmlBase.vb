Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Bázová trieda pre ECOSUN XML operácie (import/export)
''' </summary>
''' <remarks>
''' <para>Poskytuje spoločné vlastnosti a metódy pre XML import/export operácie:</para>
''' <list type="bullet">
'''   <item>Validácia vstupných parametrov</item>
'''   <item>Inicializácia adresárov pre logy a XML súbory</item>
'''   <item>Progress bar pre GUI mód</item>
'''   <item>Notifikácie a logovanie</item>
'''   <item>Správa adresárov (import/export, ok/zle podadresáre)</item>
''' </list>
''' </remarks>
Public Class EcosunXmlBase

    ''' <summary>
    ''' Referencia na aplikačné dátové rozhranie
    ''' </summary>
    Protected Property ADE As AplikaciaDataEcosun

    ''' <summary>
    ''' Podporované typy dokladov pre XML výmenu (vstupný a výstupný typ pohybu)
    ''' </summary>
    Public Shared ReadOnly Property PodporovaneTypy As List(Of (Type As Type, VstupnyTyp As eTpoh, VystupnyTyp As eTpoh, Nazov As String))
        Get
            ' Each read builds a new list, so changes made to the returned list are not kept. The
            ' output type of every row is the input type of another row (VE and PE, OD_PFV and
            ' OV_PFD), so the pairs stay symmetric; keep them so when adding a row.
            Return New (Type As Type, VstupnyTyp As eTpoh, VystupnyTyp As eTpoh, Nazov As String)() {
                (GetType(tDokladVE), eTpoh.VE, eTpoh.PE, "FA/DL vystavené"),
                (GetType(tDokladPE), eTpoh.PE, eTpoh.VE, "FA/DL došlé"),
                (GetType(tDokladODPFV), eTpoh.OD_PFV, eTpoh.OV_PFD, "OBJ došlé/PF vystavené"),
                (GetType(tDokladOVPFD), eTpoh.OV_PFD, eTpoh.OD_PFV, "OBJ vystavené/PF došlé")
              }.ToList()
        End Get
    End Property


    ''' <summary>
    ''' Druh XML operácie (export/import rôznych modulov)
    ''' </summary>
    Protected ReadOnly Property DruhOperacie As eEcosunXmlDruhOperacie

    ''' <summary>
    ''' Zoznam typov záznamov na spracovanie
    ''' </summary>
    Protected ReadOnly Property TypyZaznamov As List(Of Type)

    ''' <summary>
    ''' Objekt s parametrami pre XML spracovanie
    ''' </summary>
    Protected Property Parametre As EcosunXmlStruktury.EcosunXmlParametre

    ''' <summary>
    ''' Indikátor, či je operácia spustená z GUI (je to z dôvodu volania metód ProgressBarInit, ProgressBarUpdate a InitProgressClose)
    ''' </summary>
    Protected ReadOnly Property SpusteneCezGui As Boolean

    ''' <summary>
    ''' Akcia pre inicializáciu progress baru v GUI režime
    ''' </summary>
    Protected FuncZobrazProgressbarZDatInit As Action(Of String, Integer) = Nothing

    ''' <summary>
    ''' Akcia pre aktualizáciu progress baru v GUI režime
    ''' </summary>
    Protected FuncZobrazProgressbarZDatUpdate As Action(Of String, Integer) = Nothing

    ''' <summary>
    ''' Akcia pre zatvorenie progress baru v GUI režime
    ''' </summary>
    Protected FuncZobrazProgressbarZDatClose As Action = Nothing

    ''' <summary>
    ''' Vytvorí novú inštanciu EcosunXmlBase s požadovanými parametrami
    ''' </summary>
    ''' <param name="pADE">Aplikačné dátové rozhranie</param>
    ''' <param name="pDruhOperacie">Druh XML operácie</param>
    ''' <param name="pTypyZaznamov">Zoznam typov záznamov</param>
    ''' <param name="pParametre">Parametre pre spracovanie</param>
    ''' <param name="pSpusteneCezGui">Indikátor GUI režimu</param>
    ''' <param name="pProgBarInit">Akcia pre inicializáciu progress baru</param>
    ''' <param name="pProgBarUpdate">Akcia pre aktualizáciu progress baru</param>
    ''' <param name="pProgBarClose">Akcia pre zatvorenie progress baru</param>
    ''' <exception cref="Exception">Pri neplatných vstupných parametroch</exception>
    Public Sub New(pADE As AplikaciaDataEcosun,
                   pDruhOperacie As eEcosunXmlDruhOperacie,
                   pTypyZaznamov As List(Of Type),
                   pParametre As EcosunXmlStruktury.EcosunXmlParametre,
                   pSpusteneCezGui As Boolean,
                   pProgBarInit As Action(Of String, Integer),
                   pProgBarUpdate As Action(Of String, Integer),
                   pProgBarClose As Action)
        Me.ADE = pADE
        Me._DruhOperacie = pDruhOperacie
        Me._TypyZaznamov = pTypyZaznamov
        Me.Parametre = pParametre
        Me._SpusteneCezGui = pSpusteneCezGui
        Me.FuncZobrazProgressbarZDatInit = pProgBarInit
        Me.FuncZobrazProgressbarZDatUpdate = pProgBarUpdate
        Me.FuncZobrazProgressbarZDatClose = pProgBarClose
        ' Validacia must run after all properties are assigned because it reads them. It must also
        ' run before Init, so that a missing ADE gives the clear message instead of failing inside
        ' the path building.
        Me.Validacia()
        Me.Init()
    End Sub

    ''' <summary>
    ''' Druh XML operácie (export/import)
    ''' </summary>
    Public Enum eEcosunXmlDruhOperacie As Integer

        'EXPORT
        <Description("Export - všetky")>
        Export_Vsetky = 10
        ''' <summary>
        ''' Members without a value continue from the previous one, so the export block is 10 to 15.
        ''' More than four new export members would reach 20 and share a value with Import_Komplet.
        ''' Enum.ToString does not say which of two equal members it names, and the prefix checks
        ''' below depend on that name.
        ''' </summary>
        <Description("Export - aktuálny/označené")>
        Export_aktualyRespOznacene
        <Description("Export - od-do podľa dátumu")>
        Export_PodlaDatumu
        <Description("Export - od-do podľa čísiel dokladov")>
        Export_PodlaCisielDokladov
        <Description("Export - označené X")>
        Export_OzaceneX
        <Description("Export - označené V")>
        Export_OzaceneV
        ' s18d: the other version's delivery-note export 002's EcosunXmlExportImportForm names (free value in the export block)
        <Description("Export - dodacie listy")>
        Export_DodaciListy = 16

#Region "IMPORT"
        ''' <summary>
        ''' The import block starts at 20 and continues as 21 to 23.
        ''' </summary>
        <Description("Import - Kompletný (Importovať 1 k 1)")>
        Import_Komplet = 20
        <Description("Import - Kompletný (Importovať 1 k 1 - vrátane Oid)")>
        Import_KompletVrataneOid
        <Description("Import - Odberateľ/dodávateľ (Importovať ako protityp - doklad od partnera)")>
        Import_OdberatelDodavatelAkaDokladOdPartnera
        <Description("Import - Účtovný (Importovať iba údaje podstatné pre zaúčtovanie)")>
        Import_Uctovny
#End Region

        ''' <summary>
        ''' Zero is the default value of the enum, so an operation that was never set is rejected by
        ''' Validacia.
        ''' </summary>
        ' s18d: the other version's mode of 002's EcosunXmlExportImportForm that takes the selected rows of the open
        ' document windows as the documents to process
        <Description("Doklady z otvorených formulárov (aktuálne/označené)")>
        PreImportDokladovZaplnajDoStructurZOpenFormu = 30

        <Description("Neurčený")>
        Neurceny = 0
    End Enum

    ''' <summary>
    ''' Validácia vstupných parametrov konštruktora
    ''' </summary>
    ''' <exception cref="Exception">Pri neplatných vstupných parametroch</exception>
    Protected Sub Validacia()
        Dim sErr As String = GlobalDataError.VlastneErrory.NezobrazPozorNamiestoErrorAleSchovajStacktrace
        If Me.ADE Is Nothing Then
            Throw New Exception($"{sErr}AplikaciaDataEcosun nie je vyplené")
        End If

        ' Only Nothing is rejected; an empty list passes. Parametre is not checked here.
        If Me.TypyZaznamov Is Nothing Then
            Throw New Exception($"{sErr}Typ záznamu nie je špecifikovaný")
        End If

        ' Any defined kind passes, whether it is an export or an import.
        If Me.DruhOperacie = eEcosunXmlDruhOperacie.Neurceny Then
            Throw New Exception($"{sErr}Druh operácie nie je špecifikovaný")
        End If

    End Sub


    ''' <summary>
    ''' Inicializácia adresárov pre ukladanie súborov
    ''' </summary>
    Protected Sub Init()

        'Import/Export
        If Not IO.Directory.Exists(EcosunXmlBase.CestaPriecinokHistoriaOdlozeneXML(Me.ADE)) Then
            ' The base folder is created first. CreateDirectory would also create missing parent
            ' folders and does nothing if the folder already exists.
            IO.Directory.CreateDirectory(EcosunXmlBase.CestaPriecinokHistoriaOdlozeneXML(Me.ADE))
        End If

        'Export
        If Not IO.Directory.Exists(Me.CestaPriecinokHistoriaOdlozeneXML_Export()) Then
            IO.Directory.CreateDirectory(Me.CestaPriecinokHistoriaOdlozeneXML_Export())
        End If


        'Import
        If Not IO.Directory.Exists(Me.CestaPriecinokHistoriaOdlozeneXML_Import()) Then
            IO.Directory.CreateDirectory(Me.CestaPriecinokHistoriaOdlozeneXML_Import())
        End If


        'Import - Ok
        If Not IO.Directory.Exists(Me.CestaPriecinokHistoriaOdlozeneXML_Import_Ok()) Then
            ' Ok and Zle are the targets of
            ' CestaPriecinokHistoriaOdlozeneXML_Import_PresunPoImporte, so they must exist before
            ' any file is moved.
            IO.Directory.CreateDirectory(Me.CestaPriecinokHistoriaOdlozeneXML_Import_Ok())
        End If


        'Import - zle
        If Not IO.Directory.Exists(Me.CestaPriecinokHistoriaOdlozeneXML_Import_Zle()) Then
            IO.Directory.CreateDirectory(Me.CestaPriecinokHistoriaOdlozeneXML_Import_Zle())
        End If

    End Sub

    ''' <summary>
    ''' Inicializácia progress baru
    ''' </summary>
    ''' <param name="pNadpis">Nadpis progress baru</param>
    ''' <param name="pCelkom">Celkový počet položiek</param>
    Protected Sub ProgressBarInit(pNadpis As String, pCelkom As Integer)
        If SpusteneCezGui = True Then
            ' The delegates are called only in GUI mode. When SpusteneCezGui is True, all three
            ' must be set, because Validacia does not check them and a missing one throws here.
            Me.FuncZobrazProgressbarZDatInit.Invoke(pNadpis, pCelkom)
        End If
    End Sub

    ''' <summary>
    ''' Aktualizácia progress baru
    ''' </summary>
    ''' <param name="pText">Aktuálny text</param>
    ''' <param name="pPocitadlo">Aktuálna pozícia</param>
    Protected Sub ProgressBarUpdate(pText As String, pPocitadlo As Integer)
        If SpusteneCezGui = True Then
            Me.FuncZobrazProgressbarZDatUpdate.Invoke(pText, pPocitadlo)
        End If
    End Sub

    ''' <summary>
    ''' Zatvorenie progress baru
    ''' </summary>
    Protected Sub InitProgressClose()
        If SpusteneCezGui = True Then
            Me.FuncZobrazProgressbarZDatClose.Invoke()
        End If
    End Sub


    ''' <summary>
    ''' Vytvorenie a uloženie notifikácie
    ''' </summary>
    ''' <param name="pTyp">Typ notifikácie</param>
    ''' <param name="pUdalost">Typ udalosti</param>
    ''' <param name="pSprava">Správa notifikácie</param>
    Protected Sub VytvorNotifikaciu(pTyp As eUdalostZaznamuTyp,
                                    pUdalost As eUdalostZaznamu,
                                    pSprava As String)
        ' The message is sent to the users listed in the global settings for general
        ' notifications.
        Dim objNotifikacia = tUdalostZaznam.VytvorAUlozNotifikaciu(Me.ADE, True, pTyp, pUdalost, String.Empty, pSprava, ADE.Nastavenia.Global.PouzivateliaPreVseobecneNotifikacie)
    End Sub

    ''' <summary>
    ''' Logovanie správy
    ''' </summary>
    ''' <param name="text">Správa na zalogovanie</param>
    Protected Sub Log(text As String)
        ' A logger is opened and disposed for every message. The log name contains the operation
        ' kind, so each kind writes its own log into the base history folder.
        Using objLogger As IFileLogger = Logger.GetLogger(Me.ADE, $"Ecosun_XML_{Me.DruhOperacie.ToString()}", False, False, True, "txt", EcosunXmlBase.CestaPriecinokHistoriaOdlozeneXML(Me.ADE))
            objLogger.ReportInfo(text)
        End Using
    End Sub

    ''' <summary>
    ''' Vráti cestu základného priečinku pre históriu XML operácií
    ''' </summary>
    ''' <param name="pADE">Aplikačné dátové rozhranie</param>
    ''' <returns>Cesta k priečinku</returns>
    Public Shared Function CestaPriecinokHistoriaOdlozeneXML(pADE As AplikaciaDataEcosun) As String
        ' All export and import folders sit under the application log folder.
        Return IO.Path.Combine(pADE.Cesty.LogDir, "Ecosun Xml export import")
    End Function

    ''' <summary>
    ''' Vráti cestu priečinka pre export XML súborov
    ''' </summary>
    ''' <returns>Cesta k priečinku</returns>
    Protected Function CestaPriecinokHistoriaOdlozeneXML_Export() As String
        Return IO.Path.Combine(CestaPriecinokHistoriaOdlozeneXML(Me.ADE), "Export")
    End Function

    ''' <summary>
    ''' Vráti cestu priečinka pre import XML súborov
    ''' </summary>
    ''' <returns>Cesta k priečinku</returns>
    Protected Function CestaPriecinokHistoriaOdlozeneXML_Import() As String
        Return IO.Path.Combine(CestaPriecinokHistoriaOdlozeneXML(Me.ADE), "Import")
    End Function

    ''' <summary>
    ''' Vráti cestu priečinka pre import XML súborov
    ''' </summary>
    ''' <param name="pADE">Aplikačné dátové rozhranie</param>
    ''' <returns>Cesta k priečinku</returns>
    Public Shared Function CestaPriecinokHistoriaOdlozeneXML_Import(pADE As AplikaciaDataEcosun) As String
        ' This shared overload must build the same path as the instance version, so that code
        ' without an instance finds the same folder.
        Return IO.Path.Combine(CestaPriecinokHistoriaOdlozeneXML(pADE), "Import")
    End Function

    ''' <summary>
    ''' Vráti cestu priečinka pre úspešne importované XML súbory
    ''' </summary>
    ''' <returns>Cesta k priečinku</returns>
    Protected Function CestaPriecinokHistoriaOdlozeneXML_Import_Ok() As String
        Return IO.Path.Combine(CestaPriecinokHistoriaOdlozeneXML_Import(), "Ok")
    End Function

    ''' <summary>
    ''' Vráti cestu priečinka pre chybne spracované XML súbory
    ''' </summary>
    ''' <returns>Cesta k priečinku</returns>
    Protected Function CestaPriecinokHistoriaOdlozeneXML_Import_Zle() As String
        Return IO.Path.Combine(CestaPriecinokHistoriaOdlozeneXML_Import(), "Zle")
    End Function


    ''' <summary>
    ''' Vráti cestu priečinka pre chybne spracované XML súbory
    ''' </summary>
    ''' <param name="pADE">Aplikačné dátové rozhranie</param>
    ''' <returns>Cesta k priečinku</returns>
    Public Shared Function CestaPriecinokHistoriaOdlozeneXML_Import_Zle(pADE As AplikaciaDataEcosun) As String
        ' This must match the instance version of the Zle path.
        Return IO.Path.Combine(CestaPriecinokHistoriaOdlozeneXML_Import(pADE), "Zle")
    End Function

    ''' <summary>
    ''' Presunie XML súbor do príslušného priečinka podľa výsledku spracovania
    ''' </summary>
    ''' <param name="spracovaneOk">Indikátor úspešného spracovania</param>
    ''' <param name="xml">Cesta k XML súboru</param>
    Protected Sub CestaPriecinokHistoriaOdlozeneXML_Import_PresunPoImporte(spracovaneOk As Boolean, xml As String)
        ' The file keeps its own name and goes to Ok or Zle depending on the result.
        Dim nameNew = IO.Path.Combine(If(spracovaneOk, CestaPriecinokHistoriaOdlozeneXML_Import_Ok(), CestaPriecinokHistoriaOdlozeneXML_Import_Zle()), IO.Path.GetFileName(xml))
        If IO.File.Exists(nameNew) Then
            ' On a name clash, a time stamp is inserted before the extension, as in
            ' name-yyyyMMdd-HHmmss.xml. The stamp has a resolution of one second, so a second
            ' clash within the same second still leaves an existing target.
            nameNew = nameNew.ReplaceLast(".xml", $"{Now.ToString("-yyyyMMdd-HHmmss")}.xml")
        End If
        ' File.Move throws if the target already exists. After a successful move the source file
        ' is gone.
        IO.File.Move(xml, nameNew)
    End Sub
    ''' <summary>
    ''' Kontrola či je XML operácia export
    ''' </summary>
    ''' <param name="druh">Druh XML operácie</param>
    ''' <returns>True, ak je to export operácia</returns>
    Public Shared Function JeDruhOperacieExport(druh As EcosunXmlBase.eEcosunXmlDruhOperacie) As Boolean
        ' The check depends on member names, not values. Renaming a member changes the result, and
        ' Neurceny is neither export nor import.
        Return druh.ToString.StartsWith("Export_")
    End Function

    ''' <summary>
    ''' Kontrola či je XML operácia import
    ''' </summary>
    ''' <param name="druh">Druh XML operácie</param>
    ''' <returns>True, ak je to import operácia</returns>
    Public Shared Function JeDruhOperacieImport(druh As EcosunXmlBase.eEcosunXmlDruhOperacie) As Boolean
        Return druh.ToString.StartsWith("Import_")
    End Function


End Class
