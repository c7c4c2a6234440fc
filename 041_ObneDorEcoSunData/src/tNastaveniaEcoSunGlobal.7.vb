' Holds the global settings record as an XPO persistent object. Each property keeps its own
' backing field and writes it through SetPropertyValue, so XPO tracks the change and passes the
' property name on to OnChanged. OnChanged enforces rules that keep the training and certificate
' flags consistent with one another, and it refills the notification user when that user is
' cleared. AfterConstruction seeds defaults for a newly created record, and OnSaved passes the
' saved record to the typed validator. Every custom step in these overrides is skipped while
' AplikacnaLogikaVypnuta is set, and in that case only the base behaviour runs.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tNastaveniaEcoSunGlobal
    Inherits XPObjectObneDor

#Region " Custom Code "

    ''' <summary>
    ''' Only the stored switch is kept here. Nothing in this class reads it, so any requirement on
    ''' organisations has to be applied by the code that consults the flag.
    ''' </summary>
    <ComponentModel.DXLocalizedDescriptionAttribute(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalPravnySubjektPovinnyNaOrg", "EcoSunDataRes", "Právny subjekt je povinný na organizácii")>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PravnySubjektPovinnyNaOrg", "Povinný právny subjekt na organizácii")>
    Public Property PravnySubjektPovinnyNaOrg As Boolean
        Get
            Return _pravnySubjektPovinnyNaOrg
        End Get
        Set(value As Boolean)
            ' The string literal must stay identical to the property name. XPO reports it to
            ' OnChanged as propertyName, and the rules there match on exact strings. If a property
            ' is renamed and its literal is not updated, those rules are silently skipped.
            SetPropertyValue(Of Boolean)("PravnySubjektPovinnyNaOrg", _pravnySubjektPovinnyNaOrg, value)
        End Set
    End Property

    <ComponentModel.DXLocalizedDescriptionAttribute(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalTypPartneraPovinnyNaOrg", "EcoSunDataRes", "Typ partnera je povinný na organizácii")>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastaveniatNastaveniaEcoSunGlobalTypPartneraPovinnyNaOrg", "Povinný typ partnera na organizácii")>
    Public Property TypPartneraPovinnyNaOrg As Boolean
        Get
            Return _typPartneraPovinnyNaOrg
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TypPartneraPovinnyNaOrg", _typPartneraPovinnyNaOrg, value)
        End Set
    End Property

    ''' <summary>
    ''' The setter only stores the switch and compares no serial numbers. The duplicate check has to
    ''' be done wherever devices are saved and this flag is read.
    ''' </summary>
    <ComponentModel.DXLocalizedDescriptionAttribute(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalZakazanaDuplicitaVcZariadenia", "EcoSunDataRes", "Nedovolí zapísať viac zariadení s rovnakým výrobným číslom.")>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ZakazanaDuplicitaVcZariadenia", "Zakázaná duplicita výrobného čísla na zariadeniach")>
    Public Property ZakazanaDuplicitaVcZariadenia As Boolean
        Get
            Return _zakazanaDuplicitaVcZariadenia
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZakazanaDuplicitaVcZariadenia", _zakazanaDuplicitaVcZariadenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(250) maps this column to 250 characters, which is five fewer than the 255 used for the
    ''' other folder paths in this class. Keep this in mind when comparing path limits.
    ''' </summary>
    <ComponentModel.DXLocalizedDescriptionAttribute(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalCestaPreImportZoSoftipu", "EcoSunDataRes", "Cesta (priečinok) pre import organizácií zo Softipu (musí obsahovať súbor parhla.dbf)")>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CestaPreImportZoSoftipu", "Cesta pre import organizácií zo Softipu")>
    <DevExpress.Xpo.Size(250)>
    Public Property CestaPreImportZoSoftipu As String
        Get
            Return _CestaPreImportZoSoftipu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CestaPreImportZoSoftipu", _CestaPreImportZoSoftipu, value)
        End Set
    End Property

    ''' <summary>
    ''' No format or existence check is made on the folder; any string up to the mapped 255
    ''' characters is stored.
    ''' </summary>
    <ComponentModel.DXLocalizedDescriptionAttribute(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalCestaPreUkladaniePriloh2", "EcoSunDataRes", "Ďalšia cesta (priečinok) pre ukladanie príloh")>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CestaPreUkladaniePriloh2", "Ďalšia cesta (priečinok) pre ukladanie príloh")>
    <DevExpress.Xpo.Size(255)>
    Public Property CestaPreUkladaniePriloh2 As String
        Get
            Return _cestaPreUkladaniePriloh2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CestaPreUkladaniePriloh2", _cestaPreUkladaniePriloh2, value)
        End Set
    End Property

    ''' <summary>
    ''' The setter stores any Integer, including negatives. The cap of 2 147 483 seconds stated in
    ''' the description is Int32.MaxValue divided by 1000 (2 147 483 647 / 1000). Dividing it by 86
    ''' 400 seconds per day gives about 24.86 days.
    ''' </summary>
    <ComponentModel.DXLocalizedDescriptionAttribute(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalVseobecneNotifikacieIntervalSekundy", "EcoSunDataRes", "Zadajte v sekundách. 0 znamená vypnuté. Maximálna hodnota je 2 147 483 sekúnd (24.86 dní)")>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VseobecneNotifikacieIntervalSekundy", "Všeobecné notifikácie - interval kontrolovania v sekundách")>
    Public Property VseobecneNotifikacieIntervalSekundy As Integer
        Get
            Return _vseobecneNotifikacieIntervalSekundy
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("VseobecneNotifikacieIntervalSekundy", _vseobecneNotifikacieIntervalSekundy, value)
        End Set
    End Property

    ''' <summary>
    ''' The value is kept as one raw string. Splitting on semicolons and matching the names against
    ''' user logins is not done in this class, and neither is trimming.
    ''' </summary>
    <ComponentModel.DXLocalizedDescriptionAttribute(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalPouzivateliaPreVseobecneNotifikacie", "EcoSunDataRes", "Zadajte hodnotu zo stĺpca ""Login meno"" používateľov. Viac mien oddeľte bodkočiarkou. Medzery pri menách z tejto kolónky sa pri hľadaní používateľov neodstraňujú. Napr.: Administrátor;Systém;Pokladňa")>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "PouzivateliaPreVseobecneNotifikacie", "Všeobecné notifikácie - používatelia, ktorým ich zobrazovať")>
    Public Property PouzivateliaPreVseobecneNotifikacie As String
        Get
            Return _pouzivateliaPreVseobecneNotifikacie
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PouzivateliaPreVseobecneNotifikacie", _pouzivateliaPreVseobecneNotifikacie, value)
        End Set
    End Property

    ''' <summary>
    ''' A plain stored flag. The rounding order that the description explains is not applied here,
    ''' so changing this value has no effect inside this class.
    ''' </summary>
    <ComponentModel.DXLocalizedDescriptionAttribute(GetType(tNastaveniaEcoSunGlobal), "NastaveniaOpistNastaveniaEcoSunGlobalStarySposobZaokruhlovaniaPreKoeficientDPH", "EcoSunDataRes", "Starý spôsob zaokrúhľovania pre koeficient DPH. Celkom, Základ a DPH sa vypočítajú z nezaokrúhlených hodnôt a potom zaokrúhlia.")>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "StarySposobZaokruhlovaniaPreKoeficientDPH", "Starý spôsob zaokrúhľovania pre koeficient DPH")>
    Public Property StarySposobZaokruhlovaniaPreKoeficientDPH As Boolean
        Get
            Return _starySposobZaokruhlovaniaPreKoeficientDPH
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("StarySposobZaokruhlovaniaPreKoeficientDPH", _starySposobZaokruhlovaniaPreKoeficientDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' The 250-character maximum in the description is not enforced by the setter. Any Integer,
    ''' including 0 or a negative value, is persisted as given.
    ''' </summary>
    <ComponentModel.Description("Maximálna dĺžka obsahu poľa pre popis nosiča (max = 250 znakov)")>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "MaxVelkostNosicPopis", "Maximálna dĺžka popisu nosiča")>
    Public Property MaxVelkostNosicPopis As Integer
        Get
            Return _MaxVelkostNosicPopis
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("MaxVelkostNosicPopis", _MaxVelkostNosicPopis, value)
        End Set
    End Property

    ''' <summary>
    ''' As with the carrier description length, the 100-character limit is only described and not
    ''' checked. Callers must clamp the value themselves if they rely on it.
    ''' </summary>
    <ComponentModel.Description("Maximálna dĺžka názvu prílohy (vrátane prípony) nosiča a aktivity (max = 100 znakov)")>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "MaxVelkostPrilohaNazov", "Maximálna dĺžka názvu prílohy nosiča a aktivity")>
    Public Property MaxVelkostPrilohaNazov As Integer
        Get
            Return _MaxVelkostPrilohaNazov
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("MaxVelkostPrilohaNazov", _MaxVelkostPrilohaNazov, value)
        End Set
    End Property

    ''' <summary>
    ''' This Boolean pairs by name with ZiadankyNotifikaciaNovaSablona below, and
    ''' ZiadankyNotifikaciaZmenaStavu pairs with ZiadankyNotifikaciaZmenaStavuSablona. The flags and
    ''' the templates are stored independently, so a flag can be on while its template is Nothing.
    ''' </summary>
    Public Property ZiadankyNotifikaciaNova As Boolean
        Get
            Return _ziadankyNotifikaciaNova
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZiadankyNotifikaciaNova", _ziadankyNotifikaciaNova, value)
        End Set
    End Property

    Public Property ZiadankyNotifikaciaZmenaStavu As Boolean
        Get
            Return _ziadankyNotifikaciaZmenaStavu
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZiadankyNotifikaciaZmenaStavu", _ziadankyNotifikaciaZmenaStavu, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(255) allows one string of up to 255 characters. Any separator between several addresses
    ''' is up to the reader, because no parsing happens here.
    ''' </summary>
    <DevExpress.Xpo.Size(255)>
    Public Property ZiadankyNotifikaciaNovaMaily As String
        Get
            Return _ziadankyNotifikaciaNovaMaily
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ZiadankyNotifikaciaNovaMaily", _ziadankyNotifikaciaNovaMaily, value)
        End Set
    End Property

    ''' <summary>
    ''' As a property of a persistent type, this is an XPO reference, stored as the key of the
    ''' referenced tSablonaMail. Nothing leaves the reference empty.
    ''' </summary>
    Public Property ZiadankyNotifikaciaNovaSablona As tSablonaMail
        Get
            Return _ZiadankyNotifikaciaNovaSablona
        End Get
        Set(value As tSablonaMail)
            SetPropertyValue(Of tSablonaMail)("ZiadankyNotifikaciaNovaSablona", _ZiadankyNotifikaciaNovaSablona, value)
        End Set
    End Property

    Public Property ZiadankyNotifikaciaZmenaStavuSablona As tSablonaMail
        Get
            Return _ZiadankyNotifikaciaZmenaStavuSablona
        End Get
        Set(value As tSablonaMail)
            SetPropertyValue(Of tSablonaMail)("ZiadankyNotifikaciaZmenaStavuSablona", _ZiadankyNotifikaciaZmenaStavuSablona, value)
        End Set
    End Property

    ''' <summary>
    ''' A stored switch only; the copying of attachments during approval is not performed in this
    ''' class.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ZiadankyPrilohyKopirovatProcesomDalej", "Prílohy zo záznamu žiadanky kopírovať počas schvaňovania ďalej")>
    Public Property ZiadankyPrilohyKopirovatProcesomDalej As Boolean
        Get
            Return _ziadankyPrilohyKopirovatProcesomDalej
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZiadankyPrilohyKopirovatProcesomDalej", _ziadankyPrilohyKopirovatProcesomDalej, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag pairs by name with SchvalovanieIntervalAutomat and SchvalovanieScanAdresar. None
    ''' of the three is validated against the others when it is set.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "SchvalovanieScanAutomatika", "SchvalovanieScanAutomatika")>
    Public Property SchvalovanieScanAutomatika As Boolean
        Get
            Return _schvalovanieScanAutomatika
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SchvalovanieScanAutomatika", _schvalovanieScanAutomatika, value)
        End Set
    End Property

    ''' <summary>
    ''' No unit is stated for this interval and no range is enforced. Zero and negative values are
    ''' stored like any other value.
    ''' </summary>
    Public Property SchvalovanieIntervalAutomat As Integer
        Get
            Return _SchvalovanieIntervalAutomat
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("SchvalovanieIntervalAutomat", _SchvalovanieIntervalAutomat, value)
        End Set
    End Property

    ''' <summary>
    ''' Plain stored flag with no side effects in OnChanged.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "SchvalovanieOptimidoc", "SchvalovanieOptimidoc")>
    Public Property SchvalovanieOptimidoc As Boolean
        Get
            Return _schvalovanieOptimidoc
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SchvalovanieOptimidoc", _schvalovanieOptimidoc, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the Docux folders, this has no Size attribute, so XPO maps it with its default string
    ''' length rather than 255. It is marked Nekopirovat, as are the other folder, link, user and
    ''' password fields here.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "SchvalovanieScanAdresar", "SchvalovanieScanAdresar")>
    <Nekopirovat>
    Public Property SchvalovanieScanAdresar As String
        Get
            Return _schvalovanieScanAdresar
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SchvalovanieScanAdresar", _schvalovanieScanAdresar, value)
        End Set
    End Property

    ''' <summary>
    ''' The Docux folder paths each map to 255 characters. They are read independently of
    ''' DocuxAutomatika, so a path can be set while automation is off.
    ''' </summary>
    <DevExpress.Xpo.Size(255)>
    <Nekopirovat>
    Public Property DocuxAdresarFD As String
        Get
            Return _docuxAdresarFD
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DocuxAdresarFD", _docuxAdresarFD, value)
        End Set
    End Property

    <DevExpress.Xpo.Size(255)>
    <Nekopirovat>
    Public Property DocuxAdresarPDF As String
        Get
            Return _docuxAdresarPDF
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DocuxAdresarPDF", _docuxAdresarPDF, value)
        End Set
    End Property

    ''' <summary>
    ''' No unit is stated and no range check is made. The value is stored independently of
    ''' DocuxAutomatika.
    ''' </summary>
    Public Property DocuxIntervalAutomat As Integer
        Get
            Return _docuxIntervalAutomat
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("DocuxIntervalAutomat", _docuxIntervalAutomat, value)
        End Set
    End Property

    Public Property DocuxAutomatika As Boolean
        Get
            Return _docuxAutomatika
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DocuxAutomatika", _docuxAutomatika, value)
        End Set
    End Property

    ''' <summary>
    ''' This and the following Docux Booleans are independent switches, and setting one never
    ''' changes another, because none of them appears in the OnChanged rules.
    ''' </summary>
    Public Property DocuxDosleFA As Boolean
        Get
            Return _docuxDosleFA
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DocuxDosleFA", _docuxDosleFA, value)
        End Set
    End Property

    Public Property DocuxDosleFaNazvyZKariet As Boolean
        Get
            Return _docuxDosleFaNazvyZKariet
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DocuxDosleFaNazvyZKariet", _docuxDosleFaNazvyZKariet, value)
        End Set
    End Property

    Public Property DocuxPDF As Boolean
        Get
            Return _docuxPDF
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DocuxPDF", _docuxPDF, value)
        End Set
    End Property

    ''' <summary>
    ''' The backing field is _docuxDuplicitneFD, but XPO maps and reports the value under the
    ''' property name passed to SetPropertyValue. Renaming the field alone does not affect the
    ''' stored column.
    ''' </summary>
    Public Property DocuxNeimportDuplicitneFD As Boolean
        Get
            Return _docuxDuplicitneFD
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DocuxNeimportDuplicitneFD", _docuxDuplicitneFD, value)
        End Set
    End Property

    Public Property DocuxDosleDL As Boolean
        Get
            Return _docuxDosleDL
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DocuxDosleDL", _docuxDosleDL, value)
        End Set
    End Property

    ''' <summary>
    ''' Folder for the DocuxDosleDL feature, mapped to 255 characters like the other Docux paths.
    ''' </summary>
    <DevExpress.Xpo.Size(255)>
    <Nekopirovat>
    Public Property DocuxAdresarDosleDL As String
        Get
            Return _docuxAdresarDosleDL
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DocuxAdresarDosleDL", _docuxAdresarDosleDL, value)
        End Set
    End Property

    Public Property DocuxDosleDlVybavitObj As Boolean
        Get
            Return _docuxDosleDlVybavitObj
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DocuxDosleDlVybavitObj", _docuxDosleDlVybavitObj, value)
        End Set
    End Property

    ''' <summary>
    ''' An XPO reference to a tUzivatel record, stored by key. It can be Nothing, and this class
    ''' fills in no default for it.
    ''' </summary>
    Public Property DocuxImportUzivatel As Fw.Data.tUzivatel
        Get
            Return _docuxImportUzivatel
        End Get
        Set(value As Fw.Data.tUzivatel)
            SetPropertyValue(Of Fw.Data.tUzivatel)("DocuxImportUzivatel", _docuxImportUzivatel, value)
        End Set
    End Property

    ''' <summary>
    ''' An XPO reference to a tWfsTyp record; Nothing means no type is selected.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tOrganizacia), "EcoSunDataRes", "TypWfsFD", "Typ schvaľovania FD")>
    Public Property TypWfsFD As tWfsTyp
        Get
            Return _typWfsFD
        End Get
        Set(value As tWfsTyp)
            SetPropertyValue(Of tWfsTyp)("TypWfsFD", _typWfsFD, value)
        End Set
    End Property

    ''' <summary>
    ''' Both link fields map to only 100 characters, shorter than the folder paths, so longer
    ''' addresses do not fit the column.
    ''' </summary>
    <DevExpress.Xpo.Size(100)>
    <Nekopirovat>
    Public Property SchvalovanieLinkHtml As String
        Get
            Return _schvalovanieLinkHtml
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SchvalovanieLinkHtml", _schvalovanieLinkHtml, value)
        End Set
    End Property

    <DevExpress.Xpo.Size(100)>
    <Nekopirovat>
    Public Property SchvalovanieLinkInternaSiet As String
        Get
            Return _schvalovanieLinkInternaSiet
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SchvalovanieLinkInternaSiet", _schvalovanieLinkInternaSiet, value)
        End Set
    End Property

    ''' <summary>
    ''' No Size attribute, so XPO's default string length applies to this path.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "SchvalovanieCestaIIS", "Cesta k IIS")>
    <Nekopirovat>
    Public Property SchvalovanieCestaIIS As String
        Get
            Return _SchvalovanieCestaIIS
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SchvalovanieCestaIIS", _SchvalovanieCestaIIS, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to the tUzivatel record, stored by key. Unlike VtzUzivatelPreNotifikacie, clearing
    ''' it is not followed by an automatic refill.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "SchvalovanieScanUzivatel", "SchvalovanieScanUzivatel")>
    <Nekopirovat>
    Public Property SchvalovanieScanUzivatel As Fw.Data.tUzivatel
        Get
            Return _schvalovanieScanUzivatel
        End Get
        Set(value As Fw.Data.tUzivatel)
            SetPropertyValue(Of Fw.Data.tUzivatel)("SchvalovanieScanUzivatel", _schvalovanieScanUzivatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of SchvalovanieMailPreVsetkyNotifSpravy below. Neither value changes
    ''' the other when it is set.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "SchvalovanieNeposielatNotifSpravy", "SchvalovanieNeposielatNotifSpravy")>
    Public Property SchvalovanieNeposielatNotifSpravy As Boolean
        Get
            Return _schvalovanieNeposielatNotifSpravy
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SchvalovanieNeposielatNotifSpravy", _schvalovanieNeposielatNotifSpravy, value)
        End Set
    End Property

    ''' <summary>
    ''' No Size attribute, so XPO's default string length applies. The text is stored unparsed.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "SchvalovanieMailPreVsetkyNotifSpravy", "SchvalovanieMailPreVsetkyNotifSpravy")>
    Public Property SchvalovanieMailPreVsetkyNotifSpravy As String
        Get
            Return _schvalovanieMailPreVsetkyNotifSpravy
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SchvalovanieMailPreVsetkyNotifSpravy", _schvalovanieMailPreVsetkyNotifSpravy, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' XPO calls this after the object has been written. The base OnSaved runs last in both paths,
    ''' so any check happens before base handling.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        ' With application logic switched off, the validator is bypassed entirely and only the
        ' base behaviour runs.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
            Return
        End If
        ' When no validator is attached, the save completes with no check at all.
        If Validator IsNot Nothing Then
            ' CType requires Validator to be a tNastaveniaEcoSunGlobalValidator. Any other
            ' validator type raises InvalidCastException here, after the data has already been
            ' written.
            CType(Validator, tNastaveniaEcoSunGlobalValidator).VTZPovolenia(Me)
        End If
        MyBase.OnSaved()
    End Sub

    ''' <summary>
    ''' XPO calls this once per changed property. propertyName must not be Nothing, because each
    ''' rule calls Equals on it. The rules react to properties that are not declared in this file,
    ''' and they adjust dependent flags before the final base call.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' Returning early skips every rule below, so contradictory flag combinations can be stored
        ' while logic is off.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Return
        End If

        ' Custom
        If propertyName.Equals("StareSkoleniaOsvedcenia") Then
            ' Turning StareSkoleniaOsvedcenia on clears only ProModulySkolenia. Turning it off
            ' clears ProModulyOsvedcenia, VtzModulySkolenia and VtzModulyOsvedcenia. The two sets
            ' differ, so switching off leaves ProModulySkolenia as it was.
            If StareSkoleniaOsvedcenia Then
                ProModulySkolenia = False
            Else
                ProModulyOsvedcenia = False
                VtzModulySkolenia = False
                VtzModulyOsvedcenia = False
            End If
            ' EndEdit is called after the dependent flags are adjusted, within the same change
            ' notification.
            EndEdit()
        End If

        If propertyName.Equals("VtzUzivatelPreNotifikacie") Then
            ' Clearing the notification user is not allowed to stick. The code looks up the
            ' tUzivatel whose Id matches the fixed criterion and assigns it. If FindObject finds
            ' no such user it returns Nothing, and the property stays empty.
            If VtzUzivatelPreNotifikacie Is Nothing Then
                Dim lAdminPouzivatel = Uow.FindObject(Of Fw.Data.tUzivatel)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Id = ?", "900"))
                VtzUzivatelPreNotifikacie = lAdminPouzivatel
                EndEdit()
            End If
        End If

        ' Or evaluates both sides, but each side is guarded by its own name check, so the result
        ' is the same as with OrElse. For example, setting VtzOsvedceniaNotifikacia to True clears
        ' both PRO warning flags, while setting it to False does nothing here.
        If (propertyName.Equals("ProModulySkolenia") AndAlso Not ProModulySkolenia) _
        Or (propertyName.Equals("VtzOsvedceniaNotifikacia") AndAlso VtzOsvedceniaNotifikacia) Then
            UpozornujOsvedceniaPRO = False
            UpozornujDrzitelovOsvedceniPRO = False
        End If

        ' This mirrors the rule above. Switching PRO warnings on clears both VTZ notification
        ' flags, so while logic is on, UpozornujOsvedceniaPRO and VtzOsvedceniaNotifikacia do not
        ' stay True together after either one is changed.
        If propertyName.Equals("UpozornujOsvedceniaPRO") AndAlso UpozornujOsvedceniaPRO Then
            VtzOsvedceniaNotifikacia = False
            VtzOsvedceniaNotifikaciaDrzitel = False
        End If


        ' Conditional "base.OnChanged(propertyName, oldValue, newValue)" or "Return" with no Custom code after MyBase.OnChanged
        ' will bypass the base method and will have to be tested and coded manually.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' XPO calls AfterConstruction for newly created objects, not for ones loaded from the
    ''' database, so these defaults never overwrite saved settings. The base call comes first so the
    ''' object is fully initialised before fields are assigned.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code

        If AplikacnaLogikaVypnuta Then Return
        ' Switches all fourteen CRM module flags on for the new record.
        NaplnTrueModulyCRMSetTrue(Me)
        ' Session must be a UnitOfWorkSun or the cast throws. The currency returned by DajEUR
        ' becomes the default home currency.
        DomacaMena = DatoveFunkcieEcosun.DajEUR(CType(Session, UnitOfWorkSun))
        ' Starting values for a new record, assigned only when application logic is on.
        ObdobiePlanovanejUdrzby = 1
        ZaciatokPracDna = 8
        NovyVzhladPripadyZoznam = True
    End Sub

    ''' <summary>
    ''' This works on the instance it is given, not on Me, so it can also prepare another settings
    ''' object. It only sets flags to True and never clears any, so calling it on an existing record
    ''' overrides choices already saved there.
    ''' </summary>
    Sub NaplnTrueModulyCRMSetTrue(lNastaveniaEcoSunGlobal As tNastaveniaEcoSunGlobal)
        lNastaveniaEcoSunGlobal.CrmModulyPrevadzky = True
        lNastaveniaEcoSunGlobal.CrmModulyKontaktneCisla = True
        lNastaveniaEcoSunGlobal.CrmModulyObchodnePripady = True
        lNastaveniaEcoSunGlobal.CrmModulyServisnePripady = True
        lNastaveniaEcoSunGlobal.CrmModulyProjekty = True
        lNastaveniaEcoSunGlobal.CrmModulyUlohy = True
        lNastaveniaEcoSunGlobal.CrmModulyCentrum = True
        lNastaveniaEcoSunGlobal.CrmModulyZariadenia = True
        lNastaveniaEcoSunGlobal.CrmModulyKalendar = True
        lNastaveniaEcoSunGlobal.CrmModulySpravy = True
        lNastaveniaEcoSunGlobal.CrmModulyDokumenty = True
        lNastaveniaEcoSunGlobal.CrmModulyMailingy = True
        lNastaveniaEcoSunGlobal.CrmModulyListovaPosta = True
        lNastaveniaEcoSunGlobal.CrmModulyVykazyPrac = True
    End Sub

    ''' <summary>
    ''' Created on first read and then shared: every caller and every instance gets the same
    ''' FieldsClass object.
    ''' </summary>
    Public Shared ReadOnly Property Fields As tNastaveniaEcoSunGlobal.FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New tNastaveniaEcoSunGlobal.FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' PRO is tested first, so if both flags are somehow True the result is PRO. For example, PRO
    ''' False and VTZ True gives VTZ, and both False gives Ziadne.
    ''' </summary>
    Public Function DajTypUpozornovaniaOsvedceni() As Data.eOsvedcenia
        If UpozornujOsvedceniaPRO Then Return Data.eOsvedcenia.PRO
        If VtzOsvedceniaNotifikacia Then Return Data.eOsvedcenia.VTZ

        Return Data.eOsvedcenia.Ziadne
    End Function

    ''' <summary>
    ''' True exactly when DajTypUpozornovaniaOsvedceni returns PRO or VTZ.
    ''' </summary>
    Public Function SpusteneUpozornovanieOsvedceni() As Boolean
        Return Not DajTypUpozornovaniaOsvedceni() = eOsvedcenia.Ziadne
    End Function

    ''' <summary>
    ''' Enum value persisted with the record; this class applies no default, so a new record starts
    ''' with the enum's zero value.
    ''' </summary>
    Public Property TypUstredne As eTypUstredne
        Get
            Return _typUstredne
        End Get
        Set(value As eTypUstredne)
            SetPropertyValue(Of eTypUstredne)("TypUstredne", _typUstredne, value)
        End Set
    End Property

#Region " Yeastar "
    ''' <summary>
    ''' The PBX connection settings are stored as plain strings. The port is a String, so no numeric
    ''' or range check happens when it is set.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "YeastarUrl", "Yeastar - adresa ústredne")>
    Public Property YeastarUrl As String
        Get
            Return _yeastarUrl
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("YeastarUrl", _yeastarUrl, value)
        End Set
    End Property

    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "YeastarPort", "Yeastar - port")>
    Public Property YeastarPort As String
        Get
            Return _yeastarPort
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("YeastarPort", _yeastarPort, value)
        End Set
    End Property

    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "YeastarMeno", "Yeastar - prihlasovacie meno")>
    Public Property YeastarMeno As String
        Get
            Return _yeastarMeno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("YeastarMeno", _yeastarMeno, value)
        End Set
    End Property

    ''' <summary>
    ''' Marked Nekopirovat like the other credentials in this region. The setter stores the string
    ''' exactly as given.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "YeastarHeslo", "Yeastar - heslo")>
    <Nekopirovat>
    Public Property YeastarHeslo As String
        Get
            Return _yeastarHeslo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("YeastarHeslo", _yeastarHeslo, value)
        End Set
    End Property

    ''' <summary>
    ''' These settings describe a separate CDR database connection, independent of the PBX URL and
    ''' port above. Again, the port is a String with no numeric check.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "YeastarCdrUrl", "Yeastar CDR - adresa databázy")>
    Public Property YeastarCdrUrl As String
        Get
            Return _yeastarCdrUrl
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("YeastarCdrUrl", _yeastarCdrUrl, value)
        End Set
    End Property

    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "YeastarCdrPort", "Yeastar CDR - port databázy")>
    Public Property YeastarCdrPort As String
        Get
            Return _yeastarCdrPort
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("YeastarCdrPort", _yeastarCdrPort, value)
        End Set
    End Property

    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "YeastarCdrMeno", "Yeastar CDR - prihlasovacie meno do databázy")>
    Public Property YeastarCdrMeno As String
        Get
            Return _yeastarCdrMeno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("YeastarCdrMeno", _yeastarCdrMeno, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored through the same SetPropertyValue path as the other strings and marked Nekopirovat.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "YeastarCdrHeslo", "Yeastar CDR - heslo do databázy")>
    <Nekopirovat>
    Public Property YeastarCdrHeslo As String
        Get
            Return _yeastarCdrHeslo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("YeastarCdrHeslo", _yeastarCdrHeslo, value)
        End Set
    End Property

    ''' <summary>
    ''' DateTime is not nullable, and AfterConstruction does not set this field. A new record
    ''' therefore starts at DateTime.MinValue, so code reading it must treat MinValue as meaning
    ''' that no record has been read yet.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "YeastarCdrPoslednyNacitanyZaznam", "Yeastar CDR - dátum/čas posledného načítaného záznamu")>
    <Nekopirovat>
    Public Property YeastarCdrPoslednyNacitanyZaznam As DateTime
        Get
            Return _yeastarCdrPoslednyNacitanyZaznam
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("YeastarCdrPoslednyNacitanyZaznam", _yeastarCdrPoslednyNacitanyZaznam, value)
        End Set
    End Property

#End Region

End Class
