' Holds persisted configuration for e-shop, carrier, SELVAVAN and eFaktúra integrations as one XPO
' persistent class, split into regions by service. Every property follows the same path. The
' getter returns a backing field, and the setter passes the property name, that field by
' reference, and the new value to the inherited SetPropertyValue. XPO then assigns the value,
' raises the change notification and marks the object modified, so the value reaches the database
' on the next save of its session. No setter here checks ranges, formats or links between
' settings. Storage rules come only from attributes: Size sets the column length,
' SizeAttribute.Unlimited gives an unbounded text column, and ValueConverter routes a value
' through a converter between memory and database.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class tNastaveniaOasisGlobal
    Inherits XpoEcoSun


#Region " Click, a.s."

    ''' <summary>
    ''' The three Click, a.s. credentials share one storage path. The ValueConverter attribute makes
    ''' XPO pass each value through the Encryption converter when writing to and reading from the
    ''' database, so code using this class sees the plain string while the column holds the
    ''' converted form. Size(50) limits the database column, not the assignment. The setter accepts
    ''' a longer string, and the limit only matters once the object is saved.
    ''' </summary>
    <ValueConverter(GetType(Encryption))>
    <Size(50)>
    <ShowInGrid(InGrid.Never Or InGrid.Insert)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ClickEshopIdProjektu", "ClickEshop - Id projektu")>
    Public Property ClickEshopIdProjektu As String
        Get
            ' By the time the object is loaded, XPO has already converted the stored value back,
            ' so the getter does no conversion of its own.
            Return _ClickEshopIdProjektu
        End Get
        Set(value As String)
            ' The first argument must spell the property name exactly, because XPO uses it for the
            ' change notification and for tracking which member was modified. The field is passed
            ' by reference so the base method can compare the old and new values and assign only
            ' when they differ. Re-setting an equal value therefore does not mark the object
            ' changed.
            SetPropertyValue(Of String)("ClickEshopIdProjektu", _ClickEshopIdProjektu, value)
        End Set
    End Property

    <ValueConverter(GetType(Encryption))>
    <Size(50)>
    <ShowInGrid(InGrid.Never Or InGrid.Insert)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ClickEshopMeno", "ClickEshop - Meno")>
    Public Property ClickEshopMeno As String
        Get
            Return _ClickEshopMeno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ClickEshopMeno", _ClickEshopMeno, value)
        End Set
    End Property

    ''' <summary>
    ''' Same converter, size and grid flags as the project id. The two InGrid values are combined
    ''' with Or, so the attribute carries both flags at once.
    ''' </summary>
    <ValueConverter(GetType(Encryption))>
    <Size(50)>
    <ShowInGrid(InGrid.Never Or InGrid.Insert)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ClickEshopHeslo", "ClickEshop - Heslo")>
    Public Property ClickEshopHeslo As String
        Get
            Return _ClickEshopHeslo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ClickEshopHeslo", _ClickEshopHeslo, value)
        End Set
    End Property
#End Region


#Region " GLS connect"

    ''' <summary>
    ''' Size(250) widens this column beyond XPO's default string length of 100. Nothing checks that
    ''' the value points to anything that exists.
    ''' </summary>
    <Size(250)>
    Public Property GLSConnectExe As String
        Get
            Return _gLSConnectExe
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("GLSConnectExe", _gLSConnectExe, value)
        End Set
    End Property

    ''' <summary>
    ''' A Boolean backing field starts as False in .NET, so a new settings object has this option
    ''' off until it is set.
    ''' </summary>
    Public Property GLSPriamoMDB As Boolean
        Get
            Return _gLSPriamoMDB
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GLSPriamoMDB", _gLSPriamoMDB, value)
        End Set
    End Property

    ''' <summary>
    ''' SizeAttribute.Unlimited maps to an unbounded text column, so this string has no length cap
    ''' in storage. Its content is not parsed or validated anywhere in this class.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property GLSStatySMS As String
        Get
            Return _gLSStatySMS
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("GLSStatySMS", _gLSStatySMS, value)
        End Set
    End Property

    ''' <summary>
    ''' Each carrier has its own automatic label printing flag, here and in the SDS, Calririo
    ''' and Kurier 123 regions. Changing one does not affect the others.
    ''' </summary>
    Public Property GLSAutomatickyTlacitStitky As Boolean
        Get
            Return _GLSAutomatickyTlacitStitky
        End Get
        Set(value As Boolean)
            ' Writes only its own field. Setting the GLS flag leaves the SDS, Calririo and Kurier
            ' 123 flags untouched.
            SetPropertyValue(Of Boolean)("GLSAutomatickyTlacitStitky", _GLSAutomatickyTlacitStitky, value)
        End Set
    End Property

#End Region

#Region " SDS"

    ''' <summary>
    ''' XPO stores an enum as its underlying integer by default. Renumbering or reordering members
    ''' of eSdsSluzba would change the meaning of rows already saved.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SdsSluzba", "SDS služba")>
    Public Property SdsSluzba As Data.eSdsSluzba
        Get
            Return _sdsSluzba
        End Get
        Set(value As Data.eSdsSluzba)
            SetPropertyValue(Of Data.eSdsSluzba)("SdsSluzba", _sdsSluzba, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(250), as for the GLS path above, allows values longer than the default 100 characters.
    ''' </summary>
    <Size(250)>
    Public Property SDSAdresar As String
        Get
            Return _sDSAdresar
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SDSAdresar", _sDSAdresar, value)
        End Set
    End Property

    Public Property SDSAutomatickyTlacitStitky As Boolean
        Get
            Return _SDSAutomatickyTlacitStitky
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SDSAutomatickyTlacitStitky", _SDSAutomatickyTlacitStitky, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(25) is narrower than XPO's default of 100. It applies to this user name and to the
    ''' password and sender ID below, and none of the three setters truncates a longer value before
    ''' saving.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SdsApiUzivatel", "SDS API užívateľ")>
    <Size(25)>
    Public Property SdsApiUzivatel As String
        Get
            Return _sdsApiUzivatel
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SdsApiUzivatel", _sdsApiUzivatel, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SdsApiHeslo", "SDS API heslo")>
    <Size(25)>
    Public Property SdsApiHeslo As String
        Get
            Return _sdsApiHeslo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SdsApiHeslo", _sdsApiHeslo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SdsApiSenderID", "SDS API ID odosielateľa")>
    <Size(25)>
    Public Property SdsApiSenderID As String
        Get
            Return _sdsApiSenderID
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SdsApiSenderID", _sdsApiSenderID, value)
        End Set
    End Property

    ''' <summary>
    ''' Declared without a Size attribute because the value is not a string. Assignment goes through
    ''' the same SetPropertyValue path, which compares the old and new values before storing.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SdsApiZvozovaAdresa", "SDS API zvozová adresa")>
    Public Property SdsApiZvozovaAdresa As tAdresa
        Get
            Return _sdsApiZvozovaAdresa
        End Get
        Set(value As tAdresa)
            SetPropertyValue(Of tAdresa)("SdsApiZvozovaAdresa", _sdsApiZvozovaAdresa, value)
        End Set
    End Property

#End Region

#Region " Calririo"

    ''' <summary>
    ''' Each Calririo option is its own column. No setter in this region reads or adjusts another
    ''' Calririo member, so every combination of flags is stored exactly as assigned.
    ''' </summary>
    Public Property CalririoAutomatickyTlacitStitky As Boolean
        Get
            Return _CalririoAutomatickyTlacitStitky
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("CalririoAutomatickyTlacitStitky", _CalririoAutomatickyTlacitStitky, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag is saved independently of CalririoAutomatickyTlacitStitky. Setting one does
    ''' not change the other.
    ''' </summary>
    Public Property CalririoTlacitStitkyNaJednuStranu As Boolean
        Get
            Return _CalririoTlacitStitkyNaJednuStranu
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("CalririoTlacitStitkyNaJednuStranu", _CalririoTlacitStitkyNaJednuStranu, value)
        End Set
    End Property

    ''' <summary>
    ''' Without a Size attribute, this key gets XPO's default string column of 100 characters, so a
    ''' longer key would not fit when saved.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CalririoAPIKey", "Calririo API key")>
    Public Property CalririoAPIKey As String
        Get
            Return _CalririoAPIKey
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CalririoAPIKey", _CalririoAPIKey, value)
        End Set
    End Property

    ''' <summary>
    ''' By its name, True here selects the demo side. That is the reverse of DPDUseProductionUrl and
    ''' ObrarelUseProductionUrl, where the name says True means production. A new object's default
    ''' False therefore means non-demo here but non-production for those two.
    ''' </summary>
    Public Property CalririoUseDemoUrl As Boolean
        Get
            Return _CalririoUseDemoUrl
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("CalririoUseDemoUrl", _CalririoUseDemoUrl, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as the enum's integer value, with the same caution about renumbering as SdsSluzba.
    ''' </summary>
    Public Property CalririoLabelFormat As eCalririoLabelFormat
        Get
            Return _CalririoLabelFormat
        End Get
        Set(value As eCalririoLabelFormat)
            SetPropertyValue(Of eCalririoLabelFormat)("CalririoLabelFormat", _CalririoLabelFormat, value)
        End Set
    End Property

    ''' <summary>
    ''' The e-mail, phone and SMS flags are three independent Booleans. Any mix, including all three
    ''' False, is saved without complaint.
    ''' </summary>
    Public Property CalririoNotifikaciaEmail As Boolean
        Get
            Return _calririoNotifikaciaEmail
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("CalririoNotifikaciaEmail", _calririoNotifikaciaEmail, value)
        End Set
    End Property

    Public Property CalririoNotifikaciaTelefon As Boolean
        Get
            Return _calririoNotifikaciaTelefon
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("CalririoNotifikaciaTelefon", _calririoNotifikaciaTelefon, value)
        End Set
    End Property

    Public Property CalririoNotifikaciaSMS As Boolean
        Get
            Return _calririoNotifikaciaSMS
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("CalririoNotifikaciaSMS", _calririoNotifikaciaSMS, value)
        End Set
    End Property

    ''' <summary>
    ''' No Size attribute, so this is limited to XPO's default of 100 characters.
    ''' </summary>
    Public Property CalririoPrednastavenyObal As String
        Get
            Return _calririoPrednastavenyObal
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CalririoPrednastavenyObal", _calririoPrednastavenyObal, value)
        End Set
    End Property


#End Region

#Region " SPS"

    ''' <summary>
    ''' Size(250) matches the SDS and UPS directory columns.
    ''' </summary>
    <Size(250)>
    Public Property SPSAdresar As String
        Get
            Return _sPSAdresar
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SPSAdresar", _sPSAdresar, value)
        End Set
    End Property

#End Region

#Region "UPS"

    ''' <summary>
    ''' Size(250) gives room beyond the default 100 characters.
    ''' </summary>
    <Size(250)>
    Public Property UPSAdresar As String
        Get
            Return _uPSAdresar
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("UPSAdresar", _uPSAdresar, value)
        End Set
    End Property

    ''' <summary>
    ''' The two sender IDs are separate columns with the default 100-character limit. Setting one
    ''' never copies into the other.
    ''' </summary>
    Public Property UPSOdosielatelID1 As String
        Get
            Return _uPSOdosielatelID1
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("UPSOdosielatelID1", _uPSOdosielatelID1, value)
        End Set
    End Property

    Public Property UPSOdosielatelID2 As String
        Get
            Return _uPSOdosielatelID2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("UPSOdosielatelID2", _uPSOdosielatelID2, value)
        End Set
    End Property

    ''' <summary>
    ''' UPS and DPD each keep their own tPripojenieFTP value in separate fields, so changing the UPS
    ''' setting does not affect DPDPripojenieFTP.
    ''' </summary>
    Public Property UPSPripojenieFTP As tPripojenieFTP
        Get
            Return _uPSPripojenieFTP
        End Get
        Set(value As tPripojenieFTP)
            SetPropertyValue(Of tPripojenieFTP)("UPSPripojenieFTP", _uPSPripojenieFTP, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal holds exact base-10 amounts, with no binary rounding. The setter accepts zero or
    ''' negative values without checks, and the same holds for UPSpoistkaZahranicna.
    ''' </summary>
    Public Property UPSpoistkaTuzemska As Decimal
        Get
            Return _uPSpoistkaTuzemska
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("UPSpoistkaTuzemska", _uPSpoistkaTuzemska, value)
        End Set
    End Property

    Public Property UPSpoistkaZahranicna As Decimal
        Get
            Return _uPSpoistkaZahranicna
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("UPSpoistkaZahranicna", _uPSpoistkaZahranicna, value)
        End Set
    End Property
#End Region

#Region " DPD"

    ''' <summary>
    ''' Size(100) equals XPO's default string length but states the limit explicitly for the DPD
    ''' identifiers.
    ''' </summary>
    <Size(100)>
    Public Property DPDClientKey As String
        Get
            Return _dPDClientKey
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DPDClientKey", _dPDClientKey, value)
        End Set
    End Property

    <Size(100)>
    Public Property DPDClientEmail As String
        Get
            Return _dPDClientEmail
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DPDClientEmail", _dPDClientEmail, value)
        End Set
    End Property

    <Size(100)>
    Public Property DPDAddressSenderId As String
        Get
            Return _dPDAddressSenderId
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DPDAddressSenderId", _dPDAddressSenderId, value)
        End Set
    End Property

    <Size(100)>
    Public Property DPDDelisId As String
        Get
            Return _dPDDelisId
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DPDDelisId", _dPDDelisId, value)
        End Set
    End Property

    ''' <summary>
    ''' Starts as False on a new object, so production has to be chosen explicitly by setting this
    ''' to True.
    ''' </summary>
    Public Property DPDUseProductionUrl As Boolean
        Get
            Return _dPDUseProductionUrl
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DPDUseProductionUrl", _dPDUseProductionUrl, value)
        End Set
    End Property

    ''' <summary>
    ''' Obsolete only produces compiler warnings for code that uses it. The property keeps its
    ''' backing field and persists like any other, so old values remain readable.
    ''' </summary>
    <Obsolete("prehodené na DpdBankAccountsIds pre možnosť používať viacero účtov a rovnakým spôsobom ako adresy")>
    Public Property DpdBankAccountId As Integer
        Get
            Return _dpdBankAccountId
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("DpdBankAccountId", _dpdBankAccountId, value)
        End Set
    End Property

    ''' <summary>
    ''' No Size attribute, so the whole string, however many identifiers it holds, must fit XPO's
    ''' default 100-character column.
    ''' </summary>
    Public Property DpdBankAccountsIds As String
        Get
            Return _dpdBankAccountsIds
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DpdBankAccountsIds", _dpdBankAccountsIds, value)
        End Set
    End Property

    ''' <summary>
    ''' Independent of UPSPripojenieFTP. Assigning here touches only the DPD field.
    ''' </summary>
    Public Property DPDPripojenieFTP As tPripojenieFTP
        Get
            Return _dpdPripojenieFTP
        End Get
        Set(value As tPripojenieFTP)
            SetPropertyValue(Of tPripojenieFTP)("DPDPripojenieFTP", _dpdPripojenieFTP, value)
        End Set
    End Property

    ''' <summary>
    ''' DateTime is a value type and cannot be Nothing, so a never-set state shows up as a date
    ''' value rather than a null. Code reading this must compare against a date instead of testing
    ''' for null.
    ''' </summary>
    Public Property DpdDataSynchronizovane As DateTime
        Get
            Return _dpdDataSynchronizovane
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("DpdDataSynchronizovane", _dpdDataSynchronizovane, value)
        End Set
    End Property


#End Region

#Region " Kurier 123"

    ''' <summary>
    ''' Kurier 123 keeps two parallel sets of settings, one plain and one suffixed CZ. Each member
    ''' is its own column, and no setter copies a value across the pair.
    ''' </summary>
    Public Property Kurier123AddressSenderId As Integer
        Get
            Return _kurier123AddressSenderId
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Kurier123AddressSenderId", _kurier123AddressSenderId, value)
        End Set
    End Property

    Public Property Kurier123AddressSenderIdCZ As Integer
        Get
            Return _kurier123AddressSenderIdCZ
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Kurier123AddressSenderIdCZ", _kurier123AddressSenderIdCZ, value)
        End Set
    End Property

    ''' <summary>
    ''' Username and password, in both variants, use Size(100). That is the same as the default, but
    ''' here it is declared explicitly.
    ''' </summary>
    <Size(100)>
    Public Property Kurier123Username As String
        Get
            Return _kurier123Username
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Kurier123Username", _kurier123Username, value)
        End Set
    End Property

    <Size(100)>
    Public Property Kurier123UsernameCZ As String
        Get
            Return _kurier123UsernameCZ
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Kurier123UsernameCZ", _kurier123UsernameCZ, value)
        End Set
    End Property

    <Size(100)>
    Public Property Kurier123Password As String
        Get
            Return _kurier123Password
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Kurier123Password", _kurier123Password, value)
        End Set
    End Property

    <Size(100)>
    Public Property Kurier123PasswordCZ As String
        Get
            Return _kurier123PasswordCZ
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Kurier123PasswordCZ", _kurier123PasswordCZ, value)
        End Set
    End Property

    ''' <summary>
    ''' The Kurier 123 Boolean flags all start False and are stored independently of each other.
    ''' </summary>
    Public Property Kurier123PosielatIban As Boolean
        Get
            Return _kurier123PosielatIban
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Kurier123PosielatIban", _kurier123PosielatIban, value)
        End Set
    End Property

    Public Property Kurier123AutomatickyTlacitStitky As Boolean
        Get
            Return _kurier123AutomatickyTlacitStitky
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Kurier123AutomatickyTlacitStitky", _kurier123AutomatickyTlacitStitky, value)
        End Set
    End Property

    Public Property Kurier123SlovenskeApiPreCZ As Boolean
        Get
            Return _kurier123SlovenskeApiPreCZ
        End Get
        Set(value As Boolean)
            ' Writes only this flag. The CZ username, password and sender id keep their values
            ' whichever way it is set.
            SetPropertyValue(Of Boolean)("Kurier123SlovenskeApiPreCZ", _kurier123SlovenskeApiPreCZ, value)
        End Set
    End Property

#End Region

#Region " OBRAREL - využívame v Eshope"

    ''' <summary>
    ''' API kľúč používán pre  napojenie na  SELVAVAN
    ''' </summary>
    <Size(100)>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalSelvaVanKluc", "EcoSunDataRes", "Napojenie na SELVAVAN - API kľúč")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SelvaVanKluc", "API kľúč")>
    Public Property SelvaVanKluc As String
        Get
            Return _selvaVanKluc
        End Get
        Set(value As String)
            ' Size(100) applies to this key and to the name, password and partner ID in this
            ' region, each stored in its own column.
            SetPropertyValue(Of String)("SelvaVanKluc", _selvaVanKluc, value)
        End Set
    End Property

    ''' <summary>
    ''' meno používané pre  napojenie na  SELVAVAN
    ''' </summary>
    <Size(100)>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalObrarelMeno", "EcoSunDataRes", "Napojenie na SELVAVAN - Meno")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ObrarelMeno", "Meno")>
    Public Property ObrarelMeno As String
        Get
            Return _obrarelMeno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ObrarelMeno", _obrarelMeno, value)
        End Set
    End Property

    ''' <summary>
    ''' heslo používané pre  napojenie na  SELVAVAN
    ''' </summary>
    <Size(100)>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalObrarelHeslo", "EcoSunDataRes", "Napojenie na SELVAVAN - Heslo")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ObrarelHeslo", "Heslo")>
    Public Property ObrarelHeslo As String
        Get
            Return _obrarelHeslo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ObrarelHeslo", _obrarelHeslo, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a string of up to 100 characters rather than a number, so any formatting of the ID
    ''' is kept as entered.
    ''' </summary>
    <Size(100)>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalObrarelIdPartnera", "EcoSunDataRes", "Napojenie na SELVAVAN - ID partnera")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ObrarelIdPartnera", "ID partnera")>
    Public Property ObrarelIdPartnera As String
        Get
            Return _obrarelIdPartnera
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ObrarelIdPartnera", _obrarelIdPartnera, value)
        End Set
    End Property

    ''' <summary>
    ''' Per its description, False leaves the connection on the OBRAREL test API. Only True
    ''' switches to the production service.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalObrarelUseProductionUrl", "EcoSunDataRes", "Napojiť na produkčnú SELVAVAN službu (inak je OASIS napojený na testovacie API)")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ObrarelUseProductionUrl", "Napojiť na produkčné SELVAVAN")>
    Public Property ObrarelUseProductionUrl As Boolean
        Get
            Return _obrarelUseProductionUrl
        End Get
        Set(value As Boolean)
            ' Only the flag is stored. No URL is chosen or switched inside this class when the
            ' value changes.
            SetPropertyValue(Of Boolean)("ObrarelUseProductionUrl", _obrarelUseProductionUrl, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(255) gives the address more room than the 100-character default used by the other
    ''' fields in this region.
    ''' </summary>
    <Size(255)>
    <DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalObrarelObneDorTestUrl", "EcoSunDataRes", "Adresa / URL ObneDor SELVAVAN")>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ObrarelObneDorTestUrl", "Adresa ObneDor SELVAVAN")>
    Public Property ObrarelObneDorTestUrl As String
        Get
            Return _obrarelObneDorTestUrl
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ObrarelObneDorTestUrl", _obrarelObneDorTestUrl, value)
        End Set
    End Property


#End Region

#Region " eFaktury"

    ''' <summary>
    ''' Efaktura, eFakturyOdosielat and eFakturyPrijimat are separate flags. No setter requires
    ''' Efaktura to be True before sending or receiving is enabled, so any combination can be saved.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "Efaktura", "eFaktúra")>
    Public Property Efaktura As Boolean
        Get
            Return _efaktura
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Efaktura", _efaktura, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturyOdosielat", "Odosielať eFaktúry")>
    Public Property eFakturyOdosielat As Boolean
        Get
            Return _eFakturyOdosielat
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("eFakturyOdosielat", _eFakturyOdosielat, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturyPrijimat", "Prijímať eFaktúry")>
    Public Property eFakturyPrijimat As Boolean
        Get
            Return _eFakturyPrijimat
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("eFakturyPrijimat", _eFakturyPrijimat, value)
        End Set
    End Property

    ''' <summary>
    ''' Assigned through the same SetPropertyValue path as the scalar settings. Nothing here checks
    ''' which tWfsTyp value is chosen.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaTypSchvalovania", "Predvolený typ schvaľovania eFaktúr")>
    Public Property eFakturaTypSchvalovania As tWfsTyp
        Get
            Return _eFakturaTypSchvalovania
        End Get
        Set(value As tWfsTyp)
            SetPropertyValue(Of tWfsTyp)("eFakturaTypSchvalovania", _eFakturaTypSchvalovania, value)
        End Set
    End Property

    ''' <summary>
    ''' An unbounded text column, so any number of addresses fit. The string is stored exactly as
    ''' given, with no splitting or address validation here.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaNotifikacneMaily", "Notifikačné e-maily pre prijaté eFaktúry")>
    Public Property eFakturaNotifikacneMaily As String
        Get
            Return _eFakturaNotifikacneMaily
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("eFakturaNotifikacneMaily", _eFakturaNotifikacneMaily, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, so zero or negative minute counts are accepted without rejection or
    ''' clamping.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaNotifikaciaIntervalMinut", "Upozornenie na prijaté eFaktúry - interval v minútach")>
    Public Property eFakturaNotifikaciaIntervalMinut As Integer
        Get
            Return _eFakturaNotifikaciaIntervalMinut
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("eFakturaNotifikaciaIntervalMinut", _eFakturaNotifikaciaIntervalMinut, value)
        End Set
    End Property

    ''' <summary>
    ''' The invoice-type codes use Size(100). Both this code and the advance-invoice code are kept
    ''' as free text, with no lookup against existing types in this class.
    ''' </summary>
    <Size(100)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoImportTypFaKod", "Automatický import eFaktúr - kód typu došlej faktúry")>
    Public Property eFakturaAutoImportTypFaKod As String
        Get
            Return _eFakturaAutoImportTypFaKod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("eFakturaAutoImportTypFaKod", _eFakturaAutoImportTypFaKod, value)
        End Set
    End Property

    <Size(100)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoImportTypPreddavkovejFaKod", "Automatický import eFaktúr - kód typu došlej preddavkovej faktúry")>
    Public Property eFakturaAutoImportTypPreddavkovejFaKod As String
        Get
            Return _eFakturaAutoImportTypPreddavkovejFaKod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("eFakturaAutoImportTypPreddavkovejFaKod", _eFakturaAutoImportTypPreddavkovejFaKod, value)
        End Set
    End Property

    ''' <summary>
    ''' Two independent import options. Creating cards and looking them up by the partner's card
    ''' number can each be on or off regardless of the other.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoImportZakladatKarty", "Automatický import eFaktúr - zakladať karty")>
    Public Property eFakturaAutoImportZakladatKarty As Boolean
        Get
            Return _eFakturaAutoImportZakladatKarty
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("eFakturaAutoImportZakladatKarty", _eFakturaAutoImportZakladatKarty, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoImportKartyHladatPodlaCislaKartyPartnera", "Automatický import eFaktúr - karty hľadať podľa čísla karty partnera")>
    Public Property eFakturaAutoImportKartyHladatPodlaCislaKartyPartnera As Boolean
        Get
            Return _eFakturaAutoImportKartyHladatPodlaCislaKartyPartnera
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("eFakturaAutoImportKartyHladatPodlaCislaKartyPartnera", _eFakturaAutoImportKartyHladatPodlaCislaKartyPartnera, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept as a String of at most 20 characters rather than an Integer, so leading zeros survive
    ''' storage. For example, "007" stays "007" instead of becoming 7.
    ''' </summary>
    <Size(20)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoImportCielovySkladCislo", "Automatický import eFaktúr - číslo cieľového skladu")>
    Public Property eFakturaAutoImportCielovySkladCislo As String
        Get
            Return _eFakturaAutoImportCielovySkladCislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("eFakturaAutoImportCielovySkladCislo", _eFakturaAutoImportCielovySkladCislo, value)
        End Set
    End Property

    ''' <summary>
    ''' Same Size(20) string rule as the target number above. It is stored separately, so the two
    ''' can differ.
    ''' </summary>
    <Size(20)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoImportPredvolenaKartaSkladCislo", "Automatický import eFaktúr - sklad predvolenej karty")>
    Public Property eFakturaAutoImportPredvolenaKartaSkladCislo As String
        Get
            Return _eFakturaAutoImportPredvolenaKartaSkladCislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("eFakturaAutoImportPredvolenaKartaSkladCislo", _eFakturaAutoImportPredvolenaKartaSkladCislo, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(100) string. Combined with the number above, it identifies a default card by its stored
    ''' text, with no existence check here.
    ''' </summary>
    <Size(100)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoImportPredvolenaKartaKatalogCislo", "Automatický import eFaktúr - katalógové číslo predvolenej karty")>
    Public Property eFakturaAutoImportPredvolenaKartaKatalogCislo As String
        Get
            Return _eFakturaAutoImportPredvolenaKartaKatalogCislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("eFakturaAutoImportPredvolenaKartaKatalogCislo", _eFakturaAutoImportPredvolenaKartaKatalogCislo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoImportNazovPolozkyPodlaXml", "Automatický import eFaktúr - názov položky podľa XML")>
    Public Property eFakturaAutoImportNazovPolozkyPodlaXml As Boolean
        Get
            Return _eFakturaAutoImportNazovPolozkyPodlaXml
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("eFakturaAutoImportNazovPolozkyPodlaXml", _eFakturaAutoImportNazovPolozkyPodlaXml, value)
        End Set
    End Property

    ''' <summary>
    ''' Receiving and importing are independent flags. Importing can be on while receiving is off,
    ''' because neither setter touches the other.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoPrijimat", "Automatické spracovanie eFaktúr - prijímať nové eFaktúry")>
    Public Property eFakturaAutoPrijimat As Boolean
        Get
            Return _eFakturaAutoPrijimat
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("eFakturaAutoPrijimat", _eFakturaAutoPrijimat, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoImportovat", "Automatické spracovanie eFaktúr - importovať prijaté eFaktúry")>
    Public Property eFakturaAutoImportovat As Boolean
        Get
            Return _eFakturaAutoImportovat
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("eFakturaAutoImportovat", _eFakturaAutoImportovat, value)
        End Set
    End Property

    ''' <summary>
    ''' A separate interval from eFakturaNotifikaciaIntervalMinut, stored without a range check. A
    ''' value of 0 is saved as 0.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoPrijatieImportIntervalMinut", "Automatické prijatie a import eFaktúr - interval v minútach")>
    Public Property eFakturaAutoPrijatieImportIntervalMinut As Integer
        Get
            Return _eFakturaAutoPrijatieImportIntervalMinut
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("eFakturaAutoPrijatieImportIntervalMinut", _eFakturaAutoPrijatieImportIntervalMinut, value)
        End Set
    End Property

    ''' <summary>
    ''' Ordinary and advance invoices have separate send flags, so turning on one leaves the other
    ''' as it was.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoOdosielanieFaktury", "Automatické odosielanie eFaktúr - vystavené faktúry")>
    Public Property eFakturaAutoOdosielanieFaktury As Boolean
        Get
            Return _eFakturaAutoOdosielanieFaktury
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("eFakturaAutoOdosielanieFaktury", _eFakturaAutoOdosielanieFaktury, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoOdosielaniePreddavkoveFaktury", "Automatické odosielanie eFaktúr - vystavené preddavkové faktúry")>
    Public Property eFakturaAutoOdosielaniePreddavkoveFaktury As Boolean
        Get
            Return _eFakturaAutoOdosielaniePreddavkoveFaktury
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("eFakturaAutoOdosielaniePreddavkoveFaktury", _eFakturaAutoOdosielaniePreddavkoveFaktury, value)
        End Set
    End Property

    ''' <summary>
    ''' rozsah dní, ktoré sa berú do úvahy pri automatickom odosielaní faktúr -  vrátane dnešného dátumu
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoOdosielaniePocetDni", "Automatické odosielanie eFaktúr - počet dní vrátane dneška")>
    Public Property eFakturaAutoOdosielaniePocetDni As Integer
        Get
            ' Stored as given, without a range check. Going by the summary's rule that today is
            ' included, a value of 1 covers today alone, and 0 or a negative value is saved
            ' unchanged.
            Return _eFakturaAutoOdosielaniePocetDni
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("eFakturaAutoOdosielaniePocetDni", _eFakturaAutoOdosielaniePocetDni, value)
        End Set
    End Property

    ''' <summary>
    ''' Či po priradení dátumu vystavenia tabuľkovou operáciou na faktúre sa posúva aj dátum splatnosti 
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "eFakturaAutoOdosielaniePosunutSplatnost", "Automatické odosielanie eFaktúr - posunúť splatnosť po prepísaní dátumu vystavenia")>
    Public Property eFakturaAutoOdosielaniePosunutSplatnost As Boolean
        Get
            Return _eFakturaAutoOdosielaniePosunutSplatnost
        End Get
        Set(value As Boolean)
            ' Only the flag is persisted. No due date is moved inside this class when the value
            ' changes.
            SetPropertyValue(Of Boolean)("eFakturaAutoOdosielaniePosunutSplatnost", _eFakturaAutoOdosielaniePosunutSplatnost, value)
        End Set
    End Property

#End Region
End Class
