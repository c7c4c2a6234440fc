' Defines two XPO persistent classes: a yearly attachment that can hang off any of several
' document or card owners, and a non-taxable VAT item tied to an order, a price offer or a journal
' template. Each stored property writes through SetPropertyValue so the unit of work sees the
' change, and each Association name pairs a reference with the matching collection on the owner.
' The attachment derives its module label and organization name from whichever owner is set,
' corrects its file name and archives itself on save, and can log deletions. The VAT item exposes
' its owning document through DokladBase.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<AplikaciaAttribute(ObneDor.Fw.Base.eAplikaciaTyp.OpravyMajetku)>
<AplikaciaAttribute(ObneDor.Fw.Base.eAplikaciaTyp.Ucto)>
<AplikaciaAttribute(ObneDor.Fw.Base.eAplikaciaTyp.WebServer)>
<NazovTabulkyAttribute("Príloha ročná", "Prílohy ročné")>
<ObrazokTabulkyAttribute("BO_Attachment")>
<AspEditPageAttribute("DetailPriloha")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Normal)>
Public Class tPrilohaRocna
    Inherits XpoEcoSunPrilohaRocna
    Implements iOpravnenia

    ''' <summary>
    ''' Takes the EcoSun unit of work type directly and hands it to the base class unchanged, so no
    ''' cast is involved.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Each owner reference below is optional; the Modul and OrganizaciaNazov aliases check them in
    ''' a fixed order and use the first one that is set.
    ''' </summary>
    Private _paragon As tParagon
    <Association("Paragon-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Paragon", "Paragón")>
    Public Property Paragon As tParagon
        Get
            Return Me._paragon
        End Get
        Set(ByVal value As tParagon)
            Me.SetPropertyValue(Of tParagon)("Paragon", Me._paragon, value)
        End Set
    End Property


    ''' <summary>
    ''' The Association name must match the one on the tKatalog collection so that XPO treats both
    ''' ends as one relationship.
    ''' </summary>
    Private _katalog As tKatalog
    <Association("Katalog-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Katalog", "Katalog")>
    <ClearReference()>
    Public Property Katalog As tKatalog
        Get
            Return Me._katalog
        End Get
        Set(ByVal value As tKatalog)
            Me.SetPropertyValue(Of tKatalog)("Katalog", Me._katalog, value)
        End Set
    End Property

    ''' <summary>
    ''' The daily-closing link and the two eFaktúra links are stored like the others, but neither
    ''' Modul nor OrganizaciaNazov checks them, so an attachment tied only to one of these gets
    ''' empty strings from both aliases.
    ''' </summary>
    Private _dennaUzavierka As tDennaUzavierka
    <Association("DennaUzavierka-Prilohy")>
    <DXDisplayName(GetType(tPrilohaRocna), "EcoSunDataRes", "DennaUzavierka", "Denná uzávierka")>
    Public Property DennaUzavierka As tDennaUzavierka
        Get
            Return Me._dennaUzavierka
        End Get
        Set(ByVal value As tDennaUzavierka)
            Me.SetPropertyValue(Of tDennaUzavierka)("DennaUzavierka", Me._dennaUzavierka, value)
        End Set
    End Property


    Private _dokladFS As tDokladFS
    <Association("DokladFS-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Doklad", "Doklad")>
    Public Property Doklad As tDokladFS
        Get
            Return Me._dokladFS
        End Get
        Set(ByVal value As tDokladFS)
            Me.SetPropertyValue(Of tDokladFS)("Doklad", Me._dokladFS, value)
        End Set
    End Property

    Private _DokladCPCD As tDokladCPCD
    <Association("DokladCPCD-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "DokladCPCD", "Doklad CPCD")>
    Public Property DokladCPCD As tDokladCPCD
        Get
            Return Me._DokladCPCD
        End Get
        Set(ByVal value As tDokladCPCD)
            Me.SetPropertyValue(Of tDokladCPCD)("DokladCPCD", Me._DokladCPCD, value)
        End Set
    End Property

    Private _DokladOPF As tDokladOPF
    <Association("DokladOPF-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "DokladOPF", "Doklad OPF")>
    Public Property DokladOPF As tDokladOPF
        Get
            Return Me._DokladOPF
        End Get
        Set(ByVal value As tDokladOPF)
            Me.SetPropertyValue(Of tDokladOPF)("DokladOPF", Me._DokladOPF, value)
        End Set
    End Property

    Private _dokladInv As tDokladInventura
    <Association("DokladInv-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "DokladInv", "Inventúrny doklad")>
    Public Property DokladInv As tDokladInventura
        Get
            Return Me._dokladInv
        End Get
        Set(ByVal value As tDokladInventura)
            Me.SetPropertyValue(Of tDokladInventura)("DokladInv", Me._dokladInv, value)
        End Set
    End Property

    Private _pokladnicnyDoklad As tPokladnicnyDoklad
    <Association("Pokladna-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "PokladnicnyDoklad", "Pokladničný doklad")>
    Public Property PokladnicnyDoklad As tPokladnicnyDoklad
        Get
            Return Me._pokladnicnyDoklad
        End Get
        Set(ByVal value As tPokladnicnyDoklad)
            Me.SetPropertyValue(Of tPokladnicnyDoklad)("PokladnicnyDoklad", Me._pokladnicnyDoklad, value)
        End Set
    End Property

    Private _EfakturaOdoslana As tEfakturaOdoslana
    <Association("eFaOdoslane-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "EfakturaOdoslana", "eFaktúra odoslaná")>
    Public Property EfakturaOdoslana As tEfakturaOdoslana
        Get
            Return Me._EfakturaOdoslana
        End Get
        Set(ByVal value As tEfakturaOdoslana)
            Me.SetPropertyValue(Of tEfakturaOdoslana)("EfakturaOdoslana", Me._EfakturaOdoslana, value)
        End Set
    End Property

    Private _EfakturaPrijata As tEfakturaPrijata
    <Association("eFaPrijate-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "EfakturaPrijata", "eFaktúra prijatá")>
    Public Property EfakturaPrijata As tEfakturaPrijata
        Get
            Return Me._EfakturaPrijata
        End Get
        Set(ByVal value As tEfakturaPrijata)
            Me.SetPropertyValue(Of tEfakturaPrijata)("EfakturaPrijata", Me._EfakturaPrijata, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored boolean with no default set here, so a new record starts as False.
    ''' </summary>
    Private _podpisana As Boolean
    Public Property Podpisana As Boolean
        Get
            Return _podpisana
        End Get
        Set(value As Boolean)
            Me.SetPropertyValue(Of Boolean)(NameOf(Podpisana), _podpisana, value)
        End Set
    End Property


    ''' <summary>
    ''' Kind of attachment; no default is set here, so a new record starts at the enum's zero value.
    ''' </summary>
    Private _druhPrilohy As eDruhPrilohy
    Public Property DruhPrilohy As eDruhPrilohy
        Get
            Return _druhPrilohy
        End Get
        Set(value As eDruhPrilohy)
            Me.SetPropertyValue(Of eDruhPrilohy)(NameOf(DruhPrilohy), _druhPrilohy, value)
        End Set
    End Property

    ''' <summary>
    ''' The three permission strings implement iOpravnenia and are each capped at 40 characters in
    ''' the column. Change notification uses the names PravaDelete, PravaRead and PravaWrite rather
    ''' than the interface property names.
    ''' </summary>
    Private _PravaDelete As String
    <Size(40)>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "PravaWrite", "Práva výmaz")>
    <GroupField("Oprávnenia")>
    Public Property iPravaDelete As String Implements iOpravnenia.iPravaDelete
        Get
            Return _PravaDelete
        End Get
        Set(ByVal value As String)
            Me.SetPropertyValue(Of String)("PravaDelete", _PravaDelete, value)
        End Set
    End Property

    ''' <summary>
    ''' Only the read-rights column is indexed, which helps queries that filter attachments by read
    ''' permission.
    ''' </summary>
    Private _PravaRead As String
    <Size(40), Indexed()>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "PravaWrite", "Práva čítanie")>
    <GroupField("Oprávnenia")>
    Public Property iPravaRead As String Implements iOpravnenia.iPravaRead
        Get
            Return _PravaRead
        End Get
        Set(ByVal value As String)
            Me.SetPropertyValue(Of String)("PravaRead", _PravaRead, value)
        End Set
    End Property


    Private _PravaWrite As String
    <Size(40)>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "PravaWrite", "Práva zápis")>
    <GroupField("Oprávnenia")>
    Public Property iPravaWrite As String Implements iOpravnenia.iPravaWrite
        Get
            Return _PravaWrite
        End Get
        Set(ByVal value As String)
            Me.SetPropertyValue(Of String)("PravaWrite", _PravaWrite, value)
        End Set
    End Property

    ''' <summary>
    ''' Aliases NazovSuboru, so LogText returns the stored file name as evaluated by the session. It
    ''' is hidden from grids.
    ''' </summary>
    <PersistentAlias("NazovSuboru"), ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "LogText", "LogText")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property LogText As String
        Get
            Return CStr(EvaluateAlias("LogText"))
        End Get
    End Property

    ''' <summary>
    ''' Checks the owners in this order: Paragon, Doklad, DokladCPCD, DokladOPF, DokladInv,
    ''' PokladnicnyDoklad, Katalog. The first non-null one fixes the label. For example, an
    ''' attachment with both Doklad and Katalog set reads 'Doklady (FA/sklad)', and one with no
    ''' owner gives an empty string.
    ''' </summary>
    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Modul", "Modul")>
    <PersistentAlias("Iif(not isnull(Paragon),'Paragony',Iif(not isnull(Doklad),'Doklady (FA/sklad)',Iif(not isnull(DokladCPCD),'Cenové ponuky/dopyty',Iif(not isnull(DokladOPF),'Objednávky/predfaktúry',Iif(not isnull(DokladInv),'Inventúrne doklady',Iif(not isnull(PokladnicnyDoklad),'Pokladničné doklady',Iif(not isnull(Katalog),'Karty','')))))))")>
    Public ReadOnly Property Modul As String
        Get
            Return CStr(EvaluateAlias("Modul"))
        End Get
    End Property


    ''' <summary>
    ''' Uses the same order as Modul but skips DokladInv and Katalog, reading Organizacia.Nazov from
    ''' the first owner that is set. An attachment whose only owner is an inventory document or a
    ''' card therefore returns an empty string.
    ''' </summary>
    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Organizacia", "Názov organizácie")>
    <PersistentAlias("Iif(not isnull(Paragon),Paragon.Organizacia.Nazov,Iif(not isnull(Doklad),Doklad.Organizacia.Nazov,Iif(not isnull(DokladCPCD),DokladCPCD.Organizacia.Nazov,Iif(not isnull(DokladOPF),DokladOPF.Organizacia.Nazov,Iif(not isnull(PokladnicnyDoklad),PokladnicnyDoklad.Organizacia.Nazov,'')))))")>
    Public ReadOnly Property OrganizaciaNazov As String
        Get
            Return CStr(EvaluateAlias("OrganizaciaNazov"))
        End Get
    End Property


    Protected Overrides Sub OnSaving()
        ' Runs before MyBase.OnSaving so that the base logic and the stored column both see the
        ' name returned by VratKorektnyNazovSuboru, which is given '_' as its character argument.
        NazovSuboru = ObneDor.Fw.Base.Subory.VratKorektnyNazovSuboru(NazovSuboru, "_"c)
        MyBase.OnSaving()

        ' Archiving is handed to tPriloha after the base save step and receives this record, so it
        ' sees the corrected file name.
        tPriloha.UlozDoDigitalnehoArchivu(Me)
    End Sub


    ''' <summary>Vola sa pri vymazani prilohy.</summary>
    Protected Overrides Sub OnDeleting()
        ' Base deletion handling runs first; the logging below only writes an entry and does not
        ' change what is deleted.
        MyBase.OnDeleting()

        ' Delete logging happens only when SpolocneAppData.Alsario is set. Otherwise deleting
        ' adds nothing beyond the base behaviour.
        If Me.oAplikaciaData.SpolocneAppData.Alsario Then
            ' Captures who deleted the record, from which machine and thread, which record by Oid,
            ' and the full call stack with file information where symbols allow.
            Dim login As String = Me.oAplikaciaData.AktualnyUzivatel.LoginMeno
            Dim PCname As String = Environment.MachineName
            Dim threadID As Integer = Threading.Thread.CurrentThread.ManagedThreadId
            Dim oid As String = Me.Oid.ToString()
            Dim stackTrace As String = (New System.Diagnostics.StackTrace(True)).ToString

            ' Using disposes the logger right after its single ReportInfo call, so each deletion
            ' opens and releases the log target on its own. Entries are separated by a line of 30
            ' dashes.
            Using lgr As ObneDor.Fw.Data.IFileLogger = ObneDor.Fw.Data.SunLogger.GetLogger(Me.oAplikaciaData, "logs_del_attchmts", False, False, True, "txt", "")
                lgr.ReportInfo($"{New String("-"c, 30)} {vbCrLf}{Now} | login={login}; pc={PCname}; threadID={threadID}; oid={oid}; stack:{vbCrLf}{stackTrace}")
            End Using
        End If
    End Sub


End Class


<AplikaciaAttribute(ObneDor.Fw.Base.eAplikaciaTyp.Ucto)>
<AplikaciaAttribute(ObneDor.Fw.Base.eAplikaciaTyp.WebServer)>
<NazovTabulkyAttribute("Nedaňová položka DPH", "Nedaňové položky DPH")>
Public Class tDphNedanova
    Inherits tDphBase


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The VAT item can link to an order document, a price-offer document or a journal template;
    ''' only the first two feed DokladBase below.
    ''' </summary>
    Private _dokladOPF As tDokladOPF
    <Association("DokladOPF-DphPolozka")>
    <DXDisplayName(GetType(tDphNedanova), "EcoSunDataRes", "DokladOPF", "DokladOPF")>
    Public Property DokladOPF As tDokladOPF
        Get
            Return Me._dokladOPF
        End Get
        Set(ByVal value As tDokladOPF)
            Me.SetPropertyValue(Of tDokladOPF)("DokladOPF", Me._dokladOPF, value)
        End Set
    End Property

    Private _dokladCPCD As tDokladCPCD
    <Association("DokladCPCD-DphPolozka")>
    <DXDisplayName(GetType(tDphNedanova), "EcoSunDataRes", "DokladCPCD", "DokladCPCD")>
    Public Property DokladCPCD As tDokladCPCD
        Get
            Return Me._dokladCPCD
        End Get
        Set(ByVal value As tDokladCPCD)
            Me.SetPropertyValue(Of tDokladCPCD)("DokladCPCD", Me._dokladCPCD, value)
        End Set
    End Property

    ''' <summary>
    ''' The journal-template link is stored but takes no part in DokladBase.
    ''' </summary>
    Private _dennikDoklad As tDennikDokladSablona
    <Association("DennikDokladSab-DphPolozkaSab")>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DennikDoklad", "Denník šablóna")>
    Public Property DennikDoklad As tDennikDokladSablona
        Get
            Return Me._dennikDoklad
        End Get
        Set(ByVal value As tDennikDokladSablona)
            Me.SetPropertyValue(Of tDennikDokladSablona)("DennikDoklad", Me._dennikDoklad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns empty text, so this item adds nothing where LogString is read.
            Return String.Empty
        End Get
    End Property

    Public Overrides ReadOnly Property DokladBase As tDoklad
        Get
            ' If returns DokladCPCD when it is not Nothing and falls back to DokladOPF otherwise.
            ' With both set, the CPCD document wins; with neither set, the result is Nothing.
            Return If(Me.DokladCPCD, Me.DokladOPF)
        End Get
    End Property


End Class
