' Defines two XPO persistent classes for the shop side of the program: a record of shop-wide
' settings with nested enumerations for its choice-type settings, and one row of a quantity
' discount that belongs to a tZlavaMnozstevna. Every property reads its private backing field and
' writes through SetPropertyValue. SetPropertyValue stores the value and raises XPO's change
' notification, so the session given to the constructor knows the object is modified and saves it
' when that session commits. The enum properties are persisted by their numeric values, so the
' numbers in the nested enumerations are part of the stored data and must keep their meaning.
' Nothing in either class validates ranges or links between settings; each setter accepts any
' value of its type.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Base

''' <summary>
''' These class attributes come from the ObneDor framework. This class adds no logic for them, so
''' whatever they select, such as how the record is kept during imports, is decided by the code that
''' reads them.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSunServis), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik),
 NazovTabulky("NastaveniaShopGlobal", "NastaveniaShopGlobal"),
ZachovatPriCisteni(eZachovat.PocasImportu)>
Public Class tNastaveniaShopGlobal
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' XPO binds each persistent object to the session it is created in. Create the settings record
    ''' with the unit of work that is meant to save it, and do not combine it in one save with
    ''' objects from a different session.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        ' The base class takes the session, so everything about loading and saving this record
        ' runs through XpoEcoSunRocna and XPO.
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' In this class each backing field is written only through SetPropertyValue in its property
    ''' setter. Assigning a field directly anywhere else would skip XPO change tracking, and the new
    ''' value might never be saved.
    ''' </summary>
    Private _dennyVklad As Boolean
    Private _ponuknutSumuDennehoVkladu As Boolean
    ''' <summary>
    ''' An enum field starts at zero in a new object, so a fresh settings record reads
    ''' ZasuvkaAutomatickyVyber as Nevyberat until someone sets it.
    ''' </summary>
    Private _ZasuvkaAutomatickyVyber As eZasuvkaAutoVyber
    Private _ZasuvkaEvidovatBezhotovost As Boolean
    Private _kumulovatKusy As Boolean
    Private _ZlavaIndividualnaZapnuta As Boolean
    Private _ZlavaIndividualnaPolozkou As Boolean
    Private _ZlavaIndividualnaPolozkouN As Boolean
    Private _ZlavaIndividualnaDefault As Decimal '% akou sa plni hodnota controlu
    Private _ZlavaIndividualnaMaximum As Decimal '% maximum ktore nemoze byt prekonane
    Private _zlavaPolozkovaZapnuta As Boolean
    Private _zlavaPolozkovaDefault As Decimal '% akou sa plni hodnota controlu
    Private _zlavaPolozkovaMaximum As Decimal '% maximum ktore nemoze byt prekonane
    Private _zlavaMnozstevnaZapnuta As Boolean
    Private _zlavaZakaznickeKartyTyp As eZakaznickeKartyTyp
    Private _zlavaZakaznickeKartyMaxPercUhrady As Decimal
    Private _ZlavaZakaznickeKartyMinimalnyKredit As Decimal
    Private _zlavaZakaznickeKartySviatokOsoby As Boolean

    Private _vydavatZaCenu As eAkaCenaTyp
    Private _vyziadanaCena As Boolean
    Private _vyziadaneMnozstvo As Boolean
    Private _vyziadanaCenaMimoEAN As Boolean
    Private _vyziadaneMnozstvoMimoEAN As Boolean
    Private _limitMnozstvo As Decimal
    Private _limitCena As Decimal
    Private _vypnutZaplatitVydat As Boolean
    Private _vypnutTlacStornoPolozky As Boolean
    Private _zaokruhlenieCena As eZaokruhlenie
    Private _zaokruhlenieMnozstvo As eZaokruhlenie
    ''' <summary>
    ''' These two Guids and the deposit Guids further down are plain values, not XPO references. XPO
    ''' neither loads nor checks the records they point to, so callers must look them up and handle
    ''' a Guid that matches nothing.
    ''' </summary>
    Private _zlavaIndividualnaNeskladovaOid As Guid
    Private _ZlavaIndividualnaNeskladovaOidN As Guid

    Private _tlacPolozky As eTlacPolozky
    Private _TlacPolozkyOddelovac As eTlacPolozkyOddelovac
    Private _predajNadOkamStav As ePredajNadStav
    Private _predajNadDisponStav As ePredajNadStav
    Private _tlacNazov2 As Boolean
    Private _tlacNazov3 As Boolean
    Private _tlacKatalogoveCislo As Boolean

    ''' <summary>
    ''' The three deposit settings are stored side by side, but nothing here keeps them consistent.
    ''' For example, turning ZalohyZapnute off leaves ZalohyNeskladovaOid and ZalohyOrganizacia as
    ''' they were.
    ''' </summary>
    Private _zalohyZapnute As Boolean
    Private _zalohyNeskladovaOid As Guid
    Private _zalohyOrganizacia As Guid

    Private _uzavierkaDennaKumulovatStorno As Boolean
    Private _uzavierkaNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne As Boolean


    ''' <remarks>19.11.2024 Nedohodli sme sa ako na tuto vec c.f. automatika zazipovania, kedze menila vyznam zip nie je vhodne tu vec menit. A kazdy shop si ju moze nastavit sam.</remarks>
    Private _zadavatCelkovuHodnotuPolozky As Boolean

    ''' <summary>
    ''' Like every other field here, this one starts at its type's default, so a new record has this
    ''' option off until it is set.
    ''' </summary>
    Private _nezobrazovatNeplatneKartyPriVybere As Boolean


    ' ZASUVKA AUTOMATICKY VYBER -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZasuvkaAutomatickyVyber", "ZasuvkaAutomatickyVyber")>
    Public Property ZasuvkaAutomatickyVyber As eZasuvkaAutoVyber
        Get
            Return _ZasuvkaAutomatickyVyber
        End Get
        Set(ByVal value As eZasuvkaAutoVyber)
            ' The first argument must match the property name exactly, because XPO raises the
            ' change under that name. A misspelled string would report a change for a different or
            ' unknown member, even though the field itself is still updated.
            SetPropertyValue("ZasuvkaAutomatickyVyber", _ZasuvkaAutomatickyVyber, value)
        End Set
    End Property

    ' EVIDOVAT BEZHOTOVOSTNE UHRADY -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZasuvkaEvidovatBezhotovost", "ZasuvkaEvidovatBezhotovost")>
    Public Property ZasuvkaEvidovatBezhotovost As Boolean
        Get
            Return _ZasuvkaEvidovatBezhotovost
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZasuvkaEvidovatBezhotovost", _ZasuvkaEvidovatBezhotovost, value)
        End Set
    End Property

    ' DENNY VKLAD
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "DennyVklad", "Denný vklad")>
    Public Property DennyVklad As Boolean
        Get
            Return _dennyVklad
        End Get
        Set(ByVal value As Boolean)
            ' Only this flag is stored. Neither this setter nor the setter of
            ' PonuknutSumuDennehoVkladu clears or checks the other, so both can be saved in any
            ' combination.
            SetPropertyValue("DennyVklad", _dennyVklad, value)
        End Set
    End Property

    ' PONUKNUT SUMU DENNEHO VKLADU -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "PonuknutSumuDennehoVkladu", "Ponúkať sumu denného vkladu")>
    Public Property PonuknutSumuDennehoVkladu As Boolean
        Get
            Return _ponuknutSumuDennehoVkladu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PonuknutSumuDennehoVkladu", _ponuknutSumuDennehoVkladu, value)
        End Set
    End Property

    ' KUMULOVAT KUSY -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "KumulovatKusy", "Kumulovať kusy")>
    Public Property KumulovatKusy As Boolean
        Get
            Return _kumulovatKusy
        End Get
        Set(ByVal value As Boolean)
            ' Stored as a plain flag, and no other setting in this class depends on it.
            SetPropertyValue("KumulovatKusy", _kumulovatKusy, value)
        End Set
    End Property

    ' ZLAVA INDIVIDUALNA ZAPNUTA -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaIndividualnaZapnuta", "Zľava individuálna zapnutá")>
    Public Property ZlavaIndividualnaZapnuta As Boolean
        Get
            Return _ZlavaIndividualnaZapnuta
        End Get
        Set(ByVal value As Boolean)
            ' Switching this flag off does not reset ZlavaIndividualnaDefault or
            ' ZlavaIndividualnaMaximum. Their stored values stay in place and apply again as soon
            ' as the flag is turned back on.
            SetPropertyValue("ZlavaIndividualnaZapnuta", _ZlavaIndividualnaZapnuta, value)
        End Set
    End Property

    ' ZLAVA INDIVIDUALNA POLOZKOU -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaIndividualnaPolozkou", "Zľava individuálna položkou")>
    Public Property ZlavaIndividualnaPolozkou As Boolean
        Get
            Return _ZlavaIndividualnaPolozkou
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZlavaIndividualnaPolozkou", _ZlavaIndividualnaPolozkou, value)
        End Set
    End Property

    ' ZLAVA INDIVIDUALNA POLOZKOU PRE NESKLADOVE/SLUZBOVE KARTY -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaIndividualnaPolozkouN", "Položková individuálna zľava položkou")>
    Public Property ZlavaIndividualnaPolozkouN As Boolean
        Get
            Return _ZlavaIndividualnaPolozkouN
        End Get
        Set(ByVal value As Boolean)
            ' The N variant is independent of ZlavaIndividualnaPolozkou and pairs by name with
            ' ZlavaIndividualnaNeskladovaOidN further down. Setting one never changes the other.
            SetPropertyValue("ZlavaIndividualnaPolozkouN", _ZlavaIndividualnaPolozkouN, value)
        End Set
    End Property

    ' ZLAVA INDIVIDUALNA DEFAULT -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaIndividualnaDefault", "Zľava individuálna default")>
    Public Property ZlavaIndividualnaDefault As Decimal
        Get
            Return _ZlavaIndividualnaDefault
        End Get
        Set(ByVal value As Decimal)
            ' The setter accepts any Decimal. For example, a default of 15 is saved even if
            ' ZlavaIndividualnaMaximum is 10, so any check that the default stays within the
            ' maximum has to happen where the values are used.
            SetPropertyValue("ZlavaIndividualnaDefault", _ZlavaIndividualnaDefault, value)
        End Set
    End Property

    ' ZLAVA INDIVIDUALNA MAXIMUM-
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaIndividualnaMaximum", "Zľava individuálna maximum")>
    Public Property ZlavaIndividualnaMaximum As Decimal
        Get
            Return _ZlavaIndividualnaMaximum
        End Get
        Set(ByVal value As Decimal)
            ' Negative values and values above 100 are stored unchanged. Code that relies on this
            ' as a hard ceiling must handle those values itself.
            SetPropertyValue("ZlavaIndividualnaMaximum", _ZlavaIndividualnaMaximum, value)
        End Set
    End Property

    ' ZLAVA POLOZKOVA ZAPNUTA -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaPolozkovaZapnuta", "Zľava položková zapnutá")>
    Public Property ZlavaPolozkovaZapnuta As Boolean
        Get
            Return _zlavaPolozkovaZapnuta
        End Get
        Set(ByVal value As Boolean)
            ' This flag is independent of the individual-discount flags. Both kinds of discount
            ' can be on or off together in any mix.
            SetPropertyValue("ZlavaPolozkovaZapnuta", _zlavaPolozkovaZapnuta, value)
        End Set
    End Property

    ' ZLAVA POLOZKOVA DEFAULT -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaPolozkovaDefault", "Zľava položková default")>
    Public Property ZlavaPolozkovaDefault As Decimal
        Get
            Return _zlavaPolozkovaDefault
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ZlavaPolozkovaDefault", _zlavaPolozkovaDefault, value)
        End Set
    End Property

    ' ZLAVA POLOZKOVA MAXIMUM-
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaPolozkovaMaximum", "Zľava položková maximum")>
    Public Property ZlavaPolozkovaMaximum As Decimal
        Get
            Return _zlavaPolozkovaMaximum
        End Get
        Set(ByVal value As Decimal)
            ' As with the individual discount, nothing here checks that ZlavaPolozkovaDefault is
            ' at or below this maximum. For example, default 20 with maximum 5 is saved as is.
            SetPropertyValue("ZlavaPolozkovaMaximum", _zlavaPolozkovaMaximum, value)
        End Set
    End Property

    ' ZLAVA MNOZSTEVNA -
    Public Property ZlavaMnozstevnaZapnuta As Boolean
        Get
            Return _zlavaMnozstevnaZapnuta
        End Get
        Set(ByVal value As Boolean)
            ' There is no DXDisplayName on this property, so DevExpress editors show the raw
            ' property name. Unlike the flags above, it has no localized caption.
            SetPropertyValue("ZlavaMnozstevnaZapnuta", _zlavaMnozstevnaZapnuta, value)
        End Set
    End Property

    ' ZLAVA ZAKAZNICKE KARTY TYP -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaZakaznickeKartyTyp", "Typ zákazníckych kariet")>
    Public Property ZlavaZakaznickeKartyTyp As eZakaznickeKartyTyp
        Get
            Return _zlavaZakaznickeKartyTyp
        End Get
        Set(ByVal value As eZakaznickeKartyTyp)
            ' The enum is saved as its number. For example, choosing PodlaTypuKarty stores 10, and
            ' reading a stored 10 gives PodlaTypuKarty back, which is why no member of
            ' eZakaznickeKartyTyp may be renumbered.
            SetPropertyValue("ZlavaZakaznickeKartyTyp", _zlavaZakaznickeKartyTyp, value)
        End Set
    End Property

    ' ZLAVA ZAKAZNICKE KARTY MAXIMALNY %PODIEL UHRADY -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaZakaznickeKartyMaxPercUhrady", "Maximálny percentuálny podiel úhrady")>
    Public Property ZlavaZakaznickeKartyMaxPercUhrady As Decimal
        Get
            Return _zlavaZakaznickeKartyMaxPercUhrady
        End Get
        Set(ByVal value As Decimal)
            ' Saved exactly as entered, with no clamp to the 0 to 100 range. How the percentage
            ' limits a card payment depends entirely on the code that reads it.
            SetPropertyValue("ZlavaZakaznickeKartyMaxPercUhrady", _zlavaZakaznickeKartyMaxPercUhrady, value)
        End Set
    End Property

    ' ZLAVA ZAKAZNICKE KARTY MINIMALNY KREDIT ('1.5.2006) -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaZakaznickeKartyMinimalnyKredit", "Minimálny kredit pre núkanie zľavy")>
    Public Property ZlavaZakaznickeKartyMinimalnyKredit As Decimal
        Get
            Return _ZlavaZakaznickeKartyMinimalnyKredit
        End Get
        Set(ByVal value As Decimal)
            ' Saved as given, with no check against zero or negative amounts.
            SetPropertyValue("ZlavaZakaznickeKartyMinimalnyKredit", _ZlavaZakaznickeKartyMinimalnyKredit, value)
        End Set
    End Property

    ' UPOZORNIT NA SVIATOK OSOBY (23.08.14) -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaZakaznickeKartySviatokOsoby", "Upozorniť na sviatok majiteľa karty")>
    Public Property ZlavaZakaznickeKartySviatokOsoby As Boolean
        Get
            Return _zlavaZakaznickeKartySviatokOsoby
        End Get
        Set(ByVal value As Boolean)
            ' A simple flag with no link to ZlavaZakaznickeKartyTyp. It stays stored even when the
            ' card type is Vypnute.
            SetPropertyValue("ZlavaZakaznickeKartySviatokOsoby", _zlavaZakaznickeKartySviatokOsoby, value)
        End Set
    End Property

    ' VYDAVAT ZA CENU -
    <Obsolete("Presunuté do tNastaveniaShopPocitac")>
    Public Property VydavatZaCenu As eAkaCenaTyp
        Get
            Return _vydavatZaCenu
        End Get
        Set(ByVal value As eAkaCenaTyp)
            ' Obsolete only makes the compiler warn at each use. XPO still maps and stores the
            ' property, so existing rows keep their value and writes still persist.
            SetPropertyValue("VydavatZaCenu", _vydavatZaCenu, value)
        End Set
    End Property

    ' VYZIADANA CENA -
    <Obsolete("Presunuté do tNastaveniaShopUzivatel")>
    Public Property VyziadanaCena As Boolean
        Get
            Return _vyziadanaCena
        End Get
        Set(ByVal value As Boolean)
            ' This and the three requested-input flags below are all marked Obsolete, with a
            ' message naming tNastaveniaShopUzivatel. They still persist here, so reads return
            ' whatever was last saved in this record.
            SetPropertyValue("VyziadanaCena", _vyziadanaCena, value)
        End Set
    End Property

    ' VYZIADANE MNOZSTVO -
    <Obsolete("Presunuté do tNastaveniaShopUzivatel")>
    Public Property VyziadaneMnozstvo As Boolean
        Get
            Return _vyziadaneMnozstvo
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VyziadaneMnozstvo", _vyziadaneMnozstvo, value)
        End Set
    End Property

    ' VYZIADANA CENA MIMO EAN -
    <Obsolete("Presunuté do tNastaveniaShopUzivatel")>
    Public Property VyziadanaCenaMimoEAN As Boolean
        Get
            Return _vyziadanaCenaMimoEAN
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VyziadanaCenaMimoEAN", _vyziadanaCenaMimoEAN, value)
        End Set
    End Property

    ' VYZIADANE MNOZSTVO  MIMO EAN -
    <Obsolete("Presunuté do tNastaveniaShopUzivatel")>
    Public Property VyziadaneMnozstvoMimoEAN As Boolean
        Get
            Return _vyziadaneMnozstvoMimoEAN
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VyziadaneMnozstvoMimoEAN", _vyziadaneMnozstvoMimoEAN, value)
        End Set
    End Property

    ' LIMIT MNOZSTVO -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "LimitMnozstvo", "Limit množstva")>
    Public Property LimitMnozstvo As Decimal
        Get
            Return _limitMnozstvo
        End Get
        Set(ByVal value As Decimal)
            ' A quantity limit with no validation here. Zero and negative values are saved like
            ' any other Decimal.
            SetPropertyValue("LimitMnozstvo", _limitMnozstvo, value)
        End Set
    End Property

    ' LIMIT CENA -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "LimitCena", "Limit ceny")>
    Public Property LimitCena As Decimal
        Get
            Return _limitCena
        End Get
        Set(ByVal value As Decimal)
            ' Stored independently of LimitMnozstvo. Setting one limit never touches the other.
            SetPropertyValue("LimitCena", _limitCena, value)
        End Set
    End Property

    ' VYPNUT ZAPLATIT VYDAT -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "VypnutZaplatitVydat", "Vypnuté okno Zaplatiť a k vydaniu")>
    Public Property VypnutZaplatitVydat As Boolean
        Get
            Return _vypnutZaplatitVydat
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VypnutZaplatitVydat", _vypnutZaplatitVydat, value)
        End Set
    End Property

    ' VYPNUT TLAC STORNOVANYCH POLOZIEK -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "VypnutTlacStornoPolozky", "Vypnutá tlač stornovaných položiek")>
    Public Property VypnutTlacStornoPolozky As Boolean
        Get
            Return _vypnutTlacStornoPolozky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VypnutTlacStornoPolozky", _vypnutTlacStornoPolozky, value)
        End Set
    End Property

    ' ZAOKRUHLENIE CENA -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZaokruhlenieCena", "Počet desatinných miest pre cenu")>
    Public Property ZaokruhlenieCena As eZaokruhlenie
        Get
            Return _zaokruhlenieCena
        End Get
        Set(ByVal value As eZaokruhlenie)
            ' ZaokruhlenieCena and ZaokruhlenieMnozstvo are separate eZaokruhlenie values. Price
            ' and quantity precision can differ, and setting one leaves the other unchanged.
            SetPropertyValue("ZaokruhlenieCena", _zaokruhlenieCena, value)
        End Set
    End Property

    ' ZAOKRUHLENIE MNOZSTVO -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZaokruhlenieMnozstvo", "Počet desatinných miest pre množstvo")>
    Public Property ZaokruhlenieMnozstvo As eZaokruhlenie
        Get
            Return _zaokruhlenieMnozstvo
        End Get
        Set(ByVal value As eZaokruhlenie)
            SetPropertyValue("ZaokruhlenieMnozstvo", _zaokruhlenieMnozstvo, value)
        End Set
    End Property

    ' ZLAVA INDIVIDUALNA NA NESKLADOVU KARTU -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaIndividualnaNeskladovaOid", "Neskladová karta pre zľavu položkou")>
    Public Property ZlavaIndividualnaNeskladovaOid As Guid
        Get
            Return _zlavaIndividualnaNeskladovaOid
        End Get
        Set(ByVal value As Guid)
            ' The Guid is stored as given. The setter does not check that it refers to an existing
            ' non-stock card, and it does not react to ZlavaIndividualnaPolozkou being on or off.
            SetPropertyValue("ZlavaIndividualnaNeskladovaOid", _zlavaIndividualnaNeskladovaOid, value)
        End Set
    End Property

    ' ZLAVA POLOZKOVA INDIVIDUALNA NA NESKLADOVU KARTU -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZlavaIndividualnaNeskladovaOidN", "Neskladová karta pre položkovú zľavu položkou")>
    Public Property ZlavaIndividualnaNeskladovaOidN As Guid
        Get
            Return _ZlavaIndividualnaNeskladovaOidN
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("ZlavaIndividualnaNeskladovaOidN", _ZlavaIndividualnaNeskladovaOidN, value)
        End Set
    End Property

    ' TLAC - POLOZKY
    Public Property TlacPolozky As eTlacPolozky
        Get
            Return _tlacPolozky
        End Get
        Set(ByVal value As eTlacPolozky)
            ' The enum is stored by number. NazovSkupina has no explicit value in eTlacPolozky and
            ' takes 3 from its position, so adding a member above it would change what stored rows
            ' mean.
            SetPropertyValue("TlacPolozky", _tlacPolozky, value)
        End Set
    End Property

    ' ODDELOVACE TLACENYCH POLOZIEK
    Public Property TlacPolozkyOddelovac As eTlacPolozkyOddelovac
        Get
            Return _TlacPolozkyOddelovac
        End Get
        Set(ByVal value As eTlacPolozkyOddelovac)
            ' Stored by number. A new record reads Ziadny, because the field starts at zero.
            SetPropertyValue("TlacPolozkyOddelovac", _TlacPolozkyOddelovac, value)
        End Set
    End Property

    ' PREDAJ NAD OKAMZITY STAV
    Public Property PredajNadOkamStav As ePredajNadStav
        Get
            Return _predajNadOkamStav
        End Get
        Set(ByVal value As ePredajNadStav)
            ' PredajNadOkamStav and PredajNadDisponStav use the same enum but are stored
            ' separately. For example, one can be Zakazat while the other is Povolit.
            SetPropertyValue("PredajNadOkamStav", _predajNadOkamStav, value)
        End Set
    End Property

    ' PREDAJ NAD DISPONIBILNY STAV
    Public Property PredajNadDisponStav As ePredajNadStav
        Get
            Return _predajNadDisponStav
        End Get
        Set(ByVal value As ePredajNadStav)
            ' A new record reads Povolit here, because the field starts at zero.
            SetPropertyValue("PredajNadDisponStav", _predajNadDisponStav, value)
        End Set
    End Property

    ' TLAC NAZOV2 -
    Public Property TlacNazov2 As Boolean
        Get
            Return _tlacNazov2
        End Get
        Set(ByVal value As Boolean)
            ' TlacNazov2 and TlacNazov3 have no DXDisplayName, so editors show their property
            ' names. They are independent flags.
            SetPropertyValue("TlacNazov2", _tlacNazov2, value)
        End Set
    End Property

    ' TLAC NAZOV3 -
    Public Property TlacNazov3 As Boolean
        Get
            Return _tlacNazov3
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacNazov3", _tlacNazov3, value)
        End Set
    End Property

    ' TLACIT KATALOGOVE CISLO -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "TlacKatalogoveCislo", "Tlačiť aj katalógové číslo")>
    Public Property TlacKatalogoveCislo As Boolean
        Get
            Return _tlacKatalogoveCislo
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacKatalogoveCislo", _tlacKatalogoveCislo, value)
        End Set
    End Property

    ' ZALOHYZAPNUTE -
    <Obsolete("Presunuté do tNastaveniaShopPocitac")>
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZalohyZapnute", "Povolená evidencia záloh")>
    Public Property ZalohyZapnute As Boolean
        Get
            Return _zalohyZapnute
        End Get
        Set(ByVal value As Boolean)
            ' Besides the Obsolete warning, this property still carries a DXDisplayName, so
            ' DevExpress editors keep showing it with a caption.
            SetPropertyValue("ZalohyZapnute", _zalohyZapnute, value)
        End Set
    End Property

    ' ZALOHYNESKLADOVAOID -
    <Obsolete("Presunuté do tNastaveniaShopPocitac")>
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZalohyNeskladovaOid", "Neskladová karta pre evidenciu záloh")>
    Public Property ZalohyNeskladovaOid As Guid
        Get
            Return _zalohyNeskladovaOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("ZalohyNeskladovaOid", _zalohyNeskladovaOid, value)
        End Set
    End Property

    ' ZALOHYORGANIZACIA -
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZalohyOrganizacia", "Oid organizácie pre zálohy")>
    Public Property ZalohyOrganizacia As Guid
        Get
            Return _zalohyOrganizacia
        End Get
        Set(ByVal value As Guid)
            ' Unlike the two deposit properties above it, this one is not marked Obsolete, so
            ' using it raises no compiler warning.
            SetPropertyValue("ZalohyOrganizacia", _zalohyOrganizacia, value)
        End Set
    End Property

    ' UZAVIERKA DENNA KUMULOVAT STORNO -
    Public Property UzavierkaDennaKumulovatStorno As Boolean
        Get
            Return _uzavierkaDennaKumulovatStorno
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("UzavierkaDennaKumulovatStorno", _uzavierkaDennaKumulovatStorno, value)
        End Set
    End Property

    ' UZAVIERKA, NA HOTOVOSTNE UHRADY SA DA UCET 204 ZO ZBEROVEHO UCTU PLATIDLA NAMIESTO ZBEROVEHO UCTU POKLADNE
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "UzavierkaNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne", "Na hotovostné úhrady 204ky dať účet z platidla namiesto z pokladne")>
    Public Property UzavierkaNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne As Boolean
        Get
            Return _uzavierkaNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne
        End Get
        Set(ByVal value As Boolean)
            ' With a name this long, the string passed to SetPropertyValue must be kept identical
            ' to the property name whenever either one is renamed.
            SetPropertyValue("UzavierkaNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne", _uzavierkaNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne, value)
        End Set
    End Property


    ''' <remarks>19.11.2024 Nedohodli sme sa ako na tuto vec c.f. automatika zazipovania, kedze menila vyznam zip nie je vhodne tu vec menit. A kazdy shop si ju moze nastavit sam.</remarks>
    ''' <remarks>pre backoffice</remarks>
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "ZadavatCelkovuHodnotuPolozky", "Zadávať celkovú hodnotu položky")>
    Public Property ZadavatCelkovuHodnotuPolozky As Boolean
        Get
            Return _zadavatCelkovuHodnotuPolozky
        End Get
        Set(ByVal value As Boolean)
            ' Stored as a plain flag. Nothing in this class reacts when it changes.
            SetPropertyValue("ZadavatCelkovuHodnotuPolozky", _zadavatCelkovuHodnotuPolozky, value)
        End Set
    End Property

    ''' <summary>
    ''' DXLocalizedDescription takes its resource key before the resource class name, which is the
    ''' reverse of the DXDisplayName argument order below. Keep that order when copying the pattern.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaShopGlobal), "NastaveniaOpistNastaveniaShopGlobalNezobrazovatNeplatneKartyPriVybere", "EcoSunDataRes", "Pri výbere karty na položku SHOP dokladu nezobrazovať neplatné karty")>
    <DXDisplayName(GetType(tNastaveniaShopGlobal), "EcoSunDataRes", "NezobrazovatNeplatneKartyPriVybere", "Pri výbere nezobrazovať neplatné karty")>
    Public Property NezobrazovatNeplatneKartyPriVybere As Boolean
        Get
            Return _nezobrazovatNeplatneKartyPriVybere
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("NezobrazovatNeplatneKartyPriVybere", _nezobrazovatNeplatneKartyPriVybere, value)
        End Set
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Both classes return an empty string here. Anything that builds log text from
            ' LogString gets nothing for these records.
            Return String.Empty
        End Get
    End Property





#Region "ENUMy"


    ''' <summary>
    ''' Values 0 to 10 carry Slovak and English descriptions for display. Values 11 and 12 carry
    ''' none. Values 13 to 38 are hidden with Browsable(False), so they are kept out of property
    ''' grids but remain valid stored numbers.
    ''' </summary>
    Public Enum eZakaznickeKartyTyp
        <Description("Vypnuté")>
        <DescriptionEN("Disabled")>
        Vypnute = 0

        <Description("Okamžitá zľava")>
        <DescriptionEN("Immediate discount")>
        Okamzita = 1

        <Description("Okamžitá zmena cenovej hladiny")>
        <DescriptionEN("Immediate price level change")>
        CenovaHladina = 2

        <Description("Okamžitá zľava definovaná obratom")>
        <DescriptionEN("Immediate turnover discount")>
        OkamzitaObratova = 3

        <Description("Kumulovaná zľava definovaná obratom")>
        <DescriptionEN("Accumulated turnover discount")>
        KumulovanaObratova = 4

        <Description("Okamžitá a kumulovaná zľava definovaná tovarovou skupinou a obratom")>
        <DescriptionEN("Immediate and accumulated discount by product group and turnover")>
        OkamzitaObratovaPlusKumulovanaObratova = 5

        <Description("Darčeky pri predaji definované obratom")>
        <DescriptionEN("Sales gifts based on turnover")>
        KumulovanaBodyDarceky = 6

        <Description("Okamžitá zľava na tovarovú skupinu s mesačným limitom")>
        <DescriptionEN("Immediate product group discount with monthly limit")>
        OkamzitaNaSkupinuLimit = 7

        <Description("Kumulovaná kvantovaná zľava definovaná obratom")>
        <DescriptionEN("Accumulated stepwise turnover discount")>
        KumulovanaKvantum = 8

        <Description("Pelmevex")>
        <DescriptionEN("Pelmevex")>
        Pelmevex = 9

        <Description("Zľavy definované na type karty")>
        <DescriptionEN("Discounts defined on card type")>
        PodlaTypuKarty = 10

        ' Names another version of the program uses (014 r5f callers).
        BuducaSpotreba = 11
        ''' <summary>
        ''' Like the member above it, this one has no Description attributes and no
        ''' Browsable(False). It can still appear in pickers, but without a caption.
        ''' </summary>
        KreditPolicaj = 12
        ' s17g002w: names of the other version 002's shop sale windows use; hidden, next free values
        <System.ComponentModel.Browsable(False)> OkamzitaNaUplatnenie = 13
        <System.ComponentModel.Browsable(False)> OkamzitaNaOund = 14
        <System.ComponentModel.Browsable(False)> ZakazVklad = 15
        <System.ComponentModel.Browsable(False)> Statická = 16
        <System.ComponentModel.Browsable(False)> ObratovaZlava = 17
        <System.ComponentModel.Browsable(False)> ObratovaZlavaPasca = 18
        <System.ComponentModel.Browsable(False)> Vernostna = 19
        <System.ComponentModel.Browsable(False)> Sumbalicek = 20
        <System.ComponentModel.Browsable(False)> SumKarta = 21
        ' s18c: names of the other version 002's customer-card type windows (EditShopZakaznickaKartaTyp, ...TypSkupina) use; hidden, next free values
        <System.ComponentModel.Browsable(False)> StalaZlavaVPercentach = 22
        <System.ComponentModel.Browsable(False)> StalaZlavaCenovaHladina = 23
        <System.ComponentModel.Browsable(False)> StalaZlavaObChladu = 24
        <System.ComponentModel.Browsable(False)> SkupinaPodnikov = 25
        <System.ComponentModel.Browsable(False)> ParnyMesiac = 26
        <System.ComponentModel.Browsable(False)> SkupZlavVPerc = 27
        <System.ComponentModel.Browsable(False)> ObratovaZlavaQvantum = 28
        <System.ComponentModel.Browsable(False)> StalaZlavaObChladuAPercenta = 29
        <System.ComponentModel.Browsable(False)> SpravPrislusnZakaznickuKartu = 30
        <System.ComponentModel.Browsable(False)> NeniZadanoNiejeZlava = 31
        <System.ComponentModel.Browsable(False)> ZakaznickaKartaPodskupinyNeniZlava = 32
        <System.ComponentModel.Browsable(False)> ZakaznickaKartaProdukty = 33
        <System.ComponentModel.Browsable(False)> ZakaznickaKartaProduktySPodskupinama = 34
        <System.ComponentModel.Browsable(False)> ZakaznickaKartaSkupinaObe = 35
        <System.ComponentModel.Browsable(False)> ZakaznickaKartaZnacky = 36
        <System.ComponentModel.Browsable(False)> ZakaznickaKartaPodskupina = 37
        ''' <summary>
        ''' ZakaznickaKartaSal = 38 is the highest value. A new member should take 39 so that no
        ''' existing stored number changes its meaning.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> ZakaznickaKartaSal = 38
    End Enum

    ''' <summary>
    ''' A new settings record reads Nevyberat, the zero member, until a value is chosen.
    ''' </summary>
    Public Enum eZasuvkaAutoVyber
        <Description("Nevyberať")>
        <DescriptionEN("Do not withdraw")>
        Nevyberat = 0

        <Description("Vyberať celú zásuvku")>
        <DescriptionEN("Withdraw entire drawer balance")>
        VyberatCeluTrzbu = 1

        <Description("Vyberať čiastočnú zásuvku (ponechať do nasledujúceho dňa)")>
        <DescriptionEN("Withdraw part of drawer balance (leave balance for next day)")>
        VyberatCiastocnuTrzbu = 2

        ' Set by the system only: parShopUzavierkaDenna takes it out of the picker.
        <Description("Systémový balík")>
        <DescriptionEN("System package")>
        SystemBalik = 3
    End Enum

    ''' <summary>
    ''' NaHeslo has no explicit value and becomes 3, one after Zakazat = 2. Inserting a member
    ''' before it would shift its stored number.
    ''' </summary>
    Public Enum ePredajNadStav
        <Description("Povoliť")>
        <DescriptionEN("Allow")>
        Povolit = 0

        <Description("Na otázku")>
        <DescriptionEN("Ask")>
        NaOtazku = 1

        <Description("Zakázať")>
        <DescriptionEN("Prohibit")>
        Zakazat = 2

        <Description("Povolit po zadaní hesla")>
        <DescriptionEN("Allow after password entry")>
        NaHeslo
    End Enum

    ''' <summary>
    ''' Nazov through NazovSkladCmat are numbered 0 to 2, and NazovSkupina follows as 3 by position.
    ''' </summary>
    Public Enum eTlacPolozky
        <Description("Názov")>
        <DescriptionEN("Name")>
        Nazov = 0

        <Description("Názov | Číslo")>
        <DescriptionEN("Name | Number")>
        NazovCmat = 1

        <Description("Názov | Číslo - Sklad")>
        <DescriptionEN("Name | Number - Warehouse")>
        NazovSkladCmat = 2

        <Description("Názov | Skupina")>
        <DescriptionEN("Name | Group")>
        NazovSkupina
    End Enum

    ''' <summary>
    ''' Only Ziadny is numbered explicitly. The rest follow by position: VolnyRiadok 1, Pomlcky 2,
    ''' Hviezdicky 3, Vlnovky 4. Reordering these lines would change how saved settings are read.
    ''' </summary>
    Public Enum eTlacPolozkyOddelovac
        <Description("Žiadny")>
        <DescriptionEN("None")>
        Ziadny = 0

        <Description("Voľný riadok")>
        <DescriptionEN("Blank line")>
        VolnyRiadok

        <Description("Pomlčky (---)")>
        <DescriptionEN("Dashes (---)")>
        Pomlcky

        <Description("Hviezdičky (***)")>
        <DescriptionEN("Asterisks (***)")>
        Hviezdicky

        <Description("Vlnovky (~~~)")>
        <DescriptionEN("Tildes (~~~)")>
        Vlnovky
    End Enum
#End Region

End Class

''' <summary>
''' Each row holds one percentage and one upper bound and points to its parent tZlavaMnozstevna.
''' Unlike the settings class, it derives from XpoEcoSun and is tagged for EcoSunPodnik.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSunPodnik), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik),
 NazovTabulky("Položka množstevnej zľavy", "Položky množstevnej zľavy")>
Public Class tZlavaMnozstevnaPol
    Inherits XpoEcoSun

    ''' <summary>
    ''' The parent reference is the only link between this row and its discount, and it is set
    ''' through the Zlava property.
    ''' </summary>
    Private _zlava As tZlavaMnozstevna
    Private _percento As Decimal
    Private _hornaHranica As Decimal

#Region "Properties"
    ''' <summary>
    ''' XPO pairs this reference with the collection that declares the same association name.
    ''' Setting Zlava attaches the row to that parent, and setting it to another parent moves the
    ''' row there.
    ''' </summary>
    <Association("Mnozstevna-Polozka")>
    <DXDisplayName(GetType(tZlavaMnozstevnaPol), "EcoSunDataRes", "Zlava", "Zľava")>
    Public Property Zlava As tZlavaMnozstevna
        Get
            Return _zlava
        End Get
        Set(ByVal value As tZlavaMnozstevna)
            ' Setting the parent through SetPropertyValue lets XPO update both sides of the
            ' association. Writing the field directly would leave the parent's collection unaware
            ' of the row.
            SetPropertyValue("Zlava", _zlava, value)
        End Set
    End Property

    ''' <summary>
    ''' Saved as entered, with no 0 to 100 check. For example, a Percento of 150 is stored
    ''' unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tZlavaMnozstevnaPol), "EcoSunDataRes", "Percento", "%")>
    Public Property Percento As Decimal
        Get
            Return _percento
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Percento", _percento, value)
        End Set
    End Property

    ''' <summary>
    ''' The class does not order or check rows by HornaHranica. Two rows of one discount can hold
    ''' the same bound, and any sorting or overlap rule belongs to the code that reads them.
    ''' </summary>
    <DXDisplayName(GetType(tZlavaMnozstevnaPol), "EcoSunDataRes", "HornaHranica", "Horná hranica")>
    Public Property HornaHranica As Decimal
        Get
            Return _hornaHranica
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("HornaHranica", _hornaHranica, value)
        End Set
    End Property
#End Region

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string, so these rows add nothing to any log text built from
            ' LogString.
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Declared last in the class, but the constructor still must receive the session that owns the
    ''' new row, just as the settings constructor does.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
End Class
