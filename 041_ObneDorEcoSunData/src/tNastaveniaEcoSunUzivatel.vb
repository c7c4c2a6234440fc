' Keeps one user's persisted settings for calendar views, CRM telephony, mail sending, reminders,
' report templates, document signing and the PrinoRel link as a single XPO record. Almost every
' property is a thin wrapper: the getter returns a private backing field, and the setter passes
' that field and the property's own name to SetPropertyValue, which is how XPO learns that the row
' changed. Five NonPersistent properties keep nothing in this row and instead read and write
' Nastavenia.Global on the application data reached through Uow.AplikaciaData. Field initializers
' supply the defaults of a new record. OnSaving clamps two calendar widths to zero or more just
' before the base save. The nested FieldsClass hands out criteria operands named after a subset of
' the properties.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The attributes register the table under the name NastaveniaEcoSunUzivatel together with its
''' table kind and module. Uow and SetPropertyValue, which every member below relies on, are
''' inherited from XPObjectObneDor and not declared in this class.
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Specialne), Aplikacia(eAplikaciaTyp.UniverzalnyModul), NazovTabulky("NastaveniaEcoSunUzivatel", "NastaveniaEcoSunUzivatel")>
Public Class tNastaveniaEcoSunUzivatel
    Inherits XPObjectObneDor

    ''' <summary>
    ''' The three values declared from here have no initializer, so a new record starts with False
    ''' and with 0 for both day counts. KalendarDniMinus and KalendarDniPlus are later exposed as
    ''' editable grid columns.
    ''' </summary>
    Private _nacitavatKrPriStarte As Boolean
    Private _KalendarDniMinus As Integer
    Private _KalendarDniPlus As Integer
    ''' <summary>
    ''' The Gmail calendar, password and login are kept per user and all three properties are marked
    ''' Nekopirovat. Of the three, only the password property carries a value converter and a Size
    ''' limit.
    ''' </summary>
    Private _gmailKalendar As String
    Private _gmailPassword As String
    Private _gmailLogin As String
    ''' <summary>
    ''' This is a public field rather than a property, and it is NonPersistent, so XPO creates no
    ''' column for it. A value set here lives only on this in-memory instance and does not come back
    ''' when the row is loaded again.
    ''' </summary>
    <NonPersistent>
    Public typKonfiguracie As TypKonfiguracieM365
    ''' <summary>
    ''' This is the user reference exposed as Uzivatel. _hS below is a second reference, of type
    ''' tHS, whose property has no attributes at all.
    ''' </summary>
    Private _uzivatel As tUzivatelBase
    Private _hS As tHS
    ''' <summary>
    ''' These back TlacDatumuNaTlacovke and DatumNaTlacovke. The date field starts at the Date
    ''' default, Date.MinValue, until something assigns it.
    ''' </summary>
    Private _tlacDatumuNaTlacovke As eTlacDaumuNaTlacovke
    Private _datumNaTlacovke As Date
    ''' <summary>
    ''' This starts at Licencie.DefaultModul rather than at the enum's zero value, so a freshly
    ''' created row already names a module before the user has opened any.
    ''' </summary>
    Private _poslednyPouzityModul As eAplikaciaTyp = Licencie.DefaultModul
    ''' <summary>
    ''' The Boolean fields from here down to _ponuknutZalohovanie have no initializer and therefore
    ''' start False on a new record.
    ''' </summary>
    Private _kalendarBezOtazkyPriDrop As Boolean
    Private _spolocneMailNastavenie As Boolean
    Private _posliErrorMailPodlaNastaveni As Boolean
    Private _novyEmailOutlookom As Boolean
    Private _ponuknutZalohovanie As Boolean
    ''' <summary>
    ''' This is a free string, and its property sets no Size, so XPO gives the column its default
    ''' string length of 100 characters.
    ''' </summary>
    Private _crmXapiKlapka As String
    Private _crmXapiPopupOkno As Boolean
    ''' <summary>
    ''' The five CrmXapi flags initialised on these lines start True for a new record.
    ''' _crmXapiPopupOkno above has no initializer and starts False, so the group does not share one
    ''' default.
    ''' </summary>
    Private _crmXapiOknoPoZlozeni As Boolean = True
    Private _crmXapiVykazPracePoZlozeni As Boolean = True
    Private _crmXapiZapisovatPrijateHovory As Boolean = True
    Private _crmXapiZapisovatOdoslaneHovory As Boolean = True
    Private _crmXapiSledovatZmeskaneHovory As Boolean = True
    ''' <summary>
    ''' The explicit 0 equals the Integer default. CrmXapiRefreshInterval is stored exactly as
    ''' assigned, because neither its setter nor OnSaving checks the range.
    ''' </summary>
    Private _crmXapiRefreshInterval As Integer = 0
    ''' <summary>
    ''' _crmZobrazovatPripomienky starts True. The CRM reminder and info-mail flags that follow it
    ''' start False.
    ''' </summary>
    Private _crmZobrazovatPripomienky As Boolean = True
    Private _crmPripomienkyAjZadavatelovi As Boolean
    Private _crmZadanieDoAktivity As Boolean
    Private _crmUlohyInfoEmailNova As Boolean
    Private _crmUlohyInfoMailDokoncena As Boolean
    Private _crmPripadyInfoMailNovy As Boolean
    Private _crmPripadyInfoMailDokonceny As Boolean
    ''' <summary>
    ''' Both reminder lead times start at 0, which the property descriptions define as switched off.
    ''' They accept any Integer, negatives included, because neither the setters nor OnSaving check
    ''' them.
    ''' </summary>
    Private _crmPlatnostIKPripomienky As Integer
    Private _crmNarodeninyPripomienky As Integer
    ''' <summary>
    ''' These are menu flags kept in separate columns for CRM and PRO. Both are False on a new
    ''' record.
    ''' </summary>
    Private _crmNovyVzhladMenu As Boolean
    Private _proNovyVzhladMenu As Boolean
    ''' <summary>
    ''' These are the calendar view layout values. Both widths start at 0, which the descriptions
    ''' treat as the default width, and OnSaving pulls any negative width back up to that 0.
    ''' </summary>
    Private _kalendarTimelineScaleReverzeScrollovanie As Boolean
    Private _kalendarTimelineScaleWidth As Integer
    Private _kalendarWorkWeekViewWidth As Integer
    Private _kalendarWorkWeekViewShowWorkTimeOnly As Boolean
    ''' <summary>
    ''' The work-time window starts at 0 and 24. The two bounds are independent fields, and nothing
    ''' in this class checks that the start lies below the end or that either stays within 0 to 24.
    ''' </summary>
    Private _kalendarWorkWeekViewWorkTimeStart As Integer = 0
    Private _kalendarWorkWeekViewWorkTimeEnd As Integer = 24
    Private _crmUlohaDalsieZariadenia As Boolean
    ''' <summary>
    ''' Until assigned, this holds Date.MinValue. Its property CrmPlatNarPripPosledne persists it
    ''' with no display attribute and no FieldsClass helper.
    ''' </summary>
    Private _crmPlatNarPripPosledne As Date
    ''' <summary>
    ''' This references a tTypAktivity record and stays Nothing until a default activity type is
    ''' assigned through CrmDefaultAktivita.
    ''' </summary>
    Private _crmDefaultAktivita As tTypAktivity
    ''' <summary>
    ''' These are the work-report options, stored per user. All three are False on a new record.
    ''' </summary>
    Private _crmOknoMeranieCasuVykazPrac As Boolean
    Private _crmVykazPracZobrazovatSekundy As Boolean
    Private _crmVykazPracPrednastavZaCasKoncuNow As Boolean
    ''' <summary>
    ''' These are the user-level SMTP settings. The port has no initializer, so a row that was never
    ''' edited holds port 0 rather than any usual SMTP port number.
    ''' </summary>
    Private _mailySmtpServer As String
    Private _mailySmtpPort As Integer
    Private _mailySmtpUzivatel As String
    Private _mailySmtpHeslo As String
    Private _mailySmtpZapnutSSL As Boolean
    Private _mailySmtpNoAlternateView As Boolean
    Private _mailySmtpSynchronne As Boolean
    Private _mailySmtpOdosielatelMeno As String
    Private _mailySmtpOdosielatelAdresa As String
    ''' <summary>
    ''' MailyPouziSkrytuAdresu and MailySkrytaAdresa form a flag-and-text pair. Their Sys
    ''' counterparts further down are stored in their own columns.
    ''' </summary>
    Private _mailyPouziSkrytuAdresu As Boolean
    Private _mailySkrytaAdresa As String
    ''' <summary>
    ''' _mailySposob and _mailySposobSys begin at 1, while _mailingSposob below begins at 0. A new
    ''' record therefore does not hold one shared value for the three.
    ''' </summary>
    Private _mailySposob As Integer = 1
    Private _mailyZobrazitPredOdoslanim As Boolean
    ''' <summary>
    ''' MailyUlozit pairs with MailyAdresar, the folder text. Both start empty or False.
    ''' </summary>
    Private _mailyUlozit As Boolean
    Private _mailyAdresar As String
    Private _mailingSposob As Integer
    Private _MailingZobrazitPredOdoslanim As Boolean
    ''' <summary>
    ''' A parallel Sys-suffixed mail set starts here and is stored in separate columns. Nothing in
    ''' this class copies values between the user set and the Sys set, so each set has to be filled
    ''' on its own.
    ''' </summary>
    Private _mailySmtpServerSys As String
    Private _mailySmtpPortSys As Integer
    Private _mailySmtpUzivatelSys As String
    Private _mailySmtpHesloSys As String
    Private _mailySmtpZapnutSSLSys As Boolean
    Private _mailySmtpNoAlternateViewSys As Boolean
    Private _mailySmtpSynchronneSys As Boolean
    Private _mailySmtpOdosielatelMenoSys As String
    Private _mailySmtpOdosielatelAdresaSys As String
    ''' <summary>
    ''' Like its user-level twin, this starts at 1 instead of the Integer default.
    ''' </summary>
    Private _mailySposobSys As Integer = 1
    Private _posliErrorMailPodlaNastaveniSys As Boolean
    Private _mailyPouziSkrytuAdresuSys As Boolean
    Private _mailySkrytaAdresaSys As String
    ''' <summary>
    ''' These are mail-provider credentials in a Sys variant and a user variant. Each of their
    ''' properties uses Size(-1), which XPO maps to an unlimited-length column.
    ''' </summary>
    Private _GoogleMailTokenSys As String
    Private _Microsoft365TenantIdSys As String
    Private _Microsoft365ClientSecretSys As String
    Private _Microsoft365ClientIdSys As String
    Private _Microsoft365SenderEmailSys As String
    Private _GoogleMailToken As String
    Private _Microsoft365TenantId As String
    Private _Microsoft365ClientSecret As String
    Private _Microsoft365ClientId As String
    Private _Microsoft365SenderEmail As String
    ''' <summary>
    ''' This is the backing field of MailyNahraditPodpis. XPO maps the public property, not this
    ''' private field, so renaming the field does not change the stored column.
    ''' </summary>
    Private _mailyahraditPodpis As Boolean
    ''' <summary>
    ''' These are the signature settings: a flag to take the signature from Outlook, the Outlook
    ''' copy itself and a custom signature text. Both texts get unlimited columns through their
    ''' properties.
    ''' </summary>
    Private _mailyPodpisPotiahnutZOutlooku As Boolean
    Private _mailyPodpisZOutlooku As String
    Private _mailyPodpis As String
    ''' <summary>
    ''' This is a plain per-user flag with no initializer, so it starts False.
    ''' </summary>
    Private _zatvoritDoSysTray As Boolean
    ''' <summary>
    ''' The Vtz reminder group starts switched on. Every flag in the group is True,
    ''' VtzPrehliadkyPripPocDniPred and VtzSkoleniaPripPocDniPred start at 2, and
    ''' VtzSkoleniaNotifPocDniPred starts at 5.
    ''' </summary>
    Private _vtzPrehliadkyPripomienky As Boolean = True
    Private _vtzPrehliadkyPripPocDniPred As Integer = 2
    Private _vtzPrehliadkyVKalendari As Boolean = True
    Private _vtzSkoleniaPripomienky As Boolean = True
    Private _vtzSkoleniaPripPocDniPred As Integer = 2
    Private _vtzSkoleniaNotifikacia As Boolean = True
    Private _vtzSkoleniaNotifPocDniPred As Integer = 5
    Private _vtzSkoleniaVKalendari As Boolean = True
    ''' <summary>
    ''' VtzSablonyFormat starts at 0 and is stored without any range check.
    ''' </summary>
    Private _vtzSablonyFormat As Integer = 0
    ''' <summary>
    ''' There are twenty-four template strings in two blocks of twelve, and the second block adds
    ''' Vych to each name. Each block covers Elektricke, Plynove, Tlakove and Zdvihacie, with Uvod,
    ''' HromadnaRS and Zaver entries for each kind, and each property caps its column at 200
    ''' characters.
    ''' </summary>
    Private _vtzSablonyUvodElektricke As String
    Private _vtzSablonyElektrickeHromadnaRS As String
    Private _vtzSablonyZaverElektricke As String
    Private _vtzSablonyUvodPlynove As String
    Private _vtzSablonyPlynoveHromadnaRS As String
    Private _vtzSablonyZaverPlynove As String
    Private _vtzSablonyUvodTlakove As String
    Private _vtzSablonyTlakoveHromadnaRS As String
    Private _vtzSablonyZaverTlakove As String
    Private _vtzSablonyUvodZdvihacie As String
    Private _vtzSablonyZdvihacieHromadnaRS As String
    Private _vtzSablonyZaverZdvihacie As String
    Private _vtzSablonyVychUvodElektricke As String
    Private _vtzSablonyVychElektrickeHromadnaRS As String
    Private _vtzSablonyVychZaverElektricke As String
    Private _vtzSablonyVychUvodPlynove As String
    Private _vtzSablonyVychPlynoveHromadnaRS As String
    Private _vtzSablonyVychZaverPlynove As String
    Private _vtzSablonyVychUvodTlakove As String
    Private _vtzSablonyVychTlakoveHromadnaRS As String
    Private _vtzSablonyVychZaverTlakove As String
    Private _vtzSablonyVychUvodZdvihacie As String
    Private _vtzSablonyVychZdvihacieHromadnaRS As String
    Private _vtzSablonyVychZaverZdvihacie As String
    ''' <summary>
    ''' The Utz and Cmms reminder groups use the same defaults as the Vtz inspection group: the
    ''' flags are True and the lead time is 2.
    ''' </summary>
    Private _utzPrehliadkyPripomienky As Boolean = True
    Private _utzPrehliadkyPripPocDniPred As Integer = 2
    Private _utzPrehliadkyVKalendari As Boolean = True
    Private _cmmsPripomienky As Boolean = True
    Private _cmmsPripPocDniPred As Integer = 2
    Private _cmmsVKalendari As Boolean = True
    ''' <summary>
    ''' These are four integers with no initializer, so all start at 0. They are the only settings
    ''' in the second half of the class that have FieldsClass helpers.
    ''' </summary>
    Private _PamSmenaFarba0 As Integer
    Private _PamSmenaFarba1 As Integer
    Private _PamSmenaFarba2 As Integer
    Private _PamSmenaFarba3 As Integer
    ''' <summary>
    ''' These are the Sign folder and printer names. Their properties cap them at 255 and 100
    ''' characters.
    ''' </summary>
    Private _SignPriecinok As String
    Private _SignTlaciaren As String
    ''' <summary>
    ''' These are stored as raw Guid values, not as object references, so XPO keeps no relationship
    ''' for them. An unset value is Guid.Empty.
    ''' </summary>
    Private _juPohybCleneniePrijem As Guid
    Private _juPohybClenenieVydaj As Guid
    ''' <summary>
    ''' Until assigned, this holds Date.MinValue.
    ''' </summary>
    Private _juPenaznyDennikDatum As Date
    ''' <summary>
    ''' These are the Disig paths: one executable and two PDF folders. Each is capped at 255
    ''' characters by its property.
    ''' </summary>
    Private _disigCestaExe As String
    Private _disigCestaPdfNepodpisane As String
    Private _disigCestaPdfPodpisane As String
    ''' <summary>
    ''' These are the PrinoRel connection and automation settings. Of them, only
    ''' _prinoRelTextGenerovanehoMailuKuDL is given an unlimited column; the others rely on
    ''' defaults.
    ''' </summary>
    Private _PrinoRelUrl As String
    Private _PrinoRelMeno As String
    Private _PrinoRelHeslo As String
    Private _PrinoRelSablonaId As Integer
    Private _PrinoRelAutomat As Boolean
    Private _PrinoRelAutomatNovyDoklad As Boolean
    Private _prinoRelTextGenerovanehoMailuKuDL As String

    ''' <summary>
    ''' XPO builds objects through this Session constructor both when creating a new record and when
    ''' loading one. VB runs the field initializers above right after MyBase.New returns, and during
    ''' a load the stored values then overwrite those initial defaults.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' This overrides the base LogString and returns String.Empty in every case, so this record
    ''' contributes no text wherever LogString is read.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Dim log As String = String.Empty
            Return log
        End Get
    End Property


    ''' <summary>
    ''' Nekopirovat marks this reference, like the Gmail, CrmXapiKlapka, SMTP server, user, password
    ''' and sender-address properties, the hidden-address pairs and the token and Microsoft 365
    ''' properties below. The flags and counters carry no such marker.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "Uzivatel", "Uzivatel")>
    <Nekopirovat>
    Public Property Uzivatel As tUzivatelBase
        Get
            Return _uzivatel
        End Get
        Set(value As tUzivatelBase)
            ' SetPropertyValue stores the new reference in _uzivatel and raises the change under
            ' the name Uzivatel. Assigning the same reference again leaves the object unchanged.
            SetPropertyValue("Uzivatel", _uzivatel, value)
        End Set
    End Property
    ''' <summary>
    ''' This reference setting is stored like Uzivatel, but it has no display name, no Nekopirovat
    ''' marker and no FieldsClass helper.
    ''' </summary>
    Public Property HS As tHS
        Get
            Return _hS
        End Get
        Set(value As tHS)
            SetPropertyValue("HS", _hS, value)
        End Set
    End Property
    ''' <summary>
    ''' XPO persists enums through their underlying integer value. Reordering or renumbering members
    ''' of eTlacDaumuNaTlacovke would therefore change the meaning of rows that are already saved.
    ''' </summary>
    Public Property TlacDatumuNaTlacovke As eTlacDaumuNaTlacovke
        Get
            Return _tlacDatumuNaTlacovke
        End Get
        Set(value As eTlacDaumuNaTlacovke)
            SetPropertyValue("TlacDatumuNaTlacovke", _tlacDatumuNaTlacovke, value)
        End Set
    End Property
    ''' <summary>
    ''' This is a persisted date kept next to TlacDatumuNaTlacovke. Nothing in this class links the
    ''' two, so the date keeps its value whatever the enum is set to.
    ''' </summary>
    Public Property DatumNaTlacovke As Date
        Get
            Return _datumNaTlacovke
        End Get
        Set(value As Date)
            SetPropertyValue("DatumNaTlacovke", _datumNaTlacovke, value)
        End Set
    End Property
    ''' <summary>
    ''' The initializer on _poslednyPouzityModul means a new record reports Licencie.DefaultModul
    ''' here until a setter changes it. The FieldsClass helper lets queries filter settings rows by
    ''' this value.
    ''' </summary>
    <DevExpress.Xpo.Size(30)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "PoslednyPouzityModul", "PoslednyPouzityModul")>
    Public Property PoslednyPouzityModul As eAplikaciaTyp
        Get
            Return _poslednyPouzityModul
        End Get
        Set(value As eAplikaciaTyp)
            SetPropertyValue("PoslednyPouzityModul", _poslednyPouzityModul, value)
        End Set
    End Property
    ''' <summary>
    ''' KalendarDniMinus and KalendarDniPlus are signed Integers shown as editable grid columns.
    ''' Unlike the two calendar widths, OnSaving does not clamp them, so a negative entry is saved
    ''' as it is.
    ''' </summary>
    <ShowInGrid(InGrid.Edit)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "KalendarDniMinus", "KalendarDniMinus")>
    Public Property KalendarDniMinus As Integer
        Get
            Return _KalendarDniMinus
        End Get
        Set(value As Integer)
            SetPropertyValue("KalendarDniMinus", _KalendarDniMinus, value)
        End Set
    End Property
    ''' <summary>
    ''' KalendarBezOtazkyPriDrop and NacitavatKrPriStarte are plain persisted flags. This class
    ''' attaches no logic to either of them.
    ''' </summary>
    Public Property KalendarBezOtazkyPriDrop As Boolean
        Get
            Return _kalendarBezOtazkyPriDrop
        End Get
        Set(value As Boolean)
            SetPropertyValue("KalendarBezOtazkyPriDrop", _kalendarBezOtazkyPriDrop, value)
        End Set
    End Property
    Public Property NacitavatKrPriStarte As Boolean
        Get
            Return _nacitavatKrPriStarte
        End Get
        Set(value As Boolean)
            SetPropertyValue("NacitavatKrPriStarte", _nacitavatKrPriStarte, value)
        End Set
    End Property
    ''' <summary>
    ''' This mirrors KalendarDniMinus in attributes and behaviour. Both start at 0 on a new record.
    ''' </summary>
    <ShowInGrid(InGrid.Edit)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "KalendarDniPlus", "KalendarDniPlus")>
    Public Property KalendarDniPlus As Integer
        Get
            Return _KalendarDniPlus
        End Get
        Set(value As Integer)
            SetPropertyValue("KalendarDniPlus", _KalendarDniPlus, value)
        End Set
    End Property
    ''' <summary>
    ''' The Encryption value converter translates between the property value and the stored column,
    ''' and Size(30) sizes that column. The 30-character limit therefore applies to whatever the
    ''' converter produces for storage.
    ''' </summary>
    <ValueConverter(GetType(Encryption))>
    <DevExpress.Xpo.Size(30)>
    <ShowInGrid(InGrid.Edit)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "GmailPassword", "Gmail heslo")>
    <Nekopirovat>
    Public Property GmailPassword As String
        Get
            ' The getter returns the property-side value. The converter runs when XPO moves data
            ' between this field and the database, so this class never handles the stored form.
            Return _gmailPassword
        End Get
        Set(value As String)
            SetPropertyValue("GmailPassword", _gmailPassword, value)
        End Set
    End Property
    ''' <summary>
    ''' GmailKalendar and GmailLogin have no Size attribute, so they get XPO's default string
    ''' length, unlike the 30-character password column.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "GmailKalendar", "Gmail kalendar")>
    <Nekopirovat>
    Public Property GmailKalendar As String
        Get
            Return _gmailKalendar
        End Get
        Set(value As String)
            SetPropertyValue("GmailKalendar", _gmailKalendar, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "GmailLogin", "Gmail login")>
    <Nekopirovat>
    Public Property GmailLogin As String
        Get
            Return _gmailLogin
        End Get
        Set(value As String)
            SetPropertyValue("GmailLogin", _gmailLogin, value)
        End Set
    End Property

    Public Property SpolocneMailNastavenie As Boolean
        Get
            Return _spolocneMailNastavenie
        End Get
        Set(value As Boolean)
            SetPropertyValue("SpolocneMailNastavenie", _spolocneMailNastavenie, value)
        End Set
    End Property


    ''' <summary>
    ''' This user-level flag has a Sys twin, PosliErrorMailPodlaNastaveniSys. The twin is stored in
    ''' its own column and set independently.
    ''' </summary>
    Public Property PosliErrorMailPodlaNastaveni As Boolean
        Get
            Return _posliErrorMailPodlaNastaveni
        End Get
        Set(value As Boolean)
            SetPropertyValue("PosliErrorMailPodlaNastaveni", _posliErrorMailPodlaNastaveni, value)
        End Set
    End Property

    ''' <summary>
    ''' NovyEmailOutlookom and PonuknutZalohovanie are plain persisted flags with no display
    ''' attribute. Both start False.
    ''' </summary>
    Public Property NovyEmailOutlookom As Boolean
        Get
            Return _novyEmailOutlookom
        End Get
        Set(value As Boolean)
            SetPropertyValue("NovyEmailOutlookom", _novyEmailOutlookom, value)
        End Set
    End Property
    Public Property PonuknutZalohovanie As Boolean
        Get
            Return _ponuknutZalohovanie
        End Get
        Set(value As Boolean)
            SetPropertyValue("PonuknutZalohovanie", _ponuknutZalohovanie, value)
        End Set
    End Property

    ''' <summary>
    ''' CrmXapiKlapka is one of the properties with a FieldsClass helper, so criteria can target it
    ''' by path. This makes it possible to look up the settings row that holds a given value.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmXapiKlapka", "CrmXapiKlapka")>
    <Nekopirovat>
    Public Property CrmXapiKlapka As String
        Get
            Return _crmXapiKlapka
        End Get
        Set(value As String)
            SetPropertyValue("CrmXapiKlapka", _crmXapiKlapka, value)
        End Set
    End Property
    ''' <summary>
    ''' The CrmXapi flags below share one pattern and differ only in their defaults.
    ''' CrmXapiPopupOkno starts False, and the five after it start True through their field
    ''' initializers.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmXapiPopupOkno", "CrmXapiPopupOkno")>
    Public Property CrmXapiPopupOkno As Boolean
        Get
            Return _crmXapiPopupOkno
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmXapiPopupOkno", _crmXapiPopupOkno, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmXapiOknoPoZlozeni", "CrmXapiOknoPoZlozeni")>
    Public Property CrmXapiOknoPoZlozeni As Boolean
        Get
            Return _crmXapiOknoPoZlozeni
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmXapiOknoPoZlozeni", _crmXapiOknoPoZlozeni, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmXapiVykazPracePoZlozeni", "CrmXapiVykazPracePoZlozeni")>
    Public Property CrmXapiVykazPracePoZlozeni As Boolean
        Get
            Return _crmXapiVykazPracePoZlozeni
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmXapiVykazPracePoZlozeni", _crmXapiVykazPracePoZlozeni, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmXapiZapisovatPrijateHovory", "CrmXapiZapisovatPrijateHovory")>
    Public Property CrmXapiZapisovatPrijateHovory As Boolean
        Get
            Return _crmXapiZapisovatPrijateHovory
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmXapiZapisovatPrijateHovory", _crmXapiZapisovatPrijateHovory, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmXapiZapisovatOdoslaneHovory", "CrmXapiZapisovatOdoslaneHovory")>
    Public Property CrmXapiZapisovatOdoslaneHovory As Boolean
        Get
            Return _crmXapiZapisovatOdoslaneHovory
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmXapiZapisovatOdoslaneHovory", _crmXapiZapisovatOdoslaneHovory, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmXapiSledovatZmeskaneHovory", "CrmXapiSledovatZmeskaneHovory")>
    Public Property CrmXapiSledovatZmeskaneHovory As Boolean
        Get
            Return _crmXapiSledovatZmeskaneHovory
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmXapiSledovatZmeskaneHovory", _crmXapiSledovatZmeskaneHovory, value)
        End Set
    End Property
    ''' <summary>
    ''' The refresh interval starts at 0. Any Integer, including a negative one, is saved unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmXapiRefreshInterval", "CrmXapiRefreshInterval")>
    Public Property CrmXapiRefreshInterval As Integer
        Get
            Return _crmXapiRefreshInterval
        End Get
        Set(value As Integer)
            SetPropertyValue("CrmXapiRefreshInterval", _crmXapiRefreshInterval, value)
        End Set
    End Property

    ''' <summary>
    ''' This reminder display flag starts True. The CrmPripomienkyAjZadavatelovi flag that follows
    ''' starts False.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmZobrazovatPripomienky", "CrmZobrazovatPripomienky")>
    Public Property CrmZobrazovatPripomienky As Boolean
        Get
            Return _crmZobrazovatPripomienky
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmZobrazovatPripomienky", _crmZobrazovatPripomienky, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag has no DXDisplayName and no FieldsClass helper, unlike CrmZobrazovatPripomienky
    ''' above.
    ''' </summary>
    Public Property CrmPripomienkyAjZadavatelovi As Boolean
        Get
            Return _crmPripomienkyAjZadavatelovi
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmPripomienkyAjZadavatelovi", _crmPripomienkyAjZadavatelovi, value)
        End Set
    End Property

    ''' <summary>
    ''' CrmZadanieDoAktivity and the two CrmUlohy mail flags below have FieldsClass helpers. The two
    ''' CrmPripady mail flags after them do not.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmZadanieDoAktivity", "CrmZadanieDoAktivity")>
    Public Property CrmZadanieDoAktivity As Boolean
        Get
            Return _crmZadanieDoAktivity
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmZadanieDoAktivity", _crmZadanieDoAktivity, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmUlohyInfoEmailNova", "CrmUlohyInfoEmailNova")>
    Public Property CrmUlohyInfoEmailNova As Boolean
        Get
            Return _crmUlohyInfoEmailNova
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmUlohyInfoEmailNova", _crmUlohyInfoEmailNova, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmUlohyInfoMailDokoncena", "CrmUlohyInfoMailDokoncena")>
    Public Property CrmUlohyInfoMailDokoncena As Boolean
        Get
            Return _crmUlohyInfoMailDokoncena
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmUlohyInfoMailDokoncena", _crmUlohyInfoMailDokoncena, value)
        End Set
    End Property

    ''' <summary>
    ''' The CrmPripady info-mail pair has no display attributes. Both flags start False.
    ''' </summary>
    Public Property CrmPripadyInfoMailNovy As Boolean
        Get
            Return _crmPripadyInfoMailNovy
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmPripadyInfoMailNovy", _crmPripadyInfoMailNovy, value)
        End Set
    End Property
    Public Property CrmPripadyInfoMailDokonceny As Boolean
        Get
            Return _crmPripadyInfoMailDokonceny
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmPripadyInfoMailDokonceny", _crmPripadyInfoMailDokonceny, value)
        End Set
    End Property

    ''' <summary>
    ''' This day count is persisted in this user's row. A value of 0 means off according to the
    ''' description, and neither the setter nor OnSaving enforces a lower bound.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelCrmPlatnostIKPripomienky", "EcoSunDataRes", "Pripomienka - počet dní pred vypršaním platnosti identifikačnej karty (0 = vypnuté)")>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmPlatnostIKPripomienky", "Pripomienky platnosti identifikačnej karty")>
    Public Property CrmPlatnostIKPripomienky As Integer
        Get
            Return _crmPlatnostIKPripomienky
        End Get
        Set(value As Integer)
            SetPropertyValue("CrmPlatnostIKPripomienky", _crmPlatnostIKPripomienky, value)
        End Set
    End Property

    ''' <summary>
    ''' This follows the same contract as CrmPlatnostIKPripomienky: a per-user day count where 0 is
    ''' off and no range is checked.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelCrmNarodeninyPripomienky", "EcoSunDataRes", "Pripomienka - počet dní pred narodeninami (0 = vypnuté)")>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmNarodeninyPripomienky", "Pripomienky narodenín")>
    Public Property CrmNarodeninyPripomienky As Integer
        Get
            Return _crmNarodeninyPripomienky
        End Get
        Set(value As Integer)
            SetPropertyValue("CrmNarodeninyPripomienky", _crmNarodeninyPripomienky, value)
        End Set
    End Property

    ''' <summary>
    ''' This property is NonPersistent, so the table has no column for it. Both accessors go
    ''' straight to Nastavenia.Global on the application data of this object's unit of work, which
    ''' places a global value on this per-user object.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelCrmDenZamknutiaDochadzky", "EcoSunDataRes", "Deň zamknutia dochádzky - v tento deň sa zamkne predchádzajúci mesiac (0 = vypnuté). Parameter platí pre všetkých používateľov.")>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmDenZamknutiaDochadzky", "Deň zamknutia dochádzky")>
    <NonPersistent>
    Public Property CrmDenZamknutiaDochadzky As Integer
        Get
            ' CType requires Uow.AplikaciaData to be an AplikaciaDataEcosun. Any other type throws
            ' InvalidCastException, and a Nothing value fails with NullReferenceException at the
            ' .Nastavenia access.
            Return CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmDenZamknutiaDochadzky
        End Get
        Set(value As Integer)
            ' The write goes to the global object and does not pass through SetPropertyValue. This
            ' settings row is therefore not marked as changed and raises no change notification
            ' for the property.
            CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmDenZamknutiaDochadzky = value
        End Set
    End Property

    ''' <summary>
    ''' This uses the same forwarding as CrmDenZamknutiaDochadzky. The global member it reads and
    ''' writes is named CrmDenZamknutiaVykazuPrac, which does not match this property's name, so a
    ''' text search for one name will not find the other.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelCrmDenZamknutiaVykazPrac", "EcoSunDataRes", "Deň zamknutia výkazu práce - v tento deň sa zamkne predchádzajúci mesiac (0 = vypnuté). Parameter platí pre všetkých používateľov.")>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmDenZamknutiaVykazPrac", "Deň zamknutia výkazu práce")>
    <NonPersistent>
    Public Property CrmDenZamknutiaVykazPrac As Integer
        Get
            Return CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmDenZamknutiaVykazuPrac
        End Get
        Set(value As Integer)
            CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmDenZamknutiaVykazuPrac = value
        End Set
    End Property

    ''' <summary>
    ''' This flag is stored per user, unlike the global-forwarding properties around it. This class
    ''' applies nothing when it changes.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelCrmNovyVzhladMenu", "EcoSunDataRes", "Nový vzhľad ľavého menu aplikácie CRM. Pre uplatnenie je potrebný reštart aplikácie.")>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmNovyVzhladMenu", "Nový vzhľad ľavého menu CRM")>
    Public Property CrmNovyVzhladMenu As Boolean
        Get
            Return _crmNovyVzhladMenu
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmNovyVzhladMenu", _crmNovyVzhladMenu, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the PRO counterpart, kept in its own column. Its display-name key uses a Pro_
    ''' prefix, unlike the key of the CRM flag above.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelProNovyVzhladMenu", "EcoSunDataRes", "Nový vzhľad ľavého menu aplikácie PRO. Pre uplatnenie je potrebný reštart aplikácie.")>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "Pro_tNastaveniaEcoSunUzivatel_ProNovyVzhladMenu", "Nový vzhľad ľavého menu PRO")>
    Public Property ProNovyVzhladMenu As Boolean
        Get
            Return _proNovyVzhladMenu
        End Get
        Set(value As Boolean)
            SetPropertyValue("ProNovyVzhladMenu", _proNovyVzhladMenu, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a plain per-user flag for the timeline view. It starts False.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelKalendarTimelineScaleReverzeScrollovanie", "EcoSunDataRes", "Scrollovať vertikálne, namiesto horizonálne")>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "KalendarTimelineScaleReverzeScrollovanie", "Na pohľade kalendára ""Časová os"" scrollovať vertikálne")>
    Public Property KalendarTimelineScaleReverzeScrollovanie As Boolean
        Get
            Return _kalendarTimelineScaleReverzeScrollovanie
        End Get
        Set(value As Boolean)
            SetPropertyValue("KalendarTimelineScaleReverzeScrollovanie", _kalendarTimelineScaleReverzeScrollovanie, value)
        End Set
    End Property

    ''' <summary>
    ''' For example, a user who enters -40 keeps -40 in memory until the row is saved. At that point
    ''' OnSaving rewrites it to 0, the value the description treats as the default width.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelKalendarTimelineScaleWidth", "EcoSunDataRes", "Číslo udáva šírku stĺpca pre zobrazenie týždňa na časovej osi kalendára. Čím väčšie číslo, tým menej týždňov sa zobrazí na časovej osi. 0 = prednastavená šírka.")>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "KalendarTimelineScaleWidth", "Šírka týždňa na pohľade kalendára ""Časová os""")>
    Public Property KalendarTimelineScaleWidth As Integer
        Get
            Return _kalendarTimelineScaleWidth
        End Get
        Set(value As Integer)
            SetPropertyValue("KalendarTimelineScaleWidth", _kalendarTimelineScaleWidth, value)
        End Set
    End Property

    ''' <summary>
    ''' The same clamp applies here: OnSaving turns negatives into 0, while 0 and positive widths
    ''' are saved as entered.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelKalendarWorkWeekViewWidth", "EcoSunDataRes", "Číslo udáva šírku stĺpca pre zobrazenie stĺpca kalendára. Čím väčšie číslo, tým menej stĺpcov sa zobrazí na časovej osi. 0 = prednastavená šírka.")>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "KalendarWorkWeekViewWidth", "Šírka stĺpca na pohľade kalendára ""Pracovné dni""")>
    Public Property KalendarWorkWeekViewWidth As Integer
        Get
            Return _kalendarWorkWeekViewWidth
        End Get
        Set(value As Integer)
            SetPropertyValue("KalendarWorkWeekViewWidth", _kalendarWorkWeekViewWidth, value)
        End Set
    End Property

    ''' <summary>
    ''' This filter flag works alongside the start and end values below. In this class the three are
    ''' stored independently and nothing ties them together.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelKalendarWorkWeekViewShowWorkTimeOnly", "EcoSunDataRes", "Filtrovanie zobrazovaných hodín v kalendári")>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "KalendarWorkWeekViewShowWorkTimeOnly", "Zobrazovať iba pracovný čas na pohľade kalendára ""Pracovné dni""")>
    Public Property KalendarWorkWeekViewShowWorkTimeOnly As Boolean
        Get
            Return _kalendarWorkWeekViewShowWorkTimeOnly
        End Get
        Set(value As Boolean)
            SetPropertyValue("KalendarWorkWeekViewShowWorkTimeOnly", _kalendarWorkWeekViewShowWorkTimeOnly, value)
        End Set
    End Property

    ''' <summary>
    ''' The start defaults to 0 and the end to 24 through the field initializers. A start of 8 and
    ''' an end of 17 is saved as it is, and so is the reversed pair 17 and 8, because nothing
    ''' compares the two values.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelKalendarWorkWeekViewWorkTimeStart", "EcoSunDataRes", "Filtrovanie zobrazovaných hodín v kalendári")>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "KalendarWorkWeekViewWorkTimeStart", "Pracovný čas štart na pohľade kalendára ""Pracovné dni""")>
    Public Property KalendarWorkWeekViewWorkTimeStart As Integer
        Get
            Return _kalendarWorkWeekViewWorkTimeStart
        End Get
        Set(value As Integer)
            SetPropertyValue("KalendarWorkWeekViewWorkTimeStart", _kalendarWorkWeekViewWorkTimeStart, value)
        End Set
    End Property

    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelKalendarWorkWeekViewWorkTimeEnd", "EcoSunDataRes", "Filtrovanie zobrazovaných hodín v kalendári")>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "KalendarWorkWeekViewWorkTimeEnd", "Pracovný čas koniec na pohľade kalendára ""Pracovné dni""")>
    Public Property KalendarWorkWeekViewWorkTimeEnd As Integer
        Get
            Return _kalendarWorkWeekViewWorkTimeEnd
        End Get
        Set(value As Integer)
            SetPropertyValue("KalendarWorkWeekViewWorkTimeEnd", _kalendarWorkWeekViewWorkTimeEnd, value)
        End Set
    End Property

    ''' <summary>
    ''' This uses the same forwarding pattern as the lock-day properties, here for a Boolean. The
    ''' value comes from Nastavenia.Global, so every instance of this class on the same application
    ''' data shows the same answer.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelProtokolovyRezimDomusImportu", "EcoSunDataRes", "Protokolový režim zápisu pri importe/update z Domusu - Pri zapnutí sa všetky zmeny ukladajú do protokolového súboru miesto bázy dát. Parameter platí pre všetkých uživateľov.")>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "ProtokolovyRezimDomusImportu", "Protokolový režim zápisu pri importe/update z Domusu")>
    <NonPersistent>
    Public Property ProtokolovyRezimDomusImportu As Boolean
        Get
            Return CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.ProtokolovyRezimDomusImportu
        End Get
        Set(value As Boolean)
            CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.ProtokolovyRezimDomusImportu = value
        End Set
    End Property

    ''' <summary>
    ''' This is another Boolean forwarded to Nastavenia.Global, with the same requirement that
    ''' Uow.AplikaciaData cast to AplikaciaDataEcosun. Its display name is registered against
    ''' tNastaveniaEcoSunGlobal.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelCrmVykazPraceAutomatickyVyplnatPracovneZaradenieOsoby", "EcoSunDataRes", "Pri zmene osoby na výkaze práce, automaticky vyplniť pracovné zaradenie výkazu zaradením osoby (prvé nájdené). Parameter platí pre všetkých používateľov.")>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Pro_tNastaveniaEcoSunUzivatel_CrmVykazPraceAutomatickyVyplnatPracovneZaradenieOsoby", "Pri zmene osoby na výkaze práce, automaticky vyplniť pracovné zaradenie")>
    <NonPersistent>
    Public Property CrmVykazPraceAutomatickyVyplnatPracovneZaradenieOsoby As Boolean
        Get
            Return CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmVykazPraceAutomatickyVyplnatPracovneZaradenieOsoby
        End Get
        Set(value As Boolean)
            CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmVykazPraceAutomatickyVyplnatPracovneZaradenieOsoby = value
        End Set
    End Property

    ''' <summary>
    ''' This is forwarded the same way as the other NonPersistent properties. Reads and writes go to
    ''' Nastavenia.Global and not to this row.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunUzivatel), "NastaveniaOpistNastaveniaEcoSunUzivatelCrmUlohaDalsieZariadenia", "EcoSunDataRes", "Na úlohe povoliť vybrať ďalšie zariadenia. POZOR, pri veľkom počte zariadení môže dôjsť k spomaleniu otvorenia formulára úloh. Parameter platí pre všetkých používateľov.")>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "CrmUlohaDalsieZariadenia", "Na úlohe povoliť vybrať ďalšie zariadenia")>
    <NonPersistent>
    Public Property CrmUlohaDalsieZariadenia As Boolean
        Get
            Return CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmUlohaDalsieZariadenia
        End Get
        Set(value As Boolean)
            CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmUlohaDalsieZariadenia = value
        End Set
    End Property


    ''' <summary>
    ''' This is a persisted date with no attributes. It holds Date.MinValue until assigned.
    ''' </summary>
    Public Property CrmPlatNarPripPosledne As Date
        Get
            Return _crmPlatNarPripPosledne
        End Get
        Set(value As Date)
            SetPropertyValue("CrmPlatNarPripPosledne", _crmPlatNarPripPosledne, value)
        End Set
    End Property
    ''' <summary>
    ''' This reference to an activity type stays Nothing on a new record. Code that reads it must
    ''' handle the unset case.
    ''' </summary>
    Public Property CrmDefaultAktivita As tTypAktivity
        Get
            Return _crmDefaultAktivita
        End Get
        Set(value As tTypAktivity)
            SetPropertyValue("CrmDefaultAktivita", _crmDefaultAktivita, value)
        End Set
    End Property


    ''' <summary>
    ''' This work-report option has a display name but no FieldsClass helper. It starts False.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmOknoMeranieCasuVykazPrac", "Okno na meranie času")>
    Public Property CrmOknoMeranieCasuVykazPrac As Boolean
        Get
            Return _crmOknoMeranieCasuVykazPrac
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmOknoMeranieCasuVykazPrac", _crmOknoMeranieCasuVykazPrac, value)
        End Set
    End Property

    ''' <summary>
    ''' This work-report display option is stored per user and starts False.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmVykazPracZobrazovatSekundy", "Zobrazvať sekundy v čase začiatku a konca vo výkaze práce")>
    Public Property CrmVykazPracZobrazovatSekundy As Boolean
        Get
            Return _crmVykazPracZobrazovatSekundy
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmVykazPracZobrazovatSekundy", _crmVykazPracZobrazovatSekundy, value)
        End Set
    End Property

    ''' <summary>
    ''' This work-report option is also stored per user and starts False.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CrmVykazPracPrednastavZaCasKoncuNow", "Vo výkaze práce do času konca prenastav ""Teraz""")>
    Public Property CrmVykazPracPrednastavZaCasKoncuNow As Boolean
        Get
            Return _crmVykazPracPrednastavZaCasKoncuNow
        End Get
        Set(value As Boolean)
            SetPropertyValue("CrmVykazPracPrednastavZaCasKoncuNow", _crmVykazPracPrednastavZaCasKoncuNow, value)
        End Set
    End Property

    ''' <summary>
    ''' The user-level SMTP server, port, user, password, SSL flag and sender name and address have
    ''' FieldsClass helpers. None of the Sys-suffixed mail properties has one.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpServer", "MailySmtpServer")>
    <Nekopirovat>
    Public Property MailySmtpServer As String
        Get
            Return _mailySmtpServer
        End Get
        Set(value As String)
            SetPropertyValue("MailySmtpServer", _mailySmtpServer, value)
        End Set
    End Property
    ''' <summary>
    ''' The port starts at 0. No range check exists, so 0 or a value above 65535 is saved unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpPort", "MailySmtpPort")>
    Public Property MailySmtpPort As Integer
        Get
            Return _mailySmtpPort
        End Get
        Set(value As Integer)
            SetPropertyValue("MailySmtpPort", _mailySmtpPort, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpUzivatel", "MailySmtpUzivatel")>
    <Nekopirovat>
    Public Property MailySmtpUzivatel As String
        Get
            Return _mailySmtpUzivatel
        End Get
        Set(value As String)
            SetPropertyValue("MailySmtpUzivatel", _mailySmtpUzivatel, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpHeslo", "MailySmtpHeslo")>
    <Nekopirovat>
    Public Property MailySmtpHeslo As String
        Get
            Return _mailySmtpHeslo
        End Get
        Set(value As String)
            SetPropertyValue("MailySmtpHeslo", _mailySmtpHeslo, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpZapnutSSL", "MailySmtpZapnutSSL")>
    Public Property MailySmtpZapnutSSL As Boolean
        Get
            Return _mailySmtpZapnutSSL
        End Get
        Set(value As Boolean)
            SetPropertyValue("MailySmtpZapnutSSL", _mailySmtpZapnutSSL, value)
        End Set
    End Property
    ''' <summary>
    ''' MailySmtpNoAlternateView has no display attribute and no FieldsClass helper, unlike its SMTP
    ''' neighbours. It starts False.
    ''' </summary>
    Public Property MailySmtpNoAlternateView As Boolean
        Get
            Return _mailySmtpNoAlternateView
        End Get
        Set(value As Boolean)
            SetPropertyValue("MailySmtpNoAlternateView", _mailySmtpNoAlternateView, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpSynchronne", "MailySmtpSynchronne")>
    Public Property MailySmtpSynchronne As Boolean
        Get
            Return _mailySmtpSynchronne
        End Get
        Set(value As Boolean)
            SetPropertyValue("MailySmtpSynchronne", _mailySmtpSynchronne, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpOdosielatelMeno", "MailySmtpOdosielatelMeno")>
    Public Property MailySmtpOdosielatelMeno As String
        Get
            Return _mailySmtpOdosielatelMeno
        End Get
        Set(value As String)
            SetPropertyValue("MailySmtpOdosielatelMeno", _mailySmtpOdosielatelMeno, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpOdosielatelAdresa", "MailySmtpOdosielatelAdresa")>
    <Nekopirovat>
    Public Property MailySmtpOdosielatelAdresa As String
        Get
            Return _mailySmtpOdosielatelAdresa
        End Get
        Set(value As String)
            SetPropertyValue("MailySmtpOdosielatelAdresa", _mailySmtpOdosielatelAdresa, value)
        End Set
    End Property
    ''' <summary>
    ''' This flag and MailySkrytaAdresa below are both marked Nekopirovat. The Sys pair further down
    ''' carries the same marker.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailyPouziSkrytuAdresu", "Použi skrytú adresu")>
    <Nekopirovat>
    Public Property MailyPouziSkrytuAdresu As Boolean
        Get
            Return _mailyPouziSkrytuAdresu
        End Get
        Set(value As Boolean)
            SetPropertyValue("MailyPouziSkrytuAdresu", _mailyPouziSkrytuAdresu, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySkrytaAdresa", "Skrytá adresa")>
    <Nekopirovat>
    Public Property MailySkrytaAdresa As String
        Get
            Return _mailySkrytaAdresa
        End Get
        Set(value As String)
            SetPropertyValue("MailySkrytaAdresa", _mailySkrytaAdresa, value)
        End Set
    End Property
    ''' <summary>
    ''' This starts at 1 through its field initializer, so a new record does not hold the Integer
    ''' default here.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySposob", "MailySposob")>
    Public Property MailySposob As Integer
        Get
            Return _mailySposob
        End Get
        Set(value As Integer)
            SetPropertyValue("MailySposob", _mailySposob, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailyZobrazitPredOdoslanim", "MailyZobrazitPredOdoslanim")>
    Public Property MailyZobrazitPredOdoslanim As Boolean
        Get
            Return _mailyZobrazitPredOdoslanim
        End Get
        Set(value As Boolean)
            SetPropertyValue("MailyZobrazitPredOdoslanim", _mailyZobrazitPredOdoslanim, value)
        End Set
    End Property
    ''' <summary>
    ''' MailyUlozit pairs with MailyAdresar. Both have display names but no FieldsClass helpers.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailyUlozit", "Ukladanie emailov")>
    Public Property MailyUlozit As Boolean
        Get
            Return _mailyUlozit
        End Get
        Set(value As Boolean)
            SetPropertyValue("MailyUlozit", _mailyUlozit, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailyAdresar", "Adresár pre ukladanie emailov")>
    Public Property MailyAdresar As String
        Get
            Return _mailyAdresar
        End Get
        Set(value As String)
            SetPropertyValue("MailyAdresar", _mailyAdresar, value)
        End Set
    End Property
    ''' <summary>
    ''' This starts at 0, unlike MailySposob. It has a FieldsClass helper.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailingSposob", "MailingSposob")>
    Public Property MailingSposob As Integer
        Get
            Return _mailingSposob
        End Get
        Set(value As Integer)
            SetPropertyValue("MailingSposob", _mailingSposob, value)
        End Set
    End Property
    ''' <summary>
    ''' This mailing flag starts False. FieldsClass has no helper for it, although it has one for
    ''' MailyZobrazitPredOdoslanim.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailingZobrazitPredOdoslanim", "Zobraziť e-mail pred odoslaním")>
    Public Property MailingZobrazitPredOdoslanim As Boolean
        Get
            Return _MailingZobrazitPredOdoslanim
        End Get
        Set(value As Boolean)
            SetPropertyValue("MailingZobrazitPredOdoslanim", _MailingZobrazitPredOdoslanim, value)
        End Set
    End Property

    ''' <summary>
    ''' The Sys mail set starts here. It mirrors the user-level names with a Sys suffix and is kept
    ''' in separate columns.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpServerSys", "MailySmtpServerSys")>
    <Nekopirovat>
    Public Property MailySmtpServerSys As String
        Get
            Return _mailySmtpServerSys
        End Get
        Set(value As String)
            SetPropertyValue("MailySmtpServerSys", _mailySmtpServerSys, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpPortSys", "MailySmtpPortSys")>
    Public Property MailySmtpPortSys As Integer
        Get
            Return _mailySmtpPortSys
        End Get
        Set(value As Integer)
            SetPropertyValue("MailySmtpPortSys", _mailySmtpPortSys, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpUzivatelSys", "MailySmtpUzivatelSys")>
    <Nekopirovat>
    Public Property MailySmtpUzivatelSys As String
        Get
            Return _mailySmtpUzivatelSys
        End Get
        Set(value As String)
            SetPropertyValue("MailySmtpUzivatelSys", _mailySmtpUzivatelSys, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpHesloSys", "MailySmtpHesloSys")>
    <Nekopirovat>
    Public Property MailySmtpHesloSys As String
        Get
            Return _mailySmtpHesloSys
        End Get
        Set(value As String)
            SetPropertyValue("MailySmtpHesloSys", _mailySmtpHesloSys, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpZapnutSSLSys", "MailySmtpZapnutSSLSys")>
    Public Property MailySmtpZapnutSSLSys As Boolean
        Get
            Return _mailySmtpZapnutSSLSys
        End Get
        Set(value As Boolean)
            SetPropertyValue("MailySmtpZapnutSSLSys", _mailySmtpZapnutSSLSys, value)
        End Set
    End Property
    Public Property MailySmtpNoAlternateViewSys As Boolean
        Get
            Return _mailySmtpNoAlternateViewSys
        End Get
        Set(value As Boolean)
            SetPropertyValue("MailySmtpNoAlternateViewSys", _mailySmtpNoAlternateViewSys, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpSynchronneSys", "MailySmtpSynchronneSys")>
    Public Property MailySmtpSynchronneSys As Boolean
        Get
            Return _mailySmtpSynchronneSys
        End Get
        Set(value As Boolean)
            SetPropertyValue("MailySmtpSynchronneSys", _mailySmtpSynchronneSys, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpOdosielatelMenoSys", "MailySmtpOdosielatelMenoSys")>
    Public Property MailySmtpOdosielatelMenoSys As String
        Get
            Return _mailySmtpOdosielatelMenoSys
        End Get
        Set(value As String)
            SetPropertyValue("MailySmtpOdosielatelMenoSys", _mailySmtpOdosielatelMenoSys, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySmtpOdosielatelAdresaSys", "MailySmtpOdosielatelAdresaSys")>
    <Nekopirovat>
    Public Property MailySmtpOdosielatelAdresaSys As String
        Get
            Return _mailySmtpOdosielatelAdresaSys
        End Get
        Set(value As String)
            SetPropertyValue("MailySmtpOdosielatelAdresaSys", _mailySmtpOdosielatelAdresaSys, value)
        End Set
    End Property
    ''' <summary>
    ''' This starts at 1, matching MailySposob.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySposobSys", "MailySposobSys")>
    Public Property MailySposobSys As Integer
        Get
            Return _mailySposobSys
        End Get
        Set(value As Integer)
            SetPropertyValue("MailySposobSys", _mailySposobSys, value)
        End Set
    End Property

    ''' <summary>
    ''' This Sys flag has no display attribute and is independent of PosliErrorMailPodlaNastaveni.
    ''' </summary>
    Public Property PosliErrorMailPodlaNastaveniSys As Boolean
        Get
            Return _posliErrorMailPodlaNastaveniSys
        End Get
        Set(value As Boolean)
            SetPropertyValue("PosliErrorMailPodlaNastaveniSys", _posliErrorMailPodlaNastaveniSys, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailyPouziSkrytuAdresuSys", "Použi skrytú adresu sys.")>
    <Nekopirovat>
    Public Property MailyPouziSkrytuAdresuSys As Boolean
        Get
            Return _mailyPouziSkrytuAdresuSys
        End Get
        Set(value As Boolean)
            SetPropertyValue("MailyPouziSkrytuAdresuSys", _mailyPouziSkrytuAdresuSys, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailySkrytaAdresaSys", "Skrytá adresa")>
    <Nekopirovat>
    Public Property MailySkrytaAdresaSys As String
        Get
            Return _mailySkrytaAdresaSys
        End Get
        Set(value As String)
            SetPropertyValue("MailySkrytaAdresaSys", _mailySkrytaAdresaSys, value)
        End Set
    End Property
    ''' <summary>
    ''' This token property and the four Microsoft 365 Sys properties after it use Size(-1) for
    ''' unlimited columns and are marked Nekopirovat.
    ''' </summary>
    <DevExpress.Xpo.Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "GoogleMailTokenSys", "GoogleMailTokenSys")>
    Public Property GoogleMailTokenSys As String
        Get
            Return _GoogleMailTokenSys
        End Get
        Set(value As String)
            SetPropertyValue("GoogleMailTokenSys", _GoogleMailTokenSys, value)
        End Set
    End Property
    <DevExpress.Xpo.Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "Microsoft365TenantIdSys", "Microsoft365TenantIdSys")>
    Public Property Microsoft365TenantIdSys As String
        Get
            Return _Microsoft365TenantIdSys
        End Get
        Set(value As String)
            SetPropertyValue("Microsoft365TenantIdSys", _Microsoft365TenantIdSys, value)
        End Set
    End Property
    <DevExpress.Xpo.Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "Microsoft365ClientSecretSys", "Microsoft365ClientSecretSys")>
    Public Property Microsoft365ClientSecretSys As String
        Get
            Return _Microsoft365ClientSecretSys
        End Get
        Set(value As String)
            SetPropertyValue("Microsoft365ClientSecretSys", _Microsoft365ClientSecretSys, value)
        End Set
    End Property
    <DevExpress.Xpo.Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "Microsoft365ClientIdSys", "Microsoft365ClientIdSys")>
    Public Property Microsoft365ClientIdSys As String
        Get
            Return _Microsoft365ClientIdSys
        End Get
        Set(value As String)
            SetPropertyValue("Microsoft365ClientIdSys", _Microsoft365ClientIdSys, value)
        End Set
    End Property
    <DevExpress.Xpo.Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Microsoft365SenderEmailSys", "Microsoft365SenderEmailSys")>
    Public Property Microsoft365SenderEmailSys As String
        Get
            Return _Microsoft365SenderEmailSys
        End Get
        Set(value As String)
            SetPropertyValue("Microsoft365SenderEmailSys", _Microsoft365SenderEmailSys, value)
        End Set
    End Property


    ''' <summary>
    ''' The user-level token and Microsoft 365 properties repeat the Sys pattern above: unlimited
    ''' columns, Nekopirovat, and no FieldsClass helpers.
    ''' </summary>
    <DevExpress.Xpo.Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "GoogleMailToken", "GoogleMailToken")>
    Public Property GoogleMailToken As String
        Get
            Return _GoogleMailToken
        End Get
        Set(value As String)
            SetPropertyValue("GoogleMailToken", _GoogleMailToken, value)
        End Set
    End Property
    <DevExpress.Xpo.Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "Microsoft365TenantId", "Microsoft365TenantId")>
    Public Property Microsoft365TenantId As String
        Get
            Return _Microsoft365TenantId
        End Get
        Set(value As String)
            SetPropertyValue("Microsoft365TenantId", _Microsoft365TenantId, value)
        End Set
    End Property
    <DevExpress.Xpo.Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "Microsoft365ClientSecret", "Microsoft365ClientSecret")>
    Public Property Microsoft365ClientSecret As String
        Get
            Return _Microsoft365ClientSecret
        End Get
        Set(value As String)
            SetPropertyValue("Microsoft365ClientSecret", _Microsoft365ClientSecret, value)
        End Set
    End Property
    <DevExpress.Xpo.Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "Microsoft365ClientId", "Microsoft365ClientId")>
    Public Property Microsoft365ClientId As String
        Get
            Return _Microsoft365ClientId
        End Get
        Set(value As String)
            SetPropertyValue("Microsoft365ClientId", _Microsoft365ClientId, value)
        End Set
    End Property
    <DevExpress.Xpo.Size(-1)>
    <Nekopirovat>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "Microsoft365SenderEmail", "Microsoft365SenderEmail")>
    Public Property Microsoft365SenderEmail As String
        Get
            Return _Microsoft365SenderEmail
        End Get
        Set(value As String)
            SetPropertyValue("Microsoft365SenderEmail", _Microsoft365SenderEmail, value)
        End Set
    End Property
    ''' <summary>
    ''' This property name passes through SetPropertyValue as MailyNahraditPodpis. That name, not
    ''' the field name, is the persisted member name.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailyNahraditPodpis", "Pri emailoch cez šablónu nahradiť podpis")>
    Public Property MailyNahraditPodpis As Boolean
        Get
            Return _mailyahraditPodpis
        End Get
        Set(value As Boolean)
            SetPropertyValue("MailyNahraditPodpis", _mailyahraditPodpis, value)
        End Set
    End Property
    ''' <summary>
    ''' This flag chooses the Outlook signature source, and its companion text follows. Both are
    ''' stored per user.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailyPodpisPotiahnutZOutlooku", "Podpis potiahnuť z Outlooku")>
    Public Property MailyPodpisPotiahnutZOutlooku As Boolean
        Get
            Return _mailyPodpisPotiahnutZOutlooku
        End Get
        Set(value As Boolean)
            SetPropertyValue("MailyPodpisPotiahnutZOutlooku", _mailyPodpisPotiahnutZOutlooku, value)
        End Set
    End Property

    ''' <summary>
    ''' This is an unlimited column for the signature text taken from Outlook. MailyPodpis below
    ''' holds the custom text, also in an unlimited column.
    ''' </summary>
    <DevExpress.Xpo.Size(-1)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailyPodpisZOutlooku", "Podpis z Outlooku")>
    Public Property MailyPodpisZOutlooku As String
        Get
            Return _mailyPodpisZOutlooku
        End Get
        Set(value As String)
            SetPropertyValue("MailyPodpisZOutlooku", _mailyPodpisZOutlooku, value)
        End Set
    End Property

    <DevExpress.Xpo.Size(-1)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "MailyPodpis", "Vlastný Podpis")>
    Public Property MailyPodpis As String
        Get
            Return _mailyPodpis
        End Get
        Set(value As String)
            SetPropertyValue("MailyPodpis", _mailyPodpis, value)
        End Set
    End Property
    ''' <summary>
    ''' This plain flag starts False and has a FieldsClass helper.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "ZatvoritDoSysTray", "ZatvoritDoSysTray")>
    Public Property ZatvoritDoSysTray As Boolean
        Get
            Return _zatvoritDoSysTray
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZatvoritDoSysTray", _zatvoritDoSysTray, value)
        End Set
    End Property


    ''' <summary>
    ''' Every Vtz reminder flag starts True through its field initializer, so a new user gets these
    ''' reminders without opting in.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzPrehliadkyPripomienky", "VtzPrehliadkyPripomienky")>
    Public Property VtzPrehliadkyPripomienky As Boolean
        Get
            Return _vtzPrehliadkyPripomienky
        End Get
        Set(value As Boolean)
            SetPropertyValue("VtzPrehliadkyPripomienky", _vtzPrehliadkyPripomienky, value)
        End Set
    End Property
    ''' <summary>
    ''' This lead time starts at 2. As a plain Integer it also accepts 0 or negatives without
    ''' complaint.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzPrehliadkyPripPocDniPred", "VtzPrehliadkyPripPocDniPred")>
    Public Property VtzPrehliadkyPripPocDniPred As Integer
        Get
            Return _vtzPrehliadkyPripPocDniPred
        End Get
        Set(value As Integer)
            SetPropertyValue("VtzPrehliadkyPripPocDniPred", _vtzPrehliadkyPripPocDniPred, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzPrehliadkyVKalendari", "VtzPrehliadkyVKalendari")>
    Public Property VtzPrehliadkyVKalendari As Boolean
        Get
            Return _vtzPrehliadkyVKalendari
        End Get
        Set(value As Boolean)
            SetPropertyValue("VtzPrehliadkyVKalendari", _vtzPrehliadkyVKalendari, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSkoleniaPripomienky", "VtzSkoleniaPripomienky")>
    Public Property VtzSkoleniaPripomienky As Boolean
        Get
            Return _vtzSkoleniaPripomienky
        End Get
        Set(value As Boolean)
            SetPropertyValue("VtzSkoleniaPripomienky", _vtzSkoleniaPripomienky, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSkoleniaPripPocDniPred", "VtzSkoleniaPripPocDniPred")>
    Public Property VtzSkoleniaPripPocDniPred As Integer
        Get
            Return _vtzSkoleniaPripPocDniPred
        End Get
        Set(value As Integer)
            SetPropertyValue("VtzSkoleniaPripPocDniPred", _vtzSkoleniaPripPocDniPred, value)
        End Set
    End Property
    ''' <summary>
    ''' This notification flag starts True. Its lead-time setting, VtzSkoleniaNotifPocDniPred,
    ''' starts at 5, not 2.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSkoleniaNotifikacia", "VtzSkoleniaNotifikacia")>
    Public Property VtzSkoleniaNotifikacia As Boolean
        Get
            Return _vtzSkoleniaNotifikacia
        End Get
        Set(value As Boolean)
            SetPropertyValue("VtzSkoleniaNotifikacia", _vtzSkoleniaNotifikacia, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSkoleniaNotifPocDniPred", "VtzSkoleniaNotifPocDniPred")>
    Public Property VtzSkoleniaNotifPocDniPred As Integer
        Get
            Return _vtzSkoleniaNotifPocDniPred
        End Get
        Set(value As Integer)
            SetPropertyValue("VtzSkoleniaNotifPocDniPred", _vtzSkoleniaNotifPocDniPred, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSkoleniaVKalendari", "VtzSkoleniaVKalendari")>
    Public Property VtzSkoleniaVKalendari As Boolean
        Get
            Return _vtzSkoleniaVKalendari
        End Get
        Set(value As Boolean)
            SetPropertyValue("VtzSkoleniaVKalendari", _vtzSkoleniaVKalendari, value)
        End Set
    End Property

    ''' <summary>
    ''' This integer starts at 0 and is stored without any range check.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyFormat", "VtzSablonyFormat")>
    Public Property VtzSablonyFormat As Integer
        Get
            Return _vtzSablonyFormat
        End Get
        Set(value As Integer)
            SetPropertyValue("VtzSablonyFormat", _vtzSablonyFormat, value)
        End Set
    End Property
    ''' <summary>
    ''' This template text is explicitly Persistent, capped at 200 characters and hidden from grids.
    ''' XPO would persist a public read-write property anyway, so Persistent just makes that
    ''' explicit.
    ''' </summary>
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyUvodElektricke", "VtzSablonyUvodElektricke")>
    Public Property VtzSablonyUvodElektricke As String
        Get
            Return _vtzSablonyUvodElektricke
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyUvodElektricke", _vtzSablonyUvodElektricke, value)
        End Set
    End Property
    ''' <summary>
    ''' The HromadnaRS variants follow the same 200-character, grid-hidden pattern. Each kind has
    ''' Uvod, HromadnaRS and Zaver entries, in that order.
    ''' </summary>
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyElektrickeHromadnaRS", "VtzSablonyElektrickeHromadnaRS")>
    Public Property VtzSablonyElektrickeHromadnaRS As String
        Get
            Return _vtzSablonyElektrickeHromadnaRS
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyElektrickeHromadnaRS", _vtzSablonyElektrickeHromadnaRS, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyZaverElektricke", "VtzSablonyZaverElektricke")>
    Public Property VtzSablonyZaverElektricke As String
        Get
            Return _vtzSablonyZaverElektricke
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyZaverElektricke", _vtzSablonyZaverElektricke, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyUvodPlynove", "VtzSablonyUvodPlynove")>
    Public Property VtzSablonyUvodPlynove As String
        Get
            Return _vtzSablonyUvodPlynove
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyUvodPlynove", _vtzSablonyUvodPlynove, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyPlynoveHromadnaRS", "VtzSablonyPlynoveHromadnaRS")>
    Public Property VtzSablonyPlynoveHromadnaRS As String
        Get
            Return _vtzSablonyPlynoveHromadnaRS
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyPlynoveHromadnaRS", _vtzSablonyPlynoveHromadnaRS, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyZaverPlynove", "VtzSablonyZaverPlynove")>
    Public Property VtzSablonyZaverPlynove As String
        Get
            Return _vtzSablonyZaverPlynove
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyZaverPlynove", _vtzSablonyZaverPlynove, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyUvodTlakove", "VtzSablonyUvodTlakove")>
    Public Property VtzSablonyUvodTlakove As String
        Get
            Return _vtzSablonyUvodTlakove
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyUvodTlakove", _vtzSablonyUvodTlakove, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyTlakoveHromadnaRS", "VtzSablonyTlakoveHromadnaRS")>
    Public Property VtzSablonyTlakoveHromadnaRS As String
        Get
            Return _vtzSablonyTlakoveHromadnaRS
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyTlakoveHromadnaRS", _vtzSablonyTlakoveHromadnaRS, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyZaverTlakove", "VtzSablonyZaverTlakove")>
    Public Property VtzSablonyZaverTlakove As String
        Get
            Return _vtzSablonyZaverTlakove
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyZaverTlakove", _vtzSablonyZaverTlakove, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyUvodZdvihacie", "VtzSablonyUvodZdvihacie")>
    Public Property VtzSablonyUvodZdvihacie As String
        Get
            Return _vtzSablonyUvodZdvihacie
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyUvodZdvihacie", _vtzSablonyUvodZdvihacie, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyZdvihacieHromadnaRS", "VtzSablonyZdvihacieHromadnaRS")>
    Public Property VtzSablonyZdvihacieHromadnaRS As String
        Get
            Return _vtzSablonyZdvihacieHromadnaRS
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyZdvihacieHromadnaRS", _vtzSablonyZdvihacieHromadnaRS, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyZaverZdvihacie", "VtzSablonyZaverZdvihacie")>
    Public Property VtzSablonyZaverZdvihacie As String
        Get
            Return _vtzSablonyZaverZdvihacie
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyZaverZdvihacie", _vtzSablonyZaverZdvihacie, value)
        End Set
    End Property

    ''' <summary>
    ''' The Vych block repeats the twelve template properties with Vych in each name. It has
    ''' identical attributes and its own columns.
    ''' </summary>
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyVychUvodElektricke", "VtzSablonyVychUvodElektricke")>
    Public Property VtzSablonyVychUvodElektricke As String
        Get
            Return _vtzSablonyVychUvodElektricke
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyVychUvodElektricke", _vtzSablonyVychUvodElektricke, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyVychElektrickeHromadnaRS", "VtzSablonyVychElektrickeHromadnaRS")>
    Public Property VtzSablonyVychElektrickeHromadnaRS As String
        Get
            Return _vtzSablonyVychElektrickeHromadnaRS
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyVychElektrickeHromadnaRS", _vtzSablonyVychElektrickeHromadnaRS, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyVychZaverElektricke", "VtzSablonyVychZaverElektricke")>
    Public Property VtzSablonyVychZaverElektricke As String
        Get
            Return _vtzSablonyVychZaverElektricke
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyVychZaverElektricke", _vtzSablonyVychZaverElektricke, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyVychUvodPlynove", "VtzSablonyVychUvodPlynove")>
    Public Property VtzSablonyVychUvodPlynove As String
        Get
            Return _vtzSablonyVychUvodPlynove
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyVychUvodPlynove", _vtzSablonyVychUvodPlynove, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyVychPlynoveHromadnaRS", "VtzSablonyVychPlynoveHromadnaRS")>
    Public Property VtzSablonyVychPlynoveHromadnaRS As String
        Get
            Return _vtzSablonyVychPlynoveHromadnaRS
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyVychPlynoveHromadnaRS", _vtzSablonyVychPlynoveHromadnaRS, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyVychZaverPlynove", "VtzSablonyVychZaverPlynove")>
    Public Property VtzSablonyVychZaverPlynove As String
        Get
            Return _vtzSablonyVychZaverPlynove
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyVychZaverPlynove", _vtzSablonyVychZaverPlynove, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyVychUvodTlakove", "VtzSablonyVychUvodTlakove")>
    Public Property VtzSablonyVychUvodTlakove As String
        Get
            Return _vtzSablonyVychUvodTlakove
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyVychUvodTlakove", _vtzSablonyVychUvodTlakove, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyVychTlakoveHromadnaRS", "VtzSablonyVychTlakoveHromadnaRS")>
    Public Property VtzSablonyVychTlakoveHromadnaRS As String
        Get
            Return _vtzSablonyVychTlakoveHromadnaRS
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyVychTlakoveHromadnaRS", _vtzSablonyVychTlakoveHromadnaRS, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyVychZaverTlakove", "VtzSablonyVychZaverTlakove")>
    Public Property VtzSablonyVychZaverTlakove As String
        Get
            Return _vtzSablonyVychZaverTlakove
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyVychZaverTlakove", _vtzSablonyVychZaverTlakove, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyVychUvodZdvihacie", "VtzSablonyVychUvodZdvihacie")>
    Public Property VtzSablonyVychUvodZdvihacie As String
        Get
            Return _vtzSablonyVychUvodZdvihacie
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyVychUvodZdvihacie", _vtzSablonyVychUvodZdvihacie, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyVychZdvihacieHromadnaRS", "VtzSablonyVychZdvihacieHromadnaRS")>
    Public Property VtzSablonyVychZdvihacieHromadnaRS As String
        Get
            Return _vtzSablonyVychZdvihacieHromadnaRS
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyVychZdvihacieHromadnaRS", _vtzSablonyVychZdvihacieHromadnaRS, value)
        End Set
    End Property
    <DevExpress.Xpo.Persistent(), DevExpress.Xpo.Size(200)>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "VtzSablonyVychZaverZdvihacie", "VtzSablonyVychZaverZdvihacie")>
    Public Property VtzSablonyVychZaverZdvihacie As String
        Get
            Return _vtzSablonyVychZaverZdvihacie
        End Get
        Set(value As String)
            SetPropertyValue("VtzSablonyVychZaverZdvihacie", _vtzSablonyVychZaverZdvihacie, value)
        End Set
    End Property


    ''' <summary>
    ''' The Utz reminder group repeats the Vtz defaults: the flags start True and the lead time
    ''' starts at 2. None of these properties has a FieldsClass helper.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "UtzPrehliadkyPripomienky", "UtzPrehliadkyPripomienky")>
    Public Property UtzPrehliadkyPripomienky As Boolean
        Get
            Return _utzPrehliadkyPripomienky
        End Get
        Set(value As Boolean)
            SetPropertyValue("UtzPrehliadkyPripomienky", _utzPrehliadkyPripomienky, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "UtzPrehliadkyPripPocDniPred", "UtzPrehliadkyPripPocDniPred")>
    Public Property UtzPrehliadkyPripPocDniPred As Integer
        Get
            Return _utzPrehliadkyPripPocDniPred
        End Get
        Set(value As Integer)
            SetPropertyValue("UtzPrehliadkyPripPocDniPred", _utzPrehliadkyPripPocDniPred, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "UtzPrehliadkyVKalendari", "UtzPrehliadkyVKalendari")>
    Public Property UtzPrehliadkyVKalendari As Boolean
        Get
            Return _utzPrehliadkyVKalendari
        End Get
        Set(value As Boolean)
            SetPropertyValue("UtzPrehliadkyVKalendari", _utzPrehliadkyVKalendari, value)
        End Set
    End Property

    ''' <summary>
    ''' The Cmms group uses the same defaults as Utz, with flags True and a lead time of 2. It also
    ''' has no FieldsClass helpers.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CmmsPripomienky", "CmmsPripomienky")>
    Public Property CmmsPripomienky As Boolean
        Get
            Return _cmmsPripomienky
        End Get
        Set(value As Boolean)
            SetPropertyValue("CmmsPripomienky", _cmmsPripomienky, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CmmsPripPocDniPred", "CmmsPripPocDniPred")>
    Public Property CmmsPripPocDniPred As Integer
        Get
            Return _cmmsPripPocDniPred
        End Get
        Set(value As Integer)
            SetPropertyValue("CmmsPripPocDniPred", _cmmsPripPocDniPred, value)
        End Set
    End Property
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "CmmsVKalendari", "CmmsVKalendari")>
    Public Property CmmsVKalendari As Boolean
        Get
            Return _cmmsVKalendari
        End Get
        Set(value As Boolean)
            SetPropertyValue("CmmsVKalendari", _cmmsVKalendari, value)
        End Set
    End Property

    ''' <summary>
    ''' The four PamSmenaFarba integers start at 0 and have no attributes. FieldsClass does provide
    ''' helpers for them.
    ''' </summary>
    Public Property PamSmenaFarba0 As Integer
        Get
            Return _PamSmenaFarba0
        End Get
        Set(value As Integer)
            SetPropertyValue("PamSmenaFarba0", _PamSmenaFarba0, value)
        End Set
    End Property
    Public Property PamSmenaFarba1 As Integer
        Get
            Return _PamSmenaFarba1
        End Get
        Set(value As Integer)
            SetPropertyValue("PamSmenaFarba1", _PamSmenaFarba1, value)
        End Set
    End Property
    Public Property PamSmenaFarba2 As Integer
        Get
            Return _PamSmenaFarba2
        End Get
        Set(value As Integer)
            SetPropertyValue("PamSmenaFarba2", _PamSmenaFarba2, value)
        End Set
    End Property
    Public Property PamSmenaFarba3 As Integer
        Get
            Return _PamSmenaFarba3
        End Get
        Set(value As Integer)
            SetPropertyValue("PamSmenaFarba3", _PamSmenaFarba3, value)
        End Set
    End Property

    ''' <summary>
    ''' The Sign folder path is capped at 255 characters, and the printer name below at 100.
    ''' </summary>
    <DevExpress.Xpo.Size(255)>
    Public Property SignPriecinok As String
        Get
            Return _SignPriecinok
        End Get
        Set(value As String)
            SetPropertyValue("SignPriecinok", _SignPriecinok, value)
        End Set
    End Property

    <DevExpress.Xpo.Size(100)>
    Public Property SignTlaciaren As String
        Get
            Return _SignTlaciaren
        End Get
        Set(value As String)
            SetPropertyValue("SignTlaciaren", _SignTlaciaren, value)
        End Set
    End Property

    ''' <summary>
    ''' These Guid values hold no XPO relationship. An unset value reads as Guid.Empty.
    ''' </summary>
    Public Property JuPohybCleneniePrijem As Guid
        Get
            Return _juPohybCleneniePrijem
        End Get
        Set(value As Guid)
            SetPropertyValue("JuPohybCleneniePrijem", _juPohybCleneniePrijem, value)
        End Set
    End Property
    Public Property JuPohybClenenieVydaj As Guid
        Get
            Return _juPohybClenenieVydaj
        End Get
        Set(value As Guid)
            SetPropertyValue("JuPohybClenenieVydaj", _juPohybClenenieVydaj, value)
        End Set
    End Property
    ''' <summary>
    ''' Until assigned, this date holds Date.MinValue.
    ''' </summary>
    Public Property JuPenaznyDennikDatum As Date
        Get
            Return _juPenaznyDennikDatum
        End Get
        Set(value As Date)
            SetPropertyValue("JuPenaznyDennikDatum", _juPenaznyDennikDatum, value)
        End Set
    End Property
    ''' <summary>
    ''' The three Disig paths each carry Size(255), so longer values do not fit the column.
    ''' </summary>
    <DevExpress.Xpo.Size(255)>
    Public Property DisigCestaExe As String
        Get
            Return _disigCestaExe
        End Get
        Set(value As String)
            SetPropertyValue("DisigCestaExe", _disigCestaExe, value)
        End Set
    End Property
    <DevExpress.Xpo.Size(255)>
    Public Property DisigCestaPdfNepodpisane As String
        Get
            Return _disigCestaPdfNepodpisane
        End Get
        Set(value As String)
            SetPropertyValue("DisigCestaPdfNepodpisane", _disigCestaPdfNepodpisane, value)
        End Set
    End Property
    <DevExpress.Xpo.Size(255)>
    Public Property DisigCestaPdfPodpisane As String
        Get
            Return _disigCestaPdfPodpisane
        End Get
        Set(value As String)
            SetPropertyValue("DisigCestaPdfPodpisane", _disigCestaPdfPodpisane, value)
        End Set
    End Property

    ''' <summary>
    ''' PrinoRel settings. The string properties without Size get XPO's default string column
    ''' length, and PrinoRelSablonaId is 0 until set.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "PrinoRelUrl", "PrinoRel Url")>
    Public Property PrinoRelUrl As String
        Get
            Return _PrinoRelUrl
        End Get
        Set(value As String)
            SetPropertyValue("PrinoRelUrl", _PrinoRelUrl, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a PrinoRel text stored per user next to PrinoRelUrl. This class does not transform
    ''' it.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "PrinoRelMeno", "PrinoRel Meno")>
    Public Property PrinoRelMeno As String
        Get
            Return _PrinoRelMeno
        End Get
        Set(value As String)
            SetPropertyValue("PrinoRelMeno", _PrinoRelMeno, value)
        End Set
    End Property

    ''' <summary>
    ''' This text is stored as assigned through SetPropertyValue, in the default-length column.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "PrinoRelHeslo", "PrinoRel Heslo")>
    Public Property PrinoRelHeslo As String
        Get
            Return _PrinoRelHeslo
        End Get
        Set(value As String)
            SetPropertyValue("PrinoRelHeslo", _PrinoRelHeslo, value)
        End Set
    End Property

    ''' <summary>
    ''' This is an Integer id with no range check.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "PrinoRelSablonaId", "PrinoRel ID šablóny")>
    Public Property PrinoRelSablonaId As Integer
        Get
            Return _PrinoRelSablonaId
        End Get
        Set(value As Integer)
            SetPropertyValue("PrinoRelSablonaId", _PrinoRelSablonaId, value)
        End Set
    End Property

    ''' <summary>
    ''' PrinoRelAutomat and PrinoRelAutomatNovyDoklad are independent flags, both False on a new
    ''' record. Nothing in this class makes the second depend on the first.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "PrinoRelAutomat", "PrinoRel Automat")>
    Public Property PrinoRelAutomat As Boolean
        Get
            Return _PrinoRelAutomat
        End Get
        Set(value As Boolean)
            SetPropertyValue("PrinoRelAutomat", _PrinoRelAutomat, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "PrinoRelAutomatNovyDoklad", "PrinoRel Automat, nový doklad")>
    Public Property PrinoRelAutomatNovyDoklad As Boolean
        Get
            Return _PrinoRelAutomatNovyDoklad
        End Get
        Set(value As Boolean)
            SetPropertyValue("PrinoRelAutomatNovyDoklad", _PrinoRelAutomatNovyDoklad, value)
        End Set
    End Property

    ''' <summary>
    ''' This is an unlimited column, the only PrinoRel setting without a length cap.
    ''' </summary>
    <DevExpress.Xpo.Size(-1)>
    <DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "PrinoRelTextGenerovanehoMailuKuDL", "PrinoRel text emailu ku DL")>
    Public Property PrinoRelTextGenerovanehoMailuKuDL As String
        Get
            Return _prinoRelTextGenerovanehoMailuKuDL
        End Get
        Set(value As String)
            SetPropertyValue("PrinoRelTextGenerovanehoMailuKuDL", _prinoRelTextGenerovanehoMailuKuDL, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving runs when XPO is about to save this object. It normalises the two calendar widths
    ''' and then hands over to the base implementation, so the corrected values are the ones
    ''' written.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' When AplikacnaLogikaVypnuta is True, the method goes straight to the base save. In that
        ' case the width clamps are skipped and negative widths reach the database unchanged.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        ' Each clamp assigns through the property setter, so the correction goes through
        ' SetPropertyValue like any edit. For example, a width of -5 becomes 0, and 0 or 120 stays
        ' as it is.
        If KalendarTimelineScaleWidth < 0 Then KalendarTimelineScaleWidth = 0
        If KalendarWorkWeekViewWidth < 0 Then KalendarWorkWeekViewWidth = 0
        ' The base save runs last so that it sees the clamped values. Moving this call above the
        ' clamps would save the original negative widths.
        MyBase.OnSaving()
    End Sub
#Region "Fields"
    ''' <summary>
    ''' The shared FieldsClass instance is created on first access and reused afterwards. Its
    ''' operands start at the root of this type, because it is built with the parameterless
    ''' constructor.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' This is the lazily filled cache behind Fields. It stays Nothing until the first read of
    ''' Fields.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' FieldsClass builds criteria operands by property path for this type. Each accessor returns a
    ''' new OperandProperty whose name comes from GetNestedName in the inherited base FieldsClass.
    ''' </summary>
    Public Class FieldsClass : Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' This constructor takes the property path under which this type is reached. Nested
        ''' accessors such as Uzivatel pass it on, so the names they build continue from that path.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' This names LogString, the computed property that returns an empty string. It has no
        ''' setter and no backing field.
        ''' </summary>
        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
        ''' <summary>
        ''' This returns a nested tUzivatel.FieldsClass built with the path Uzivatel. Operands taken
        ''' from it continue into the user's own members under that prefix.
        ''' </summary>
        Public ReadOnly Property Uzivatel As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName("Uzivatel"))
            End Get
        End Property
        ''' <summary>
        ''' This operand pairs with the Licencie.DefaultModul initializer. Filtering on it finds
        ''' rows whose last module is still the default as well as rows where a user chose one.
        ''' </summary>
        Public ReadOnly Property PoslednyPouzityModul() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PoslednyPouzityModul"))
            End Get
        End Property
        ''' <summary>
        ''' From here on, each helper has the same one-line form. The string given to GetNestedName
        ''' must match the property name exactly, because criteria are resolved by name, and a
        ''' renamed property would leave the helper pointing at nothing.
        ''' </summary>
        Public ReadOnly Property CrmXapiKlapka() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CrmXapiKlapka"))
            End Get
        End Property
        Public ReadOnly Property CrmXapiPopupOkno() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CrmXapiPopupOkno"))
            End Get
        End Property
        Public ReadOnly Property CrmXapiOknoPoZlozeni() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CrmXapiOknoPoZlozeni"))
            End Get
        End Property
        Public ReadOnly Property CrmXapiVykazPracePoZlozeni() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CrmXapiVykazPracePoZlozeni"))
            End Get
        End Property
        Public ReadOnly Property CrmXapiZapisovatPrijateHovory() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CrmXapiZapisovatPrijateHovory"))
            End Get
        End Property
        Public ReadOnly Property CrmXapiZapisovatOdoslaneHovory() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CrmXapiZapisovatOdoslaneHovory"))
            End Get
        End Property
        Public ReadOnly Property CrmXapiSledovatZmeskaneHovory() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CrmXapiSledovatZmeskaneHovory"))
            End Get
        End Property
        ''' <summary>
        ''' This operand targets the stored interval. The value may be 0 or negative, since nothing
        ''' clamps it.
        ''' </summary>
        Public ReadOnly Property CrmXapiRefreshInterval() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CrmXapiRefreshInterval"))
            End Get
        End Property
        Public ReadOnly Property CrmZobrazovatPripomienky() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CrmZobrazovatPripomienky"))
            End Get
        End Property
        Public ReadOnly Property CrmZadanieDoAktivity() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CrmZadanieDoAktivity"))
            End Get
        End Property
        Public ReadOnly Property CrmUlohyInfoEmailNova() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CrmUlohyInfoEmailNova"))
            End Get
        End Property
        Public ReadOnly Property CrmUlohyInfoMailDokoncena() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CrmUlohyInfoMailDokoncena"))
            End Get
        End Property
        ''' <summary>
        ''' Helpers exist for the user-level SMTP fields only. Criteria on the Sys fields, tokens or
        ''' Microsoft 365 properties need a hand-written OperandProperty with the exact property
        ''' name.
        ''' </summary>
        Public ReadOnly Property MailySmtpServer() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MailySmtpServer"))
            End Get
        End Property
        Public ReadOnly Property MailySmtpPort() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MailySmtpPort"))
            End Get
        End Property
        Public ReadOnly Property MailySmtpUzivatel() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MailySmtpUzivatel"))
            End Get
        End Property
        Public ReadOnly Property MailySmtpHeslo() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MailySmtpHeslo"))
            End Get
        End Property
        Public ReadOnly Property MailySmtpZapnutSSL() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MailySmtpZapnutSSL"))
            End Get
        End Property
        Public ReadOnly Property MailySmtpOdosielatelMeno() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MailySmtpOdosielatelMeno"))
            End Get
        End Property
        Public ReadOnly Property MailySmtpOdosielatelAdresa() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MailySmtpOdosielatelAdresa"))
            End Get
        End Property
        ''' <summary>
        ''' MailySposob and MailingSposob both have operands. Their different starting values, 1 and
        ''' 0, matter when filtering rows that were never edited.
        ''' </summary>
        Public ReadOnly Property MailySposob() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MailySposob"))
            End Get
        End Property
        Public ReadOnly Property MailyZobrazitPredOdoslanim() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MailyZobrazitPredOdoslanim"))
            End Get
        End Property
        Public ReadOnly Property MailingSposob() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MailingSposob"))
            End Get
        End Property
        Public ReadOnly Property ZatvoritDoSysTray() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("ZatvoritDoSysTray"))
            End Get
        End Property
        ''' <summary>
        ''' The Vtz reminder and notification operands follow. The Utz and Cmms groups have no
        ''' counterparts in this class.
        ''' </summary>
        Public ReadOnly Property VtzPrehliadkyPripomienky() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzPrehliadkyPripomienky"))
            End Get
        End Property
        Public ReadOnly Property VtzPrehliadkyPripPocDniPred() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzPrehliadkyPripPocDniPred"))
            End Get
        End Property
        Public ReadOnly Property VtzPrehliadkyVKalendari() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzPrehliadkyVKalendari"))
            End Get
        End Property
        Public ReadOnly Property VtzSkoleniaPripomienky() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSkoleniaPripomienky"))
            End Get
        End Property
        Public ReadOnly Property VtzSkoleniaPripPocDniPred() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSkoleniaPripPocDniPred"))
            End Get
        End Property
        Public ReadOnly Property VtzSkoleniaNotifikacia() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSkoleniaNotifikacia"))
            End Get
        End Property
        Public ReadOnly Property VtzSkoleniaNotifPocDniPred() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSkoleniaNotifPocDniPred"))
            End Get
        End Property
        Public ReadOnly Property VtzSkoleniaVKalendari() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSkoleniaVKalendari"))
            End Get
        End Property
        ''' <summary>
        ''' This is the format integer that starts at 0, so filtering on 0 also matches rows where
        ''' it was never set.
        ''' </summary>
        Public ReadOnly Property VtzSablonyFormat() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyFormat"))
            End Get
        End Property
        ''' <summary>
        ''' Twenty-four template operands follow in the same order as the properties: first the
        ''' plain block, then the Vych block.
        ''' </summary>
        Public ReadOnly Property VtzSablonyUvodElektricke() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyUvodElektricke"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyElektrickeHromadnaRS() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyElektrickeHromadnaRS"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyZaverElektricke() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyZaverElektricke"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyUvodPlynove() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyUvodPlynove"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyPlynoveHromadnaRS() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyPlynoveHromadnaRS"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyZaverPlynove() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyZaverPlynove"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyUvodTlakove() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyUvodTlakove"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyTlakoveHromadnaRS() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyTlakoveHromadnaRS"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyZaverTlakove() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyZaverTlakove"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyUvodZdvihacie() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyUvodZdvihacie"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyZdvihacieHromadnaRS() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyZdvihacieHromadnaRS"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyZaverZdvihacie() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyZaverZdvihacie"))
            End Get
        End Property
        ''' <summary>
        ''' The Vych template operands start here. They mirror the twelve plain ones in name and
        ''' order.
        ''' </summary>
        Public ReadOnly Property VtzSablonyVychUvodElektricke() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyVychUvodElektricke"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyVychElektrickeHromadnaRS() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyVychElektrickeHromadnaRS"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyVychZaverElektricke() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyVychZaverElektricke"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyVychUvodPlynove() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyVychUvodPlynove"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyVychPlynoveHromadnaRS() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyVychPlynoveHromadnaRS"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyVychZaverPlynove() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyVychZaverPlynove"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyVychUvodTlakove() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyVychUvodTlakove"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyVychTlakoveHromadnaRS() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyVychTlakoveHromadnaRS"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyVychZaverTlakove() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyVychZaverTlakove"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyVychUvodZdvihacie() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyVychUvodZdvihacie"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyVychZdvihacieHromadnaRS() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyVychZdvihacieHromadnaRS"))
            End Get
        End Property
        Public ReadOnly Property VtzSablonyVychZaverZdvihacie() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VtzSablonyVychZaverZdvihacie"))
            End Get
        End Property


        ''' <summary>
        ''' Helpers for the four shift colour integers. They are the last entries; no helpers
        ''' follow for the Sign, Ju, Disig or PrinoRel properties.
        ''' </summary>
        Public ReadOnly Property PamSmenaFarba0() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PamSmenaFarba0"))
            End Get
        End Property
        ''' <summary>
        ''' This follows the same pattern as PamSmenaFarba0, with one operand per colour integer,
        ''' each built from its exact property name.
        ''' </summary>
        Public ReadOnly Property PamSmenaFarba1() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PamSmenaFarba1"))
            End Get
        End Property
        Public ReadOnly Property PamSmenaFarba2() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PamSmenaFarba2"))
            End Get
        End Property
        Public ReadOnly Property PamSmenaFarba3() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PamSmenaFarba3"))
            End Get
        End Property
    End Class
#End Region

End Class
