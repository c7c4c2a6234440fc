' Defines a factory for an empty attachment reference and several settings classes used with
' Peppol documents: general parameters with validation switches, optional export fields, settings
' for importing a received document, and Slovak identity and tax context data. The settings
' classes are plain data holders. The one exception is VlastnaMenaKod, which reads the home
' currency code through ADE, so ADE must be assigned before that property is read. Members marked
' JsonIgnore hold working state and are left out of Newtonsoft JSON serialization, while the other
' instance fields of the export options are serialized.
Partial Public Class Peppol
    Inherits PeppolBase

    ''' <summary>
    ''' Creates ID, Attachment and both Attachment children up front, so callers can assign nested
    ''' values without null checks. No values are filled in.
    ''' </summary>
    Friend Shared Function DajNovyObjektInicializujStruktury_Priloha() As Peppol.PeppolBis3Document.PeppolAdditionalDocumentReference
        Dim oPriloha As New Peppol.PeppolBis3Document.PeppolAdditionalDocumentReference
        oPriloha.ID = New Peppol.PeppolBis3Document.PeppolAdditionalDocumentReference.PeppolAdditionalDocumentReferenceIDValue
        oPriloha.Attachment = New Peppol.PeppolBis3Document.PeppolAdditionalDocumentReference.PeppolAdditionalDocumentReferenceAttachment
        oPriloha.Attachment.ExternalReference = New Peppol.PeppolBis3Document.PeppolAdditionalDocumentReference.PeppolAdditionalDocumentReferenceAttachment.PeppolAdditionalDocumentReferenceAttachmentExternalReference
        oPriloha.Attachment.EmbeddedDocumentBinaryObject = New Peppol.PeppolBis3Document.PeppolAdditionalDocumentReference.PeppolAdditionalDocumentReferenceAttachment.PeppolAdditionalDocumentReferenceAttachmentEmbeddedDocumentBinaryObjectValue
        Return oPriloha
    End Function

    Public Class PeppolParams
        ''' <summary>
        ''' len na export, import v peppole vlastne nic neovlyvnuje
        ''' </summary>
        ''' <remarks></remarks>
        Public ADE As AplikaciaDataEcosun

        Public Logovat As Boolean = True

        Public ValidatePeppolStructure As Boolean = True

        Public ValidateSkZakon As Boolean = True

        Public ValidateEcosunPravidla As Boolean = True

        Public ReadOnly Property VlastnaMenaKod As String
            Get
                ' If ADE is Nothing, this chain throws a NullReferenceException. Nothing here
                ' guards against that.
                Return ADE.Nastavenia.Global.DomacaMena.KodMeny
            End Get
        End Property
    End Class

#Region "export sposoby"

    Public Class PeppolParamsExportVolitelnePolia
        Public PdfDokladu As Boolean = False

        ''' <summary>
        ''' As a Const this name is shared by all instances and is not part of the JSON state.
        ''' </summary>
        Public Const PdfDokladuPrilohaNazov As String = "PDF dokladu.pdf"
        Public PrilohyDokladu As Boolean = False

        Public CisloKarty As Boolean = True

        Public InformacnePolozky As Peppol.ePeppolExportInformacnychPoloziek = Peppol.ePeppolExportInformacnychPoloziek.PoznamkaHlavicky

        ''' <summary>
        ''' The JsonIgnore members below are working state, so a saved and reloaded options object
        ''' comes back without them.
        ''' </summary>
        <Newtonsoft.Json.JsonIgnore> Public KontrolaZmien As Boolean

        <Newtonsoft.Json.JsonIgnore> Public PovodnyFinancnyExport As Boolean

        <Newtonsoft.Json.JsonIgnore> Public PrilohyNaKontrolu As List(Of Guid)

        ''' <summary>
        ''' ReadOnly fixes only the reference. Each instance starts with its own empty list, which
        ''' callers fill by adding Guids.
        ''' </summary>
        <Newtonsoft.Json.JsonIgnore> Public ReadOnly ExportovanePrilohy As New List(Of Guid)
        <Newtonsoft.Json.JsonIgnore> Public ReadOnly ExportovanePolozky As New List(Of Guid)

    End Class
#End Region

    Public Class PeppolPrijatyDokladNastavenie
        Public Property Uow As UnitOfWorkEcoSun
        Public Property ImportDoVystavenych As Boolean
        Public Property TypPrijatejFaktury As tDokladTyp
        Public Property TypPrijatejPreddavkovejFaktury As tDokladTyp
        Public Property TypPrijatehoDobropisu As tDokladTyp
        Public Property OrganizaciaDodavatela As tOrganizacia
        Public Property EfakturaPrijata As tEfakturaPrijata
        ''' <summary>
        ''' Date.Now is taken when the settings object is constructed, not when the import runs, so
        ''' a reused instance keeps that earlier time.
        ''' </summary>
        Public Property DatumPrijatia As Date = Date.Now
        Public Property DatumUctovnehoPripadu As Date?
        Public Property Kurz As Decimal?
        Public Property KontrolovatPrijemcu As Boolean = True
        Public Property KontrolovatDuplicitu As Boolean = True
        Public Property NastavitInterneCislo As Boolean = True
        Public Property ToleranciaSumy As Decimal = 0.02D
        ''' <summary>
        ''' This is a read-only auto-property initialized once per instance. Messages are appended
        ''' to the list rather than the list being replaced.
        ''' </summary>
        Public ReadOnly Property InformacieImportu As New List(Of String)
        Public Property PredvolenaMernaJednotka As tMJ
        ''' <summary>
        ''' These lookup callbacks default to Nothing. Invoking one that was never assigned throws a
        ''' NullReferenceException.
        ''' </summary>
        Public Property DajMernuJednotku As Func(Of String, tMJ)                                            'UnitCode
        Public Property DajDphSadzbu As Func(Of String, Decimal, Date, tDphSadzba)                          'CategoryId, Percent, DPPMomentVznikuDane
        Public Property DajDphPlnenie As Func(Of String, Decimal, tDokladTyp, tDphPlnenie)                  'CategoryId, Percent, DPHKódTransakcie
        Public Property ZakladatKarty As Boolean
        Public Property ZakladatOrganizacie As Boolean
        Public Property KartyHladatPodlaCislaKartyPartnera As Boolean
        Public Property CielovySklad As tSklad
        Public Property PredvolenyKatalog As tKatalog
        Public Property NazovPolozkyPodlaXml As Boolean = True

        ''' <summary>
        ''' This defaults to Nothing like the lookup callbacks above. It receives the document, the
        ''' paid amount and a symbol.
        ''' </summary>
        Public Property SpracujUhradenuSumu As Action(Of tDokladPEVE, Decimal, String)       'Doklad, Uhradena Suma, Symbol

    End Class

    ''' <summary>
    ''' E-invoicing in Slovakia ... Implementation guide for Peppol's BIS Billing 3.0 
    ''' </summary>
    Public Class PeppolSkIdentita
        ''' <summary>
        ''' The nullable Boolean gives three states, so Nothing means the value was not determined,
        ''' which is distinct from False.
        ''' </summary>
        Public Property SlovenskyUcastnikPeppol As Boolean?
        Public Property IcDphPrePlnenie As String
        Public Property ICO As String
        Public Property DIC As String
        Public Property FormaPlusObchRegPlusZapis As String

    End Class

    Public Class PeppolSkKontext
        Public Property DruhDokladu As ePeppolSkDruhDokladu
        Public Property MiestoZdaneniaSk As Boolean?
        Public Property DodavatelJePlatitelDph As Boolean?
        Public Property Dodavatel As PeppolSkIdentita
        Public Property Odberatel As PeppolSkIdentita
        Public Property DatumDodaniaAleboPrijatiaPlatby As Date?
        Public Property DatumDanovejPovinnosti As Date?
        ''' <summary>
        ''' Unlike the nullable flags, this starts as False rather than Nothing.
        ''' </summary>
        Public Property ViacDatumovDanovejPovinnosti As Boolean = False
        ''' <summary>
        ''' The dictionary is not created by default and stays Nothing until a caller assigns one.
        ''' </summary>
        Public Property OcakavaneSadzbyRiadkov As Dictionary(Of String, Decimal)
        Public Property Samofakturacia As Boolean?

        Public Property DanNaZakladePrijatiaPlatby68d As Boolean?

        Public Property PovodnaFakturaObsahovalaText68d As Boolean?

        ''' <summary>
        ''' Neurcena is the starting value for both enum properties, here and for Lehota below.
        ''' </summary>
        Public Property Prirazka As ePeppolSkPrirazka = ePeppolSkPrirazka.Neurcena
        Public Property DanovyZastupca69a As Boolean?
        Public Property NovyDopravnyProstriedok As Boolean?
        Public Property PovinneTextySuVSlovencine As Boolean
        Public Property Lehota As ePeppolSkLehota = ePeppolSkLehota.Neurcena
        Public Property DatumUdalostiPreLehotu As Date?
        Public Property PovinnaEfaktura85o As Boolean?
        Public Property KontrolovatSkDorucovanie As Boolean

        ''' <summary>
        ''' Nullable like the other flags, so Nothing means undetermined. The number and date below
        ''' are optional companions with no defaults.
        ''' </summary>
        Public Property VerejneObstaravanie215 As Boolean?
        Public Property CisloVerejnehoObstaravania As String
        Public Property DatumDodatočnehoOznameniaOdberatela As Date?

    End Class


End Class
