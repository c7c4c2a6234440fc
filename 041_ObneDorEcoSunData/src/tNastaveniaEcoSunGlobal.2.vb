' Holds the global application settings as one XPO persistent object: module on/off switches, day
' counts and addresses for e-mail notifications, mailing batch limits, license data, the own
' organization with its statutory persons and trade-register texts, home currency and state, and
' CRM behaviour switches. Every property keeps its value in a private backing field and writes it
' through SetPropertyValue, so the owning session tracks each change for saving. Setters do no
' range or consistency checks; values are stored as given. The VlastnaOrganizacia setter is the
' one exception with side effects: it also pushes a summary of the organization into shared
' application state. PrenacitajVlastnuOrganizaciu reloads that organization from the session and
' assigns it back through the same setter.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tNastaveniaEcoSunGlobal
    Inherits XPObjectObneDor

#Region "DEFINÍCIE PROPERTY"

#Region "MODULY"
    ''' <summary>
    ''' Používa modul <see cref="Enumerations.enumAplikacnyModul.KontaktneCislaModul">Kontaktné čísla</see>
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyKontaktneCisla", "ProModulyKontaktneCisla")>
    Public Property ProModulyKontaktneCisla As Boolean
        Get
            Return _ProModulyKontaktneCisla
        End Get
        Set(value As Boolean)
            ' SetPropertyValue is the XPO helper that writes the new value into the backing field
            ' passed by reference and, when the value differs, raises the change notification
            ' under the given name. That notification is how the session marks the object as
            ' modified and how bound editors refresh. The string must match the property name
            ' exactly, and every setter below follows this same pattern.
            SetPropertyValue("ProModulyKontaktneCisla", _ProModulyKontaktneCisla, value)
        End Set
    End Property

    ''' <summary>
    ''' Používa modul <see cref="Enumerations.enumAplikacnyModul.ObchodneModul">Obchodné prípady</see>
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyObchodnePripady", "ProModulyObchodnePripady")>
    Public Property ProModulyObchodnePripady As Boolean
        Get
            Return _ProModulyObchodnePripady
        End Get
        Set(value As Boolean)
            ' Each module flag is an independent Boolean: its setter touches only its own field,
            ' so switching one module on or off never changes another flag, and any dependency
            ' between modules is not enforced here.
            SetPropertyValue("ProModulyObchodnePripady", _ProModulyObchodnePripady, value)
        End Set
    End Property

    ''' <summary>
    ''' Používa modul <see cref="Enumerations.enumAplikacnyModul.ServisnyModul">Servisné prípady</see>
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyServisnePripady", "ProModulyServisnePripady")>
    Public Property ProModulyServisnePripady As Boolean
        Get
            Return _ProModulyServisnePripady
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyServisnePripady", _ProModulyServisnePripady, value)
        End Set
    End Property

    ''' <summary>
    ''' Používa modul <see cref="Enumerations.enumAplikacnyModul.ProjektovyModul">Projekty</see>
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyProjekty", "ProModulyProjekty")>
    Public Property ProModulyProjekty As Boolean
        Get
            Return _ProModulyProjekty
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyProjekty", _ProModulyProjekty, value)
        End Set
    End Property

    ''' <summary>
    ''' Používa modul <see cref="Enumerations.enumAplikacnyModul.UlohovyModul">Úlohy projektov</see>
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyUlohy", "ProModulyUlohy")>
    Public Property ProModulyUlohy As Boolean
        Get
            Return _ProModulyUlohy
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyUlohy", _ProModulyUlohy, value)
        End Set
    End Property

    ''' <summary>
    ''' Používa modul <see cref="Enumerations.enumAplikacnyModul.CentrumModul">Centrum</see>
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyCentrum", "ProModulyCentrum")>
    Public Property ProModulyCentrum As Boolean
        Get
            Return _ProModulyCentrum
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyCentrum", _ProModulyCentrum, value)
        End Set
    End Property

    ''' <summary>
    ''' Používa modul Zariadenia
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyZariadenia", "ProModulyZariadenia")>
    Public Property ProModulyZariadenia As Boolean
        Get
            Return _ProModulyZariadenia
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyZariadenia", _ProModulyZariadenia, value)
        End Set
    End Property

    ''' <summary>
    ''' The fourth DXDisplayName argument is the fallback caption. Here it repeats the resource key,
    ''' so if the resource entry is absent the raw property name is shown.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyKalendar", "ProModulyKalendar")>
    Public Property ProModulyKalendar As Boolean
        Get
            Return _ProModulyKalendar
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyKalendar", _ProModulyKalendar, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulySpravy", "ProModulySpravy")>
    Public Property ProModulySpravy As Boolean
        Get
            Return _ProModulySpravy
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulySpravy", _ProModulySpravy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyDokumenty", "ProModulyDokumenty")>
    Public Property ProModulyDokumenty As Boolean
        Get
            Return _ProModulyDokumenty
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyDokumenty", _ProModulyDokumenty, value)
        End Set
    End Property

    ''' <summary>
    ''' Používa modul <see cref="Enumerations.enumAplikacnyModul.MailingModul">Mailing</see>
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyMailingy", "ProModulyMailingy")>
    Public Property ProModulyMailingy As Boolean
        Get
            Return _ProModulyMailingy
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyMailingy", _ProModulyMailingy, value)
        End Set
    End Property

    ''' <summary>
    ''' Používa modul <see cref="Enumerations.enumAplikacnyModul.ListovaPostaModul">Listová pošta</see>
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyListovaPosta", "ProModulyListovaPosta")>
    Public Property ProModulyListovaPosta As Boolean
        Get
            Return _ProModulyListovaPosta
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyListovaPosta", _ProModulyListovaPosta, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyVykazyPrac", "ProModulyVykazyPrac")>
    Public Property ProModulyVykazyPrac As Boolean
        Get
            Return _ProModulyVykazyPrac
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyVykazyPrac", _ProModulyVykazyPrac, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulySchvalovanie", "ProModulySchvalovanie")>
    Public Property ProModulySchvalovanie As Boolean
        Get
            Return _ProModulySchvalovanie
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulySchvalovanie", _ProModulySchvalovanie, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyZakazky", "ProModulyZakazky")>
    Public Property ProModulyZakazky As Boolean
        Get
            Return _ProModulyZakazky
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyZakazky", _ProModulyZakazky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyReklamacie", "ProModulyReklamacie")>
    Public Property ProModulyReklamacie As Boolean
        Get
            Return _ProModulyReklamacie
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyReklamacie", _ProModulyReklamacie, value)
        End Set
    End Property

    ''' <summary>
    ''' No DXDisplayName is applied, and the backing field uses a lower-case prefix. The name passed
    ''' to SetPropertyValue is still the property name, which is what the change notification must
    ''' carry.
    ''' </summary>
    Public Property ProModulyDochadzka As Boolean
        Get
            Return _proModulyDochadzka
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyDochadzka", _proModulyDochadzka, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps the price exact for decimal fractions. The setter accepts any value, including
    ''' zero or a negative amount, and no currency is stored alongside it.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyCenaVyjazdu", "Cena výjazdu")>
    <ShowInGrid(InGrid.InGrid)>
    Public Property ProModulyCenaVyjazdu As Decimal 'cena výjazdu
        Get
            Return _ProModulyCenaVyjazdu
        End Get
        Set(value As Decimal)
            SetPropertyValue("ProModulyCenaVyjazdu", _ProModulyCenaVyjazdu, value)
        End Set
    End Property

    ''' <summary>
    ''' A count of days after the end of a quarter, per its caption. The setter stores any Integer
    ''' unchanged, so zero or a negative value is accepted.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyMailFakturantDen", "Počet dní po skončení štvrťroku pre mail fakturantovi")>
    <ShowInGrid(InGrid.InGrid)>
    Public Property ProModulyMailFakturantDen As Integer 'početdní po skončení štvrťroku pre mail fakturantovi
        Get
            Return _ProModulyMailFakturantDen
        End Get
        Set(value As Integer)
            SetPropertyValue("ProModulyMailFakturantDen", _ProModulyMailFakturantDen, value)
        End Set
    End Property

    ''' <summary>
    ''' Day of the month per its caption. The setter does not clamp it to 1–31, so whatever reads it
    ''' must handle days that do not exist in a shorter month.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyMailUctovnikDen", "Deň v mesiaci pre mail účtovníkovi")>
    <ShowInGrid(InGrid.InGrid)>
    Public Property ProModulyMailUctovnikDen As Integer 'Deň v mesiaci pre mail účtovníkovi
        Get
            Return _ProModulyMailUctovnikDen
        End Get
        Set(value As Integer)
            SetPropertyValue("ProModulyMailUctovnikDen", _ProModulyMailUctovnikDen, value)
        End Set
    End Property

    ''' <summary>
    ''' Deň v roku pre report zákazníkom
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyMailRocnyReportDen", "Deň v roku pre ročný report zákazníkom")>
    <ShowInGrid(InGrid.InGrid)>
    Public Property ProModulyMailRocnyReportDen As Integer
        Get
            ' Day of the year per its caption. It is not limited to 1–366 here, and 366 exists
            ' only in leap years.
            Return _ProModulyMailRocnyReportDen
        End Get
        Set(value As Integer)
            SetPropertyValue("ProModulyMailRocnyReportDen", _ProModulyMailRocnyReportDen, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Používa modul <see cref="Enumerations.enumAplikacnyModul.OsvedceniaModul">Osvedčenia</see>
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyOsvedcenia", "ProModulyOsvedcenia")>
    Public Property ProModulyOsvedcenia As Boolean
        Get
            ' Same flag pattern as the module switches above, placed after that region.
            Return _ProModulyOsvedcenia
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyOsvedcenia", _ProModulyOsvedcenia, value)
        End Set
    End Property

#Region "OOPP"
    ''' <summary>
    ''' Module switches for OOPP, trainings and evaluations follow the plain pattern with lower-case
    ''' backing fields.
    ''' </summary>
    Public Property ProModulyOOPP As Boolean
        Get
            Return _proModulyOOPP
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyOOPP", _proModulyOOPP, value)
        End Set
    End Property

    Public Property ProModulySkolenia As Boolean
        Get
            Return _proModulySkolenia
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulySkolenia", _proModulySkolenia, value)
        End Set
    End Property

    Public Property ProModulyHodnotenia As Boolean
        Get
            Return _proModulyHodnotenia
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyHodnotenia", _proModulyHodnotenia, value)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Plain module flags follow; each setter only stores and notifies.
    ''' </summary>
    Public Property ProModulyImportDocuX As Boolean
        Get
            Return _proModulyImportDocuX
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyImportDocuX", _proModulyImportDocuX, value)
        End Set
    End Property

    Public Property ProModulyZmluvy As Boolean
        Get
            Return _proModulyZmluvy
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProModulyZmluvy", _proModulyZmluvy, value)
        End Set
    End Property

#Region "OOPP"
    ''' <summary>
    ''' OOPP behaviour switches. These are stored independently of ProModulyOOPP, so they keep their
    ''' values even while that module flag is off.
    ''' </summary>
    Public Property GenerovatVydajkuOOPP As Boolean
        Get
            Return _generovatVydajkuOOPP
        End Get
        Set(value As Boolean)
            SetPropertyValue("GenerovatVydajkuOOPP", _generovatVydajkuOOPP, value)
        End Set
    End Property
    Public Property OdosielatUpozorneniaOOPP As Boolean
        Get
            Return _odosielatUpozorneniaOOPP
        End Get
        Set(value As Boolean)
            SetPropertyValue("OdosielatUpozorneniaOOPP", _odosielatUpozorneniaOOPP, value)
        End Set
    End Property

    ''' <summary>
    ''' A lead time in days before an OOPP entitlement, per its name. Any Integer is stored,
    ''' including zero or negative values.
    ''' </summary>
    Public Property DniPredNarokomOOPP As Integer
        Get
            Return _dniPredNarokomOOPP
        End Get
        Set(value As Integer)
            SetPropertyValue("DniPredNarokomOOPP", _dniPredNarokomOOPP, value)
        End Set
    End Property

    ''' <summary>
    ''' No Size attribute is applied, so this column gets XPO's default string length.
    ''' EMailAdresySkolenie below is declared unlimited instead.
    ''' </summary>
    Public Property EMailAdresyOOPP As String
        Get
            Return _eMailAdresyOOPP
        End Get
        Set(value As String)
            SetPropertyValue("EMailAdresyOOPP", _eMailAdresyOOPP, value)
        End Set
    End Property
#End Region

#Region "Skolenie"
    ''' <summary>
    ''' Training notification settings mirror the OOPP ones: a Boolean switch, a day count and an
    ''' address string.
    ''' </summary>
    Public Property OdosielatUpozorneniaSkolenie As Boolean
        Get
            Return _odosielatUpozorneniaSkolenie
        End Get
        Set(value As Boolean)
            SetPropertyValue("OdosielatUpozorneniaSkolenie", _odosielatUpozorneniaSkolenie, value)
        End Set
    End Property


    Public Property DniPredNarokomSkolenie As Integer
        Get
            Return _dniPredNarokomSkolenie
        End Get
        Set(value As Integer)
            SetPropertyValue("DniPredNarokomSkolenie", _dniPredNarokomSkolenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) is XPO's marker for an unlimited string, so the column maps to a large text type
    ''' and long address lists are not cut to the default length.
    ''' </summary>
    <Size(-1)>
    Public Property EMailAdresySkolenie As String
        Get
            Return _eMailAdresySkolenie
        End Get
        Set(value As String)
            SetPropertyValue("EMailAdresySkolenie", _eMailAdresySkolenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Declared in the training region despite its OOPP suffix, and it uses the default string
    ''' length.
    ''' </summary>
    Public Property DokladTypVIOOPP() As String
        Get
            Return _DokladTypVIOOPP
        End Get
        Set(value As String)
            SetPropertyValue("DokladTypVIOOPP", _DokladTypVIOOPP, value)
        End Set
    End Property

#End Region

#Region "Osvedčenia"
    ''' <summary>
    ''' Day count for certificate expiry notices. Like the other day counts, it has no validation.
    ''' </summary>
    Public Property DniPredSplatnostouOsvedceniPro As Integer
        Get
            Return _dniPredSplatnostouOsvedceniPro
        End Get
        Set(value As Integer)
            SetPropertyValue("DniPredSplatnostouOsvedceniPro", _dniPredSplatnostouOsvedceniPro, value)
        End Set
    End Property


    ''' <summary>
    ''' Certificate notification switches; this one and UpozornujDrzitelovOsvedceniPRO are stored
    ''' separately from ProModulyOsvedcenia.
    ''' </summary>
    Public Property UpozornujOsvedceniaPRO As Boolean
        Get
            Return _upozornujOsvedceniaPRO
        End Get
        Set(value As Boolean)
            SetPropertyValue("UpozornujOsvedceniaPRO", _upozornujOsvedceniaPRO, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a plain Integer. Its unit is not defined by this code.
    ''' </summary>
    Public Property OpakovanieOsvedceniaPRO As Integer
        Get
            Return _opakovanieOsvedceniaPRO
        End Get
        Set(value As Integer)
            SetPropertyValue("OpakovanieOsvedceniaPRO", _opakovanieOsvedceniaPRO, value)
        End Set
    End Property

    Public Property UpozornujDrzitelovOsvedceniPRO As Boolean
        Get
            Return _upozornujDrzitelovOsvedceniPRO
        End Get
        Set(value As Boolean)
            SetPropertyValue("UpozornujDrzitelovOsvedceniPRO", _upozornujDrzitelovOsvedceniPRO, value)
        End Set
    End Property


    ''' <summary>
    ''' Address text for certificate notices, using the default string length because no Size
    ''' attribute is applied.
    ''' </summary>
    Public Property AdresyUpozorneniOsvedceniPRO As String
        Get
            Return _adresyUpozorneniOsvedceniPRO
        End Get
        Set(value As String)
            SetPropertyValue("AdresyUpozorneniOsvedceniPRO", _adresyUpozorneniOsvedceniPRO, value)
        End Set
    End Property

    ''' <summary>
    ''' A reference to another persistent object, stored by XPO as a link to that object's key. The
    ''' assigned tUzivatel must belong to the same session as this settings object;
    ''' PrenacitajVlastnuOrganizaciu does the equivalent re-fetch for the organization.
    ''' </summary>
    Public Property OsvedceniaUzivatelNotifikacie As tUzivatel
        Get
            Return _osvedceniaUzivatelNotifikacie
        End Get
        Set(value As tUzivatel)
            SetPropertyValue("OsvedceniaUzivatelNotifikacie", _osvedceniaUzivatelNotifikacie, value)
        End Set
    End Property
#End Region

#Region "Mailling"

    ''' <summary>
    ''' Maximum number of mails per batch, per its caption. Zero or a negative count is not rejected
    ''' here.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "MailingDavkaPocet", "Počet mailov v dávke")>
    Public Property MailingDavkaPocet As Integer 'maximalna davka mailov
        Get
            Return _mailingDavkaPocet
        End Get
        Set(value As Integer)
            SetPropertyValue("MailingDavkaPocet", _mailingDavkaPocet, value)
        End Set
    End Property

    ''' <summary>
    ''' The pause between mailing batches. Its time unit is not defined by this code.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "MailingDavkaPauza", "Pauza medzi dávkami")>
    Public Property MailingDavkaPauza As Integer
        Get
            Return _mailingDavkaPauza
        End Get
        Set(value As Integer)
            SetPropertyValue("MailingDavkaPauza", _mailingDavkaPauza, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Plain Boolean switch with no display name attribute.
    ''' </summary>
    Public Property RozsireneSchvalovanie As Boolean
        Get
            Return _rozsireneSchvalovanie
        End Get
        Set(value As Boolean)
            SetPropertyValue("RozsireneSchvalovanie", _rozsireneSchvalovanie, value)
        End Set
    End Property

    ''' <summary>
    ''' The license kind is stored as an enumLicencia value. XPO persists an enum by its underlying
    ''' numeric value.
    ''' </summary>
    Public Property Licencia As enumLicencia
        Get
            Return _licencia
        End Get
        Set(value As enumLicencia)
            SetPropertyValue("Licencia", _licencia, value)
        End Set
    End Property

    ''' <summary>
    ''' definuje počet slotov pre licenciu.
    ''' </summary>
    Public Property PocetUzivatelov As Integer
        Get
            ' The number of user slots for the license. The setter does not compare it with
            ' Licencia or validate it.
            Return _pocetUzivatelov
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetUzivatelov", _pocetUzivatelov, value)
        End Set
    End Property


    ''' <summary>
    ''' Aktivačný licenčný kód
    ''' </summary>
    <Size(120)>
    <Nekopirovat>
    Public Property ActivationCode As String
        Get
            ' Size(120) limits the column to 120 characters, so a longer activation code does not
            ' fit the column.
            Return _activationCode
        End Get
        Set(value As String)
            SetPropertyValue("ActivationCode", _activationCode, value)
        End Set
    End Property

    ''' <summary>
    ''' Re-fetches the current own organization by its Oid through this object's session, Uow, and
    ''' assigns the result through VlastnaOrganizacia. This makes the held reference the instance
    ''' from this session, and it reruns the setter's side effects. When no organization is set,
    ''' nothing happens.
    ''' </summary>
    Public Sub PrenacitajVlastnuOrganizaciu()
        If Not _vlastnaOrganizacia Is Nothing Then
            ' The Oid is bound as a query parameter to "Oid = ?". If no matching tOrganizacia is
            ' found, FindObject yields Nothing, the property becomes Nothing, and the setter takes
            ' its "Žiadna" branch.
            VlastnaOrganizacia = CType(CType(Uow, Session).FindObject(GetType(tOrganizacia), CriteriaOperator.Parse("Oid = ? ", CType(_vlastnaOrganizacia, XPObjectBase).Oid)), tOrganizacia)
        End If
    End Sub

    ''' <summary>
    ''' Besides persisting the reference, the setter mirrors the organization into the shared
    ''' SpolocneAppBase state. That state holds an info text, the main-window caption field and the
    ''' Oid. It requires oAplikaciaData to be an AplikaciaBase.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VlastnaOrganizacia", "VlastnaOrganizacia")>
    <Nekopirovat>
    Public Property VlastnaOrganizacia As tOrganizacia
        Get
            Return _vlastnaOrganizacia
        End Get
        Set(value As tOrganizacia)
            ' The field is written first so the branches below read the newly assigned
            ' organization, not the previous one.
            SetPropertyValue("VlastnaOrganizacia", _vlastnaOrganizacia, value)
            ' The Boolean result of SetPropertyValue is ignored, so the shared state is rewritten
            ' on every assignment, even when the same organization is assigned again.
            If Not _vlastnaOrganizacia Is Nothing Then
                ' Example: with Nazov "Alfa" and Telefon.Cislo "123", the info becomes "Alfa,
                ' tel.: 123". With Telefon Nothing or an empty number, it is just "Alfa".
                If Not _vlastnaOrganizacia.Telefon Is Nothing AndAlso Not String.IsNullOrEmpty(_vlastnaOrganizacia.Telefon.Cislo) Then
                    CType(oAplikaciaData, AplikaciaBase).SpolocneAppBase.VlastnaOrganizaciaInfo = _vlastnaOrganizacia.Nazov & ", tel.: " & _vlastnaOrganizacia.Telefon.Cislo
                Else
                    CType(oAplikaciaData, AplikaciaBase).SpolocneAppBase.VlastnaOrganizaciaInfo = _vlastnaOrganizacia.Nazov
                End If
                ' The main-window info gets only the name, never the phone number.
                CType(oAplikaciaData, AplikaciaBase).SpolocneAppBase.oInfoHlavnehoOkna.VlastanOrganizacia = _vlastnaOrganizacia.Nazov
                ' The Oid is stored separately so other code can identify the organization without
                ' holding the object.
                CType(oAplikaciaData, AplikaciaBase).SpolocneAppBase.OidVlastnaOrganizacia = CType(_vlastnaOrganizacia, XPObjectBase).Oid
            Else
                ' Clearing the organization resets all three shared values: the info text to
                ' "Žiadna", the window name to an empty string, and the Oid to Guid.Empty.
                CType(oAplikaciaData, AplikaciaBase).SpolocneAppBase.VlastnaOrganizaciaInfo = "Žiadna"
                CType(oAplikaciaData, AplikaciaBase).SpolocneAppBase.oInfoHlavnehoOkna.VlastanOrganizacia = String.Empty
                CType(oAplikaciaData, AplikaciaBase).SpolocneAppBase.OidVlastnaOrganizacia = Guid.Empty
            End If
        End Set
    End Property

    ''' <summary>
    ''' References to persons are stored as links to tOsoba objects from the same session.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VOStatutar1", "Štatutárny zástupca 1")>
    <Nekopirovat>
    Public Property VOStatutar1 As tOsoba
        Get
            Return _VOStatutar1
        End Get
        Set(value As tOsoba)
            SetPropertyValue("VOStatutar1", _VOStatutar1, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so an unset term holds Date.MinValue rather than Nothing. The code
    ''' does not check that an Od date precedes its Do date.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VOStatutar1Od", "Štatutárny zástupca 1 od termínu")>
    <ShowInGrid(InGrid.InGrid)>
    <Persistent()>
    <Nekopirovat>
    Public Property VOStatutar1Od As Date
        Get
            Return _VOStatutar1Od
        End Get
        Set(value As Date)
            SetPropertyValue("VOStatutar1Od", _VOStatutar1Od, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VOStatutar1Do", "Štatutárny zástupca 1 do termínu")>
    <ShowInGrid(InGrid.InGrid)>
    <Persistent()>
    <Nekopirovat>
    Public Property VOStatutar1Do As Date
        Get
            Return _VOStatutar1Do
        End Get
        Set(value As Date)
            SetPropertyValue("VOStatutar1Do", _VOStatutar1Do, value)
        End Set
    End Property

    ''' <summary>
    ''' Second statutory person with its own validity term, handled exactly like the first.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VOStatutar2", "Štatutárny zástupca 2")>
    <Nekopirovat>
    Public Property VOStatutar2 As tOsoba
        Get
            Return _VOStatutar2
        End Get
        Set(value As tOsoba)
            SetPropertyValue("VOStatutar2", _VOStatutar2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VOStatutar2Od", "Štatutárny zástupca 2 od termínu")>
    <ShowInGrid(InGrid.InGrid)>
    <Persistent()>
    <Nekopirovat>
    Public Property VOStatutar2Od As Date
        Get
            Return _VOStatutar2Od
        End Get
        Set(value As Date)
            SetPropertyValue("VOStatutar2Od", _VOStatutar2Od, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VOStatutar2Do", "Štatutárny zástupca 2 do termínu")>
    <ShowInGrid(InGrid.InGrid)>
    <Persistent()>
    <Nekopirovat>
    Public Property VOStatutar2Do As Date
        Get
            Return _VOStatutar2Do
        End Get
        Set(value As Date)
            SetPropertyValue("VOStatutar2Do", _VOStatutar2Do, value)
        End Set
    End Property

    ''' <summary>
    ''' Person reference for the tax office, per its caption; stored like the statutory persons.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VOOpravnenaOsoba", "Oprávnená osoba pre daňový úrad")>
    <Nekopirovat>
    Public Property VOOpravnenaOsoba As tOsoba
        Get
            Return _VOOpravnenaOsoba
        End Get
        Set(value As tOsoba)
            SetPropertyValue("VOOpravnenaOsoba", _VOOpravnenaOsoba, value)
        End Set
    End Property

    ''' <summary>
    ''' Obchodný register
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ObchodnyRegister", "Obchodný register")>
    <Size(150)>
    <Nekopirovat>
    Public Property ObchodnyRegister() As String
        Get
            ' Trade-register text limited to 150 characters by Size(150).
            Return _obchodnyRegister
        End Get
        Set(value As String)
            SetPropertyValue("ObchodnyRegister", _obchodnyRegister, value)
        End Set
    End Property

    ''' <summary>
    ''' Language variants of the trade-register text use the same 150-character limit and carry
    ''' VisibleForReport.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ObchodnyRegisterENG", "Obchodný register ENG")>
    <Size(150)>
    <VisibleForReport>
    Public Property ObchodnyRegisterENG() As String
        Get
            Return _obchodnyRegisterENG
        End Get
        Set(value As String)
            SetPropertyValue("ObchodnyRegisterENG", _obchodnyRegisterENG, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ObchodnyRegisterDE", "Obchodný register DE")>
    <Size(150)>
    <VisibleForReport>
    Public Property ObchodnyRegisterDE() As String
        Get
            Return _obchodnyRegisterDE
        End Get
        Set(value As String)
            SetPropertyValue("ObchodnyRegisterDE", _obchodnyRegisterDE, value)
        End Set
    End Property


    ''' <summary>Globálna Domáca mena</summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "DomacaMena", "DomacaMena")>
    <Nekopirovat>
    Public Property DomacaMena As tMena
        Get
            ' Home currency and home state are references to tMena and tStat objects, so assigned
            ' values must come from the same session.
            Return _domacaMena
        End Get
        Set(value As tMena)
            SetPropertyValue("DomacaMena", _domacaMena, value)
        End Set
    End Property

    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "DomaciStat", "DomaciStat")>
    Public Property DomaciStat As tStat
        Get
            Return _domaciStat
        End Get
        Set(value As tStat)
            SetPropertyValue("DomaciStat", _domaciStat, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Zakazky", "Zákazky")>
    Public Property Zakazky As Boolean
        Get
            ' This flag is stored separately from ProModulyZakazky. Neither setter updates the
            ' other.
            Return _zakazky
        End Get
        Set(value As Boolean)
            SetPropertyValue("Zakazky", _zakazky, value)
        End Set
    End Property

    Public Property NeplatcaDPH As Boolean
        Get
            ' Plain Boolean stored without side effects.
            Return _neplatcaDPH
        End Get
        Set(value As Boolean)
            SetPropertyValue("NeplatcaDPH", _neplatcaDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' Besides the caption, DXLocalizedDescription supplies a longer description text from the same
    ''' resource class, with the last argument as its fallback.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmCislovatIdOrganizacie", "Automaticky číslovať ID organizácie")>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalCrmCislovatIdOrganizacie", "EcoSunDataRes", "Automaticky generovať identifikačné číslo organizácie")>
    Public Property CrmCislovatIdOrganizacie As Boolean
        Get
            Return _crmCislovatIdOrganizacie
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmCislovatIdOrganizacie", _crmCislovatIdOrganizacie, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmXapiPouzivat", "CrmXapiPouzivat")>
    Public Property CrmXapiPouzivat As Boolean
        Get
            Return _crmXapiPouzivat
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmXapiPouzivat", _crmXapiPouzivat, value)
        End Set
    End Property

    ''' <summary>
    ''' CRM behaviour switches; each is only stored here, and the code that acts on them reads these
    ''' values.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmZmenaOrgPodpripadu", "Dovoliť zmenu org.na podprípade")>
    Public Property CrmZmenaOrgPodpripadu As Boolean
        Get
            Return _crmZmenaOrgPodpripadu
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmZmenaOrgPodpripadu", _crmZmenaOrgPodpripadu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmOrgPriamyZapisOsoby", "Priamy zápis fyzickej osoby na org.")>
    Public Property CrmOrgPriamyZapisOsoby As Boolean
        Get
            Return _crmOrgPriamyZapisOsoby
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmOrgPriamyZapisOsoby", _crmOrgPriamyZapisOsoby, value)
        End Set
    End Property

    ''' <summary>
    ''' Day numbers for locking attendance and work reports. Like the other day settings, they are
    ''' not limited to a valid day-of-month range.
    ''' </summary>
    Public Property CrmDenZamknutiaDochadzky As Integer
        Get
            Return _crmDenZamknutiaDochadzky
        End Get
        Set(value As Integer)
            SetPropertyValue("CrmDenZamknutiaDochadzky", _crmDenZamknutiaDochadzky, value)
        End Set
    End Property
    Public Property CrmDenZamknutiaVykazuPrac As Integer
        Get
            Return _crmDenZamknutiaVykazuPrac
        End Get
        Set(value As Integer)
            SetPropertyValue("CrmDenZamknutiaVykazuPrac", _crmDenZamknutiaVykazuPrac, value)
        End Set
    End Property

    ''' <summary>
    ''' The Description attribute gives editors an explanatory text, while DXDisplayName supplies
    ''' the caption.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmVykazPraceAutomatickyVyplnatPracovneZaradenieOsoby", "Pri zmene osoby na výkaze práce, automaticky vyplniť pracovné zaradenie*")>
    <Description("Pri zmene osoby na výkaze práce, automaticky vyplniť pracovné zaradenie výkazu zaradením osoby (prvé nájdené). Globálny parameter.")>
    Public Property CrmVykazPraceAutomatickyVyplnatPracovneZaradenieOsoby As Boolean
        Get
            Return _crmVykazPraceAutomatickyVyplnatPracovneZaradenieOsoby
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmVykazPraceAutomatickyVyplnatPracovneZaradenieOsoby", _crmVykazPraceAutomatickyVyplnatPracovneZaradenieOsoby, value)
        End Set
    End Property

    ''' <summary>
    ''' Plain Boolean switches follow; each setter only stores the value and raises the change
    ''' notification.
    ''' </summary>
    Public Property CrmUlohaDalsieZariadenia As Boolean
        Get
            Return _crmUlohaDalsieZariadenia
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmUlohaDalsieZariadenia", _crmUlohaDalsieZariadenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Protokolový režim importov DOMUS.
    ''' </summary>
    Public Property ProtokolovyRezimDomusImportu As Boolean
        Get
            Return _protokolovyRezimDomusImportu
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProtokolovyRezimDomusImportu", _protokolovyRezimDomusImportu, value)
        End Set
    End Property

    ''' <summary>
    ''' Funkcia Fixed filter
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FixFilter", "FixFilter")>
    Public Property FixFilter() As Boolean
        Get
            ' Fixed-filter switch. FixFilterUcastniciUlohy below is a separate flag and is not
            ' tied to this one by any setter.
            Return _FixFilter
        End Get
        Set(value As Boolean)
            SetPropertyValue("FixFilter", _FixFilter, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FixFilterUcastniciUlohy", "FixFilter účastníci úlohy")>
    Public Property FixFilterUcastniciUlohy() As Boolean
        Get
            Return _FixFilterUcastniciUlohy
        End Get
        Set(value As Boolean)
            SetPropertyValue("FixFilterUcastniciUlohy", _FixFilterUcastniciUlohy, value)
        End Set
    End Property

#End Region


End Class
