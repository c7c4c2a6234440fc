' Holds a wide set of global configuration values and performs no logic beyond storing them. The
' values cover file paths and document codes for the Ralvevio, Edi and MRP captions, payment-order
' and foreign-currency switches, accounting-generation flags, production coefficients, document
' kinds and accounts, Intrastat defaults, web-shop payment names, and BaseLinker and ClickeShop
' connection data. Every property follows one pattern: the getter returns its private backing
' field, and the setter passes the property's NameOf name, that field and the new value to
' SetPropertyValue. No setter validates, trims or converts its input, so readers get back exactly
' the value last stored. Captions and descriptions come from attributes that look up the
' EcoSunDataRes resources. DevExpress.Xpo SizeAttribute fixes the column length of a few strings.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Partial Public Class tNastaveniaOasisGlobal
    Inherits XpoEcoSun

    ''' <summary>
    ''' DXDisplayName takes the caption from the EcoSunDataRes resources under the key in the third
    ''' argument, and the fourth argument is the fallback text. The properties in this first group
    ''' pass tNastaveniaEcoSunGlobal as the type used to locate those resources, while later groups
    ''' pass tNastaveniaOasisGlobal.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Ralvevio_cestaPreExportImport", "Ralvevio - cesta pre export/import súborov")>
    Public Property Ralvevio_cestaPreExportImport As String
        Get
            ' Returns the stored path as it is. The getter adds no default folder and no trailing
            ' separator, so callers that build file names from it must combine the parts
            ' themselves.
            Return _ralvevio_cestaPreExportImport
        End Get
        Set(ByVal value As String)
            ' The setter never assigns the field directly; the new value reaches
            ' _ralvevio_cestaPreExportImport only through SetPropertyValue. Passing NameOf instead
            ' of a literal keeps the property name that SetPropertyValue receives correct if the
            ' property is ever renamed.
            SetPropertyValue(Of String)(NameOf(Ralvevio_cestaPreExportImport), _ralvevio_cestaPreExportImport, value)
        End Set
    End Property

    ''' <summary>
    ''' A separate path from Ralvevio_cestaPreExportImport, captioned for the Odberatel.xml export.
    ''' Nothing in this class links the two values or falls back from one to the other, so each must
    ''' be filled in on its own.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Ralvevio_cestaPreExportOdberatel", "Ralvevio - cesta pre export Odberatel.xml")>
    Public Property Ralvevio_cestaPreExportOdberatel As String
        Get
            Return _ralvevio_cestaPreExportOdberatel
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Ralvevio_cestaPreExportOdberatel), _ralvevio_cestaPreExportOdberatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Both attributes sit on one line here. According to its localized description, turning this
    ''' flag off makes export and import use the preset path from these settings instead of showing
    ''' a path dialog, which ties the flag to the two path properties above.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Ralvevio_priExporteImporteZobrazovatOknoNaVyberCesty", "Ralvevio - pri exporte/importe zobraziť okno na výber cesty"), DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalRalvevio_priExporteImporteZobrazovatOknoNaVyberCesty", "EcoSunDataRes", "Pri vypnutom parametri sa pre export/import automaticky použije prednastavená cesta v nastaveniach")>
    Public Property Ralvevio_priExporteImporteZobrazovatOknoNaVyberCesty As Boolean
        Get
            Return _ralvevio_priExporteImporteZobrazovatOknoNaVyberCesty
        End Get
        Set(ByVal value As Boolean)
            ' The flag is stored as given. Nothing here checks that a preset path is filled in
            ' when the dialog is switched off.
            SetPropertyValue(Of Boolean)(NameOf(Ralvevio_priExporteImporteZobrazovatOknoNaVyberCesty), _ralvevio_priExporteImporteZobrazovatOknoNaVyberCesty, value)
        End Set
    End Property

    ''' <summary>
    ''' The Edi import folder and the Edi export folder below are two independent strings. This
    ''' class checks neither that they exist nor that they differ.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Edi_cestaPreImport", "Edi - cesta pre import")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalEdi_cestaPreImport", "EcoSunDataRes", "Prednastavená cesta/priečinok pre import Edi súborov")>
    Public Property Edi_cestaPreImport As String
        Get
            Return _edi_cestaPreImport
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Edi_cestaPreImport), _edi_cestaPreImport, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Edi_cestaPreExport", "Edi - cesta pre export")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalEdi_cestaPreExport", "EcoSunDataRes", "Prednastavená cesta/priečinok pre export Edi súborov")>
    Public Property Edi_cestaPreExport As String
        Get
            Return _edi_cestaPreExport
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Edi_cestaPreExport), _edi_cestaPreExport, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a free-text code, not as a reference to a document-type object. Nothing at this
    ''' level checks that the code matches an existing document type.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Edi_kodTypuDokladuPreImportObj", "Edi - kód typu dokladu pre import objednávok")>
    Public Property Edi_kodTypuDokladuPreImportObj As String
        Get
            Return _edi_kodTypuDokladuPreImportObj
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Edi_kodTypuDokladuPreImportObj), _edi_kodTypuDokladuPreImportObj, value)
        End Set
    End Property

    ''' <summary>
    ''' The warehouse number is kept as a String, so leading zeros or non-digit characters are
    ''' preserved exactly as entered.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Edi_cisloSkladuPreImportPoloziekObj", "Edi - číslo skladu pre import položiek objednávok")>
    Public Property Edi_cisloSkladuPreImportPoloziekObj As String
        Get
            Return _edi_cisloSkladuPreImportPoloziekObj
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Edi_cisloSkladuPreImportPoloziekObj), _edi_cisloSkladuPreImportPoloziekObj, value)
        End Set
    End Property

    ''' <summary>
    ''' The MRP import folder follows the same pattern as the Edi paths. It has its own description
    ''' and no shared default with the other import paths.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Mrp_cestaPreImport", "MRP - cesta pre import")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalMrp_cestaPreImport", "EcoSunDataRes", "Prednastavená cesta/priečinok pre import MRP súborov")>
    Public Property Mrp_cestaPreImport As String
        Get
            Return _mrp_cestaPreImport
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Mrp_cestaPreImport), _mrp_cestaPreImport, value)
        End Set
    End Property

    ''' <summary>
    ''' Like the Edi codes, the MRP issued-order type is a plain string code rather than an object
    ''' reference, so a mistyped code is not rejected when it is set.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Mrp_kodTypuObjVystavenejPreImport", "MRP - typ objednávky vystavenej pre import")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalMrp_kodTypuObjVystavenejPreImport", "EcoSunDataRes", "Prednastavený typ objednávky vystavenej pre import z MRP")>
    Public Property Mrp_kodTypuObjVystavenejPreImport As String
        Get
            Return _mrp_kodTypuObjVystavenejPreImport
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Mrp_kodTypuObjVystavenejPreImport), _mrp_kodTypuObjVystavenejPreImport, value)
        End Set
    End Property

    ''' <summary>
    ''' ChrgBr is the charge-bearer element of ISO 20022 payment orders. Per the caption and
    ''' description, True puts the code SHAR there, and False leaves the standard SLEV code. Only
    ''' the switch is stored here.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "PrikazNaUhraduSHAR", "Príkaz na úhradu bude mať v sekcii <ChrgBr> kód SHAR"), DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalPrikazNaUhraduSHAR", "EcoSunDataRes", "Príkaz na úhradu bude mať v sekcii <ChrgBr> kód SHAR (štandardne je tam kód SLEV).")>
    Public Property PrikazNaUhraduSHAR As Boolean
        Get
            Return _prikazNaUhraduSHAR
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(PrikazNaUhraduSHAR), _prikazNaUhraduSHAR, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike its neighbours, this property uses System.ComponentModel.Description, a fixed text
    ''' that is not localized, and it locates its caption through tNastaveniaOasisGlobal.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "KorekciaPriCM", "Korekcia pri dokladoch v CM")>
    <System.ComponentModel.Description("Pri dokladoch v cudzej mene sa bude generovať korekčná položka")>
    Public Property KorekciaPriCM As Boolean
        Get
            Return _KorekciaPriCM
        End Get
        Set(ByVal value As Boolean)
            ' Switching this flag on does not require KorekciaPriCmPolozka to be filled in; the
            ' two values are set independently.
            SetPropertyValue(Of Boolean)(NameOf(KorekciaPriCM), _KorekciaPriCM, value)
        End Set
    End Property

    ''' <summary>
    ''' Holds the correction item that goes with KorekciaPriCM. The double space in the fallback
    ''' caption is part of the stored default text.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "KorekciaPriCmPolozka", "Korekčná  položka")>
    Public Property KorekciaPriCmPolozka As String
        Get
            Return _korekciaPriCmPolozka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(KorekciaPriCmPolozka), _korekciaPriCmPolozka, value)
        End Set
    End Property

    ''' <summary>
    ''' This property and the GenDav and Nezapisovat flags that follow carry only a
    ''' DXLocalizedDescription and no DXDisplayName attribute.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalGenDavDoPoznNazovUctu", "EcoSunDataRes", "Do poznámky na pooložkách dokladov uvádzať názov účtu")>
    Public Property GenDavDoPoznNazovUctu As Boolean
        Get
            Return _genDavDoPoznNazovUctu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(GenDavDoPoznNazovUctu), _genDavDoPoznNazovUctu, value)
        End Set
    End Property

    ''' <summary>
    ''' Per the description, True extends generated orders to all accounts instead of only cost and
    ''' revenue accounts. The flag stores the choice and applies no rule itself.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalGenDavZakazkyVsade", "EcoSunDataRes", "Generovať zákazky na všetky účty (nielen nákladové a výnosové)")>
    Public Property GenDavZakazkyVsade As Boolean
        Get
            Return _GenDavZakazkyVsade
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(GenDavZakazkyVsade), _GenDavZakazkyVsade, value)
        End Set
    End Property

    ''' <summary>
    ''' Per the description, True adds the rounding-difference balance to the last line of the
    ''' accounting document. The flag performs no rounding itself.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalGenDavZaokRozdielPripocitat", "EcoSunDataRes", "Vyrovnanie zaokrúhľovacieho rozdielu pripočítať k poslednej položke účtovného dokladu")>
    Public Property GenDavZaokRozdielPripocitat As Boolean
        Get
            Return _GenDavZaokRozdielPripocitat
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(GenDavZaokRozdielPripocitat), _GenDavZaokRozdielPripocitat, value)
        End Set
    End Property

    ''' <summary>
    ''' Per the description, True keeps payments generated from offsets out of the cash journal.
    ''' Only the Boolean is stored here.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNezapisovatGenUhradyZoZapoctovDoPenDennika", "EcoSunDataRes", "Nezapisovať generované úhrady zo zápočtov do peňažného denníka")>
    Public Property NezapisovatGenUhradyZoZapoctovDoPenDennika As Boolean
        Get
            Return _NezapisovatGenUhradyZoZapoctovDoPenDennika
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(NezapisovatGenUhradyZoZapoctovDoPenDennika), _NezapisovatGenUhradyZoZapoctovDoPenDennika, value)
        End Set
    End Property

    ''' <summary>
    ''' From here on, several setters call SetPropertyValue without an explicit (Of Boolean). Visual
    ''' Basic infers the type argument from the field and the value, so the call matches the
    ''' explicit form used elsewhere in this class.
    ''' </summary>
    Public Property GenDavNezlucovatPolozkyFA As Boolean
        Get
            Return _genDavNezlucovatPolozkyFA
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(GenDavNezlucovatPolozkyFA), _genDavNezlucovatPolozkyFA, value)
        End Set
    End Property

    ''' <summary>
    ''' Same inferred generic call as above. The flag has no caption or description attribute.
    ''' </summary>
    Public Property GenDavOtacatFiskalUhrady As Boolean
        Get
            Return _genDavOtacatFiskalUhrady
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(GenDavOtacatFiskalUhrady), _genDavOtacatFiskalUhrady, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of KorekciaPriCM. Nothing here couples the VAT-correction merge to the
    ''' foreign-currency correction switch.
    ''' </summary>
    Public Property GenDavZlucitKorekciuDPH As Boolean
        Get
            Return _genDavZlucitKorekciuDPH
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(GenDavZlucitKorekciuDPH), _genDavZlucitKorekciuDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' The Vp and Vyroba settings from here to the KR group carry no display or description
    ''' attributes.
    ''' </summary>
    Public Property VpMatViSumovatPolozky As Boolean
        Get
            Return _VpMatViSumovatPolozky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VpMatViSumovatPolozky), _VpMatViSumovatPolozky, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as an Integer rather than a Boolean, so it can hold more than two states. No range is
    ''' enforced here; any Integer, including negative values, is accepted and stored.
    ''' </summary>
    Public Property VpMatViUvazovatStav As Integer
        Get
            Return _vpMatViUvazovatStav
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(VpMatViUvazovatStav), _vpMatViUvazovatStav, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of VpMatViUvazovatStav. Nothing here ties the consent flag to a
    ''' particular value of that Integer.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "VyziadatSuhlasPreNeuvazovanieStavu", "Vyžiadať súhlas")>
    Public Property VyziadatSuhlasPreNeuvazovanieStavu As Boolean
        Get
            Return _vyziadatSuhlasPreNeuvazovanieStavu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VyziadatSuhlasPreNeuvazovanieStavu), _vyziadatSuhlasPreNeuvazovanieStavu, value)
        End Set
    End Property

    ''' <summary>
    ''' A plain Boolean switch without attributes, stored through the same SetPropertyValue pattern.
    ''' </summary>
    Public Property VpKusovaVyroba As Boolean
        Get
            Return _vpKusovaVyroba
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VpKusovaVyroba), _vpKusovaVyroba, value)
        End Set
    End Property

    ''' <summary>
    ''' The four Vyroba coefficients are Decimal, which keeps base-10 values such as 1.15 exact,
    ''' with no binary rounding error. Nothing restricts them to positive numbers or to any range.
    ''' </summary>
    Public Property VyrobaKoefVR As Decimal
        Get
            Return _vyrobaKoefVR
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VyrobaKoefVR), _vyrobaKoefVR, value)
        End Set
    End Property
    Public Property VyrobaKoefOPN As Decimal
        Get
            Return _vyrobaKoefOPN
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VyrobaKoefOPN), _vyrobaKoefOPN, value)
        End Set
    End Property
    Public Property VyrobaKoefSR As Decimal
        Get
            Return _vyrobaKoefSR
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VyrobaKoefSR), _vyrobaKoefSR, value)
        End Set
    End Property
    ''' <summary>
    ''' Stored like the other coefficients. A caller multiplying a cost of 200 by a stored 1.25 gets
    ''' exactly 250 because both operands are Decimal.
    ''' </summary>
    Public Property VyrobaKoefMarza As Decimal
        Get
            Return _vyrobaKoefMarza
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VyrobaKoefMarza), _vyrobaKoefMarza, value)
        End Set
    End Property


    ''' <summary>
    ''' A plain Boolean switch. No other property in this class depends on it.
    ''' </summary>
    Public Property VpPovolitPrijemHVbezPrevodu As Boolean
        Get
            Return _vpPovolitPrijemHVbezPrevodu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VpPovolitPrijemHVbezPrevodu), _vpPovolitPrijemHVbezPrevodu, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of the other Vp switches. Enabling partial completion changes no other
    ''' setting here.
    ''' </summary>
    Public Property VpPovolitCiastocneVybavenie As Boolean
        Get
            Return _vpPovolitCiastocneVybavenie
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VpPovolitCiastocneVybavenie), _vpPovolitCiastocneVybavenie, value)
        End Set
    End Property

    Public Property VpKomponentare As Boolean
        Get
            Return _vpKomponentare
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VpKomponentare), _vpKomponentare, value)
        End Set
    End Property

    ''' <summary>
    ''' A plain Boolean switch. Only the flag is stored here.
    ''' </summary>
    Public Property VpGenerovatUkoloveListky As Boolean
        Get
            Return _vpGenerovatUkoloveListky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VpGenerovatUkoloveListky), _vpGenerovatUkoloveListky, value)
        End Set
    End Property

    ''' <summary>
    ''' The caption is localized through tNastaveniaOasisGlobal, like the remaining captioned
    ''' properties in this class.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "OdbytHotovychVyrobkovPodlaObjednavok", "Odbyt hotových výrobkov podľa objednávok")>
    Public Property OdbytHotovychVyrobkovPodlaObjednavok As Boolean
        Get
            Return _odbytHotovychVyrobkovPodlaObjednavok
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(OdbytHotovychVyrobkovPodlaObjednavok), _odbytHotovychVyrobkovPodlaObjednavok, value)
        End Set
    End Property

    ''' <summary>
    ''' A single flag covers both behaviours named in its caption: all OBJ items go onto one VP, and
    ''' no VP is created for components.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP", "Pri tvorbe VP funkciou z okna OBJ vložiť všetky položky z OBJ na jeden VP a nevytvárať VP pre komponenty")>
    Public Property PriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP As Boolean
        Get
            Return _priTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(PriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP), _priTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP, value)
        End Set
    End Property

    ''' <summary>
    ''' Per the caption, True drops the requirement for an expedition date on VP items. The setter
    ''' stores the value without checking existing items.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NevyzadovatDatumExpedicieNaPolVP", "Nevyžadovať dátum expedície na položkách VP")>
    Public Property NevyzadovatDatumExpedicieNaPolVP As Boolean
        Get
            Return _nevyzadovatDatumExpedicieNaPolVP
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(NevyzadovatDatumExpedicieNaPolVP), _nevyzadovatDatumExpedicieNaPolVP, value)
        End Set
    End Property

    ''' <summary>
    ''' The KR document kind and accounts are object references, so each can be Nothing
    ''' independently. All six KR properties carry Fw.Data.NekopirovatAttribute, while the UL
    ''' settings further down do not.
    ''' </summary>
    <Fw.Data.NekopirovatAttribute>
    Public Property DruhDokladuKR() As tDruhUctDokladu
        Get
            Return _druhDokladuKR
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)(NameOf(DruhDokladuKR), _druhDokladuKR, value)
        End Set
    End Property
    ''' <summary>
    ''' The profit and loss accounts form a separate pair. The code here does not require both to be
    ''' set, nor that they point to different accounts.
    ''' </summary>
    <Fw.Data.NekopirovatAttribute>
    Public Property UcetKrZisk() As tUcetAnalytika
        Get
            Return _ucetKrZisk
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetKrZisk), _ucetKrZisk, value)
        End Set
    End Property
    <Fw.Data.NekopirovatAttribute>
    Public Property UcetKrStrata() As tUcetAnalytika
        Get
            Return _ucetKrStrata
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetKrStrata), _ucetKrStrata, value)
        End Set
    End Property

    ''' <summary>
    ''' A parallel ZavKR set with its own document kind and profit and loss accounts. It shares no
    ''' value with the KR set above, so changing one set leaves the other untouched.
    ''' </summary>
    <Fw.Data.NekopirovatAttribute>
    Public Property DruhDokladuZavKR() As tDruhUctDokladu
        Get
            Return _druhDokladuZavKR
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)(NameOf(DruhDokladuZavKR), _druhDokladuZavKR, value)
        End Set
    End Property
    <Fw.Data.NekopirovatAttribute>
    Public Property UcetZavKrZisk() As tUcetAnalytika
        Get
            Return _ucetZavKrZisk
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetZavKrZisk), _ucetZavKrZisk, value)
        End Set
    End Property
    <Fw.Data.NekopirovatAttribute>
    Public Property UcetZavKrStrata() As tUcetAnalytika
        Get
            Return _ucetZavKrStrata
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetZavKrStrata), _ucetZavKrStrata, value)
        End Set
    End Property

    ''' <summary>
    ''' CiselnyRadUL is held as a bare Guid key, not an object reference. Resolving it to a record,
    ''' and handling a key that matches nothing, is left to whoever reads it.
    ''' </summary>
    Public Property CiselnyRadUL As Guid
        Get
            Return _ciselnyRadUL
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)(NameOf(CiselnyRadUL), _ciselnyRadUL, value)
        End Set
    End Property

    ''' <summary>
    ''' The UL plus and minus document kinds are separate references. Either can be Nothing while
    ''' the other is set.
    ''' </summary>
    Public Property DruhDokladuULplus As tDruhUctDokladu
        Get
            Return _druhDokladuULplus
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)(NameOf(DruhDokladuULplus), _druhDokladuULplus, value)
        End Set
    End Property

    ''' <summary>
    ''' The UL accounts are object references without NekopirovatAttribute, unlike the KR accounts
    ''' above.
    ''' </summary>
    Public Property UcetULNV As tUcetAnalytika
        Get
            Return _ucetULNV
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetULNV), _ucetULNV, value)
        End Set
    End Property

    Public Property UcetULZSNV As tUcetAnalytika
        Get
            Return _ucetULZSNV
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetULZSNV), _ucetULZSNV, value)
        End Set
    End Property

    Public Property DruhDokladuULminus As tDruhUctDokladu
        Get
            Return _druhDokladuULminus
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)(NameOf(DruhDokladuULminus), _druhDokladuULminus, value)
        End Set
    End Property


    ''' <summary>
    ''' Like CiselnyRadUL, this document type is stored only as a Guid key, so changing the
    ''' referenced type's data does not touch this value.
    ''' </summary>
    Public Property TypDokladuPrePrijemHV As Guid
        Get
            Return _TypDokladuPrePrijemHV
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)(NameOf(TypDokladuPrePrijemHV), _TypDokladuPrePrijemHV, value)
        End Set
    End Property


#Region "Intrastat"
    ''' <summary>
    ''' Each Intrastat default comes as a pair: the plain property and a PE variant of the same
    ''' type. The two are stored independently, and nothing here copies one into the other. All of
    ''' them except IntrastatAdresar carry Fw.Data.NekopirovatAttribute.
    ''' </summary>
    <Fw.Data.NekopirovatAttribute>
    Public Property DopravaIntrastat() As tDopravaIntrastat
        Get
            Return _dopravaIntrastat
        End Get
        Set(ByVal value As tDopravaIntrastat)
            SetPropertyValue(Of tDopravaIntrastat)(NameOf(DopravaIntrastat), _dopravaIntrastat, value)
        End Set
    End Property

    <Fw.Data.NekopirovatAttribute>
    Public Property DopravaIntrastatPE() As tDopravaIntrastat
        Get
            Return _dopravaIntrastatPE
        End Get
        Set(ByVal value As tDopravaIntrastat)
            SetPropertyValue(Of tDopravaIntrastat)(NameOf(DopravaIntrastatPE), _dopravaIntrastatPE, value)
        End Set
    End Property

    <Fw.Data.NekopirovatAttribute>
    Public Property IntrastatDodaciePodmienky() As tIntrastatDodaciePodmienky
        Get
            Return _IntrastatDodaciePodmienky
        End Get
        Set(ByVal value As tIntrastatDodaciePodmienky)
            SetPropertyValue(Of tIntrastatDodaciePodmienky)(NameOf(IntrastatDodaciePodmienky), _IntrastatDodaciePodmienky, value)
        End Set
    End Property

    <Fw.Data.NekopirovatAttribute>
    Public Property IntrastatDodaciePodmienkyPE() As tIntrastatDodaciePodmienky
        Get
            Return _IntrastatDodaciePodmienkyPE
        End Get
        Set(ByVal value As tIntrastatDodaciePodmienky)
            SetPropertyValue(Of tIntrastatDodaciePodmienky)(NameOf(IntrastatDodaciePodmienkyPE), _IntrastatDodaciePodmienkyPE, value)
        End Set
    End Property

    <Fw.Data.NekopirovatAttribute>
    Public Property IntrastatDruhObchodu() As tIntrastatDruhObchodu
        Get
            Return _IntrastatDruhObchodu
        End Get
        Set(ByVal value As tIntrastatDruhObchodu)
            SetPropertyValue(Of tIntrastatDruhObchodu)(NameOf(IntrastatDruhObchodu), _IntrastatDruhObchodu, value)
        End Set
    End Property

    <Fw.Data.NekopirovatAttribute>
    Public Property IntrastatDruhObchoduPE() As tIntrastatDruhObchodu
        Get
            Return _IntrastatDruhObchoduPE
        End Get
        Set(ByVal value As tIntrastatDruhObchodu)
            SetPropertyValue(Of tIntrastatDruhObchodu)(NameOf(IntrastatDruhObchoduPE), _IntrastatDruhObchoduPE, value)
        End Set
    End Property


    ''' <summary>
    ''' The region defaults are tKraj references and may be Nothing. The PE variant is set
    ''' separately.
    ''' </summary>
    <Fw.Data.NekopirovatAttribute>
    Public Property IntrastatRegion() As tKraj
        Get
            Return _IntrastatRegion
        End Get
        Set(ByVal value As tKraj)
            SetPropertyValue(Of tKraj)(NameOf(IntrastatRegion), _IntrastatRegion, value)
        End Set
    End Property

    <Fw.Data.NekopirovatAttribute>
    Public Property IntrastatRegionPE() As tKraj
        Get
            Return _IntrastatRegionPE
        End Get
        Set(ByVal value As tKraj)
            SetPropertyValue(Of tKraj)(NameOf(IntrastatRegionPE), _IntrastatRegionPE, value)
        End Set
    End Property

    ''' <summary>
    ''' The transaction threshold is a Decimal amount and is paired with the short code in
    ''' IntrastatKodPrahuTransakcie. No relation between the amount and the code is checked.
    ''' </summary>
    <Fw.Data.NekopirovatAttribute>
    Public Property IntrastatPrahTransakcie As Decimal
        Get
            Return _intrastatPrahTransakcie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(IntrastatPrahTransakcie), _intrastatPrahTransakcie, value)
        End Set
    End Property

    <Fw.Data.NekopirovatAttribute>
    Public Property IntrastatPrahTransakciePE As Decimal
        Get
            Return _intrastatPrahTransakciePE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(IntrastatPrahTransakciePE), _intrastatPrahTransakciePE, value)
        End Set
    End Property

    ''' <summary>
    ''' SizeAttribute(8) limits the database column to 8 characters. The setter applies no such
    ''' check, so a longer string is held in memory until it is saved.
    ''' </summary>
    <Fw.Data.NekopirovatAttribute>
    <DevExpress.Xpo.SizeAttribute(8)>
    Public Property IntrastatKodPrahuTransakcie As String
        Get
            Return _intrastatKodPrahuTransakcie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(IntrastatKodPrahuTransakcie), _intrastatKodPrahuTransakcie, value)
        End Set
    End Property

    ''' <summary>
    ''' The PE code has the same 8-character column limit as the plain code.
    ''' </summary>
    <Fw.Data.NekopirovatAttribute>
    <DevExpress.Xpo.SizeAttribute(8)>
    Public Property IntrastatKodPrahuTransakciePE As String
        Get
            Return _intrastatKodPrahuTransakciePE
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(IntrastatKodPrahuTransakciePE), _intrastatKodPrahuTransakciePE, value)
        End Set
    End Property


    ''' <summary>
    ''' The Intrastat folder is a plain string of default size, and unlike the other Intrastat
    ''' settings it has no NekopirovatAttribute.
    ''' </summary>
    Public Property IntrastatAdresar As String
        Get
            Return _intrastatAdresar
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(IntrastatAdresar), _intrastatAdresar, value)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' SizeAttribute(-1) is XPO's unlimited size, so the column holds text of any length. The
    ''' payment names for the paragón type are kept as one string, and any list structure inside it
    ''' is left to the code that reads it.
    ''' </summary>
    <DevExpress.Xpo.SizeAttribute(-1)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "WebObchodNazvyPlatiebParagon", "Web obchod názvy platieb paragón")>
    Public Property WebObchodNazvyPlatiebParagon As String
        Get
            Return _webObchodNazvyPlatiebParagon
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(WebObchodNazvyPlatiebParagon), _webObchodNazvyPlatiebParagon, value)
        End Set
    End Property

    ''' <summary>
    ''' Same unlimited-text storage as the paragón names, kept in a separate column for the dobierka
    ''' payment type.
    ''' </summary>
    <DevExpress.Xpo.SizeAttribute(-1)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "WebObchodNazvyPlatiebDobierka", "Web obchod názvy platieb dobierka")>
    Public Property WebObchodNazvyPlatiebDobierka As String
        Get
            Return _webObchodNazvyPlatiebDobierka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(WebObchodNazvyPlatiebDobierka), _webObchodNazvyPlatiebDobierka, value)
        End Set
    End Property

    ''' <summary>
    ''' The third payment-name list, for prevod, is stored separately from the other two. A name may
    ''' appear in more than one list, since nothing here checks for overlap.
    ''' </summary>
    <DevExpress.Xpo.SizeAttribute(-1)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "WebObchodNazvyPlatiebPrevod", "Web obchod názvy platieb prevod")>
    Public Property WebObchodNazvyPlatiebPrevod As String
        Get
            Return _webObchodNazvyPlatiebPrevod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(WebObchodNazvyPlatiebPrevod), _webObchodNazvyPlatiebPrevod, value)
        End Set
    End Property

    ''' <summary>
    ''' TypUK and SkladUK are plain strings of default size and are stored without any lookup or
    ''' validation.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TypUK", "Typ")>
    Public Property TypUK As String
        Get
            Return _typUK
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(TypUK), _typUK, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SkladUK", "Typ")>
    Public Property SkladUK As String
        Get
            Return _skladUK
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(SkladUK), _skladUK, value)
        End Set
    End Property

#Region "BaseLinker"
    ''' <summary>
    ''' The BaseLinker URL is stored as unlimited text exactly as entered, with no format check and
    ''' no trailing-slash normalisation.
    ''' </summary>
    <DevExpress.Xpo.SizeAttribute(-1)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "BaseLinkerUrl", "BaseLinker - URL")>
    Public Property BaseLinkerUrl As String
        Get
            Return _BaseLinkerUrl
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(BaseLinkerUrl), _BaseLinkerUrl, value)
        End Set
    End Property

    ''' <summary>
    ''' The token is an ordinary string property with unlimited size, persisted like every other
    ''' setting in this class.
    ''' </summary>
    <DevExpress.Xpo.SizeAttribute(-1)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "BaseLinkerToken", "BaseLinker - Token")>
    Public Property BaseLinkerToken As String
        Get
            Return _BaseLinkerToken
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(BaseLinkerToken), _BaseLinkerToken, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so this property can never be Nothing. Code that needs to detect
    ''' "never synchronized" must compare against a date value rather than test for Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "BaseLinkerObjSyncDatum", "BaseLinker - Posledná synchronizácia objednávok")>
    Public Property BaseLinkerObjSyncDatum As Date
        Get
            Return _BaseLinkerObjSyncDatum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(BaseLinkerObjSyncDatum), _BaseLinkerObjSyncDatum, value)
        End Set
    End Property

    ''' <summary>
    ''' A tWebObchod reference that may be Nothing. ClickEshopVyberNastavenia uses the same type,
    ''' and both can point to the same or to different records.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "BaseLinkerVyberNastavenia", "BaseLinker - Nastavenie BASE")>
    Public Property BaseLinkerVyberNastavenia() As tWebObchod
        Get
            Return _BaseLinkerVyberNastavenia
        End Get
        Set(ByVal value As tWebObchod)
            SetPropertyValue(Of tWebObchod)(NameOf(BaseLinkerVyberNastavenia), _BaseLinkerVyberNastavenia, value)
        End Set
    End Property

    ''' <summary>
    ''' SeriesID has no BaseLinker prefix in its name, but its caption places it in the BaseLinker
    ''' group. Any Integer is accepted.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SeriesID", "BaseLinker - SeriesID")>
    Public Property SeriesID As Integer
        Get
            Return _seriesID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(SeriesID), _seriesID, value)
        End Set
    End Property

    ''' <summary>
    ''' The inventory and warehouse identifiers are Integers, stored without range checks.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "BaseLinkerInventoryID", "BaseLinker - InventoryID")>
    Public Property BaseLinkerInventoryID As Integer
        Get
            Return _BaseLinkerInventoryID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(BaseLinkerInventoryID), _BaseLinkerInventoryID, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "BaseLinkerWarehouseID", "BaseLinker - WarehouseID")>
    Public Property BaseLinkerWarehouseID As Integer
        Get
            Return _BaseLinkerWarehouseID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(BaseLinkerWarehouseID), _BaseLinkerWarehouseID, value)
        End Set
    End Property

    ''' <summary>
    ''' The warehouse type is free text and is not checked against BaseLinkerWarehouseID.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "BaseLinkerWarehouseType", "BaseLinker - WarehouseType")>
    Public Property BaseLinkerWarehouseType As String
        Get
            Return _BaseLinkerWarehouseType
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(BaseLinkerWarehouseType), _BaseLinkerWarehouseType, value)
        End Set
    End Property
#End Region

#Region "ClickeShops"
    ''' <summary>
    ''' The only ClickeShop setting is a tWebObchod reference stored through the same pattern as
    ''' BaseLinkerVyberNastavenia.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ClickEshopVyberNastavenia", "ClickeShop - Nastavenie")>
    Public Property ClickEshopVyberNastavenia() As tWebObchod
        Get
            Return _ClickEshopVyberNastavenia
        End Get
        Set(ByVal value As tWebObchod)
            SetPropertyValue(Of tWebObchod)(NameOf(ClickEshopVyberNastavenia), _ClickEshopVyberNastavenia, value)
        End Set
    End Property

#End Region

End Class
