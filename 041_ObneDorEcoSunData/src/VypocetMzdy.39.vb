' Declares data holders nested in VypocetMzdy. The first is the structure PamMzdyVypocet, whose
' properties each read and write one private field. The other two are classes,
' PamMzdySpatnyPrepocetOdvodovSP and PamMzdySpatnyPrepocetOdvodovZP, made only of public fields.
' No getter or setter computes, validates or links anything, so every range, pairing and
' consistency rule on these values rests with the code that assigns them. PamMzdyVypocet is a
' value type and is copied on each assignment or by-value pass, while instances of the two classes
' are shared by reference. Each class records a Mesiac, Rok and DatumZmeny, with amounts stored as
' Old and New pairs next to single base fields.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports System.Runtime.Caching

Partial Public Class VypocetMzdy
    Implements IDisposable

    Partial Public Structure PamMzdyVypocet
        ' Backing fields of the properties below (as in 043 EcoSun/Data/Pam/VypocetMzdy.33.vb).
        Private _DniNemPoistSpoluZaPracPomery As Integer
        ''' <summary>
        ''' Because PamMzdyVypocet is a structure, reading it from a variable, a list item or
        ''' another property yields a full copy of all these fields. Setting a property on that copy
        ''' leaves the original untouched, so a changed copy has to be assigned back to take effect.
        ''' </summary>
        Private _DniZdravotnePoistenie As Integer
        ''' <summary>
        ''' A value created with New or declared without an initializer starts every field at its
        ''' type default: 0 for Integer and Decimal, False for Boolean and the zero value for the
        ''' enum. An unset amount therefore reads exactly like a real zero.
        ''' </summary>
        Private _DopocetDoMinPreZPZnec As Decimal
        Private _HodNahrPrijmuPracovne As Decimal
        Private _IpOdvodZamestnavatelPot As Decimal
        Private _KalendarneDniCelkom2 As Decimal
        Private _KumulatinveCiastkaKPC As Decimal
        Private _KumulativneHodinyKPC As Decimal
        Private _MesiacNepravid_6 As Integer
        Private _NadcasHodEvidencia As Decimal
        Private _NejdeDoVykazuZP As Boolean
        Private _NovyDBmaxCiastky As Decimal
        Private _NovyDBzCZD As Decimal
        Private _NpOdvodZamestnavatelPot As Decimal
        Private _OOP_StudentDochodca As Boolean
        Private _OdpracDni2 As Decimal
        Private _OdpracHodiny2 As Decimal
        Private _OdvodyNepravidelnyPrijem As Integer
        Private _OslobodeneZP13Plat As Decimal
        Private _OslobodeneZP14Plat As Decimal
        Private _OtcovskeBezDavky As Decimal
        Private _OtcovskeMaterske As Decimal
        ''' <summary>
        ''' _OtcovskeNepravidDatum is typed DateTime while the other dates use Date; in Visual Basic
        ''' both names denote System.DateTime, so values move between them without conversion.
        ''' </summary>
        Private _OtcovskeNepravidDatum As DateTime
        Private _OtcovskeNepravidelny As Boolean
        Private _OtcovskePlatiSP As Boolean
        Private _Otcovske_Materske As Integer
        Private _PfpOdvodZamestnavatelPot As Decimal
        Private _PocetDetiPreDB As Integer
        Private _PoistenieOd As Date
        Private _PoistenieOdKoniec As Date
        Private _PoslednyDatumKPC As Date
        Private _PovodneOdvodNepravidelnyPrijem As Integer
        Private _PovodnyVypocetDB As Decimal
        Private _PracDniPrePracUrazMaterske As Integer
        Private _PravdepodobnyDVZ As Decimal
        Private _PrecerpanaDovZrazene As Decimal
        Private _PrecerpanaDovolenka As Decimal
        Private _PrepRocMaxDniPlateneVolno As Decimal
        Private _PrepRocMaxDniSCR As Decimal
        Private _PrepRocMaxDniSCR14dni As Decimal
        Private _PvnOdvodZamestnavatelPot As Decimal
        Private _RfsOdvodZamestnavatelPot As Decimal
        Private _RokNepravid_6 As Integer
        Private _SpOdvodZamestnavatelPot As Decimal
        ''' <summary>
        ''' An enum field can hold any value of its underlying type cast to enumSposobVypoctuDB,
        ''' including one that matches no named member; the setter accepts it unchanged.
        ''' </summary>
        Private _SposobVypoctuDB As enumSposobVypoctuDB
        Private _VZSocPoistZtelPotravin As Decimal
        Private _VyluceneKalendarneDni2 As Decimal
        Private _VymeriavaciZaklad2 As Decimal
        Private _VymeriavaciZakladPreDB As Decimal
        Private _VymeskaneHodiny As Decimal
        Private _ZamesSutazZdanena As Decimal

        ''' <summary>
        ''' Hodnota udava, kolko hodin podla uvazku zamestnanca ma odpracovat - tzv. otcovske-materske, podla toho sa urcuje sadzba, ktoru musi zamestnavatel nahradit, ak to nema zamestnanec vyplatene v ramci priemeru
        ''' </summary>
        Public Property OtcovskeMaterske As Decimal
            Get
                Return _OtcovskeMaterske
            End Get
            Set(ByVal value As Decimal)
                ' The setter stores the value as given; negative or fractional hour counts are
                ' kept, and no upper limit is applied.
                _OtcovskeMaterske = value
            End Set
        End Property

        ''' <summary>
        ''' OtcovskeBezDavky, OtcovskeMaterske and the Integer Otcovske_Materske are three separate
        ''' fields; setting one never updates the others.
        ''' </summary>
        Public Property OtcovskeBezDavky As Decimal
            Get
                Return _OtcovskeBezDavky
            End Get
            Set(ByVal value As Decimal)
                _OtcovskeBezDavky = value
            End Set
        End Property

        ''' <summary>
        ''' Hodnota udava 0/1 ci ide o vymerovaciaci zaklad ci v case vymeriavaciho zakladu mal zamestnanec otcovkse/materske
        ''' </summary>
        Public Property Otcovske_Materske As Integer
            Get
                Return _Otcovske_Materske
            End Get
            Set(ByVal value As Integer)
                ' Although documented as 0/1, the setter keeps any Integer, so 2 or -1 is stored
                ' as is. A test written as = 1 would treat those as false, while one written as <>
                ' 0 would treat them as true.
                _Otcovske_Materske = value
            End Set
        End Property

        ''' <summary>
        ''' Hodnota udava, kolko hodin je zamestnanec vymeskany
        ''' </summary>
        Public Property VymeskaneHodiny As Decimal
            Get
                Return _VymeskaneHodiny
            End Get
            Set(ByVal value As Decimal)
                _VymeskaneHodiny = value
            End Set
        End Property

        ''' <summary>
        ''' DniNemPoistSpoluZaPracPomery and DniZdravotnePoistenie are Integer, unlike the Decimal
        ''' day counts OdpracDni2 and KalendarneDniCelkom2. Moving a Decimal here needs CInt, which
        ''' rounds halves to the even integer: 2.5 becomes 2 and 3.5 becomes 4.
        ''' </summary>
        Public Property DniNemPoistSpoluZaPracPomery As Integer
            Get
                Return _DniNemPoistSpoluZaPracPomery
            End Get
            Set(ByVal value As Integer)
                _DniNemPoistSpoluZaPracPomery = value
            End Set
        End Property

        Public Property DniZdravotnePoistenie As Integer
            Get
                Return _DniZdravotnePoistenie
            End Get
            Set(ByVal value As Integer)
                _DniZdravotnePoistenie = value
            End Set
        End Property

        ''' <summary>
        ''' Pocet dni dovolenky, ktory moze maximalne cerpat zamestnanec v priebehu roka, ktory sa prenasa do dalsieho roka
        ''' </summary>
        Public Property PrepRocMaxDniPlateneVolno As Decimal
            Get
                Return _PrepRocMaxDniPlateneVolno
            End Get
            Set(ByVal value As Decimal)
                _PrepRocMaxDniPlateneVolno = value
            End Set
        End Property

        Public Property PrepRocMaxDniSCR As Decimal
            Get
                Return _PrepRocMaxDniSCR
            End Get
            Set(ByVal value As Decimal)
                _PrepRocMaxDniSCR = value
            End Set
        End Property

        ''' <summary>
        ''' PrepRocMaxDniSCR14dni is not derived from PrepRocMaxDniSCR or PrepRocMaxDniPlateneVolno;
        ''' each of the three limits is assigned on its own.
        ''' </summary>
        Public Property PrepRocMaxDniSCR14dni As Decimal
            Get
                Return _PrepRocMaxDniSCR14dni
            End Get
            Set(ByVal value As Decimal)
                _PrepRocMaxDniSCR14dni = value
            End Set
        End Property


        ''' <summary>
        ''' Pociatocne nadcasove hodiny, potrebne kvoli vypoctu priemeru pre nemocenske
        ''' </summary>
        Public Property NadcasHodEvidencia As Decimal
            Get
                ' Decimal keeps base-10 fractions exact, so part hours such as 0.25 or 0.1 are
                ' summed without binary rounding error.
                Return _NadcasHodEvidencia
            End Get
            Set(ByVal value As Decimal)
                _NadcasHodEvidencia = value
            End Set
        End Property

        Public Property OslobodeneZP13Plat As Decimal
            Get
                Return _OslobodeneZP13Plat
            End Get
            Set(ByVal value As Decimal)
                _OslobodeneZP13Plat = value
            End Set
        End Property

        ''' <summary>
        ''' Vymeriavaci zaklad oslobodeny na zaklade 14-teho platu v danom mesiaci
        ''' </summary>
        Public Property OslobodeneZP14Plat As Decimal
            Get
                ' The 13th and 14th amounts live in separate fields, and no property returns their
                ' sum, so a total must add OslobodeneZP13Plat and OslobodeneZP14Plat explicitly.
                Return _OslobodeneZP14Plat
            End Get
            Set(ByVal value As Decimal)
                _OslobodeneZP14Plat = value
            End Set
        End Property

        Public Property VymeriavaciZakladPreDB As Decimal
            Get
                Return _VymeriavaciZakladPreDB
            End Get
            Set(ByVal value As Decimal)
                _VymeriavaciZakladPreDB = value
            End Set
        End Property

        Public Property SposobVypoctuDB As enumSposobVypoctuDB
            Get
                Return _SposobVypoctuDB
            End Get
            Set(ByVal value As enumSposobVypoctuDB)
                _SposobVypoctuDB = value
            End Set
        End Property

        Public Property PocetDetiPreDB As Integer
            Get
                Return _PocetDetiPreDB
            End Get
            Set(ByVal value As Integer)
                _PocetDetiPreDB = value
            End Set
        End Property

        ''' <summary>
        ''' PovodnyVypocetDB, NovyDBmaxCiastky and NovyDBzCZD are independent Decimals. None is
        ''' computed from the others, from VymeriavaciZakladPreDB or from SposobVypoctuDB, and
        ''' PocetDetiPreDB accepts negative counts.
        ''' </summary>
        Public Property PovodnyVypocetDB As Decimal
            Get
                Return _PovodnyVypocetDB
            End Get
            Set(ByVal value As Decimal)
                _PovodnyVypocetDB = value
            End Set
        End Property

        Public Property NovyDBmaxCiastky As Decimal
            Get
                Return _NovyDBmaxCiastky
            End Get
            Set(ByVal value As Decimal)
                _NovyDBmaxCiastky = value
            End Set
        End Property

        Public Property NovyDBzCZD As Decimal
            Get
                Return _NovyDBzCZD
            End Get
            Set(ByVal value As Decimal)
                _NovyDBzCZD = value
            End Set
        End Property

        ''' <summary>
        ''' Shares its name with the DopocetDoMinPreZPZnecOld and DopocetDoMinPreZPZnecNew fields of
        ''' PamMzdySpatnyPrepocetOdvodovZP, but nothing connects them; any transfer between them is
        ''' an explicit assignment.
        ''' </summary>
        Public Property DopocetDoMinPreZPZnec As Decimal
            Get
                Return _DopocetDoMinPreZPZnec
            End Get
            Set(ByVal value As Decimal)
                _DopocetDoMinPreZPZnec = value
            End Set
        End Property

        ''' <summary>
        ''' Suma ciastky predstavujucej cenu/vyhru z ulohy
        ''' </summary>
        Public Property ZamesSutazZdanena As Decimal
            Get
                Return _ZamesSutazZdanena
            End Get
            Set(ByVal value As Decimal)
                _ZamesSutazZdanena = value
            End Set
        End Property

        Public Property VZSocPoistZtelPotravin As Decimal
            Get
                Return _VZSocPoistZtelPotravin
            End Get
            Set(ByVal value As Decimal)
                _VZSocPoistZtelPotravin = value
            End Set
        End Property

        ''' <summary>
        ''' Six Zamestnavatel ...Pot amounts exist here, for Np, Sp, Ip, Pvn, Pfp and Rfs.
        ''' PamMzdySpatnyPrepocetOdvodovSP also carries Up and Gp Zamestnavatel amounts, which have
        ''' no ...Pot counterpart in this structure.
        ''' </summary>
        Public Property NpOdvodZamestnavatelPot As Decimal
            Get
                Return _NpOdvodZamestnavatelPot
            End Get
            Set(ByVal value As Decimal)
                _NpOdvodZamestnavatelPot = value
            End Set
        End Property

        Public Property SpOdvodZamestnavatelPot As Decimal
            Get
                Return _SpOdvodZamestnavatelPot
            End Get
            Set(ByVal value As Decimal)
                _SpOdvodZamestnavatelPot = value
            End Set
        End Property

        Public Property IpOdvodZamestnavatelPot As Decimal
            Get
                Return _IpOdvodZamestnavatelPot
            End Get
            Set(ByVal value As Decimal)
                _IpOdvodZamestnavatelPot = value
            End Set
        End Property

        Public Property PvnOdvodZamestnavatelPot As Decimal
            Get
                Return _PvnOdvodZamestnavatelPot
            End Get
            Set(ByVal value As Decimal)
                _PvnOdvodZamestnavatelPot = value
            End Set
        End Property

        Public Property PfpOdvodZamestnavatelPot As Decimal
            Get
                Return _PfpOdvodZamestnavatelPot
            End Get
            Set(ByVal value As Decimal)
                _PfpOdvodZamestnavatelPot = value
            End Set
        End Property

        Public Property RfsOdvodZamestnavatelPot As Decimal
            Get
                Return _RfsOdvodZamestnavatelPot
            End Get
            Set(ByVal value As Decimal)
                _RfsOdvodZamestnavatelPot = value
            End Set
        End Property


        ''' <summary>
        ''' Hodnota true v pripade, ze v case priemeru na nemocenske mal zamestnanec na otcovske/materske, aby sa povodne odvody, ktore boli odpocitane od nahrady priemeru, pri zrazenych odvodoch na SP nepripocitavali 2 krat
        ''' </summary>
        Public Property OtcovskePlatiSP As Boolean
            Get
                Return _OtcovskePlatiSP
            End Get
            Set(ByVal value As Boolean)
                ' The default is False, so a value that was never set cannot be told apart from
                ' one explicitly cleared.
                _OtcovskePlatiSP = value
            End Set
        End Property

        Public Property OtcovskeNepravidelny As Boolean
            Get
                Return _OtcovskeNepravidelny
            End Get
            Set(ByVal value As Boolean)
                _OtcovskeNepravidelny = value
            End Set
        End Property

        ''' <summary>
        ''' Setting OtcovskeNepravidelny does not fill this date, which keeps Date.MinValue until
        ''' assigned; a True flag may therefore sit next to an unset date.
        ''' </summary>
        Public Property OtcovskeNepravidDatum As DateTime
            Get
                Return _OtcovskeNepravidDatum
            End Get
            Set(ByVal value As DateTime)
                _OtcovskeNepravidDatum = value
            End Set
        End Property

        Public Property OdpracHodiny2 As Decimal
            Get
                Return _OdpracHodiny2
            End Get
            Set(ByVal value As Decimal)
                _OdpracHodiny2 = value
            End Set
        End Property

        Public Property OdpracDni2 As Decimal
            Get
                Return _OdpracDni2
            End Get
            Set(ByVal value As Decimal)
                ' OdpracHodiny2 and OdpracDni2 share the 2 suffix with KalendarneDniCelkom2,
                ' VyluceneKalendarneDni2 and VymeriavaciZaklad2, yet all five are set one by one
                ' with no common reset.
                _OdpracDni2 = value
            End Set
        End Property

        Public Property PrecerpanaDovolenka As Decimal
            Get
                Return _PrecerpanaDovolenka
            End Get
            Set(ByVal value As Decimal)
                _PrecerpanaDovolenka = value
            End Set
        End Property

        ''' <summary>
        ''' Pocet priecerpanych dni pred vystupom z pomeru (zratane dni dovolenky)
        ''' </summary>
        Public Property PrecerpanaDovZrazene As Decimal
            Get
                Return _PrecerpanaDovZrazene
            End Get
            Set(value As Decimal)
                ' PrecerpanaDovolenka and PrecerpanaDovZrazene are separate Decimals; neither is
                ' derived from the other, so keeping them in agreement is up to whoever assigns
                ' them. Set(value) without ByVal still passes by value.
                _PrecerpanaDovZrazene = value
            End Set
        End Property

        Public Property OOP_StudentDochodca As Boolean
            Get
                Return _OOP_StudentDochodca
            End Get
            Set(ByVal value As Boolean)
                _OOP_StudentDochodca = value
            End Set
        End Property

        ''' <summary>
        ''' Hodnoty sa pouzivaju pri rozpise mesiaca, ak sa rozpise na dva vymeriavacie zaklady
        ''' </summary>
        Public Property KalendarneDniCelkom2 As Decimal
            Get
                Return _KalendarneDniCelkom2
            End Get
            Set(ByVal value As Decimal)
                _KalendarneDniCelkom2 = value
            End Set
        End Property

        Public Property VyluceneKalendarneDni2 As Decimal
            Get
                ' No property keeps VyluceneKalendarneDni2 within 0 to KalendarneDniCelkom2. For
                ' example, 31 total days and 35 excluded days are both accepted, and their
                ' difference comes out as -4.
                Return _VyluceneKalendarneDni2
            End Get
            Set(ByVal value As Decimal)
                _VyluceneKalendarneDni2 = value
            End Set
        End Property

        Public Property VymeriavaciZaklad2 As Decimal
            Get
                Return _VymeriavaciZaklad2
            End Get
            Set(ByVal value As Decimal)
                _VymeriavaciZaklad2 = value
            End Set
        End Property

        ''' <summary>
        ''' Ak v prepocte za priemer na nemocenske bola zmena, je v tejto premennej povodna hodnota
        ''' </summary>
        Public Property PovodneOdvodNepravidelnyPrijem As Integer
            Get
                Return _PovodneOdvodNepravidelnyPrijem
            End Get
            Set(ByVal value As Integer)
                _PovodneOdvodNepravidelnyPrijem = value
            End Set
        End Property

        ''' <summary>
        ''' OdvodyNepravidelnyPrijem and PovodneOdvodNepravidelnyPrijem are both Integer, so a saved
        ''' value can be assigned back without conversion; setting one never changes the other.
        ''' </summary>
        Public Property OdvodyNepravidelnyPrijem As Integer
            Get
                Return _OdvodyNepravidelnyPrijem
            End Get
            Set(ByVal value As Integer)
                _OdvodyNepravidelnyPrijem = value
            End Set
        End Property

        Public Property PoslednyDatumKPC As Date
            Get
                Return _PoslednyDatumKPC
            End Get
            Set(ByVal value As Date)
                _PoslednyDatumKPC = value
            End Set
        End Property

        ''' <summary>
        ''' PoslednyDatumKPC, KumulativneHodinyKPC and KumulatinveCiastkaKPC are three separate
        ''' fields. Changing the date resets neither Decimal, so any accumulation or reset is done
        ''' by the assigner.
        ''' </summary>
        Public Property KumulativneHodinyKPC As Decimal
            Get
                Return _KumulativneHodinyKPC
            End Get
            Set(ByVal value As Decimal)
                _KumulativneHodinyKPC = value
            End Set
        End Property

        Public Property KumulatinveCiastkaKPC As Decimal
            Get
                Return _KumulatinveCiastkaKPC
            End Get
            Set(ByVal value As Decimal)
                _KumulatinveCiastkaKPC = value
            End Set
        End Property

        Public Property RokNepravid_6 As Integer
            Get
                Return _RokNepravid_6
            End Get
            Set(ByVal value As Integer)
                _RokNepravid_6 = value
            End Set
        End Property

        ''' <summary>
        ''' Month and year are plain Integers with no range check, so a month of 0 or 13 is stored.
        ''' Built from the defaults, New Date(RokNepravid_6, MesiacNepravid_6, 1) gets year 0 and
        ''' month 0 and throws ArgumentOutOfRangeException.
        ''' </summary>
        Public Property MesiacNepravid_6 As Integer
            Get
                Return _MesiacNepravid_6
            End Get
            Set(ByVal value As Integer)
                _MesiacNepravid_6 = value
            End Set
        End Property

        ''' <summary>
        ''' An unset Date equals Nothing, which is Date.MinValue, so PoistenieOd = Nothing stays
        ''' True until a value is assigned. No property checks that PoistenieOdKoniec is not earlier
        ''' than PoistenieOd.
        ''' </summary>
        Public Property PoistenieOd As Date
            Get
                Return _PoistenieOd
            End Get
            Set(ByVal value As Date)
                _PoistenieOd = value
            End Set
        End Property

        Public Property PoistenieOdKoniec As Date
            Get
                Return _PoistenieOdKoniec
            End Get
            Set(ByVal value As Date)
                _PoistenieOdKoniec = value
            End Set
        End Property

        Public Property NejdeDoVykazuZP As Boolean
            Get
                Return _NejdeDoVykazuZP
            End Get
            Set(ByVal value As Boolean)
                _NejdeDoVykazuZP = value
            End Set
        End Property

        Public Property PracDniPrePracUrazMaterske As Integer
            Get
                Return _PracDniPrePracUrazMaterske
            End Get
            Set(ByVal value As Integer)
                _PracDniPrePracUrazMaterske = value
            End Set
        End Property

        Public Property PravdepodobnyDVZ As Decimal
            Get
                Return _PravdepodobnyDVZ
            End Get
            Set(ByVal value As Decimal)
                _PravdepodobnyDVZ = value
            End Set
        End Property

        Public Property HodNahrPrijmuPracovne As Decimal
            Get
                Return Me._HodNahrPrijmuPracovne
            End Get
            Set(value As Decimal)
                Me._HodNahrPrijmuPracovne = value
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Being a class, an instance is shared by reference: after it is added to a list, later field
    ''' changes are visible through the list item too. Public fields mean no assignment is
    ''' validated.
    ''' </summary>
    Class PamMzdySpatnyPrepocetOdvodovSP
        Public Mesiac As Integer
        ''' <summary>
        ''' Mesiac and Rok are not checked against DatumZmeny, so a record may name one month while
        ''' DatumZmeny lies in another; Mesiac also accepts values outside 1 to 12.
        ''' </summary>
        Public Rok As Integer
        Public DatumZmeny As Date
        Public ZdravotnyStavOld As enumZdravotnyStav
        ''' <summary>
        ''' The Old and New enumZdravotnyStav values are stored side by side, and nothing requires
        ''' them to differ.
        ''' </summary>
        Public ZdravotnyStavNew As enumZdravotnyStav
        ''' <summary>
        ''' Each of the thirteen ...Old amounts from here to OspOdvodZamestnanecOld has a ...New
        ''' field with the same prefix below, in the same order. Np, Sp, Ip and Pvn come for both
        ''' Zamestnavatel and Zamestnanec, Pfp, Up, Gp and Rfs for Zamestnavatel only, and Osp for
        ''' Zamestnanec only.
        ''' </summary>
        Public NpOdvodZamestnavatelOld As Decimal
        Public NpOdvodZamestnanecOld As Decimal
        Public SpOdvodZamestnavatelOld As Decimal
        Public SpOdvodZamestnanecOld As Decimal
        Public IpOdvodZamestnavatelOld As Decimal
        Public IpOdvodZamestnanecOld As Decimal
        Public PvnOdvodZamestnavatelOld As Decimal
        Public PvnOdvodZamestnanecOld As Decimal
        Public PfpOdvodZamestnavatelOld As Decimal
        Public UpOdvodZamestnavatelOld As Decimal
        Public GpOdvodZamestnavatelOld As Decimal
        Public RfsOdvodZamestnavatelOld As Decimal
        Public OspOdvodZamestnanecOld As Decimal
        ''' <summary>
        ''' Because the order matches the Old block, a change is read pairwise by prefix; for
        ''' example, SpOdvodZamestnavatelNew minus SpOdvodZamestnavatelOld gives the Sp
        ''' Zamestnavatel difference.
        ''' </summary>
        Public NpOdvodZamestnavatelNew As Decimal
        Public NpOdvodZamestnanecNew As Decimal
        Public SpOdvodZamestnavatelNew As Decimal
        Public SpOdvodZamestnanecNew As Decimal
        Public IpOdvodZamestnavatelNew As Decimal
        Public IpOdvodZamestnanecNew As Decimal
        Public PvnOdvodZamestnavatelNew As Decimal
        Public PvnOdvodZamestnanecNew As Decimal
        Public PfpOdvodZamestnavatelNew As Decimal
        Public UpOdvodZamestnavatelNew As Decimal
        Public GpOdvodZamestnavatelNew As Decimal
        Public RfsOdvodZamestnavatelNew As Decimal
        Public OspOdvodZamestnanecNew As Decimal
        ''' <summary>
        ''' Each of the thirteen bases is stored once rather than as an Old/New pair, one per
        ''' contribution. Zamestnanec bases are named VymeriavaciZaklad..., Zamestnavatel bases
        ''' VymerZaklad... (Pvn spelled VymerZakladPvNZamestnavatel), and Osp uses VZOspZamestnanec,
        ''' so a search on one prefix finds only part of them.
        ''' </summary>
        Public VymeriavaciZakladNPZamestnanec As Decimal
        Public VymerZakladNPZamestnavatel As Decimal
        Public VymeriavaciZakladSPZamestnanec As Decimal
        Public VymerZakladSPZamestnavatel As Decimal
        Public VymeriavaciZakladIPZamestnanec As Decimal
        Public VymerZakladIPZamestnavatel As Decimal
        Public VymeriavaciZakladPvnZamestnanec As Decimal
        Public VymerZakladPvNZamestnavatel As Decimal
        Public VymerZakladPfpZamestnavatel As Decimal
        Public VymerZakladUPZamestnavatel As Decimal
        Public VymerZakladGPZamestnavatel As Decimal
        Public VymerZakladRFSZamestnavatel As Decimal
        Public VZOspZamestnanec As Decimal
    End Class

    ''' <summary>
    ''' Follows the same pattern as the SP class. It holds three ZdravPoist Old/New pairs plus
    ''' DopocetDoMinPreZPZnecOld/New around one Mesiac, Rok and DatumZmeny, and is likewise shared
    ''' by reference.
    ''' </summary>
    Class PamMzdySpatnyPrepocetOdvodovZP
        Public Mesiac As Integer
        Public Rok As Integer
        Public DatumZmeny As Date
        Public ZdravotnyStavOld As enumZdravotnyStav
        Public ZdravotnyStavNew As enumZdravotnyStav
        Public ZdravPoistZamestnavatelOld As Decimal
        Public ZdravPoistZamestnanecOld As Decimal
        ''' <summary>
        ''' ZdravPoistZamestnanecDivOld and ZdravPoistZamestnanecDivNew are kept apart from
        ''' ZdravPoistZamestnanecOld and ZdravPoistZamestnanecNew; no field holds their sum or
        ''' difference.
        ''' </summary>
        Public ZdravPoistZamestnanecDivOld As Decimal
        Public ZdravPoistZamestnavatelNew As Decimal
        Public ZdravPoistZamestnanecNew As Decimal
        Public ZdravPoistZamestnanecDivNew As Decimal
        Public DopocetDoMinPreZPZnecOld As Decimal
        Public DopocetDoMinPreZPZnecNew As Decimal
        ''' <summary>
        ''' VymeriavaciZakladZP is a single Decimal, so a record keeps one base for both the Old and
        ''' New amounts; a change of base between the two states cannot be recorded in it.
        ''' </summary>
        Public VymeriavaciZakladZP As Decimal
    End Class

End Class
