' Stores part of a persisted global settings object. Most members are Boolean switches that turn
' modules on or off; the rest are a few strings, integers, an enum, one object reference and a
' lazily loaded image. All but one writable property follow the same pattern: the getter returns a
' private backing field, and the setter passes that field, the new value and the property's own
' name to the base class's SetPropertyValue, which is the only code that writes the field. No
' setter checks or limits its value. The only derived member is IsBaseActive, which combines two
' of these flags with a token and URL from the application data's GlobalOasis settings, so it
' reflects their values at the moment of each read.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tNastaveniaEcoSunGlobal
    Inherits XPObjectObneDor

    ''' <summary>
    ''' FENREVEL moduly - moduly ktore su dostupne az v urovni tXponentu
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulySklad", "FenrevelModulySklad")>
    Public Property FenrevelModulySklad As Boolean
        Get
            ' Returns the backing field unchanged, with no computation, so the value is whatever
            ' was last loaded or set.
            Return _fenrevelModulySklad
        End Get
        Set(value As Boolean)
            ' The setter never assigns _fenrevelModulySklad itself; SetPropertyValue receives the
            ' field and writes it. The first argument must spell the property name exactly,
            ' because that string, not the field, identifies which property changed.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulySklad", _fenrevelModulySklad, value)
        End Set
    End Property

    ''' <summary>
    ''' FENREVEL obchodne moduly -moduly ktore su dostupne az v urovni tXponentu
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyObj", "FenrevelModulyObj")>
    Public Property FenrevelModulyObj As Boolean
        Get
            Return _fenrevelModulyObj
        End Get
        Set(value As Boolean)
            ' No other flag is consulted, as with every flag in this class: turning
            ' FenrevelModulyObj on does not require or switch on FenrevelModulySklad.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyObj", _fenrevelModulyObj, value)
        End Set
    End Property

    ''' <summary>
    ''' MODULY pokladne ElCom, Bowa, Tatra......
    ''' - moduly ktore su dostupne az v urovni tXponentu
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyPF", "FenrevelModulyPF")>
    Public Property FenrevelModulyPF As Boolean
        Get
            ' Any Boolean is accepted. Nothing here ties this flag to the stock or order flags
            ' above it.
            Return _fenrevelModulyPF
        End Get
        Set(value As Boolean)
            ' The name string matches the property, "FenrevelModulyPF", so listeners for this
            ' property's changes see the right name.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyPF", _fenrevelModulyPF, value)
        End Set
    End Property
    ''' <summary>
    ''' CPCD Cis. Predajneho Geograf. Displeja
    ''' - moduly ktore su dostupne az v urovni tXponentu
    ''' </summary>
    Public Property FenrevelModulyCPCD As Boolean
        Get
            ' This flag has no DXDisplayName attribute, unlike the three before it, so no
            ' EcoSunDataRes resource key is bound to its caption.
            Return _fenrevelModulyCPCD
        End Get
        Set(value As Boolean)
            ' Its name string must still match the property name even without a display attribute,
            ' because SetPropertyValue reports the change under that string.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyCPCD", _fenrevelModulyCPCD, value)
        End Set
    End Property
    ''' <summary>
    ''' Modul Rozvozy
    ''' </summary>
    Public Property FenrevelModulyRozvozy As Boolean
        Get
            ' Stored as its own column, with no attribute and no link to any other flag.
            Return _fenrevelModulyRozvozy
        End Get
        Set(value As Boolean)
            ' If the property were renamed and this string were not, change notifications would
            ' name a property that no longer exists.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyRozvozy", _fenrevelModulyRozvozy, value)
        End Set
    End Property
    ''' <summary>
    ''' Modul Kniha Komisie
    ''' </summary>
    Public Property FenrevelModulyKomis As Boolean
        Get
            Return _fenrevelModulyKomis
        End Get
        Set(value As Boolean)
            ' Setting the same value again still goes through SetPropertyValue; the setter does no
            ' comparison of its own.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyKomis", _fenrevelModulyKomis, value)
        End Set
    End Property
    ''' <summary>
    ''' Modul Variantov tovaru (skladu)
    ''' </summary>
    Public Property FenrevelModulyVarianty As Boolean
        Get
            ' FenrevelModulyVarianty and FenrevelModulyObaly below are stored independently. The
            ' code keeps no rule that one implies the other.
            Return _fenrevelModulyVarianty
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyVarianty", _fenrevelModulyVarianty, value)
        End Set
    End Property
    ''' <summary>
    ''' Modul Obaly
    ''' </summary>
    Public Property FenrevelModulyObaly As Boolean
        Get
            Return _fenrevelModulyObaly
        End Get
        Set(value As Boolean)
            ' Like the three flags above it, this property has a summary but no DXDisplayName, so
            ' its caption has no resource key here.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyObaly", _fenrevelModulyObaly, value)
        End Set
    End Property


    ''' <summary>
    ''' FENREVEL modul Individualna cena -  - moduly ktore su dostupne az v urovni tXponentu
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyIndCenn", "FenrevelModulyIndCenn")>
    Public Property FenrevelModulyIndCenn As Boolean
        Get
            ' The backing field starts with an upper-case letter, while most fields here use lower
            ' case. Visual Basic identifiers are case-insensitive, so the getter and setter still
            ' refer to one field.
            Return _FenrevelModulyIndCenn
        End Get
        Set(value As Boolean)
            ' The name string follows the property spelling, "FenrevelModulyIndCenn", not the
            ' field's.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyIndCenn", _FenrevelModulyIndCenn, value)
        End Set
    End Property

    ''' <summary>
    ''' FENREVEL modul Vyroba- moduly ktore su dostupne az v urovni tXponentu
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyVyroba", "FenrevelModulyVyroba")>
    Public Property FenrevelModulyVyroba As Boolean
        Get
            ' FenrevelModulyVyroba and FenrevelModulyRozsirenaVyroba below are separate values.
            ' Setting the extended one neither checks nor changes this one.
            Return _FenrevelModulyVyroba
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyVyroba", _FenrevelModulyVyroba, value)
        End Set
    End Property
    ''' <summary>
    ''' The third argument is the resource key looked up in EcoSunDataRes and the fourth is the
    ''' fallback caption text. Neither has to equal the property-name string passed to
    ''' SetPropertyValue, and here the key differs from it.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulRozsirenaVyroba", "FenrevelModulRozsirenaVyroba")>
    Public Property FenrevelModulyRozsirenaVyroba As Boolean
        Get
            Return _fenrevelModulyRozsirenaVyroba
        End Get
        Set(value As Boolean)
            ' Turning this flag on while FenrevelModulyVyroba is off is accepted and stored as
            ' given.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyRozsirenaVyroba", _fenrevelModulyRozsirenaVyroba, value)
        End Set
    End Property

    ''' <summary>
    ''' Modul FA (ZFA) registracia zaplatenych fa
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyZberFA", "FenrevelModulyZberFA")>
    Public Property FenrevelModulyZberFA As Boolean
        Get
            ' Returns the stored flag directly; the upper-case field name resolves
            ' case-insensitively, like the other upper-case fields here.
            Return _FenrevelModulyZberFA
        End Get
        Set(value As Boolean)
            ' Any Boolean is stored. No other setting is checked or changed.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyZberFA", _FenrevelModulyZberFA, value)
        End Set
    End Property

    ''' <summary>
    ''' Modul Predatavalne parametre
    ''' </summary>
    Public Property FenrevelModulyParametre As Boolean
        Get
            Return _fenrevelModulyParametre
        End Get
        Set(value As Boolean)
            ' The setter has no side effects beyond SetPropertyValue; it does not touch related
            ' flags such as FenrevelModulyObaly.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyParametre", _fenrevelModulyParametre, value)
        End Set
    End Property

    ''' <summary>
    ''' OasisModulyZalohovaneJednorazoveObaly 
    ''' </summary>
    Public Property FenrevelModulyZalohovaneJednorazoveObaly As Boolean
        Get
            ' Separate from FenrevelModulyObaly: the two flags can hold different values at the
            ' same time.
            Return _fenrevelModulyZalohovaneJednorazoveObaly
        End Get
        Set(value As Boolean)
            ' The long name string has to be kept in step with the property name if either is
            ' edited.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyZalohovaneJednorazoveObaly", _fenrevelModulyZalohovaneJednorazoveObaly, value)
        End Set
    End Property

    ''' <summary>
    ''' OasisModulyPozicanyObal 
    ''' </summary>
    Public Property FenrevelModulyZapozicky As Boolean
        Get
            ' The getter and setter use the same field, _FenrevelModulyZapoicky, so reads and writes
            ' stay paired.
            Return _FenrevelModulyZapoicky
        End Get
        Set(value As Boolean)
            ' The string is the property name FenrevelModulyZapozicky, not the field name. It stays the
            ' same if the field is renamed.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyZapozicky", _FenrevelModulyZapoicky, value)
        End Set
    End Property
    ''' <summary>
    ''' uctovanie  
    ''' </summary>
    Public Property FenrevelModulyUctovanie As Boolean
        Get
            ' A read-only view of the stored flag; nothing derives it from other accounting
            ' settings.
            Return _fenrevelModulyUctovanie
        End Get
        Set(value As Boolean)
            ' Stored independently of FenrevelModulyIntrastat further down. Enabling one does not
            ' enable the other.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyUctovanie", _fenrevelModulyUctovanie, value)
        End Set
    End Property

    ''' <summary>
    ''' Modul Predanie Vyrobnych Cisel
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyVyrCisla", "FenrevelModulyVyrCisla")>
    Public Property FenrevelModulyVyrCisla As Boolean
        Get
            ' Returns the upper-case field _FenrevelModulyVyrCisla; case-insensitivity makes the
            ' spelling irrelevant to the compiler.
            Return _FenrevelModulyVyrCisla
        End Get
        Set(value As Boolean)
            ' The name string and the DXDisplayName resource key are both "FenrevelModulyVyrCisla"
            ' here, but only this string drives change notification.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyVyrCisla", _FenrevelModulyVyrCisla, value)
        End Set
    End Property



    ''' <summary>
    ''' FenrevelModulyTrvaleOBJ
    ''' </summary>
    Public Property FenrevelModulyTrvaleOBJ As Boolean
        Get
            Return _fenrevelModulyTrvaleOBJ
        End Get
        Set(value As Boolean)
            ' Three blank lines above have no effect; the property follows the same single-field
            ' pattern as the rest.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyTrvaleOBJ", _fenrevelModulyTrvaleOBJ, value)
        End Set
    End Property

    ''' <summary>
    ''' Nastavenia Oasis.DocuX
    ''' </summary>
    Public Property FenrevelModulyImportDocuX As Boolean
        Get
            Return _fenrevelModulyImportDocuX
        End Get
        Set(value As Boolean)
            ' Any Boolean is accepted. No path, URL or other DocuX setting is required for it to
            ' be True.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyImportDocuX", _fenrevelModulyImportDocuX, value)
        End Set
    End Property


    ''' <summary>
    ''' Oasis.ERP
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyERP", "FenrevelModulyRP")>
    Public Property FenrevelModulyERP As Boolean
        Get
            ' The resource arguments on the attribute above do not affect what this getter
            ' returns.
            Return _FenrevelModulyERP
        End Get
        Set(value As Boolean)
            ' Only the first SetPropertyValue argument, "FenrevelModulyERP", identifies the
            ' property; the attribute's fallback text plays no part in storage.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyERP", _FenrevelModulyERP, value)
        End Set
    End Property

    ''' <summary>
    ''' Oasis uctovnictvo intrastat
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyIntrastat", "FenrevelModulyIntrastat")>
    Public Property FenrevelModulyIntrastat As Boolean
        Get
            Return _fenrevelModulyIntrastat
        End Get
        Set(value As Boolean)
            ' Independent of FenrevelModulyUctovanie; nothing here requires accounting to be on
            ' first.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyIntrastat", _fenrevelModulyIntrastat, value)
        End Set
    End Property

    ''' <summary>
    ''' Oasis GLS Gen. Lager Service
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyGLS", "FenrevelModulyGLS")>
    Public Property FenrevelModulyGLS As Boolean
        Get
            Return _fenrevelModulyGLS
        End Get
        Set(value As Boolean)
            ' The carrier flags GLS, UPS, SPS, DPD, 123kurier, SDS and later Packeta are each
            ' stored on their own. Several can be True at once, and the code ranks none above
            ' another.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyGLS", _fenrevelModulyGLS, value)
        End Set
    End Property

    ''' <summary>
    ''' Oasis UPS (United Parcel Service)
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyUPS", "FenrevelModulyUPS")>
    Public Property FenrevelModulyUPS As Boolean
        Get
            Return _fenrevelModulyUPS
        End Get
        Set(value As Boolean)
            ' Stored as given. No credentials or endpoint setting is checked when this flag turns
            ' on.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyUPS", _fenrevelModulyUPS, value)
        End Set
    End Property

    ''' <summary>
    ''' Oasis SPS
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulySPS", "FenrevelModulySPS")>
    Public Property FenrevelModulySPS As Boolean
        Get
            Return _fenrevelModulySPS
        End Get
        Set(value As Boolean)
            ' Same pattern as the other carrier flags: field in, name string matching the
            ' property.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulySPS", _fenrevelModulySPS, value)
        End Set
    End Property

    ''' <summary>
    ''' Oasis DPD
    ''' </summary>
    Public Property FenrevelModulyDPD As Boolean
        Get
            ' This carrier flag has no DXDisplayName, unlike GLS, UPS and SPS above it.
            Return _fenrevelModulyDPD
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyDPD", _fenrevelModulyDPD, value)
        End Set
    End Property

    ''' <summary>
    ''' Oasis 123kurier.sk
    ''' </summary>
    Public Property FenrevelModuly123kurier As Boolean
        Get
            ' The field uses a capital K (_fenrevelModuly123Kurier) and the property a lower-case
            ' k. Both resolve to one identifier because Visual Basic ignores case.
            Return _fenrevelModuly123Kurier
        End Get
        Set(value As Boolean)
            ' The name string keeps the property's spelling, "FenrevelModuly123kurier", not the
            ' field's.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModuly123kurier", _fenrevelModuly123Kurier, value)
        End Set
    End Property

    ''' <summary>
    ''' Oasis SDS
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulySDS", "FenrevelModulySDS")>
    Public Property FenrevelModulySDS As Boolean
        Get
            Return _fenrevelModulySDS
        End Get
        Set(value As Boolean)
            ' Any Boolean is accepted and stored independently of the other carrier flags.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulySDS", _fenrevelModulySDS, value)
        End Set
    End Property

    ''' <summary>
    ''' Modul Modul Obnova arch.sust. a koeficientov
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyMoas", "FenrevelModulyMoas")>
    Public Property FenrevelModulyMoas As Boolean
        Get
            ' FenrevelModulyMoas and FenrevelModulyKomodity are separate values. Enabling one
            ' leaves the other as it was.
            Return _fenrevelModulyMoas
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyMoas", _fenrevelModulyMoas, value)
        End Set
    End Property

    ''' <summary>
    ''' Modul muMoasModulKomodity Modul modulyMoasKomodity obnova arch.sust. a koeficientov
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyKomodity", "FenrevelModulyKomodity")>
    Public Property FenrevelModulyKomodity As Boolean
        Get
            Return _fenrevelModulyKomodity
        End Get
        Set(value As Boolean)
            ' The setter accepts True even when FenrevelModulyMoas is False; no dependency is
            ' enforced.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyKomodity", _fenrevelModulyKomodity, value)
        End Set
    End Property

    ''' <summary>
    ''' Modul modulyWebObchod 
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyWebObchod", "FenrevelModulyWebObchod")>
    Public Property FenrevelModulyWebObchod As Boolean
        Get
            ' One of the two flags IsBaseActive requires. While this is False, IsBaseActive is
            ' False whatever the BaseLinker flag, token and URL hold.
            Return _fenrevelModulyWebObchod
        End Get
        Set(value As Boolean)
            ' Changing this flag changes IsBaseActive on its next read, because IsBaseActive is
            ' computed each time and not stored.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyWebObchod", _fenrevelModulyWebObchod, value)
        End Set
    End Property


    ''' <summary>
    ''' FenrevelModulyBaseLinker 
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyBaseLinker", "FenrevelModulyBaseLinker")>
    Public Property FenrevelModulyBaseLinker As Boolean
        Get
            ' The second flag IsBaseActive requires, together with FenrevelModulyWebObchod and a
            ' non-empty token and URL in GlobalOasis.
            Return _FenrevelModulyBaseLinker
        End Get
        Set(value As Boolean)
            ' Turning this on does not fill or check the BaseLinker token or URL. IsBaseActive
            ' stays False until those settings also pass IsNotEmpty.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyBaseLinker", _FenrevelModulyBaseLinker, value)
        End Set
    End Property


    ''' <summary>
    ''' EcoSunOnline 
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "EcoSunOnline", "EcoSunOnline")>
    Public Property EcoSunOnline As Boolean
        Get
            ' Unlike IsBaseActive, nothing here requires EcoSunWebOnlineApiKluc or
            ' EcoSunWebOnlineURL to be filled when this flag is True.
            Return _ecoSunOnline
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("EcoSunOnline", _ecoSunOnline, value)
        End Set
    End Property


    ''' <summary>
    ''' EcoSunWebOnlineApiKluc
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "EcoSunWebOnlineApiKluc", "EcoSunWebOnlineApiKluc")>
    Public Property EcoSunWebOnlineApiKluc As String
        Get
            ' Returns the stored key as is: no trimming, decoding or masking happens in the
            ' getter.
            Return _ecoSunWebOnlineApiKluc
        End Get
        Set(value As String)
            ' Has no Size attribute, unlike CmmsZodpovedni, so its column length follows the
            ' default string mapping rather than being unlimited.
            MyBase.SetPropertyValue(Of String)("EcoSunWebOnlineApiKluc", _ecoSunWebOnlineApiKluc, value)
        End Set
    End Property

    ''' <summary>
    ''' EcoSunWebOnlineURL
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "EcoSunWebOnlineURL", "EcoSunWebOnlineURL")>
    Public Property EcoSunWebOnlineURL As String
        Get
            ' Not validated or normalised: a trailing slash or missing scheme is stored exactly as
            ' typed.
            Return _EcoSunWebOnlineURL
        End Get
        Set(value As String)
            ' The field name starts with an upper-case letter, but the name string follows the
            ' property, "EcoSunWebOnlineURL".
            MyBase.SetPropertyValue(Of String)("EcoSunWebOnlineURL", _EcoSunWebOnlineURL, value)
        End Set
    End Property


    ''' <summary>
    ''' EcoSunWeb 
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "EcoSunWeb", "EcoSunWeb")>
    Public Property EcoSunWeb As Boolean
        Get
            ' Independent of EcoSunOnline; both flags can be True or False in any combination.
            Return _ecoSunWeb
        End Get
        Set(value As Boolean)
            ' No check that EcoSunWebURL is set when this flag turns on.
            MyBase.SetPropertyValue(Of Boolean)("EcoSunWeb", _ecoSunWeb, value)
        End Set
    End Property

    ''' <summary>
    ''' EcoSunWebURL 
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "EcoSunWebURL", "EcoSunWebURL")>
    Public Property EcoSunWebURL As String
        Get
            Return _ecoSunWebURL
        End Get
        Set(value As String)
            ' Any string, including Nothing, is passed on to SetPropertyValue unchanged.
            MyBase.SetPropertyValue(Of String)("EcoSunWebURL", _ecoSunWebURL, value)
        End Set
    End Property

    ''' <summary>
    ''' EcoSunWebNotifikaciaObjednavka 
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "EcoSunWebNotifikaciaObjednavka", "EcoSunWebNotifikaciaObjednavka")>
    Public Property EcoSunWebNotifikaciaObjednavka As Boolean
        Get
            Return _ecoSunWebNotifikaciaObjednavka
        End Get
        Set(value As Boolean)
            ' Stored independently of EcoSunWeb; the code does not require the web flag for this
            ' notification setting.
            MyBase.SetPropertyValue(Of Boolean)("EcoSunWebNotifikaciaObjednavka", _ecoSunWebNotifikaciaObjednavka, value)
        End Set
    End Property

    ''' <summary>
    ''' IsBaseActive for use only with server ref.
    ''' </summary>
    Public ReadOnly Property IsBaseActive As Boolean
        Get
            ' Computed on every read, with no backing field and no setter, so it is not one of the
            ' stored settings. DirectCast does no conversion: it throws InvalidCastException if
            ' oAplikaciaData is another type, and yields Nothing if oAplikaciaData is Nothing.
            Dim oAppData As AplikaciaDataEcosun = DirectCast(MyBase.oAplikaciaData, AplikaciaDataEcosun)
            ' AndAlso works left to right and stops at the first False, so the settings under
            ' oAppData are read only when both module flags are True. Example: flags True and
            ' True, token filled, URL empty gives False; with FenrevelModulyWebObchod False the
            ' result is False and the token and URL are never read. oAplikaciaData must be set
            ' whenever both flags are True.
            Return Me.FenrevelModulyBaseLinker AndAlso Me.FenrevelModulyWebObchod AndAlso
                   oAppData.Nastavenia.GlobalOasis.BaseLinkerToken.IsNotEmpty AndAlso
                   oAppData.Nastavenia.GlobalOasis.BaseLinkerUrl.IsNotEmpty
        End Get
    End Property

    ''' <summary>
    ''' FenrevelModulyClickShop
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "FenrevelModulyClickShop", "FenrevelModulyBaseLinker")>
    Public Property FenrevelModulyClickShop As Boolean
        Get
            ' Not part of IsBaseActive; the ClickShop flag has no effect on that result.
            Return _FenrevelModulyClickShop
        End Get
        Set(value As Boolean)
            ' The display attribute above also does not affect which string SetPropertyValue
            ' reports.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyClickShop", _FenrevelModulyClickShop, value)
        End Set
    End Property

    ''' <summary>
    ''' ClickShopNastaveniaVyber
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ClickShopVyberNastavenia", "ClickShop - Nastavenie")>
    Public Property ClickShopVyberNastavenia As tWebObchod
        Get
            ' Holds a reference to a tWebObchod object rather than a flag, so the selected
            ' settings record travels with this object.
            Return _ClickShopVyberNastavenia
        End Get
        Set(value As tWebObchod)
            ' Assigning Nothing passes Nothing on and clears the selection. No check ties it to
            ' FenrevelModulyClickShop being True.
            MyBase.SetPropertyValue(Of tWebObchod)("ClickShopVyberNastavenia", _ClickShopVyberNastavenia, value)
        End Set
    End Property

    ''' <summary>
    ''' OasisModulyOdpad
    ''' </summary>
    Public Property FenrevelModulyOdpadRecykPopl As Boolean
        Get
            Return _fenrevelModulyOdpadRecykPopl
        End Get
        Set(value As Boolean)
            ' Stored on its own; nothing here links it to the excise tax flags further down.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyOdpadRecykPopl", _fenrevelModulyOdpadRecykPopl, value)
        End Set
    End Property

    ''' <summary>
    ''' OasisModulySarze
    ''' </summary>
    Public Property FenrevelModulySarze As Boolean
        Get
            Return _fenrevelModulySarze
        End Get
        Set(value As Boolean)
            ' Any Boolean is accepted and stored independently.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulySarze", _fenrevelModulySarze, value)
        End Set
    End Property

    ''' <summary>
    ''' OasisModulyViacnasobnePozicie
    ''' </summary>
    Public Property FenrevelModulyViacnasobnePozicie As Boolean
        Get
            Return _fenrevelModulyViacnasobnePozicie
        End Get
        Set(value As Boolean)
            ' Same field-and-name-string pattern; there are no side effects on stock or position
            ' settings.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyViacnasobnePozicie", _fenrevelModulyViacnasobnePozicie, value)
        End Set
    End Property

    ''' <summary>
    ''' SpotrebnaDan
    ''' </summary>
    Public Property FenrevelModulySpotrebnaDan As Boolean
        Get
            Return _fenrevelModulySpotrebnaDan
        End Get
        Set(value As Boolean)
            ' FenrevelModulySpotrebnaDan and FenrevelModulyDanSladeneNapoje are separate values.
            ' The second can be True while the first is False.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulySpotrebnaDan", _fenrevelModulySpotrebnaDan, value)
        End Set
    End Property

    ''' <summary>
    ''' SpotrebnaDanSladeneNapoje
    ''' </summary>
    Public Property FenrevelModulyDanSladeneNapoje As Boolean
        Get
            Return _fenrevelModulyDanSladeneNapoje
        End Get
        Set(value As Boolean)
            ' The name string drops "Spotrebna" to match the property name, which is shorter than
            ' the summary's wording.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyDanSladeneNapoje", _fenrevelModulyDanSladeneNapoje, value)
        End Set
    End Property

    ''' <summary>
    ''' BRILETOR
    ''' </summary>
    Public Property FenrevelModulyBRILETOR As Boolean
        Get
            Return _fenrevelModulyBRILETOR
        End Get
        Set(value As Boolean)
            ' Stored as given, with no display attribute.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyBRILETOR", _fenrevelModulyBRILETOR, value)
        End Set
    End Property

    ''' <summary>
    ''' OasisModulyPacketa
    ''' </summary>
    Public Property FenrevelModulyPacketa As Boolean
        Get
            Return _fenrevelModulyPacketa
        End Get
        Set(value As Boolean)
            ' A carrier flag like the ones above; it is independent of each of them.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyPacketa", _fenrevelModulyPacketa, value)
        End Set
    End Property

    ''' <summary>
    ''' OasisModulyCalririo
    ''' </summary>
    Public Property FenrevelModulyCalririo As Boolean
        Get
            Return _fenrevelModulyCalririo
        End Get
        Set(value As Boolean)
            ' The name string must follow the property spelling exactly, "FenrevelModulyCalririo".
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyCalririo", _fenrevelModulyCalririo, value)
        End Set
    End Property


    ''' <summary>
    ''' OasisModulyRallevikPlanovanieVyroby modul umoznuje aj planovat vyrobu
    ''' </summary>
    Public Property FenrevelModulyRallevikPlanovanieVyroby As Boolean
        Get
            Return _fenrevelModulyRallevikPlanovanieVyroby
        End Get
        Set(value As Boolean)
            ' Independent of FenrevelModulyVyroba and FenrevelModulyRozsirenaVyroba; enabling
            ' planning does not enable either of them.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyRallevikPlanovanieVyroby", _fenrevelModulyRallevikPlanovanieVyroby, value)
        End Set
    End Property

    ''' <summary>
    ''' OasisKalkulaciaJedal
    ''' </summary>
    Public Property FenrevelModulyKalkulaciaJedal As Boolean
        Get
            Return _fenrevelModulyKalkulaciaJedal
        End Get
        Set(value As Boolean)
            ' Any Boolean is accepted, with no dependency on other flags.
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyKalkulaciaJedal", _fenrevelModulyKalkulaciaJedal, value)
        End Set
    End Property

    ''' <summary>
    ''' Like FenrevelModulyReklamacie below, this flag has neither a summary nor a display
    ''' attribute, so no resource-bound caption is declared for it.
    ''' </summary>
    Public Property FenrevelModulyPaletoveSSCC As Boolean
        Get
            Return _fenrevelModulyPaletoveSSCC
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyPaletoveSSCC", _fenrevelModulyPaletoveSSCC, value)
        End Set
    End Property
    ''' <summary>
    ''' A separate value from CrmModulyReklamacie further down. Enabling one leaves the other
    ''' unchanged.
    ''' </summary>
    Public Property FenrevelModulyReklamacie As Boolean
        Get
            Return _fenrevelModulyReklamacie
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("FenrevelModulyReklamacie", _fenrevelModulyReklamacie, value)
        End Set
    End Property


    ''' <summary>
    ''' Ci je povolene spustanie BI modulu Prehlady
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "BIModulyPrehlady", "BIModulyPrehlady")>
    Public Property BIModulyPrehlady As Boolean
        Get
            Return _BIModulyPrehlady
        End Get
        Set(value As Boolean)
            ' Stored independently of every CRM flag below.
            MyBase.SetPropertyValue(Of Boolean)("BIModulyPrehlady", _BIModulyPrehlady, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu OsobyZapasy
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyOsoby", "CrmModulyOsoby")>
    Public Property CrmModulyOsoby As Boolean
        Get
            Return _CrmModulyOsoby
        End Get
        Set(value As Boolean)
            ' Each CRM flag from here to CrmModulyDochadzka is its own column. The code enforces
            ' no grouping, such as requiring CrmModulyCentrum for the others.
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyOsoby", _CrmModulyOsoby, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu Prevadzky
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyPrevadzky", "CrmModulyPrevadzky")>
    Public Property CrmModulyPrevadzky As Boolean
        Get
            Return _CrmModulyPrevadzky
        End Get
        Set(value As Boolean)
            ' Any Boolean is accepted, and no related CRM flag is consulted.
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyPrevadzky", _CrmModulyPrevadzky, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu KontaktneCisla
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyKontaktneCisla", "CrmModulyKontaktneCisla")>
    Public Property CrmModulyKontaktneCisla As Boolean
        Get
            Return _CrmModulyKontaktneCisla
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyKontaktneCisla", _CrmModulyKontaktneCisla, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu ObchodnePripady
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyObchodnePripady", "CrmModulyObchodnePripady")>
    Public Property CrmModulyObchodnePripady As Boolean
        Get
            Return _CrmModulyObchodnePripady
        End Get
        Set(value As Boolean)
            ' Same pattern as the other CRM flags: the field goes to SetPropertyValue with a name
            ' string matching the property.
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyObchodnePripady", _CrmModulyObchodnePripady, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu ServisnePripady
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyServisnePripady", "CrmModulyServisnePripady")>
    Public Property CrmModulyServisnePripady As Boolean
        Get
            Return _CrmModulyServisnePripady
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyServisnePripady", _CrmModulyServisnePripady, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu Projekty
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyProjekty", "CrmModulyProjekty")>
    Public Property CrmModulyProjekty As Boolean
        Get
            Return _CrmModulyProjekty
        End Get
        Set(value As Boolean)
            ' Turning this on does not turn on CrmModulyUlohy or any other CRM flag.
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyProjekty", _CrmModulyProjekty, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu Ulohy
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyUlohy", "CrmModulyUlohy")>
    Public Property CrmModulyUlohy As Boolean
        Get
            Return _CrmModulyUlohy
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyUlohy", _CrmModulyUlohy, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu Centrum
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyCentrum", "CrmModulyCentrum")>
    Public Property CrmModulyCentrum As Boolean
        Get
            Return _CrmModulyCentrum
        End Get
        Set(value As Boolean)
            ' Not a master switch in this code: the other CRM flags keep their own values whatever
            ' this one holds.
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyCentrum", _CrmModulyCentrum, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu Zariadenia
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyZariadenia", "CrmModulyZariadenia")>
    Public Property CrmModulyZariadenia As Boolean
        Get
            Return _CrmModulyZariadenia
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyZariadenia", _CrmModulyZariadenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu Kalendar
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyKalendar", "CrmModulyKalendar")>
    Public Property CrmModulyKalendar As Boolean
        Get
            Return _CrmModulyKalendar
        End Get
        Set(value As Boolean)
            ' Stored independently; nothing here ties it to ZaciatokPracDna or Smennost.
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyKalendar", _CrmModulyKalendar, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu Správy
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulySpravy", "CrmModulySpravy")>
    Public Property CrmModulySpravy As Boolean
        Get
            Return _CrmModulySpravy
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("CrmModulySpravy", _CrmModulySpravy, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu Dokumenty
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyDokumenty", "CrmModulyDokumenty")>
    Public Property CrmModulyDokumenty As Boolean
        Get
            Return _CrmModulyDokumenty
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyDokumenty", _CrmModulyDokumenty, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu Mailingy
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyMailingy", "CrmModulyMailingy")>
    Public Property CrmModulyMailingy As Boolean
        Get
            Return _CrmModulyMailingy
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyMailingy", _CrmModulyMailingy, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu Listová pošta
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyListovaPosta", "CrmModulyListovaPosta")>
    Public Property CrmModulyListovaPosta As Boolean
        Get
            Return _CrmModulyListovaPosta
        End Get
        Set(value As Boolean)
            ' The letter-mail notification flags below are stored separately from this one, and
            ' nothing here makes them depend on it.
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyListovaPosta", _CrmModulyListovaPosta, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu Výkaz prác
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyVykazyPrac", "CrmModulyVykazyPrac")>
    Public Property CrmModulyVykazyPrac As Boolean
        Get
            Return _CrmModulyVykazyPrac
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyVykazyPrac", _CrmModulyVykazyPrac, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu schvalovanie
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulySchvalovanie", "CrmModulySchvalovanie")>
    Public Property CrmModulySchvalovanie As Boolean
        Get
            Return _CrmModulySchvalovanie
        End Get
        Set(value As Boolean)
            ' Any Boolean is accepted and stored as given.
            MyBase.SetPropertyValue(Of Boolean)("CrmModulySchvalovanie", _CrmModulySchvalovanie, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu zakazky
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyZakazky", "CrmModulyZakazky")>
    Public Property CrmModulyZakazky As Boolean
        Get
            Return _CrmModulyZakazky
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyZakazky", _CrmModulyZakazky, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu Reklamacie / SLA
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmModulyReklamacie", "CrmModulyReklamacie")>
    Public Property CrmModulyReklamacie As Boolean
        Get
            Return _CrmModulyReklamacie
        End Get
        Set(value As Boolean)
            ' A separate value from FenrevelModulyReklamacie above.
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyReklamacie", _CrmModulyReklamacie, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci je povolene spustanie CRM modulu Dochadzka
    ''' </summary>
    Public Property CrmModulyDochadzka As Boolean
        Get
            ' This CRM flag has no DXDisplayName, unlike the CRM flags above it.
            Return _crmModulyDochadzka
        End Get
        Set(value As Boolean)
            ' The name string starts with upper-case "Crm" to match the property, while the field
            ' starts with lower case.
            MyBase.SetPropertyValue(Of Boolean)("CrmModulyDochadzka", _crmModulyDochadzka, value)
        End Set
    End Property

    ''' <summary>
    ''' CrmListovaPostaInfoEmailNova
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmListovaPostaInfoEmailNova", "CrmListovaPostaInfoEmailNova")>
    Public Property CrmListovaPostaInfoEmailNova As Boolean
        Get
            Return _crmListovaPostaInfoEmailNova
        End Get
        Set(value As Boolean)
            ' Independent of CrmModulyListovaPosta: this can be True while the module flag is
            ' False.
            MyBase.SetPropertyValue(Of Boolean)("CrmListovaPostaInfoEmailNova", _crmListovaPostaInfoEmailNova, value)
        End Set
    End Property

    ''' <summary>
    ''' CrmListovaPostaZmenaZodpovedneho
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmListovaPostaEmailZmenaZodpovedneho", "CrmListovaPostaEmailZmenaZodpovedneho")>
    Public Property CrmListovaPostaEmailZmenaZodpovedneho As Boolean
        Get
            Return _crmListovaPostaEmailZmenaZodpovedneho
        End Get
        Set(value As Boolean)
            ' The name string and the resource key both use the longer "EmailZmenaZodpovedneho"
            ' form that the property has.
            MyBase.SetPropertyValue(Of Boolean)("CrmListovaPostaEmailZmenaZodpovedneho", _crmListovaPostaEmailZmenaZodpovedneho, value)
        End Set
    End Property

    ''' <summary>
    ''' Sablona pre novu postu
    ''' </summary>
    <Persistent>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "SablonaNovaPosta", "Šablóna pre novú poštu")>
    Public Property SablonaNovaPosta As String
        Get
            ' Returns the stored template text as is; nothing here fills in placeholders or parses
            ' the text.
            Return _sablonaNovaPosta
        End Get
        Set(value As String)
            ' The property is explicitly marked Persistent but has no Size attribute, so its
            ' length follows the default string mapping, unlike CmmsZodpovedni.
            MyBase.SetPropertyValue(Of String)("SablonaNovaPosta", _sablonaNovaPosta, value)
        End Set
    End Property

    ''' <summary>
    ''' CrmListovaPostaNeprecitaneZodpovedny
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmListovaPostaNeprecitaneZodpovedny", "CrmListovaPostaNeprecitaneZodpovedny")>
    Public Property CrmListovaPostaNeprecitaneZodpovedny As Boolean
        Get
            Return _crmListovaPostaNeprecitaneZodpovedny
        End Get
        Set(value As Boolean)
            ' This flag and CrmListovaPostaNeprecitaneZadavatel below are independent, so both,
            ' one or neither can be on.
            MyBase.SetPropertyValue(Of Boolean)("CrmListovaPostaNeprecitaneZodpovedny", _crmListovaPostaNeprecitaneZodpovedny, value)
        End Set
    End Property

    ''' <summary>
    ''' CrmListovaPostaNeprecitaneZadavatel
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmListovaPostaNeprecitaneZadavatel", "CrmListovaPostaNeprecitaneZadavatel")>
    Public Property CrmListovaPostaNeprecitaneZadavatel As Boolean
        Get
            Return _crmListovaPostaNeprecitaneZadavatel
        End Get
        Set(value As Boolean)
            ' Any Boolean is accepted and stored as given.
            MyBase.SetPropertyValue(Of Boolean)("CrmListovaPostaNeprecitaneZadavatel", _crmListovaPostaNeprecitaneZadavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Obdobie planovanej udrzby
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ObdobiePlanovanejUdrzby", "ObdobiePlanovanejUdrzby")>
    Public Property ObdobiePlanovanejUdrzby As Integer
        Get
            ' No unit conversion: returns the stored Integer exactly as it was set.
            Return _obdobiePlanovanejUdrzby
        End Get
        Set(value As Integer)
            ' No range check, so zero and negative values are stored as given.
            MyBase.SetPropertyValue(Of Integer)("ObdobiePlanovanejUdrzby", _obdobiePlanovanejUdrzby, value)
        End Set
    End Property

    ''' <summary>
    ''' Začiatok pracovného dňa
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ZaciatokPracDna", "Začiatok pracovného dňa")>
    Public Property ZaciatokPracDna As Integer
        Get
            ' Returns the raw Integer; this code does not convert it to a time of day.
            Return _zaciatokPracDna
        End Get
        Set(value As Integer)
            ' Any Integer is accepted, including values outside a single day; no bound is
            ' enforced.
            MyBase.SetPropertyValue(Of Integer)("ZaciatokPracDna", _zaciatokPracDna, value)
        End Set
    End Property

    ''' <summary>
    ''' Smennosť
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Smennost", "Smennosť")>
    Public Property Smennost As eSmennost
        Get
            ' Visual Basic enum variables can hold any value of the underlying integer type, so
            ' this may return a number that is not a named eSmennost member if one was stored.
            Return _smennost
        End Get
        Set(value As eSmennost)
            ' No validation of the enum value before it is stored.
            MyBase.SetPropertyValue(Of eSmennost)("Smennost", _smennost, value)
        End Set
    End Property

    ''' <summary>
    ''' For XPO, a size of -1 marks the column as unlimited, so long text is not cut to the default
    ''' string length.
    ''' </summary>
    <Size(-1)>
    Public Property CmmsZodpovedni As String
        Get
            Return _cmmsZodpovedni
        End Get
        Set(value As String)
            ' Any string is stored whole; nothing here parses or checks its contents.
            MyBase.SetPropertyValue(Of String)("CmmsZodpovedni", _cmmsZodpovedni, value)
        End Set
    End Property

    ''' <summary>
    ''' CmmsNotifikacia
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CmmsNotifikacia", "CmmsNotifikacia")>
    Public Property CmmsNotifikacia As Boolean
        Get
            Return _cmmsNotifikacia
        End Get
        Set(value As Boolean)
            ' Independent of CmmsNotifPocDniPred: the day count stays stored even while this flag
            ' is False.
            MyBase.SetPropertyValue(Of Boolean)("CmmsNotifikacia", _cmmsNotifikacia, value)
        End Set
    End Property

    ''' <summary>
    ''' CmmsNotifPocDniPred
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CmmsNotifPocDniPred", "CmmsNotifPocDniPred")>
    Public Property CmmsNotifPocDniPred As Integer
        Get
            Return _cmmsNotifPocDniPred
        End Get
        Set(value As Integer)
            ' Zero and negative values are accepted; nothing here bounds the number of days.
            MyBase.SetPropertyValue(Of Integer)("CmmsNotifPocDniPred", _cmmsNotifPocDniPred, value)
        End Set
    End Property

    ''' <summary>
    ''' Logo firmy
    ''' </summary>
    <Delayed("_LogoFirmy")>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "LogoFirmy", "Logo firmy - obrazok")>
    <Nekopirovat>
    Public Property LogoFirmy As Byte()
        Get
            ' The Delayed attribute names the holder field "_LogoFirmy", so renaming the field
            ' requires changing that string too. Reading Value loads the image on first access
            ' instead of with the rest of the object; DirectCast returns Nothing when no image is
            ' stored.
            Return DirectCast(_LogoFirmy.Value, Byte())
        End Get
        Set(value As Byte())
            ' The only setter here that writes the value through the delayed holder instead of
            ' SetPropertyValue, so no property-name string is passed with the change.
            _LogoFirmy.Value = value
        End Set
    End Property


End Class
