' Defines XPO persistent classes for the EcoSun data model: a discount category, print parameters
' for a period report document, a group card with its validator, and a web shop run event. Each
' class stores its fields through SetPropertyValue, so XPO tracks changes, and each supplies a
' LogString override. The web shop event also carries shared helpers for a fixed run sequence.
' Wrapper_Start creates the event in its own unit of work, one Wrapper_NastavVysledok_* call fills
' in counts and description, and Wrapper_Koniec stamps the end time and commits.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Kategórie zliav
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Datova)> <Aplikacia(eAplikaciaTyp.EcoSun)> <NazovTabulky("Kategória zľavy", "Kategórie zľiav")>
Public Class tKategoriaZlava
    Inherits XpoEcoSun

    ''' <summary>
    ''' Konštructor
    ''' </summary>
    ''' <param name="session">aktuálna session</param>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Backing field; writes go only through the property setter so XPO records the change.
    ''' </summary>
    Private _nazov As String
    <DXDisplayName(GetType(tKategoriaZlava), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue assigns the field and raises XPO's change notification, which marks
            ' the object modified for the next commit.
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKategoriaZlava), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' The category is identified in logs by its name alone.
            Return Nazov
        End Get
    End Property
End Class


''' <summary>
''' Parametre tlače dokladu výkazu za obdobie 
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Datova), [Aplikacia](eAplikaciaTyp.EcoSun), NazovTabulkyAttribute("ParTlacDokladVEVY", "ParTlacDokladVEVY"), ZachovatPriCisteni(eZachovat.Zachovat)>
Public Class tParTlacDokladVEVY
    Inherits tParTlacDoklad

    ''' <summary>
    ''' Konštruktor
    ''' </summary>
    ''' <param name="session">Aktuálna session</param>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Period text limited to 10 characters in storage and never shown in grids.
    ''' </summary>
    Private _obdobie As String
    <Size(10), ShowInGrid(InGrid.Nikdy)>
    Public Property Obdobie() As String
        Get
            Return _obdobie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Obdobie), _obdobie, value)
        End Set
    End Property


    ''' <summary>
    ''' The Tlac* flags and the enum below are print switches saved together with the inherited
    ''' print parameters.
    ''' </summary>
    Private _TlacPriemerneCeny As Boolean
    Public Property TlacPriemerneCeny() As Boolean
        Get
            Return _TlacPriemerneCeny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(TlacPriemerneCeny), _TlacPriemerneCeny, value)
        End Set
    End Property

    Private _TlacPredajCeny As Boolean
    Public Property TlacPredajCeny() As Boolean
        Get
            Return _TlacPredajCeny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(TlacPredajCeny), _TlacPredajCeny, value)
        End Set
    End Property

    Private _TlacOznacenePolozky As Boolean
    Public Property TlacOznacenePolozky() As Boolean
        Get
            Return _TlacOznacenePolozky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(TlacOznacenePolozky), _TlacOznacenePolozky, value)
        End Set
    End Property

    ''' <summary>
    ''' Choice between printing prices with or without VAT.
    ''' </summary>
    Private _TlacBezDphSDph As eBezDphSDPH
    Public Property TlacBezDphSDph() As eBezDphSDPH
        Get
            Return _TlacBezDphSDph
        End Get
        Set(ByVal value As eBezDphSDPH)
            SetPropertyValue(NameOf(TlacBezDphSDph), _TlacBezDphSDph, value)
        End Set
    End Property

    Private _tlacSumarMnozstva As Boolean
    Public Property TlacSumarMnozstva() As Boolean
        Get
            Return _tlacSumarMnozstva
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(TlacSumarMnozstva), _tlacSumarMnozstva, value)
        End Set
    End Property

    ''' <summary>
    ''' Whether non-stock items are also counted in the printed figures.
    ''' </summary>
    Private _zapocitatAjNeskladovePolozky As Boolean
    Public Property ZapocitatAjNeskladovePolozky() As Boolean
        Get
            Return _zapocitatAjNeskladovePolozky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(ZapocitatAjNeskladovePolozky), _zapocitatAjNeskladovePolozky, value)
        End Set
    End Property

    Private _tlacSkladovaPozicia As Boolean
    Public Property TlacSkladovaPozicia() As Boolean
        Get
            Return _tlacSkladovaPozicia
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(TlacSkladovaPozicia), _tlacSkladovaPozicia, value)
        End Set
    End Property

    ''' <summary>
    ''' This parameter record contributes an empty string to logs.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class

''' <summary>
''' Skupinová karta pre položky s rovnakou príplatkovou kartou
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Datova), Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Skupinová karta", "Skupinové karty")>
Public Class tSkupinovaKarta
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Form types shared by every instance and excluded from persistence.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Group card number, at most 100 characters; the validator requires it and rejects duplicates.
    ''' </summary>
    Private _cislo As String
    <Size(100), DXDisplayName(GetType(tSkupinovaKarta), "EcoSunDataRes", "Cislo", "Číslo skup. karty")>
    Public Property Cislo() As String
        Get
            Return _cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Cislo), _cislo, value)
        End Set
    End Property

    Private _nazov As String
    <Size(150), DXDisplayName(GetType(tSkupinovaKarta), "EcoSunDataRes", "Nazov", "Názov skup. karty")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    Private _nazov2 As String
    ''' <summary>
    ''' Nazov2 and Nazov3 are further name lines of the card, each up to 150 characters.
    ''' </summary>
    <Size(150), DXDisplayName(GetType(tSkupinovaKarta), "EcoSunDataRes", "Nazov2", "Názov 2 skup. karty")>
    Public Property Nazov2() As String
        Get
            Return _nazov2
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov2), _nazov2, value)
        End Set
    End Property

    Private _nazov3 As String
    <Size(150), DXDisplayName(GetType(tSkupinovaKarta), "EcoSunDataRes", "Nazov3", "Názov 3 skup. karty")>
    Public Property Nazov3() As String
        Get
            Return _nazov3
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov3), _nazov3, value)
        End Set
    End Property

    Private _jazykNazov1 As String
    ''' <summary>
    ''' JazykNazov1 to JazykNazov4 hold the card name for four language slots.
    ''' </summary>
    <Size(150), DXDisplayName(GetType(tSkupinovaKarta), "EcoSunDataRes", "JazykNazov1", "Názov pre jazyk 1")>
    Public Property JazykNazov1() As String
        Get
            Return _jazykNazov1
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(JazykNazov1), _jazykNazov1, value)
        End Set
    End Property

    Private _jazykNazov2 As String
    <Size(150), DXDisplayName(GetType(tSkupinovaKarta), "EcoSunDataRes", "JazykNazov2", "Názov pre jazyk 2")>
    Public Property JazykNazov2() As String
        Get
            Return _jazykNazov2
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(JazykNazov2), _jazykNazov2, value)
        End Set
    End Property

    Private _jazykNazov3 As String
    <Size(150), DXDisplayName(GetType(tSkupinovaKarta), "EcoSunDataRes", "JazykNazov3", "Názov pre jazyk 3")>
    Public Property JazykNazov3() As String
        Get
            Return _jazykNazov3
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(JazykNazov3), _jazykNazov3, value)
        End Set
    End Property

    Private _jazykNazov4 As String
    <Size(150), DXDisplayName(GetType(tSkupinovaKarta), "EcoSunDataRes", "JazykNazov4", "Názov pre jazyk 4")>
    Public Property JazykNazov4() As String
        Get
            Return _jazykNazov4
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(JazykNazov4), _jazykNazov4, value)
        End Set
    End Property

    Private _popis As String
    ''' <summary>
    ''' Free description limited to 100 characters.
    ''' </summary>
    <Size(100), DXDisplayName(GetType(tSkupinovaKarta), "EcoSunDataRes", "Popis", "Popis skupinovej karty")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property


    ''' <summary>
    ''' Trims both parts and puts ", " between them only when both are non-empty. For example, Cislo
    ''' " 12 " and Nazov "Box" give "12, Box", an empty Cislo with Nazov "Box" gives "Box", and
    ''' Cislo "12" with no name gives "12". As a persistent alias the expression can also be used in
    ''' XPO queries.
    ''' </summary>
    <PersistentAlias("Concat(iif(IsNullOrEmpty(Cislo),'',trim(Cislo)), iif(IsNullOrEmpty(Cislo),'',iif(IsNullOrEmpty(Nazov),'',', ')), iif(IsNullOrEmpty(Nazov),'',trim(Nazov)))"), DXDisplayName(GetType(tSkupinovaKarta), "EcoSunDataRes", "CisloNazov", "Číslo + Názov"), ShowInGrid>
    Public ReadOnly Property CisloNazov As String
        Get
            ' EvaluateAlias computes the same alias expression on the loaded object in memory.
            Return CStr(EvaluateAlias("CisloNazov"))
        End Get
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Every new card registers a tSkupinovaKartaValidator through ValidatorGlobal and attaches
        ' the result to itself.
        Me.InitValidator(ValidatorGlobal.PridajValidator(New tSkupinovaKartaValidator()))
    End Sub

    ''' <summary>
    ''' Group cards write an empty string to logs.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property
End Class

''' <summary>
''' Validator whose Init registers exactly one rule, the number check below.
''' </summary>
Public Class tSkupinovaKartaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaCislo, Me)
    End Sub

    Public Class ValidaciaCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            ' Binds the rule's errors to the Cislo property.
            Me.PropertyName = "Cislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            ' The default failure is a critical error with the resource message that a value must
            ' be chosen.
            Me.Sprava = My.Resources.Hodnota_musi_byt_vybrana
            Me.TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Resets to the default error first, so each early False leaves a critical error set. A
        ''' missing number fails at once. The duplicate check runs only when the object has unsaved
        ''' changes, so unchanged loaded cards skip that lookup. Only a full pass clears the error
        ''' type to None. The CType cast fails with an exception for any object that is not a
        ''' tSkupinovaKarta.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim obj As tSkupinovaKarta
            obj = CType(BussinessObjekt, tSkupinovaKarta)
            If Not DataSpolFun.MaHodnotu(obj.Cislo) Then Return False
            If obj.MaZmeny Then
                If Not ValidaciaDuplicity(BussinessObjekt, "Duplicitné číslo skupinovej karty") Then Return False
            End If
            Me.TypChyby = ErrorType.None
            Return True
        End Function
    End Class
End Class

''' <summary>
''' objekt webshopu. Aj Webshop aj mobilna appka
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Datova), Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Webový obchod udalosť", "Webové obchody udalosti")>
Public Class tWebObchodUdalost
    Inherits XpoEcoSun

    ''' <summary>
    ''' Konštructor
    ''' </summary>
    ''' <param name="session">aktuálna session</param>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The event type is stored as its integer value, so existing numbers must not be renumbered.
    ''' </summary>
    Public Enum eTypUdalosti
        Nedefinovane = 0
        Prebehlo = 1
        Chyba = 2
        PrebehloSChybou = 3
        ' s13g021d: the Shoptet feed export (021 WebObchodShoptet) records its run as writing the feed file
        <System.ComponentModel.Browsable(False)> ZapisDoSuboru = 4
    End Enum

    Private _WebObchod As tWebObchod
    ''' <summary>
    ''' The association name pairs this reference with the matching collection on tWebObchod; both
    ''' sides must use the same string.
    ''' </summary>
    <ShowInGrid(InGrid.Nikdy), Association("WebObchod-WebObUdalost"), DXDisplayName(GetType(tWebObchodUdalost), "EcoSunDataRes", "WebObchod", "WebObchod")>
    Public Property WebObchod() As tWebObchod
        Get
            Return _WebObchod
        End Get
        Set(ByVal value As tWebObchod)
            SetPropertyValue(NameOf(WebObchod), _WebObchod, value)
        End Set
    End Property

    Private _popis As String
    <ShowInGrid(InGrid.Nikdy), DXDisplayName(GetType(tWebObchodUdalost), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Set only by Wrapper_NastavVysledok_ImportObj, as total minus imported.
    ''' </summary>
    Private _pocetChybnych As Integer
    <ShowInGrid(InGrid.Nikdy), DXDisplayName(GetType(tWebObchodUdalost), "EcoSunDataRes", "PocetChybnych", "Poč.chybných")>
    Public Property PocetChybnych() As Integer
        Get
            Return _pocetChybnych
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(PocetChybnych), _pocetChybnych, value)
        End Set
    End Property

    Private _pocetDobrych As Integer
    <ShowInGrid(InGrid.Nikdy), DXDisplayName(GetType(tWebObchodUdalost), "EcoSunDataRes", "PocetDobrych", "Poč.dobrých")>
    Public Property PocetDobrych() As Integer
        Get
            Return _pocetDobrych
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(PocetDobrych), _pocetDobrych, value)
        End Set
    End Property

    ''' <summary>
    ''' Set to Now by Wrapper_Start; DatumUkoncenia is set to Now by Wrapper_Koniec.
    ''' </summary>
    Private _datumSpustenia As DateTime
    <ShowInGrid(InGrid.Nikdy), DXDisplayName(GetType(tWebObchodUdalost), "EcoSunDataRes", "DatumSpustenia", "Dátum štartu")>
    Public Property DatumSpustenia() As DateTime
        Get
            Return _datumSpustenia
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(DatumSpustenia), _datumSpustenia, value)
        End Set
    End Property


    Private _DatumUkoncenia As DateTime
    <ShowInGrid(InGrid.Nikdy), DXDisplayName(GetType(tWebObchodUdalost), "EcoSunDataRes", "DatumUkoncenia", "Dátum ukončenia")>
    Public Property DatumUkoncenia() As DateTime
        Get
            Return _DatumUkoncenia
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(DatumUkoncenia), _DatumUkoncenia, value)
        End Set
    End Property

    Private _typ As eTypUdalosti
    <ShowInGrid(InGrid.Nikdy), DXDisplayName(GetType(tWebObchodUdalost), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ() As eTypUdalosti
        Get
            Return _typ
        End Get
        Set(ByVal value As eTypUdalosti)
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property

    ''' <summary>
    ''' Holds the note as an XPO delayed property, so the text is loaded on first access rather than
    ''' with the event.
    ''' </summary>
    Private PoznamkaDataText As New DevExpress.Xpo.XPDelayedProperty

    ''' <summary>
    ''' DelayedAttribute names the holder field above, and unlimited size allows a note of any
    ''' length.
    ''' </summary>
    <DevExpress.Xpo.DelayedAttribute("PoznamkaDataText"), Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tWebObchodUdalost), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText As String
        Get
            Return CType(PoznamkaDataText.Value, String)
        End Get
        Set(ByVal value As String)
            PoznamkaDataText.Value = value
        End Set
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Popis
        End Get
    End Property

    ''' <summary>
    ''' Creates the event in a new UnitOfWork, separate from the caller's session. The shop is
    ''' therefore fetched again by Oid into that unit of work rather than using the passed object.
    ''' If no shop matches, WebObchod stays Nothing. The type starts as Prebehlo, and nothing is
    ''' saved until Wrapper_Koniec commits.
    ''' </summary>
    Public Shared Function Wrapper_Start(ADE As AplikaciaDataEcosun, webZaznam As tWebObchod) As tWebObchodUdalost
        Dim uow = New UnitOfWorkEcoSun(ADE)
        Dim udalost = New tWebObchodUdalost(uow) With {
            .DatumSpustenia = Now,
            .WebObchod = (From w In New XPQuery(Of tWebObchod)(uow)
                Where w.Oid = webZaznam.Oid).FirstOrDefault,
            .Typ = eTypUdalosti.Prebehlo}
        Return udalost
    End Function

    ''' <summary>
    ''' Marks the run as finished with errors and appends "Logs: " plus the WebObchod.log path. A
    ''' space is added first only if Popis does not already end with one. Right keeps the end of the
    ''' path, so its file name survives truncation. For example, with a limit of 100 and 60
    ''' characters already used, only the last 40 characters of the path are appended.
    ''' </summary>
    Private Shared Sub Wrapper_NastavBolaChyba(udalost As tWebObchodUdalost)
        udalost.Typ = eTypUdalosti.PrebehloSChybou
        udalost.Popis += IIf((udalost.Popis.EndsWith(" ")), "", " ").ToString & "Logy: "
        udalost.Popis += Right(IO.Path.Combine(udalost.AplikaciaDataEcoSun.Cesty.LogDir, "WebObchod.log"), DajPopisMaxSize(udalost) - udalost.Popis.Length)
    End Sub

    ''' <summary>
    ''' A non-empty override replaces the default text. It is cut to the limit minus the length of
    ''' the current Popis, which is still the default text at this point. For example, a limit of
    ''' 100 and a 31-character default allow at most 69 characters of override.
    ''' </summary>
    Private Shared Sub Wrapper_ZmenDefaultPopis(udalost As tWebObchodUdalost, overrideDefaultPopisTymto As String)
        If overrideDefaultPopisTymto.IsNotEmpty() Then
            udalost.Popis = Left(overrideDefaultPopisTymto, DajPopisMaxSize(udalost) - udalost.Popis.Length)
        End If
    End Sub

    ''' <summary>
    ''' Reads the stored size limit of Popis from AplikaciaDataEcoSun, so the wrappers never build a
    ''' description longer than the column.
    ''' </summary>
    Private Shared Function DajPopisMaxSize(udalost As tWebObchodUdalost) As Integer
        Return udalost.AplikaciaDataEcoSun.GetMaxPropertySize(GetType(tWebObchodUdalost), NameOf(Popis), True)
    End Function

    ''' <summary>
    ''' Records a card export run. The count text becomes Popis unless an override is given, and the
    ''' log reference is added only when bolaChyba is True.
    ''' </summary>
    Public Shared Sub Wrapper_NastavVysledok_ExportKariet(udalost As tWebObchodUdalost, pocetExportovanych As Integer, bolaChyba As Boolean, Optional overrideDefaultPopisTymto As String = "")
        udalost.Popis = String.Format("Počet exportovaných položiek: {0}", pocetExportovanych)
        Wrapper_ZmenDefaultPopis(udalost, overrideDefaultPopisTymto)
        If bolaChyba Then
            Wrapper_NastavBolaChyba(udalost)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the card export, with the exported order-state count as the default
    ''' description.
    ''' </summary>
    Public Shared Sub Wrapper_NastavVysledok_ExportStavovObj(udalost As tWebObchodUdalost, pocetExportovanych As Integer, bolaChyba As Boolean, Optional overrideDefaultPopisTymto As String = "")
        udalost.Popis = String.Format("Počet exportovaných stavov obj.: {0}", pocetExportovanych)
        Wrapper_ZmenDefaultPopis(udalost, overrideDefaultPopisTymto)
        If bolaChyba Then
            Wrapper_NastavBolaChyba(udalost)
        End If
    End Sub

    ''' <summary>
    ''' Any shortfall counts as an error even when bolaChyba is False. For example, 7 of 10 gives
    ''' PocetDobrych 7, PocetChybnych 3, and the type PrebehloSChybou. The default text ends with a
    ''' space, so the log suffix is appended without an extra one.
    ''' </summary>
    Public Shared Sub Wrapper_NastavVysledok_ImportObj(udalost As tWebObchodUdalost, pocetNaimportovanych As Integer, pocetCelkom As Integer, bolaChyba As Boolean, Optional overrideDefaultPopisTymto As String = "")
        Dim pocetNeuspesne As Integer = pocetCelkom - pocetNaimportovanych
        udalost.PocetDobrych = pocetNaimportovanych
        udalost.PocetChybnych = pocetNeuspesne
        udalost.Popis = String.Format("Úspešne naimportovaných: {0} z {1}. ", pocetNaimportovanych, pocetCelkom)
        Wrapper_ZmenDefaultPopis(udalost, overrideDefaultPopisTymto)
        If bolaChyba OrElse pocetCelkom <> pocetNaimportovanych Then
            Wrapper_NastavBolaChyba(udalost)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence again, with the exported organization count as the default description.
    ''' </summary>
    Public Shared Sub Wrapper_NastavVysledok_ExportOrg(udalost As tWebObchodUdalost, pocetExportovanych As Integer, bolaChyba As Boolean, Optional overrideDefaultPopisTymto As String = "")
        udalost.Popis = String.Format("Počet exportovaných organizácií: {0}", pocetExportovanych)
        Wrapper_ZmenDefaultPopis(udalost, overrideDefaultPopisTymto)
        If bolaChyba Then
            Wrapper_NastavBolaChyba(udalost)
        End If
    End Sub

    ''' <summary>
    ''' Must be the last call of a run. It stamps the end time and commits the event's own unit of
    ''' work; without it the event is never saved.
    ''' </summary>
    Public Shared Sub Wrapper_Koniec(udalost As tWebObchodUdalost)
        udalost.DatumUkoncenia = Now
        udalost.Uow.CommitChanges()
    End Sub
End Class
