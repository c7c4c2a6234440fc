' Defines the persistent XPO attachment record: a stored file together with three permission
' strings, a signed flag, a kind, and optional references to many owning records such as
' Organizacia, Osoba, Pripad, Uloha, Zariadenie or Zmluva. Two read-only aliases derive a module
' label and an organization name from whichever reference comes first in a fixed order. When the
' record is saved, OnSaving cleans the file name and, for new records in the eIS application,
' fills Agenda. It then calls the copy routines. These build a folder path from the owning records
' and copy the stored file there under a name not yet taken. A shared FieldsClass instance
' supplies typed property paths for building criteria.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base.Subory
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering

''' <summary>
''' The attributes register the class for the EcoSun application and give it singular and plural
''' captions, a detail page and an icon. ParentTable mapping stores the fields declared here in the
''' table of tPrilohaBase rather than in a table of their own.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Príloha", "Prílohy")>
<AspEditPage("DetailPriloha")>
<ObrazokTabulky("BO_Attachment")>
<MapInheritance(MapInheritanceType.ParentTable)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tPriloha : Inherits tPrilohaBase
    Implements iOpravnenia

    ''' <summary>
    ''' Every instance is bound to an XPO session, which loads and saves it. No parameterless
    ''' constructor is declared here.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' A document id kept as a plain Guid column rather than as a reference, so no association is
    ''' maintained for it.
    ''' </summary>
    Private _DokladOid As Guid
    <GroupField("Systémové polia")>
    Public Property DokladOid As Guid
        Get
            Return _DokladOid
        End Get
        Set(value As Guid)
            ' SetPropertyValue writes the backing field passed by reference and raises XPO change
            ' notification, which marks the object modified for the next save. Every property
            ' setter below follows this pattern.
            SetPropertyValue(Of Guid)("DokladOid", _DokladOid, value)
        End Set
    End Property

    ''' <summary>
    ''' Permission strings of at most 40 characters for deleting, reading and writing the
    ''' attachment, exposed through iOpravnenia. Their change notifications use the names
    ''' PravaDelete, PravaRead and PravaWrite, the same names the FieldsClass operands use in
    ''' criteria.
    ''' </summary>
    Private _PravaDelete As String
    <Size(40)>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "PravaWrite", "Práva výmaz")>
    <GroupField("Oprávnenia")>
    Public Property iPravaDelete As String Implements iOpravnenia.iPravaDelete
        Get
            Return _PravaDelete
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PravaDelete", _PravaDelete, value)
        End Set
    End Property

    Private _PravaRead As String
    ''' <summary>
    ''' Of the three permission columns, only the read right carries a database index.
    ''' </summary>
    <Size(40)>
    <Indexed>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "PravaWrite", "Práva čítanie")>
    <GroupField("Oprávnenia")>
    Public Property iPravaRead As String Implements iOpravnenia.iPravaRead
        Get
            Return _PravaRead
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PravaRead", _PravaRead, value)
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
        Set(value As String)
            SetPropertyValue(Of String)("PravaWrite", _PravaWrite, value)
        End Set
    End Property


    ''' <summary>
    ''' The log text is just the file name. The alias maps LogText to NazovSuboru and EvaluateAlias
    ''' returns that value, and because it is a persistent alias it can also appear in criteria and
    ''' sorting.
    ''' </summary>
    <PersistentAlias("NazovSuboru")>
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "LogText", "LogText")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property LogText As String
        Get
            Return EvaluateAlias("LogText")
        End Get
    End Property


    ''' <summary>
    ''' Shared across all instances, these hold form types, not record data.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type


#Region "Vzťahy"

    Private _Agenda As eAplikaciaTyp
    ''' <summary>
    ''' Written from its callers (OnSaving here; 003 payroll exports and imports set it): the agenda
    ''' (application part) the attachment belongs to.
    ''' </summary>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Agenda", "Agenda")>
    <GroupField("Zaradenie")>
    Public Property Agenda As eAplikaciaTyp
        Get
            Return _Agenda
        End Get
        Set(value As eAplikaciaTyp)
            SetPropertyValue(Of eAplikaciaTyp)("Agenda", _Agenda, value)
        End Set
    End Property

    ''' <summary>
    ''' Each reference below is one end of a named XPO association. The owning class lists its
    ''' attachments through a collection with the same association name, and XPO keeps that
    ''' collection in step when the reference is set. Several references may be set at once; the
    ''' aliases and path builders below then read them in their own fixed orders.
    ''' </summary>
    Private _Mailing As tMailing
    <Association("Mailing-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Mailing", "Mailing")>
    <GroupField("Zaradenie")>
    Public Property Mailing As tMailing
        Get
            Return _Mailing
        End Get
        Set(value As tMailing)
            SetPropertyValue(Of tMailing)("Mailing", _Mailing, value)
        End Set
    End Property

    Private _Organizacia As tOrganizacia
    <Association("Organizacia-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Organizacia", "Organizacia")>
    <GroupField("Zaradenie")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Organizacia", _Organizacia, value)
        End Set
    End Property


    Private _Prevadzka As tPrevadzka
    <Association("Prevadzka-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Prevadzka", "Prevadzka")>
    <GroupField("Zaradenie")>
    Public Property Prevadzka As tPrevadzka
        Get
            Return _Prevadzka
        End Get
        Set(value As tPrevadzka)
            SetPropertyValue(Of tPrevadzka)("Prevadzka", _Prevadzka, value)
        End Set
    End Property

    Private _Osoba As tOsoba
    <Association("Osoba-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Osoba", "Osoba")>
    <GroupField("Zaradenie")>
    Public Property Osoba As tOsoba
        Get
            Return _Osoba
        End Get
        Set(value As tOsoba)
            SetPropertyValue(Of tOsoba)("Osoba", _Osoba, value)
        End Set
    End Property


    Private _OsvedcenieOsoba As tOsvedcenieOsoba
    <Association("OsvedcenieOsoba-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "OsvedcenieOsoba", "OsvedcenieOsoba")>
    <GroupField("Zaradenie")>
    Public Property OsvedcenieOsoba As tOsvedcenieOsoba
        Get
            Return _OsvedcenieOsoba
        End Get
        Set(value As tOsvedcenieOsoba)
            SetPropertyValue(Of tOsvedcenieOsoba)("OsvedcenieOsoba", _OsvedcenieOsoba, value)
        End Set
    End Property

    Private _Osvedcenie As tOsvedcenie
    <Association("Osvedcenie-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Osvedcenie", "Osvedcenie")>
    <GroupField("Zaradenie")>
    Public Property Osvedcenie As tOsvedcenie
        Get
            Return _Osvedcenie
        End Get
        Set(value As tOsvedcenie)
            SetPropertyValue(Of tOsvedcenie)("Osvedcenie", _Osvedcenie, value)
        End Set
    End Property


    Private _Pripad As tPripad
    <Association("Pripad-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Pripad", "Pripad")>
    <GroupField("Zaradenie")>
    Public Property Pripad As tPripad
        Get
            Return _Pripad
        End Get
        Set(value As tPripad)
            SetPropertyValue(Of tPripad)("Pripad", _Pripad, value)
        End Set
    End Property

    ''' <summary>
    ''' Task is the only reference marked to show in the grid, and it carries an XPO DisplayName
    ''' caption besides the localized one.
    ''' </summary>
    Private _Uloha As tUloha
    <Association("tUloha-Prilohy")>
    <DevExpress.Xpo.DisplayName("Úloha")>
    <ShowInGrid>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Uloha", "Úloha")>
    <GroupField("Zaradenie")>
    Public Property Uloha As tUloha
        Get
            Return _Uloha
        End Get
        Set(value As tUloha)
            SetPropertyValue(Of tUloha)("Uloha", _Uloha, value)
        End Set
    End Property


    Private _Posta As tPosta
    <Association("Posta-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Posta", "Posta")>
    <GroupField("Zaradenie")>
    Public Property Posta As tPosta
        Get
            Return _Posta
        End Get
        Set(value As tPosta)
            SetPropertyValue(Of tPosta)("Posta", _Posta, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other references, this one is grouped with the permission fields rather than
    ''' under Zaradenie.
    ''' </summary>
    Private _Opravnenie As tOpravneniaOrganizacie
    <Association("Opravnenie-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Opravnenie", "Oprávnenie")>
    <GroupField("Oprávnenia")>
    Public Property Opravnenie As tOpravneniaOrganizacie
        Get
            Return _Opravnenie
        End Get
        Set(value As tOpravneniaOrganizacie)
            SetPropertyValue(Of tOpravneniaOrganizacie)("Opravnenie", _Opravnenie, value)
        End Set
    End Property


    Private _Zariadenie As tZariadenie
    <Association("Zariadenie-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    <GroupField("Zaradenie")>
    Public Property Zariadenie As tZariadenie
        Get
            Return _Zariadenie
        End Get
        Set(value As tZariadenie)
            SetPropertyValue(Of tZariadenie)("Zariadenie", _Zariadenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Typed as tZmluvaBase, so any subtype of it can own the attachment.
    ''' </summary>
    Private _Zmluva As tZmluvaBase
    <Association("Zmluva-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Zmluva", "Zmluva")>
    <GroupField("Zaradenie")>
    Public Property Zmluva As tZmluvaBase
        Get
            Return _Zmluva
        End Get
        Set(value As tZmluvaBase)
            SetPropertyValue(Of tZmluvaBase)("Zmluva", _Zmluva, value)
        End Set
    End Property

    Private _PrepravaPoziadavka As tPrepravaPoziadavka
    <Association("PrepravaPoziadavka-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "PrepravaPoziadavka", "PrepravaPoziadavka")>
    <GroupField("Zaradenie")>
    Public Property PrepravaPoziadavka As tPrepravaPoziadavka
        Get
            Return _PrepravaPoziadavka
        End Get
        Set(value As tPrepravaPoziadavka)
            SetPropertyValue(Of tPrepravaPoziadavka)("PrepravaPoziadavka", _PrepravaPoziadavka, value)
        End Set
    End Property

    ''' <summary>
    ''' Ziadanka, OoppPracovnyProstriedok, Skolenie and VyrobneCisloSumar carry no GroupField
    ''' attribute, unlike the other references.
    ''' </summary>
    Private _ziadanka As tZiadanka
    <Association("Ziadanka-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Ziadanka", "Žiadanka")>
    Public Property Ziadanka As tZiadanka
        Get
            Return _ziadanka
        End Get
        Set(value As tZiadanka)
            SetPropertyValue(Of tZiadanka)("Ziadanka", _ziadanka, value)
        End Set
    End Property

    Private _OoppPracovnyProstriedok As tOoppPracovnyProstriedok
    <Association("OOPP-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "OoppPracovnyProstriedok", "OOPP")>
    Public Property OoppPracovnyProstriedok As tOoppPracovnyProstriedok
        Get
            Return _OoppPracovnyProstriedok
        End Get
        Set(value As tOoppPracovnyProstriedok)
            SetPropertyValue(Of tOoppPracovnyProstriedok)("OoppPracovnyProstriedok", _OoppPracovnyProstriedok, value)
        End Set
    End Property

    Private _OdpisovanyMajetok As tOdpisovanyMajetok
    <Association("OdpisovanyMajetok-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "OdpisovanyMajetok", "Odpisovaný majetok")>
    <GroupField("Zaradenie")>
    Public Property OdpisovanyMajetok As tOdpisovanyMajetok
        Get
            Return _OdpisovanyMajetok
        End Get
        Set(value As tOdpisovanyMajetok)
            SetPropertyValue(Of tOdpisovanyMajetok)("OdpisovanyMajetok", _OdpisovanyMajetok, value)
        End Set
    End Property
    Private _OstatnyMajetok As tOstatnyMajetok
    <Association("OstatnyMajetok-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "OstatnyMajetok", "Ostatný majetok")>
    <GroupField("Zaradenie")>
    Public Property OstatnyMajetok As tOstatnyMajetok
        Get
            Return _OstatnyMajetok
        End Get
        Set(value As tOstatnyMajetok)
            SetPropertyValue(Of tOstatnyMajetok)("OstatnyMajetok", _OstatnyMajetok, value)
        End Set
    End Property
    Private _praca As tPraca
    <Association("Praca-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Praca", "Práca")>
    <GroupField("Zaradenie")>
    Public Property Praca As tPraca
        Get
            Return _praca
        End Get
        Set(value As tPraca)
            SetPropertyValue(Of tPraca)("Praca", _praca, value)
        End Set
    End Property

    ''' <summary>
    ''' Its display-name resource is looked up under tSkolenieNove, not tPriloha.
    ''' </summary>
    Private _skolenie As tSkolenieNove
    <Association("Skolenie-Prilohy")>
    <DXDisplayName(GetType(tSkolenieNove), "EcoSunDataRes", "Skolenie", "Školenie")>
    Public Property Skolenie As tSkolenieNove
        Get
            Return _skolenie
        End Get
        Set(value As tSkolenieNove)
            SetPropertyValue(Of tSkolenieNove)("Skolenie", _skolenie, value)
        End Set
    End Property

    Private _prehliadka As tPrehliadka
    <Association("Prehliadka-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Prehliadka", "Prehliadka")>
    <GroupField("Zaradenie")>
    Public Property Prehliadka As tPrehliadka
        Get
            Return _prehliadka
        End Get
        Set(value As tPrehliadka)
            SetPropertyValue(Of tPrehliadka)("Prehliadka", _prehliadka, value)
        End Set
    End Property

    Private _testovanie As tTestovanie
    <Association("Testovanie-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Testovanie", "Testovanie")>
    <GroupField("Zaradenie")>
    Public Property Testovanie As tTestovanie
        Get
            Return _testovanie
        End Get
        Set(value As tTestovanie)
            SetPropertyValue(Of tTestovanie)("Testovanie", _testovanie, value)
        End Set
    End Property
    ''' <summary>
    ''' The only reference here without a DXDisplayName attribute.
    ''' </summary>
    Private _wfs As tWfs
    <Association("Wfs-Prilohy")>
    <GroupField("Zaradenie")>
    Public Property Wfs As tWfs
        Get
            Return _wfs
        End Get
        Set(value As tWfs)
            SetPropertyValue(Of tWfs)("Wfs", _wfs, value)
        End Set
    End Property

    Private _vyrobneCisloSumar As tVyrobneCisloSumar
    <Association("VyrobneCislo-Prilohy")>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "VyrobneCisloSumar", "Napočítané výrobné číslo")>
    Public Property VyrobneCisloSumar As tVyrobneCisloSumar
        Get
            Return _vyrobneCisloSumar
        End Get
        Set(value As tVyrobneCisloSumar)
            SetPropertyValue(Of tVyrobneCisloSumar)("VyrobneCisloSumar", _vyrobneCisloSumar, value)
        End Set
    End Property

#End Region

    Private _podpisana As Boolean
    Public Property Podpisana As Boolean
        Get
            Return _podpisana
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Podpisana", _podpisana, value)
        End Set
    End Property

    ''' <summary>
    ''' Neither the aliases nor the copy routines read the kind, so it does not affect the module
    ''' label or the folder paths.
    ''' </summary>
    Private _druhPrilohy As eDruhPrilohy
    Public Property DruhPrilohy As eDruhPrilohy
        Get
            Return _druhPrilohy
        End Get
        Set(value As eDruhPrilohy)
            SetPropertyValue(Of eDruhPrilohy)("DruhPrilohy", _druhPrilohy, value)
        End Set
    End Property

    ''' <summary>
    ''' The label is computed by a database expression. The nested Iif calls test the references in
    ''' a fixed order and return the label of the first one set, so an attachment with both Pripad
    ''' and Uloha reports 'Prípady'. When none of the twelve listed references is set, for example
    ''' only Osvedcenie or Posta, the result is an empty string.
    ''' </summary>
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Modul", "Modul")>
    <PersistentAlias("Iif(not isnull(Pripad),'Prípady',Iif(not isnull(Uloha),'Úlohy',Iif(not isnull(Organizacia),'Organizácie',Iif(not isnull(Osoba),'Osoby',Iif(not isnull(Prevadzka),'Prevádzky',Iif(not isnull(Zariadenie),'Zariadenia',Iif(not isnull(Zmluva),'Zmluvy',Iif(not isnull(Praca),'Pracovné výkazy',Iif(not isnull(Wfs),'Schvaľovanie',Iif(not isnull(OoppPracovnyProstriedok),'OOPP',Iif(not isnull(Mailing),'Mailingy',Iif(not isnull(Prehliadka),'Prehliadky',''))))))))))))")>
    Public ReadOnly Property Modul As String
        Get
            Return EvaluateAlias("Modul")
        End Get
    End Property

    ''' <summary>
    ''' Uses the same first-set order, but each branch follows its reference to the owning
    ''' organization's Nazov, while Organizacia yields its own name. With Pripad and Organizacia
    ''' both set, the case's organization name wins even if the two differ. Mailing,
    ''' OoppPracovnyProstriedok and Prehliadka are not tested here, so for them the result is an
    ''' empty string.
    ''' </summary>
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Organizacia", "Názov organizácie")>
    <PersistentAlias("Iif(not isnull(Pripad),Pripad.Organizacia.Nazov,Iif(not isnull(Uloha),Uloha.Organizacia.Nazov,Iif(not isnull(Organizacia),Organizacia.Nazov,Iif(not isnull(Osoba),Osoba.Organizacia.Nazov,Iif(not isnull(Prevadzka),Prevadzka.Organizacia.Nazov,Iif(not isnull(Zariadenie),Zariadenie.Organizacia.Nazov,Iif(not isnull(Zmluva),Zmluva.Organizacia.Nazov,Iif(not isnull(Praca),Praca.Organizacia.Nazov,Iif(not isnull(Wfs),Wfs.Organizacia.Nazov,'')))))))))")>
    Public ReadOnly Property OrganizaciaNazov As String
        Get
            Return EvaluateAlias("OrganizaciaNazov")
        End Get
    End Property

    ''' <summary>
    ''' Runs as XPO saves the record. The file name is cleaned before MyBase.OnSaving, so the base
    ''' save logic already sees the corrected name. During a database export the name is left
    ''' exactly as stored.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If Not Export.PrebiehaExportDatabazy Then
            NazovSuboru = VratKorektnyNazovSuboru(NazovSuboru, "_"c)
        End If
        MyBase.OnSaving()
        ' Applies only to new records while the running application is eIS. An Osoba attachment
        ' goes to the eIS agenda when the person's organization is its own organization. The ?.
        ' comparison yields Nothing when either organization is missing, and If treats that as
        ' False, so the next branch is tried instead.
        If NovyZaznam AndAlso Osoba IsNot Nothing AndAlso Osoba.Organizacia?.Oid = Osoba.VlastnaOrganizacia?.Oid AndAlso CType(oAplikaciaData, AplikaciaBase).ROT.Aplikacia = eAplikaciaTyp.eIS Then
            Agenda = eAplikaciaTyp.eIS
        ElseIf NovyZaznam AndAlso CType(oAplikaciaData, AplikaciaBase).ROT.Aplikacia = eAplikaciaTyp.eIS AndAlso Agenda = eAplikaciaTyp.Ziadna Then
            Agenda = eAplikaciaTyp.EcoSun
        End If
        ' The extra folder copy is made only when AldeRix is set. It uses the same root
        ' setting as the archive copy.
        If oAplikaciaData.SpolocneAppData.AldeRix Then
            UlozDoExtraAdresaraPrePZ()
        End If
        ' Called on every save, after the base save and the optional extra copy.
        ' UlozDoDigitalnehoArchivu decides whether a file is really written. Each save that passes
        ' its checks adds another copy, because the target name is always a free one.
        UlozDoDigitalnehoArchivu(Me)
    End Sub

    ''' <summary>
    ''' Uložiť súbor do Digitálneho archívu
    ''' </summary>
    Public Shared Sub UlozDoDigitalnehoArchivu(priloha As tPrilohaNpBase)
        ' Copying proceeds only when Systemove.VyvojarskyMod is True; otherwise the method returns
        ' before reading any setting.
        If Not (Systemove.VyvojarskyMod) Then
            Exit Sub
        End If
        ' The root folder comes from the global settings of the EcoSun application data, reached
        ' through the record's unit of work. An empty root, or an attachment without a file-system
        ' path, ends the method with no copy.
        Dim cesta As String = CType(priloha.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CestaPreUkladaniePriloh2
        If cesta.IsEmpty() Then
            Exit Sub
        End If
        If priloha.FileSystemCesta.IsEmpty() Then
            Exit Sub
        End If
        ' Only tPriloha and tPrilohaRocna get owner subfolders. Any other tPrilohaNpBase is copied
        ' straight into the root.
        If TypeOf priloha Is tPriloha Then
            cesta = VytvorCestuPodlaRodica(CType(priloha, tPriloha), cesta)
        ElseIf TypeOf priloha Is tPrilohaRocna Then
            cesta = VytvorRocnuCestuPodlaRodica(CType(priloha, tPrilohaRocna), cesta)
        End If
        ' The file name is cleaned with the same '_' replacement as in OnSaving, so the target
        ' name matches the stored one. Trim removes blanks around the folder path read from
        ' settings.
        Dim subor As New IO.FileInfo(IO.Path.Combine(cesta.Trim(), VratKorektnyNazovSuboru(priloha.NazovSuboru, "_"c)))
        ' The folder chain is created on demand; CreateDirectory also creates any missing parent
        ' folders.
        If Not My.Computer.FileSystem.DirectoryExists(subor.DirectoryName) Then
            My.Computer.FileSystem.CreateDirectory(subor.DirectoryName)
        End If
        Dim cestaSuboru As String = DajCestuSuborPreKopiu(subor.FullName)
        ' The file found on disk at the computed path is used when it exists. Otherwise the
        ' content is first written to a temporary file by UlozSuborDoTemp and copied from there,
        ' so a copy is still made when nothing exists at that path.
        If My.Computer.FileSystem.FileExists(priloha.FileSystemSubor(priloha.FileSystemCesta)) Then
            My.Computer.FileSystem.CopyFile(priloha.FileSystemSubor(priloha.FileSystemCesta), cestaSuboru)
        Else
            Dim suborTemp As IO.FileInfo = priloha.UlozSuborDoTemp()
            My.Computer.FileSystem.CopyFile(suborTemp.FullName, cestaSuboru)
        End If
    End Sub

    ''' <summary>
    ''' Appends one pair of folder levels for each set reference, in the order Organizacia,
    ''' Prevadzka, Osoba, Pripad, Uloha, Zariadenie, Zmluva. Each pair is a fixed category name
    ''' followed by the cleaned LogString of the record. The levels nest: with Organizacia and Osoba
    ''' set, the result is root\Organizácie\&lt;org&gt;\Osoby\&lt;person&gt;. Pripad adds an extra
    ''' level named after its Typ. With no reference set, the root is returned unchanged.
    ''' </summary>
    Private Shared Function VytvorCestuPodlaRodica(p As tPriloha, cesta As String) As String
        If p.Organizacia IsNot Nothing Then
            cesta = IO.Path.Combine(cesta, "Organizácie", VratKorektnyNazovSuboru(p.Organizacia.LogString, "_"c))
        End If
        If p.Prevadzka IsNot Nothing Then
            cesta = IO.Path.Combine(cesta, "Prevádzky", VratKorektnyNazovSuboru(p.Prevadzka.LogString, "_"c))
        End If
        If p.Osoba IsNot Nothing Then
            cesta = IO.Path.Combine(cesta, "Osoby", VratKorektnyNazovSuboru(p.Osoba.LogString, "_"c))
        End If
        If p.Pripad IsNot Nothing Then
            cesta = IO.Path.Combine(cesta, "Prípady", p.Pripad.Typ.ToString(), VratKorektnyNazovSuboru(p.Pripad.LogString, "_"c))
        End If
        If p.Uloha IsNot Nothing Then
            cesta = IO.Path.Combine(cesta, "Úlohy", VratKorektnyNazovSuboru(p.Uloha.LogString, "_"c))
        End If
        If p.Zariadenie IsNot Nothing Then
            cesta = IO.Path.Combine(cesta, "Zariadenia", VratKorektnyNazovSuboru(p.Zariadenie.LogString, "_"c))
        End If
        If p.Zmluva IsNot Nothing Then
            cesta = IO.Path.Combine(cesta, "Zmluvy", VratKorektnyNazovSuboru(p.Zmluva.LogString, "_"c))
        End If
        Return cesta
    End Function

    ''' <summary>
    ''' Vytvorenie cesty pre kopiu závislém od objoktu ku ktorému je naviazaná príloha
    ''' </summary>
    Private Shared Function VytvorRocnuCestuPodlaRodica(p As tPrilohaRocna, cesta As String) As String
        ' Same nesting scheme for yearly attachments, but the category folder depends on the
        ' runtime type of the linked document. Doklad, DokladOPF and DokladCPCD each map their
        ' listed subtypes to their own folder, and an unlisted subtype adds no level. DokladInv is
        ' cast to tDoklad to read its LogString. Levels follow the written order, so with Doklad
        ' and Katalog both set, the catalog folder sits inside the document folder.
        If p.Doklad IsNot Nothing Then
            If TypeOf (p.Doklad) Is tDokladVE Then
                cesta = IO.Path.Combine(cesta, "Faktúry vystavené, Dodacie listy", VratKorektnyNazovSuboru(CType(p.Doklad, tDokladVE).LogString, "_"c))
            End If
            If TypeOf (p.Doklad) Is tDokladPE Then
                cesta = IO.Path.Combine(cesta, "Faktúry došlé, Príjemky", VratKorektnyNazovSuboru(CType(p.Doklad, tDokladPE).LogString, "_"c))
            End If
            If TypeOf (p.Doklad) Is tDokladVI Then
                cesta = IO.Path.Combine(cesta, "Interné skladové výdaje", VratKorektnyNazovSuboru(CType(p.Doklad, tDokladVI).LogString, "_"c))
            End If
            If TypeOf (p.Doklad) Is tDokladPI Then
                cesta = IO.Path.Combine(cesta, "Interné skladové príjmy", VratKorektnyNazovSuboru(CType(p.Doklad, tDokladPI).LogString, "_"c))
            End If
        End If
        If p.DokladInv IsNot Nothing Then
            cesta = IO.Path.Combine(cesta, "Inventúrne doklady", VratKorektnyNazovSuboru(CType(p.DokladInv, tDoklad).LogString, "_"c))
        End If
        If p.DokladOPF IsNot Nothing Then
            If TypeOf (p.DokladOPF) Is tDokladODPFV Then
                cesta = IO.Path.Combine(cesta, "Objednávky prijaté, Predfaktúry vystavené", VratKorektnyNazovSuboru(CType(p.DokladOPF, tDokladODPFV).LogString, "_"c))
            End If
            If TypeOf (p.DokladOPF) Is tDokladOVPFD Then
                cesta = IO.Path.Combine(cesta, "Objednávky vystavené, Predfaktúry prijaté", VratKorektnyNazovSuboru(CType(p.DokladOPF, tDokladOVPFD).LogString, "_"c))
            End If
        End If
        If p.DokladCPCD IsNot Nothing Then
            If TypeOf (p.DokladCPCD) Is tDokladCP Then
                cesta = IO.Path.Combine(cesta, "Cenové ponuky", VratKorektnyNazovSuboru(CType(p.DokladCPCD, tDokladCP).LogString, "_"c))
            End If
            If TypeOf (p.DokladCPCD) Is tDokladCD Then
                cesta = IO.Path.Combine(cesta, "Cenové dopyty", VratKorektnyNazovSuboru(CType(p.DokladCPCD, tDokladCD).LogString, "_"c))
            End If
        End If
        If p.Katalog IsNot Nothing Then
            cesta = IO.Path.Combine(cesta, "Katalógové karty", VratKorektnyNazovSuboru(p.Katalog.LogString, "_"c))
        End If
        If p.PokladnicnyDoklad IsNot Nothing Then
            cesta = IO.Path.Combine(cesta, "Pokladničné doklady", VratKorektnyNazovSuboru(p.PokladnicnyDoklad.LogString, "_"c))
        End If
        Return cesta
    End Function

    ''' <summary>
    ''' Uloží prílohu do extra adresára s prílohami
    ''' </summary>
    Private Sub UlozDoExtraAdresaraPrePZ()
        ' Uses the same two early exits as the archive copy: no root setting, or no file-system
        ' path, means no copy.
        Dim cesta As String = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CestaPreUkladaniePriloh2
        If cesta.IsEmpty() Then
            Exit Sub
        End If
        If FileSystemCesta.IsEmpty() Then
            Exit Sub
        End If

        ' Folder names here come from record fields rather than LogString, with no category
        ' folders. The organization gives Nazov plus '_' and ICO when ICO is filled, so Nazov 'X'
        ' with ICO '123' gives 'X_123'. Pripad then adds a Cislo_Popis level inside it.
        If Organizacia IsNot Nothing Then
            cesta = IO.Path.Combine(cesta, VratKorektnyNazovSuboru(Organizacia.Nazov & If(Organizacia.ICO.IsNotEmpty(), "_" & Organizacia.ICO, ""), "_"c))
        End If

        If Pripad IsNot Nothing Then
            cesta = IO.Path.Combine(cesta, VratKorektnyNazovSuboru(Pripad.Cislo & "_" & Pripad.Popis, "_"c))
        End If

        ' A task contributes only through its own case: Cislo_Popis, plus '_' and the activity's
        ' Nazov when Aktivita is set. If Uloha is Nothing, ?. yields Nothing and no level is
        ' added. With Pripad set and a task on a case also set, two case levels are nested.
        If Uloha?.Pripad IsNot Nothing Then
            cesta = IO.Path.Combine(cesta, VratKorektnyNazovSuboru(Uloha.Pripad.Cislo & "_" & Uloha.Pripad.Popis & If(Uloha.Aktivita IsNot Nothing, "_" & Uloha.Aktivita.Nazov, ""), "_"c))
        End If

        Dim subor As New IO.FileInfo(IO.Path.Combine(cesta.Trim(), VratKorektnyNazovSuboru(NazovSuboru, "_"c)))
        If Not My.Computer.FileSystem.DirectoryExists(subor.DirectoryName) Then
            My.Computer.FileSystem.CreateDirectory(subor.DirectoryName)
        End If

        ' The target gets a free name first. There is no temp-file fallback here, so nothing is
        ' copied when no file exists at the stored path, although the folders have already been
        ' created by then.
        Dim cestaSuboru As String = DajCestuSuborPreKopiu(subor.FullName)
        If My.Computer.FileSystem.FileExists(FileSystemSubor(FileSystemCesta)) Then
            My.Computer.FileSystem.CopyFile(FileSystemSubor(FileSystemCesta), cestaSuboru)
        End If
    End Sub

    ''' <summary>
    ''' Returns a path that does not exist yet by prefixing the file name with '_' and calling
    ''' itself until no such file is found. For example, with C:\A\doc.pdf and C:\A\_doc.pdf both
    ''' present, the result is C:\A\__doc.pdf. A path with no file is returned as is, in full form.
    ''' </summary>
    Public Shared Function DajCestuSuborPreKopiu(fullName As String) As String
        Dim subor As New IO.FileInfo(fullName)
        If subor.Exists Then
            subor = New IO.FileInfo(DajCestuSuborPreKopiu(IO.Path.Combine(subor.DirectoryName, "_" & subor.Name)))
        End If
        Return subor.FullName
    End Function

#Region "Fields"

    ''' <summary>
    ''' Typed builder for criteria paths. Each property returns a new object seeded with
    ''' GetNestedName of its member, so chained properties describe a path through references. It
    ''' extends the base fields with the references and permission columns declared in this class.
    ''' </summary>
    Public Class FieldsClass
        Inherits tPrilohaNpBase.FieldsClass

        ''' <summary>
        ''' The parameterless constructor serves the root object held by the shared Fields property;
        ''' the other constructor receives the path from a parent.
        ''' </summary>
        Sub New()
        End Sub

        Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Prehliadka() As tPrehliadka.FieldsClass
            Get
                Return New tPrehliadka.FieldsClass(GetNestedName("Prehliadka"))
            End Get
        End Property

        Public ReadOnly Property Testovanie() As tTestovanie.FieldsClass
            Get
                Return New tTestovanie.FieldsClass(GetNestedName("Testovanie"))
            End Get
        End Property

        Public ReadOnly Property Doklad() As XpoEcoSunObdobie.FieldsClass
            Get
                Return New XpoEcoSunObdobie.FieldsClass(GetNestedName("Doklad"))
            End Get
        End Property

        ''' <summary>
        ''' These operands use the names PravaDelete, PravaRead and PravaWrite, not the iPrava
        ''' property names.
        ''' </summary>
        Public ReadOnly Property PravaDelete() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PravaDelete"))
            End Get
        End Property

        Public ReadOnly Property PravaRead() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PravaRead"))
            End Get
        End Property

        Public ReadOnly Property PravaWrite() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PravaWrite"))
            End Get
        End Property

        Public ReadOnly Property LogText() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogText"))
            End Get
        End Property

        Public ReadOnly Property Mailing() As tMailing.FieldsClass
            Get
                Return New tMailing.FieldsClass(GetNestedName("Mailing"))
            End Get
        End Property

        Public ReadOnly Property Organizacia() As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName("Organizacia"))
            End Get
        End Property

        Public ReadOnly Property Prevadzka() As tPrevadzka.FieldsClass
            Get
                Return New tPrevadzka.FieldsClass(GetNestedName("Prevadzka"))
            End Get
        End Property

        Public ReadOnly Property Osoba() As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(GetNestedName("Osoba"))
            End Get
        End Property

        Public ReadOnly Property Pripad() As tPripad.FieldsClass
            Get
                Return New tPripad.FieldsClass(GetNestedName("Pripad"))
            End Get
        End Property

        Public ReadOnly Property Uloha() As tUloha.FieldsClass
            Get
                Return New tUloha.FieldsClass(GetNestedName("Uloha"))
            End Get
        End Property

        Public ReadOnly Property Opravnenie() As tOpravneniaOrganizacie.FieldsClass
            Get
                Return New tOpravneniaOrganizacie.FieldsClass(GetNestedName("Opravnenie"))
            End Get
        End Property

        ''' <summary>
        ''' Posta is typed with the XPObjectBase fields, so only members of that class are reachable
        ''' through it.
        ''' </summary>
        Public ReadOnly Property Posta() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("Posta"))
            End Get
        End Property

        Public ReadOnly Property Zariadenie() As tZariadenie.FieldsClass
            Get
                Return New tZariadenie.FieldsClass(GetNestedName("Zariadenie"))
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Cached root instance. The Fields getter creates it on first read and returns the same object
    ''' on every later read.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If _Fields Is Nothing Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

#End Region

End Class
