' Stores one user's settings as an XPO persistent record: the owning user, a warehouse, a set of
' Boolean switches, price-change limits and several text lists. HladanieOdbyt and HladanieNakup
' hold a search order as text, and numbered read-only slots parse it lazily into enum values.
' Writing either string clears its own private loaded flag, so the next slot read parses the new
' text. The PovoleneTypy* strings are comma-separated GUIDs. DajOidPovolenychTypovDokladu picks
' the one that matches an eTpoh kind and parses it, and DajCriteriaPrePovoleneTypyDokladu wraps
' the result in an XPO In criterion that callers can use to filter queries.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.ecoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("NastaveniaOasisUzivatel", "NastaveniaOasisUzivatel")>
<ZachovatPriCisteni(eZachovat.ano)>
Public Class tNastaveniaOasisUzivatel
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Hands the unit of work to the base class, which binds this record to that session so
    ''' property changes are tracked and saved there.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Owning user of these settings. Indexed makes XPO create a database index on the reference
    ''' column, which speeds up finding the record for a given user. Every setter in this class goes
    ''' through SetPropertyValue, which stores the value in the backing field and raises XPO's
    ''' change notification. Writing a backing field directly would skip that notification, so XPO
    ''' would not see the object as changed.
    ''' </summary>
    <IndexedAttribute()>
    <DXDisplayName(GetType(tNastaveniaOasisUzivatel), "EcoSunDataRes", "Uzivatel", "Užívateľ")>
    <Nekopirovat>
    Public Property Uzivatel As tUzivatelBase
        Get
            Return _uzivatel
        End Get
        Set(newValue As tUzivatelBase)
            SetPropertyValue("Uzivatel", _uzivatel, newValue)
        End Set
    End Property
    ''' <summary>
    ''' Persistent reference to a warehouse record. XPO stores it as the key of the referenced
    ''' tSklad, and the value may be Nothing.
    ''' </summary>
    Public Property Sklad As tSklad
        Get
            Return _sklad
        End Get
        Set(newValue As tSklad)
            SetPropertyValue("Sklad", _sklad, newValue)
        End Set
    End Property
    ''' <summary>
    ''' SizeAttribute.Unlimited maps this column to the database's unbounded text type instead of
    ''' XPO's default 100-character string column, so a long list is not cut off.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property PovoleneSklady As String
        Get
            Return _povoleneSklady
        End Get
        Set(newValue As String)
            SetPropertyValue("PovoleneSklady", _povoleneSklady, newValue)
        End Set
    End Property
    ''' <summary>
    ''' Boolean switch. Like the other switches below, it is stored as-is, and no code in this class
    ''' reads it.
    ''' </summary>
    Public Property FiltrovatTypyPodlaHS As Boolean
        Get
            Return _filtrovatTypyPodlaHS
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("FiltrovatTypyPodlaHS", _filtrovatTypyPodlaHS, newValue)
        End Set
    End Property

    ''' <summary>
    ''' Default search order for sales, passed to the parsing helper together with the raw
    ''' HladanieOdbyt text. It has five semicolon-separated entries to go with the five sales slots.
    ''' Their leading numbers 0 to 4 are the integer values of Ean, Cmat, Nazov, PLU and
    ''' KatalogoveCislo in eAkoHladatOdbyt.
    ''' </summary>
    Public Const constDefaultHladanieOdbyt As String = "0-1;1-1;2-1;3-1;4-0"
    ''' <summary>
    ''' Purchase counterpart with four entries for the four purchase slots. Here 0 to 3 are Ean,
    ''' Cmat, Nazov and KatalogoveCislo in eAkoHladatNakup, which has no PLU member.
    ''' </summary>
    Public Const constDefaultHladanieNakup As String = "0-1;1-1;2-1;3-1"

    ''' <summary>
    ''' Raw sales search configuration, limited to 100 characters in the database. After
    ''' SetPropertyValue runs, the setter puts HladanieNacitaneOdbyt back to False, even when the
    ''' value did not change. The slots HladanieOdbyt1 to HladanieOdbyt5 are therefore rebuilt from
    ''' the current text on their next read instead of keeping an earlier order.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisUzivatel), "EcoSunDataRes", "HladanieOdbyt", "Hľadanie")>
    <Size(100)>
    Public Property HladanieOdbyt As String
        Get
            Return _hladanieOdbyt
        End Get
        Set(newValue As String)
            SetPropertyValue("HladanieOdbyt", _hladanieOdbyt, newValue)
            Me.HladanieNacitaneOdbyt = False
        End Set
    End Property

    ''' <summary>
    ''' First sales slot. NonPersistent stops XPO from creating a column for it, so only the raw
    ''' HladanieOdbyt text is stored. All five sales slot getters share one lazy step and then
    ''' return their own numbered backing field.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property HladanieOdbyt1 As eAkoHladatOdbyt
        Get
            ' Runs the parse only while the flag is False. Until it runs, every slot returns
            ' Nedefinovane from its field initializer. The helper receives the raw string, this
            ' object, the prefix "_hladanieOdbyt", the enum type, the default string and the flag.
            ' That prefix matches the names of the numbered backing fields the getters return, so
            ' keep the two in step when renaming.
            If Not Me.HladanieNacitaneOdbyt Then
                DataSpolFun.HladanieNastavProperties(Me.HladanieOdbyt, Me, "_hladanieOdbyt", GetType(eAkoHladatOdbyt),
                                            constDefaultHladanieOdbyt, Me.HladanieNacitaneOdbyt)
            End If
            Return _hladanieOdbyt1
        End Get
    End Property
    ''' <summary>
    ''' Second sales slot. It uses the same lazy load as the first and returns _hladanieOdbyt2, so
    ''' reading slots in any order gives the same result.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property HladanieOdbyt2 As eAkoHladatOdbyt
        Get
            If Not Me.HladanieNacitaneOdbyt Then
                DataSpolFun.HladanieNastavProperties(Me.HladanieOdbyt, Me, "_hladanieOdbyt", GetType(eAkoHladatOdbyt),
                                            constDefaultHladanieOdbyt, Me.HladanieNacitaneOdbyt)
            End If
            Return _hladanieOdbyt2
        End Get
    End Property
    ''' <summary>
    ''' Third sales slot. It uses the same lazy load and returns _hladanieOdbyt3.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property HladanieOdbyt3 As eAkoHladatOdbyt
        Get
            If Not Me.HladanieNacitaneOdbyt Then
                DataSpolFun.HladanieNastavProperties(Me.HladanieOdbyt, Me, "_hladanieOdbyt", GetType(eAkoHladatOdbyt),
                                            constDefaultHladanieOdbyt, Me.HladanieNacitaneOdbyt)
            End If
            Return _hladanieOdbyt3
        End Get
    End Property
    ''' <summary>
    ''' Fourth sales slot, returning _hladanieOdbyt4 after the shared lazy load.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property HladanieOdbyt4 As eAkoHladatOdbyt
        Get
            If Not Me.HladanieNacitaneOdbyt Then
                DataSpolFun.HladanieNastavProperties(Me.HladanieOdbyt, Me, "_hladanieOdbyt", GetType(eAkoHladatOdbyt),
                                            constDefaultHladanieOdbyt, Me.HladanieNacitaneOdbyt)
            End If
            Return _hladanieOdbyt4
        End Get
    End Property
    ''' <summary>
    ''' Fifth sales slot. Only the sales configuration has a fifth slot, which matches the fifth
    ''' entry of constDefaultHladanieOdbyt.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property HladanieOdbyt5 As eAkoHladatOdbyt
        Get
            If Not Me.HladanieNacitaneOdbyt Then
                DataSpolFun.HladanieNastavProperties(Me.HladanieOdbyt, Me, "_hladanieOdbyt", GetType(eAkoHladatOdbyt),
                                            constDefaultHladanieOdbyt, Me.HladanieNacitaneOdbyt)
            End If
            Return _hladanieOdbyt5
        End Get
    End Property

    ''' <summary>
    ''' Purchase counterpart of HladanieOdbyt. It clears only HladanieNacitaneNakup, so changing the
    ''' purchase order never forces the sales slots to be parsed again, and the reverse holds too.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisUzivatel), "EcoSunDataRes", "HladanieNakup", "Hľadanie")>
    <Size(100)>
    Public Property HladanieNakup As String
        Get
            Return _hladanieNakup
        End Get
        Set(newValue As String)
            SetPropertyValue("HladanieNakup", _hladanieNakup, newValue)
            Me.HladanieNacitaneNakup = False
        End Set
    End Property

    ''' <summary>
    ''' First of four purchase slots. They work like the sales slots but parse against
    ''' eAkoHladatNakup with constDefaultHladanieNakup, and they return _hladanieNakup1 to
    ''' _hladanieNakup4.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property HladanieNakup1 As eAkoHladatNakup
        Get
            If Not Me.HladanieNacitaneNakup Then
                DataSpolFun.HladanieNastavProperties(Me.HladanieNakup, Me, "_hladanieNakup", GetType(eAkoHladatNakup),
                                            constDefaultHladanieNakup, Me.HladanieNacitaneNakup)
            End If
            Return _hladanieNakup1
        End Get
    End Property
    ''' <summary>
    ''' Second purchase slot. It uses the same lazy load and returns _hladanieNakup2.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property HladanieNakup2 As eAkoHladatNakup
        Get
            If Not Me.HladanieNacitaneNakup Then
                DataSpolFun.HladanieNastavProperties(Me.HladanieNakup, Me, "_hladanieNakup", GetType(eAkoHladatNakup),
                                            constDefaultHladanieNakup, Me.HladanieNacitaneNakup)
            End If
            Return _hladanieNakup2
        End Get
    End Property
    ''' <summary>
    ''' Third purchase slot, returning _hladanieNakup3.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property HladanieNakup3 As eAkoHladatNakup
        Get
            If Not Me.HladanieNacitaneNakup Then
                DataSpolFun.HladanieNastavProperties(Me.HladanieNakup, Me, "_hladanieNakup", GetType(eAkoHladatNakup),
                                            constDefaultHladanieNakup, Me.HladanieNacitaneNakup)
            End If
            Return _hladanieNakup3
        End Get
    End Property
    ''' <summary>
    ''' Fourth and last purchase slot. The purchase configuration has no fifth slot.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property HladanieNakup4 As eAkoHladatNakup
        Get
            If Not Me.HladanieNacitaneNakup Then
                DataSpolFun.HladanieNastavProperties(Me.HladanieNakup, Me, "_hladanieNakup", GetType(eAkoHladatNakup),
                                            constDefaultHladanieNakup, Me.HladanieNacitaneNakup)
            End If
            Return _hladanieNakup4
        End Get
    End Property


    ''' <summary>
    ''' Loaded flags for the two search strings. They are private fields, which XPO does not map, so
    ''' they live only in memory and start False. The first slot read after the object is loaded
    ''' from the database therefore always parses. Each raw-string setter resets only its own flag,
    ''' and the same field is passed to the helper on every parse call.
    ''' </summary>
    Dim HladanieNacitaneOdbyt As Boolean = False
    Dim HladanieNacitaneNakup As Boolean = False


    ''' <summary>
    ''' Another switch with the same SetPropertyValue pattern. The remaining Boolean properties are
    ''' plain stored values that nothing in this class reads.
    ''' </summary>
    Public Property NezobrazovatUctovnyFormular As Boolean
        Get
            Return _nezobrazovatUctovnyFormular
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("NezobrazovatUctovnyFormular", _nezobrazovatUctovnyFormular, newValue)
        End Set
    End Property

    Public Property TrieditPolozkyVzdyPodlaPoradia As Boolean
        Get
            Return _trieditPolozkyVzdyPodlaPoradia
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("TrieditPolozkyVzdyPodlaPoradia", _trieditPolozkyVzdyPodlaPoradia, newValue)
        End Set
    End Property

    Public Property Kat6NaDokladochVE As Boolean
        Get
            Return _kat6NaDokladochVE
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("Kat6NaDokladochVE", _kat6NaDokladochVE, newValue)
        End Set
    End Property

    Public Property Kat6NaDokladochODPFV As Boolean
        Get
            Return _kat6NaDokladochODPFV
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("Kat6NaDokladochODPFV", _kat6NaDokladochODPFV, newValue)
        End Set
    End Property

    Public Property VyberKarietVlastneStlpce As Boolean
        Get
            Return _vyberKarietVlastneStlpce
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("VyberKarietVlastneStlpce", _vyberKarietVlastneStlpce, newValue)
        End Set
    End Property

    Public Property NefiltrovatDokladyPodlaHS As Boolean
        Get
            Return _nefiltrovatDokladyPodlaHS
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("NefiltrovatDokladyPodlaHS", _nefiltrovatDokladyPodlaHS, newValue)
        End Set
    End Property

    Public Property VybavitObjLenFA As Boolean
        Get
            Return _vybavitObjLenFA
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("VybavitObjLenFA", _vybavitObjLenFA, newValue)
        End Set
    End Property

    Public Property HromadnePridavaniePoloziek As Boolean
        Get
            Return _HromadnePridavaniePoloziek
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("HromadnePridavaniePoloziek", _HromadnePridavaniePoloziek, newValue)
        End Set
    End Property

    Public Property InventuraHromadneStav As Boolean
        Get
            Return _inventuraHromadneStav
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("InventuraHromadneStav", _inventuraHromadneStav, newValue)
        End Set
    End Property

    Public Property PovolitOpravuZbernychDL As Boolean
        Get
            Return _povolitOpravuZbernychDL
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("PovolitOpravuZbernychDL", _povolitOpravuZbernychDL, newValue)
        End Set
    End Property

    Public Property NepouzivatSuvisiaceKarty As Boolean
        Get
            Return _nepouzivatSuvisiaceKarty
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("NepouzivatSuvisiaceKarty", _nepouzivatSuvisiaceKarty, newValue)
        End Set
    End Property

    Public Property IgnorovatZamknuteObdNaOBJ As Boolean
        Get
            Return _ignorovatZamknuteObdNaOBJ
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("IgnorovatZamknuteObdNaOBJ", _ignorovatZamknuteObdNaOBJ, newValue)
        End Set
    End Property

    Public Property PovolitZmenuZauctDphDokladov As Boolean
        Get
            Return _povolitZmenuZauctDphDokladov
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("PovolitZmenuZauctDphDokladov", _povolitZmenuZauctDphDokladov, newValue)
        End Set
    End Property

    Public Property PovolitZmenuPolozkySoZlavou As Boolean
        Get
            Return _povolitZmenuPolozkySoZlavou
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("PovolitZmenuPolozkySoZlavou", _povolitZmenuPolozkySoZlavou, newValue)
        End Set
    End Property

    Public Property PredpisanaUhrada As Boolean
        Get
            Return _predpisanaUhrada
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("PredpisanaUhrada", _predpisanaUhrada, newValue)
        End Set
    End Property

    ''' <summary>
    ''' DXDisplayName takes the caption from the EcoSunDataRes resources under the given key and
    ''' falls back to the last argument when no resource is found.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisUzivatel), "EcoSunDataRes", "PovolitVydatNadDispStav", "Povoliť vydať nad disp.stav")>
    Public Property PovolitVydatNadDispStav As Boolean
        Get
            Return _povolitVydatNadDispStav
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("PovolitVydatNadDispStav", _povolitVydatNadDispStav, newValue)
        End Set
    End Property

    ''' <summary>
    ''' Stored switch with a localized caption. Nothing in this class checks it against stock
    ''' values.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisUzivatel), "EcoSunDataRes", "PovolitZaporNaSklade", "Povoliť zápor")>
    Public Property PovolitZaporNaSklade As Boolean
        Get
            Return _povolitZaporNaSklade
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("PovolitZaporNaSklade", _povolitZaporNaSklade, newValue)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so callers of LogString get no text that describes this record.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#Region " Zmena predajnej ceny pri prijme (karta + polozka) "

    ''' <summary>
    ''' The four settings in this region work together for changing sale prices on receipt: an
    ''' on/off switch, the basis chosen from eZmenaCenyNakupu, and a lower and an upper Decimal
    ''' bound. Each is stored by its own setter.
    ''' </summary>
    Public Property ZmenaPredajneCeny As Boolean
        Get
            Return _zmenaPredajneCeny
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("ZmenaPredajneCeny", _zmenaPredajneCeny, newValue)
        End Set
    End Property

    ''' <summary>
    ''' Enum setting. XPO stores it as the enum's underlying integer, so renumbering
    ''' eZmenaCenyNakupu would change the meaning of rows already saved.
    ''' </summary>
    Public Property ZmenuCenyPredCenyVykonatPodla As eZmenaCenyNakupu
        Get
            Return _zmenuCenyPredCenyVykonatPodla
        End Get
        Set(newValue As eZmenaCenyNakupu)
            SetPropertyValue("ZmenuCenyPredCenyVykonatPodla", _zmenuCenyPredCenyVykonatPodla, newValue)
        End Set
    End Property

    ''' <summary>
    ''' Each setter stores its bound on its own, so the setters accept any pair of values, including
    ''' a lower bound above the upper one.
    ''' </summary>
    Public Property SpodnaHranicaZmenyPredCeny As Decimal
        Get
            Return _spodnaHranicaZmenyPredCeny
        End Get
        Set(newValue As Decimal)
            SetPropertyValue("SpodnaHranicaZmenyPredCeny", _spodnaHranicaZmenyPredCeny, newValue)
        End Set
    End Property

    Public Property HornaHranicaZmenyPredCeny As Decimal
        Get
            Return _hornaHranicaZmenyPredCeny
        End Get
        Set(newValue As Decimal)
            SetPropertyValue("HornaHranicaZmenyPredCeny", _hornaHranicaZmenyPredCeny, newValue)
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Enum setting that XPO stores as an integer, like ZmenuCenyPredCenyVykonatPodla.
    ''' </summary>
    Public Property PredajPodCenu As ePredajPodCenu
        Get
            Return _predajPodCenu
        End Get
        Set(newValue As ePredajPodCenu)
            SetPropertyValue("PredajPodCenu", _predajPodCenu, newValue)
        End Set
    End Property

    ''' <summary>
    ''' Integer day count. The setter checks no range, so zero and negative values are stored as
    ''' given.
    ''' </summary>
    Public Property PredajNaKartachDniDozadu As Integer
        Get
            Return _predajNaKartachDniDozadu
        End Get
        Set(newValue As Integer)
            SetPropertyValue("PredajNaKartachDniDozadu", _predajNaKartachDniDozadu, newValue)
        End Set
    End Property

    ''' <summary>
    ''' Date setting. When it has never been set, it holds DateTime.MinValue, the default of VB's
    ''' Date type.
    ''' </summary>
    Public Property StavKDatumu As Date
        Get
            Return _stavKDatumu
        End Get
        Set(newValue As Date)
            SetPropertyValue("StavKDatumu", _stavKDatumu, newValue)
        End Set
    End Property

    ''' <summary>
    ''' DXLocalizedDescription supplies the longer description text from the same resource file,
    ''' with the last argument as the fallback.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisUzivatel), "EcoSunDataRes", "ZakazEditODUc", "Zakázané editovanie OBJD")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisUzivatel), "NastaveniaOpistNastaveniaOasisUzivatelZakazEditODUc", "EcoSunDataRes", "Zakázané editovanie polí objednávky došlej, okrem poľa účastníci")>
    Public Property ZakazEditODUc As Boolean
        Get
            Return _zakazEditODUc
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("ZakazEditODUc", _zakazEditODUc, newValue)
        End Set
    End Property

    Public Property UPSKoniecApp As Boolean
        Get
            Return _uPSKoniecApp
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("UPSKoniecApp", _uPSKoniecApp, newValue)
        End Set
    End Property


    <DXDisplayName(GetType(tNastaveniaOasisUzivatel), "EcoSunDataRes", "NezobrazovatOknoZmenaCeny", "Nezobrazovať okno zmeny predajnej ceny pri príjme")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisUzivatel), "NastaveniaOpistNastaveniaOasisUzivatelNezobrazovatOknoZmenaCeny", "EcoSunDataRes", "Nezobrazovať okno zmeny predajnej ceny pri príjme na kartách s príznakom 'pri XLS importe poloziek na doklad PE zmenit predajne ceny podla nastavenych prirazok'")>
    Public Property NezobrazovatOknoZmenaCeny As Boolean
        Get
            Return _nezobrazovatOknoZmenaCeny
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("NezobrazovatOknoZmenaCeny", _nezobrazovatOknoZmenaCeny, newValue)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaOasisUzivatel), "EcoSunDataRes", "VypnutFunkciuOrezaniaEanov", "Vypnúť funkciu orezania EANov")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisUzivatel), "NastaveniaOpistNastaveniaOasisUzivatelVypnutFunkciuOrezaniaEanov", "EcoSunDataRes", "Keď sa nastaví príznak, aplikácia nebude skracovať EAN na katalógu")>
    Public Property VypnutFunkciuOrezaniaEanov As Boolean
        Get
            Return _vypnutFunkciuOrezaniaEanov
        End Get
        Set(newValue As Boolean)
            SetPropertyValue("VypnutFunkciuOrezaniaEanov", _vypnutFunkciuOrezaniaEanov, newValue)
        End Set
    End Property

    ''' <summary>
    ''' The FTP connection is kept as a name in plain text, not as a reference to another record, so
    ''' nothing ties it to an existing connection.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "PripojenieFTP", "Pripojenie FTP")>
    <DXLocalizedDescription(GetType(tNastaveniaOasisUzivatel), "NastaveniaOpistNastaveniaOasisUzivatelPripojenieFTP", "EcoSunDataRes", "Názov FTP pripojenia pre export DL")>
    Public Property PripojenieFTP As String
        Get
            Return _pripojenieFTP
        End Get
        Set(newValue As String)
            SetPropertyValue("PripojenieFTP", _pripojenieFTP, newValue)
        End Set
    End Property

    ''' <summary>
    ''' Persistent reference to a tDotykProfil record. It may be Nothing, and XPO stores it as a key
    ''' like Sklad.
    ''' </summary>
    <DxDisplayname(GetType(tNastaveniaOasisUzivatel), "EcoSunDataRes", "DotykProfil", "Profil obrazovky pre rozrábku/expedíciu mäsa")>
    Public Property DotykProfil As tDotykProfil
        Get
            Return _dotykProfil
        End Get
        Set(newValue As tDotykProfil)
            SetPropertyValue("DotykProfil", _dotykProfil, newValue)
        End Set
    End Property

    ''' <summary>
    ''' Unbounded text. None of the Moas* strings below is parsed anywhere in this class, so their
    ''' format is set only by the code that reads and writes them.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property MoasSklady As String
        Get
            Return _moasSklady
        End Get
        Set(newValue As String)
            SetPropertyValue("MoasSklady", _moasSklady, newValue)
        End Set
    End Property
    ''' <summary>
    ''' Unbounded text, like MoasSklady.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property MoasTypPE As String
        Get
            Return _moasTypPE
        End Get
        Set(newValue As String)
            SetPropertyValue("MoasTypPE", _moasTypPE, newValue)
        End Set
    End Property
    <Size(SizeAttribute.Unlimited)>
    Public Property MoasTypPI As String
        Get
            Return _moasTypPI
        End Get
        Set(newValue As String)
            SetPropertyValue("MoasTypPI", _moasTypPI, newValue)
        End Set
    End Property
    <Size(SizeAttribute.Unlimited)>
    Public Property MoasTypVE As String
        Get
            Return _moasTypVE
        End Get
        Set(newValue As String)
            SetPropertyValue("MoasTypVE", _moasTypVE, newValue)
        End Set
    End Property
    <Size(SizeAttribute.Unlimited)>
    Public Property MoasTypVI As String
        Get
            Return _moasTypVI
        End Get
        Set(newValue As String)
            SetPropertyValue("MoasTypVI", _moasTypVI, newValue)
        End Set
    End Property
    <Size(SizeAttribute.Unlimited)>
    Public Property MoasTypINV As String
        Get
            Return _moasTypINV
        End Get
        Set(newValue As String)
            SetPropertyValue("MoasTypINV", _moasTypINV, newValue)
        End Set
    End Property

#Region " Povolene Typy na karte uzivatela (Prijemkla, Vydajka, VP, PFV, OP, PI, VI, CP, CD) "

    ''' <summary>
    ''' Allowed document types for one document kind, as a comma-separated list of GUID strings.
    ''' DajOidPovolenychTypovDokladu parses the list, and a null or empty value means no list was
    ''' set.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property PovoleneTypyVE() As String
        Get
            Return _povoleneTypyVE
        End Get
        Set(newValue As String)
            SetPropertyValue("PovoleneTypyVE", _povoleneTypyVE, newValue)
        End Set
    End Property

    ''' <summary>
    ''' Same format as PovoleneTypyVE. It is read when tpoh is eTpoh.PE.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property PovoleneTypyPE() As String
        Get
            Return _povoleneTypyPE
        End Get
        Set(newValue As String)
            SetPropertyValue("PovoleneTypyPE", _povoleneTypyPE, newValue)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    Public Property PovoleneTypyVI() As String
        Get
            Return _povoleneTypyVI
        End Get
        Set(newValue As String)
            SetPropertyValue("PovoleneTypyVI", _povoleneTypyVI, newValue)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    Public Property PovoleneTypyPI() As String
        Get
            Return _povoleneTypyPI
        End Get
        Set(newValue As String)
            SetPropertyValue("PovoleneTypyPI", _povoleneTypyPI, newValue)
        End Set
    End Property

    ''' <summary>
    ''' Read for eTpoh.OD_PFV. The property name drops the underscore used in the enum member.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property PovoleneTypyODPFV() As String
        Get
            Return _povoleneTypyODPFV
        End Get
        Set(newValue As String)
            SetPropertyValue("PovoleneTypyODPFV", _povoleneTypyODPFV, newValue)
        End Set
    End Property

    ''' <summary>
    ''' Read for eTpoh.OV_PFD. The pairing goes by the Select Case below, not by the name alone.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property PovoleneTypyOVPFD() As String
        Get
            Return _povoleneTypyOVPFD
        End Get
        Set(newValue As String)
            SetPropertyValue("PovoleneTypyOVPFD", _povoleneTypyOVPFD, newValue)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    Public Property PovoleneTypyCP() As String
        Get
            Return _povoleneTypyCP
        End Get
        Set(newValue As String)
            SetPropertyValue("PovoleneTypyCP", _povoleneTypyCP, newValue)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    Public Property PovoleneTypyCD() As String
        Get
            Return _povoleneTypyCD
        End Get
        Set(newValue As String)
            SetPropertyValue("PovoleneTypyCD", _povoleneTypyCD, newValue)
        End Set
    End Property

#End Region

#Region " Funkcia vrati OIDs typov dokladov podla poziadavky popisovaca eTpoh "

    ''' <summary>
    ''' Picks the allowed-types string for tpoh and parses it into GUIDs in the order they were
    ''' written, keeping duplicates. For example, PovoleneTypyPE = "A,B" with tpoh = eTpoh.PE, where
    ''' A and B are GUID strings, returns a list of two Guids, A then B. The method returns a new
    ''' list on each call, so a caller may change it freely.
    ''' </summary>
    Public Function DajOidPovolenychTypovDokladu(ByVal tpoh As eTpoh) As List(Of Guid)

        Dim listOid As New List(Of Guid)

        Dim povoleneTypy As String
        Select Case tpoh
            Case eTpoh.VE
                povoleneTypy = PovoleneTypyVE
            Case eTpoh.PE
                povoleneTypy = PovoleneTypyPE
            Case eTpoh.VI
                povoleneTypy = PovoleneTypyVI
            Case eTpoh.PI
                povoleneTypy = PovoleneTypyPI
            Case eTpoh.OD_PFV
                povoleneTypy = PovoleneTypyODPFV
            Case eTpoh.OV_PFD
                povoleneTypy = PovoleneTypyOVPFD
            Case eTpoh.CP
                povoleneTypy = PovoleneTypyCP
            Case eTpoh.CD
                povoleneTypy = PovoleneTypyCD
            ' Any kind without its own setting falls through to an empty string, so it gets an
            ' empty list, the same as an unset setting.
            Case Else
                povoleneTypy = String.Empty
        End Select

        If Not String.IsNullOrEmpty(povoleneTypy) Then
            ' Split keeps empty pieces, so a trailing comma or ",," yields an empty string that
            ' Guid.Parse rejects with a FormatException. Any piece that is not a GUID fails the
            ' same way.
            Dim kluce = povoleneTypy.Split(New Char() {","c})
            ' Select is deferred: parsing happens inside AddRange on the next line. On a bad entry
            ' the exception leaves the method there, and the caller gets no list.
            Dim result = kluce.Select(Function(x) Guid.Parse(x))
            If result IsNot Nothing Then listOid.AddRange(result)
        End If

        Return listOid

    End Function

    ''' <summary>
    ''' Builds an XPO filter that limits fieldName, by default the Oid of the Typ reference, to the
    ''' allowed GUIDs for tpoh. For example, two allowed GUIDs A and B give the criterion Typ.Oid In
    ''' (A, B). With no allowed types it returns Nothing instead of an empty In list. XPO treats a
    ''' Nothing criterion as no filter and drops it when combining with And, so an unset list means
    ''' no restriction rather than matching nothing.
    ''' </summary>
    Public Function DajCriteriaPrePovoleneTypyDokladu(ByVal tpoh As eTpoh, Optional fieldName As String = "Typ.Oid") As CriteriaOperator

        Dim listOid As List(Of Guid) = Me.DajOidPovolenychTypovDokladu(tpoh)
        If listOid Is Nothing OrElse listOid.Count = 0 Then Return Nothing
        Return New InOperator(fieldName, listOid)
    End Function

#End Region

    ''' <summary>
    ''' Search fields offered for purchase. HladanieTabulkaStlpec gives each searchable member a
    ''' property path, and Cmat alone also carries HladanieTabulkaStlpecVarianty. Ean to
    ''' KatalogoveCislo take the values 0 to 3 used in constDefaultHladanieNakup. Nedefinovane = -1
    ''' is the initial value of every purchase slot, and Browsable(False) hides
    ''' KatCisDohladatVPriradeniOrg from property grids and other editors that honour that
    ''' attribute.
    ''' </summary>
    Public Enum eAkoHladatNakup
        <HladanieTabulkaStlpec("Katalog.EAN")>
        <Description("EAN")>
        <DescriptionEN("EAN")>
        Ean = 0
        <HladanieTabulkaStlpec("Katalog.Cislo")>
        <HladanieTabulkaStlpecVarianty("Katalog.Cislo")>
        <Description("Číslo")>
        <DescriptionEN("Number")>
        Cmat
        <HladanieTabulkaStlpec("Katalog.Nazov")>
        <Description("Názov")>
        <DescriptionEN("Name")>
        Nazov
        <HladanieTabulkaStlpec("Katalog.KatalogoveCislo")>
        <Description("Katalógové číslo")>
        <DescriptionEN("Catalogue number")>
        KatalogoveCislo

        <DescriptionEN("Not defined")>
        Nedefinovane = -1
        ' s13g002f: names of the other data version the document windows (002, issue 23) use
        <System.ComponentModel.Browsable(False)> KatCisDohladatVPriradeniOrg = 10
    End Enum

    ''' <summary>
    ''' Sales version of the search fields. It adds PLU with value 3, whose path CisloPLU is the
    ''' only one not under Katalog. That moves KatalogoveCislo to 4 here against 3 in
    ''' eAkoHladatNakup, so the numbers in the two default strings cannot be swapped between the
    ''' configurations.
    ''' </summary>
    Public Enum eAkoHladatOdbyt
        <HladanieTabulkaStlpec("Katalog.EAN")>
        <Description("EAN")>
        <DescriptionEN("EAN")>
        Ean = 0
        <HladanieTabulkaStlpec("Katalog.Cislo")>
        <HladanieTabulkaStlpecVarianty("Katalog.Cislo")>
        <Description("Číslo")>
        <DescriptionEN("Number")>
        Cmat
        <HladanieTabulkaStlpec("Katalog.Nazov")>
        <Description("Názov")>
        <DescriptionEN("Name")>
        Nazov
        <HladanieTabulkaStlpec("CisloPLU")>
        <Description("Číslo PLU")>
        <DescriptionEN("PLU number")>
        PLU
        <HladanieTabulkaStlpec("Katalog.KatalogoveCislo")>
        <Description("Katalógové číslo")>
        <DescriptionEN("Catalogue number")>
        KatalogoveCislo

        <DescriptionEN("Not defined")>
        Nedefinovane = -1
        ' s13g002f: names of the other data version the document windows (002, issue 23) use
        <System.ComponentModel.Browsable(False)> KatCisDohladatVPriradeniOrg = 10
    End Enum

    ''' <summary>
    ''' Backing fields for the persistent properties above. The setters write them through
    ''' SetPropertyValue so that XPO records each change.
    ''' </summary>
    Private _predajPodCenu As ePredajPodCenu
    Private _nezobrazovatUctovnyFormular As Boolean
    Private _uzivatel As tUzivatelBase
    Private _sklad As tSklad
    Private _povoleneSklady As String
    Private _filtrovatTypyPodlaHS As Boolean
    Private _hladanieOdbyt As String
    ''' <summary>
    ''' Slot fields start at Nedefinovane (-1) rather than the enum default of 0. Without the
    ''' initializer, a slot read before any parse would report Ean as if it had been configured.
    ''' </summary>
    Private _hladanieOdbyt1 As eAkoHladatOdbyt = eAkoHladatOdbyt.Nedefinovane
    Private _hladanieOdbyt2 As eAkoHladatOdbyt = eAkoHladatOdbyt.Nedefinovane
    Private _hladanieOdbyt3 As eAkoHladatOdbyt = eAkoHladatOdbyt.Nedefinovane
    Private _hladanieOdbyt4 As eAkoHladatOdbyt = eAkoHladatOdbyt.Nedefinovane
    Private _hladanieOdbyt5 As eAkoHladatOdbyt = eAkoHladatOdbyt.Nedefinovane
    Private _hladanieNakup As String
    ''' <summary>
    ''' Purchase slot fields start at Nedefinovane for the same reason.
    ''' </summary>
    Private _hladanieNakup1 As eAkoHladatNakup = eAkoHladatNakup.Nedefinovane
    Private _hladanieNakup2 As eAkoHladatNakup = eAkoHladatNakup.Nedefinovane
    Private _hladanieNakup3 As eAkoHladatNakup = eAkoHladatNakup.Nedefinovane
    Private _hladanieNakup4 As eAkoHladatNakup = eAkoHladatNakup.Nedefinovane
    Private _trieditPolozkyVzdyPodlaPoradia As Boolean
    Private _kat6NaDokladochVE As Boolean
    Private _kat6NaDokladochODPFV As Boolean
    Private _vyberKarietVlastneStlpce As Boolean
    Private _nefiltrovatDokladyPodlaHS As Boolean
    Private _vybavitObjLenFA As Boolean
    Private _HromadnePridavaniePoloziek As Boolean
    Private _inventuraHromadneStav As Boolean
    Private _povolitOpravuZbernychDL As Boolean
    Private _nepouzivatSuvisiaceKarty As Boolean
    Private _ignorovatZamknuteObdNaOBJ As Boolean
    Private _povolitZmenuZauctDphDokladov As Boolean
    Private _povolitZmenuPolozkySoZlavou As Boolean
    Private _predpisanaUhrada As Boolean
    Private _povolitVydatNadDispStav As Boolean
    Private _povolitZaporNaSklade As Boolean
    Private _zmenaPredajneCeny As Boolean
    Private _zmenuCenyPredCenyVykonatPodla As eZmenaCenyNakupu
    Private _spodnaHranicaZmenyPredCeny As Decimal
    Private _hornaHranicaZmenyPredCeny As Decimal
    Private _predajNaKartachDniDozadu As Integer
    Private _stavKDatumu As Date
    Private _zakazEditODUc As Boolean
    Private _uPSKoniecApp As Boolean
    Private _nezobrazovatOknoZmenaCeny As Boolean
    Private _vypnutFunkciuOrezaniaEanov As Boolean
    Private _pripojenieFTP As String
    Private _dotykProfil As tDotykProfil
    Private _moasSklady As String
    Private _moasTypPE As String
    Private _moasTypPI As String
    Private _moasTypVE As String
    Private _moasTypVI As String
    Private _moasTypINV As String
    Private _povoleneTypyVE As String
    Private _povoleneTypyPE As String
    Private _povoleneTypyVI As String
    Private _povoleneTypyPI As String
    Private _povoleneTypyODPFV As String
    Private _povoleneTypyOVPFD As String
    Private _povoleneTypyCP As String
    Private _povoleneTypyCD As String
End Class
