' Defines Properties44, a data holder nested in SocPoist_B2B_API that keeps 112 values, each in
' its own private field with its own dedicated type, and exposes each one through a read/write
' property that only stores and returns it. Callers fill an instance by setting whichever
' properties they have and read them back later. No property reads or changes another, so they can
' be assigned in any order and any subset may stay unset. The only shared state is the instance's
' own fields. Because a Visual Basic nested class holds no reference to an outer instance, a
' Properties44 object stands on its own once created.
Imports System
Imports System.Xml.Serialization
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Base.Core.Util

Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Partial Public Class Properties44

        ''' <summary>
        ''' Backing store for id. Every field here uses a leading underscore because Visual Basic
        ''' identifiers are case-insensitive, so a field spelled id would clash with the property of
        ''' the same name. Until a setter runs, the field holds Nothing, the default for its type.
        ''' </summary>
        Private _id As Id10
        ''' <summary>
        ''' The getter hands back the field as stored, and the setter overwrites it with whatever is
        ''' passed, Nothing included. There is no validation, no change notification and no lazy
        ''' creation, so reading before any assignment yields Nothing. Every property below follows
        ''' this same pattern.
        ''' </summary>
        Public Property id() As Id10
            Get
                Return _id
            End Get
            Set(ByVal value As Id10)
                _id = value
            End Set
        End Property

        ''' <summary>
        ''' The empty parentheses after casSpracovania and the other property names are optional
        ''' Visual Basic syntax: these are parameterless properties, accessed as
        ''' instance.casSpracovania.
        ''' </summary>
        Private _casSpracovania As Casspracovania
        Public Property casSpracovania() As Casspracovania
            Get
                Return _casSpracovania
            End Get
            Set(ByVal value As Casspracovania)
                _casSpracovania = value
            End Set
        End Property

        ''' <summary>
        ''' cisloDavkyAis, cisloDokumentuAis and cisloDokumentuEzu are three unrelated fields of
        ''' three distinct types. Assigning one leaves the other two as they were, so any agreement
        ''' between them is the caller's job.
        ''' </summary>
        Private _cisloDavkyAis As Cislodavkyais
        Public Property cisloDavkyAis() As Cislodavkyais
            Get
                Return _cisloDavkyAis
            End Get
            Set(ByVal value As Cislodavkyais)
                _cisloDavkyAis = value
            End Set
        End Property

        Private _cisloDokumentuAis As Cislodokumentuais
        Public Property cisloDokumentuAis() As Cislodokumentuais
            Get
                Return _cisloDokumentuAis
            End Get
            Set(ByVal value As Cislodokumentuais)
                _cisloDokumentuAis = value
            End Set
        End Property

        ''' <summary>
        ''' The property type Cislodokumentuezu3 carries a digit suffix that the property name
        ''' lacks. Code that assigns it must use that exact type; the compiler checks compatibility
        ''' against that type alone.
        ''' </summary>
        Private _cisloDokumentuEzu As Cislodokumentuezu3
        Public Property cisloDokumentuEzu() As Cislodokumentuezu3
            Get
                Return _cisloDokumentuEzu
            End Get
            Set(ByVal value As Cislodokumentuezu3)
                _cisloDokumentuEzu = value
            End Set
        End Property

        ''' <summary>
        ''' Most properties from here through datumUkonceniaRd share the datum prefix, yet each has
        ''' its own type rather than one common type. A value read from one is only assignable to
        ''' another if the compiler accepts a conversion between their types. Changing one of these
        ''' types affects only its single property.
        ''' </summary>
        Private _datumNarodeniaDietata As Datumnarodeniadietata
        Public Property datumNarodeniaDietata() As Datumnarodeniadietata
            Get
                Return _datumNarodeniaDietata
            End Get
            Set(ByVal value As Datumnarodeniadietata)
                _datumNarodeniaDietata = value
            End Set
        End Property

        ''' <summary>
        ''' datumPrijatia and datumVystavenia are independent fields. Setting one never fills in the
        ''' other, and nothing here compares them.
        ''' </summary>
        Private _datumPrijatia As Datumprijatia
        Public Property datumPrijatia() As Datumprijatia
            Get
                Return _datumPrijatia
            End Get
            Set(ByVal value As Datumprijatia)
                _datumPrijatia = value
            End Set
        End Property

        ''' <summary>
        ''' datumUkonceniaPodnikania is stored separately from datumZaciatkuPodnikania further down.
        ''' The class accepts any combination of the two, including only one being set.
        ''' </summary>
        Private _datumUkonceniaPodnikania As Datumukonceniapodnikania
        Public Property datumUkonceniaPodnikania() As Datumukonceniapodnikania
            Get
                Return _datumUkonceniaPodnikania
            End Get
            Set(ByVal value As Datumukonceniapodnikania)
                _datumUkonceniaPodnikania = value
            End Set
        End Property

        Private _datumUplatneniaZmeny As Datumuplatneniazmeny
        Public Property datumUplatneniaZmeny() As Datumuplatneniazmeny
            Get
                Return _datumUplatneniaZmeny
            End Get
            Set(ByVal value As Datumuplatneniazmeny)
                _datumUplatneniaZmeny = value
            End Set
        End Property

        Private _datumVystavenia As Datumvystavenia
        Public Property datumVystavenia() As Datumvystavenia
            Get
                Return _datumVystavenia
            End Get
            Set(ByVal value As Datumvystavenia)
                _datumVystavenia = value
            End Set
        End Property

        ''' <summary>
        ''' datumVznikuPoistenia pairs by name with datumZanikuPoistenia and
        ''' datumZruseniaPrihlasenia below. All three are plain independent fields, so clearing one
        ''' by assigning Nothing does not clear the others.
        ''' </summary>
        Private _datumVznikuPoistenia As Datumvznikupoistenia
        Public Property datumVznikuPoistenia() As Datumvznikupoistenia
            Get
                Return _datumVznikuPoistenia
            End Get
            Set(ByVal value As Datumvznikupoistenia)
                _datumVznikuPoistenia = value
            End Set
        End Property

        ''' <summary>
        ''' datumVznikuPrerusenia and datumZanikuPrerusenia are kept apart, with dovodPrerusenia
        ''' between them in declaration order. The setters store each value as given without
        ''' comparing it to its partner.
        ''' </summary>
        Private _datumVznikuPrerusenia As Datumvznikuprerusenia
        Public Property datumVznikuPrerusenia() As Datumvznikuprerusenia
            Get
                Return _datumVznikuPrerusenia
            End Get
            Set(ByVal value As Datumvznikuprerusenia)
                _datumVznikuPrerusenia = value
            End Set
        End Property

        Private _datumZaciatkuPodnikania As Datumzaciatkupodnikania
        Public Property datumZaciatkuPodnikania() As Datumzaciatkupodnikania
            Get
                Return _datumZaciatkuPodnikania
            End Get
            Set(ByVal value As Datumzaciatkupodnikania)
                _datumZaciatkuPodnikania = value
            End Set
        End Property

        Private _datumZanikuPoistenia As Datumzanikupoistenia
        Public Property datumZanikuPoistenia() As Datumzanikupoistenia
            Get
                Return _datumZanikuPoistenia
            End Get
            Set(ByVal value As Datumzanikupoistenia)
                _datumZanikuPoistenia = value
            End Set
        End Property

        Private _datumZruseniaPrihlasenia As Datumzruseniaprihlasenia
        Public Property datumZruseniaPrihlasenia() As Datumzruseniaprihlasenia
            Get
                Return _datumZruseniaPrihlasenia
            End Get
            Set(ByVal value As Datumzruseniaprihlasenia)
                _datumZruseniaPrihlasenia = value
            End Set
        End Property

        Private _datumZanikuPrerusenia As Datumzanikuprerusenia
        Public Property datumZanikuPrerusenia() As Datumzanikuprerusenia
            Get
                Return _datumZanikuPrerusenia
            End Get
            Set(ByVal value As Datumzanikuprerusenia)
                _datumZanikuPrerusenia = value
            End Set
        End Property

        ''' <summary>
        ''' The type name Dovodprerusenia1 ends in a digit while the property name does not. Several
        ''' properties here follow that pattern, such as pracovnyPomer, nazovBanky and meno, and the
        ''' suffix must be kept exactly when referring to the type.
        ''' </summary>
        Private _dovodPrerusenia As Dovodprerusenia1
        Public Property dovodPrerusenia() As Dovodprerusenia1
            Get
                Return _dovodPrerusenia
            End Get
            Set(ByVal value As Dovodprerusenia1)
                _dovodPrerusenia = value
            End Set
        End Property

        ''' <summary>
        ''' The MdRd pair and the separate Md and Rd pairs that follow form three parallel sets,
        ''' making six independent fields. Assigning the combined MdRd values does not populate or
        ''' clear the Md or Rd values, and assigning those does not affect MdRd.
        ''' </summary>
        Private _datumZaciatkuMdRd As Datumzaciatkumdrd
        Public Property datumZaciatkuMdRd() As Datumzaciatkumdrd
            Get
                Return _datumZaciatkuMdRd
            End Get
            Set(ByVal value As Datumzaciatkumdrd)
                _datumZaciatkuMdRd = value
            End Set
        End Property

        Private _datumUkonceniaMdRd As Datumukonceniamdrd
        Public Property datumUkonceniaMdRd() As Datumukonceniamdrd
            Get
                Return _datumUkonceniaMdRd
            End Get
            Set(ByVal value As Datumukonceniamdrd)
                _datumUkonceniaMdRd = value
            End Set
        End Property

        Private _datumZaciatkuMd As Datumzaciatkumd
        Public Property datumZaciatkuMd() As Datumzaciatkumd
            Get
                Return _datumZaciatkuMd
            End Get
            Set(ByVal value As Datumzaciatkumd)
                _datumZaciatkuMd = value
            End Set
        End Property

        Private _datumUkonceniaMd As Datumukonceniamd
        Public Property datumUkonceniaMd() As Datumukonceniamd
            Get
                Return _datumUkonceniaMd
            End Get
            Set(ByVal value As Datumukonceniamd)
                _datumUkonceniaMd = value
            End Set
        End Property

        Private _datumZaciatkuRd As Datumzaciatkurd
        Public Property datumZaciatkuRd() As Datumzaciatkurd
            Get
                Return _datumZaciatkuRd
            End Get
            Set(ByVal value As Datumzaciatkurd)
                _datumZaciatkuRd = value
            End Set
        End Property

        Private _datumUkonceniaRd As Datumukonceniard
        Public Property datumUkonceniaRd() As Datumukonceniard
            Get
                Return _datumUkonceniaRd
            End Get
            Set(ByVal value As Datumukonceniard)
                _datumUkonceniaRd = value
            End Set
        End Property

        ''' <summary>
        ''' vykonPraceVState stands alone. No other property in this class reads or reacts to it.
        ''' </summary>
        Private _vykonPraceVState As Vykonpracevstate
        Public Property vykonPraceVState() As Vykonpracevstate
            Get
                Return _vykonPraceVState
            End Get
            Set(ByVal value As Vykonpracevstate)
                _vykonPraceVState = value
            End Set
        End Property

        ''' <summary>
        ''' identifikatorSzco and identifikatorSzco2 are matched by name with typIdentifikatoraSzco
        ''' and typIdentifikatoraSzco2 further down. The class does not tie an identifier to its
        ''' type field, so a caller setting one of a pair must set its partner too if both are
        ''' expected.
        ''' </summary>
        Private _identifikatorSzco As Identifikatorszco
        Public Property identifikatorSzco() As Identifikatorszco
            Get
                Return _identifikatorSzco
            End Get
            Set(ByVal value As Identifikatorszco)
                _identifikatorSzco = value
            End Set
        End Property

        Private _identifikatorSzco2 As Identifikatorszco2
        Public Property identifikatorSzco2() As Identifikatorszco2
            Get
                Return _identifikatorSzco2
            End Get
            Set(ByVal value As Identifikatorszco2)
                _identifikatorSzco2 = value
            End Set
        End Property

        ''' <summary>
        ''' kodCinnosti is typed Kodcinnosti with no suffix. It is independent of okec, which
        ''' appears later.
        ''' </summary>
        Private _kodCinnosti As Kodcinnosti
        Public Property kodCinnosti() As Kodcinnosti
            Get
                Return _kodCinnosti
            End Get
            Set(ByVal value As Kodcinnosti)
                _kodCinnosti = value
            End Set
        End Property

        Private _pracovnyPomer As Pracovnypomer1
        Public Property pracovnyPomer() As Pracovnypomer1
            Get
                Return _pracovnyPomer
            End Get
            Set(ByVal value As Pracovnypomer1)
                _pracovnyPomer = value
            End Set
        End Property

        ''' <summary>
        ''' ssnOdosielatela is one of several ssn-prefixed or ssn-containing properties, along with
        ''' ssnFo, ssnStatPrisl and zelSsn. Each has a separate type and field, so setting one never
        ''' propagates to the others.
        ''' </summary>
        Private _ssnOdosielatela As Ssnodosielatela
        Public Property ssnOdosielatela() As Ssnodosielatela
            Get
                Return _ssnOdosielatela
            End Get
            Set(ByVal value As Ssnodosielatela)
                _ssnOdosielatela = value
            End Set
        End Property

        ''' <summary>
        ''' typFo, typIdentifikatoraFo and typFoStat are three unrelated fields. typIdentifikatoraFo
        ''' sits by name alongside identifikatorFo declared later, but the two are assigned
        ''' separately.
        ''' </summary>
        Private _typFo As Typfo
        Public Property typFo() As Typfo
            Get
                Return _typFo
            End Get
            Set(ByVal value As Typfo)
                _typFo = value
            End Set
        End Property

        Private _typIdentifikatoraFo As Typidentifikatorafo
        Public Property typIdentifikatoraFo() As Typidentifikatorafo
            Get
                Return _typIdentifikatoraFo
            End Get
            Set(ByVal value As Typidentifikatorafo)
                _typIdentifikatoraFo = value
            End Set
        End Property

        Private _typFoStat As Typfostat
        Public Property typFoStat() As Typfostat
            Get
                Return _typFoStat
            End Get
            Set(ByVal value As Typfostat)
                _typFoStat = value
            End Set
        End Property

        Private _typIdentifikatoraSzco As Typidentifikatoraszco
        Public Property typIdentifikatoraSzco() As Typidentifikatoraszco
            Get
                Return _typIdentifikatoraSzco
            End Get
            Set(ByVal value As Typidentifikatoraszco)
                _typIdentifikatoraSzco = value
            End Set
        End Property

        Private _typIdentifikatoraSzco2 As Typidentifikatoraszco2
        Public Property typIdentifikatoraSzco2() As Typidentifikatoraszco2
            Get
                Return _typIdentifikatoraSzco2
            End Get
            Set(ByVal value As Typidentifikatoraszco2)
                _typIdentifikatoraSzco2 = value
            End Set
        End Property

        ''' <summary>
        ''' typRl and typZamestnanca are stored as given, with no link to pracovnyPomer or any other
        ''' property.
        ''' </summary>
        Private _typRl As Typrl
        Public Property typRl() As Typrl
            Get
                Return _typRl
            End Get
            Set(ByVal value As Typrl)
                _typRl = value
            End Set
        End Property

        Private _typZamestnanca As Typzamestnanca1
        Public Property typZamestnanca() As Typzamestnanca1
            Get
                Return _typZamestnanca
            End Get
            Set(ByVal value As Typzamestnanca1)
                _typZamestnanca = value
            End Set
        End Property

        ''' <summary>
        ''' vystavil is a separate field from datumVystavenia, which is declared earlier. Setting
        ''' one leaves the other unchanged.
        ''' </summary>
        Private _vystavil As Vystavil
        Public Property vystavil() As Vystavil
            Get
                Return _vystavil
            End Get
            Set(ByVal value As Vystavil)
                _vystavil = value
            End Set
        End Property

        ''' <summary>
        ''' nazovBanky, cisloUctu and kodBanky are three consecutive but independent fields. All
        ''' three carry a suffix of 1 on their types, and any combination of them may be set or left
        ''' as Nothing.
        ''' </summary>
        Private _nazovBanky As Nazovbanky1
        Public Property nazovBanky() As Nazovbanky1
            Get
                Return _nazovBanky
            End Get
            Set(ByVal value As Nazovbanky1)
                _nazovBanky = value
            End Set
        End Property

        Private _cisloUctu As Cislouctu1
        Public Property cisloUctu() As Cislouctu1
            Get
                Return _cisloUctu
            End Get
            Set(ByVal value As Cislouctu1)
                _cisloUctu = value
            End Set
        End Property

        Private _kodBanky As Kodbanky1
        Public Property kodBanky() As Kodbanky1
            Get
                Return _kodBanky
            End Get
            Set(ByVal value As Kodbanky1)
                _kodBanky = value
            End Set
        End Property

        ''' <summary>
        ''' okec holds whatever Okec value is assigned. Nothing here reads or checks it.
        ''' </summary>
        Private _okec As Okec
        Public Property okec() As Okec
            Get
                Return _okec
            End Get
            Set(ByVal value As Okec)
                _okec = value
            End Set
        End Property

        ''' <summary>
        ''' The dp, np and pvn prefixes each introduce the same triple: VyskaVz, DatumVzniku and
        ''' DatumZaniku, nine properties in all. Each member of a triple has its own type, so
        ''' dpVyskaVz and npVyskaVz cannot be swapped without a conversion the compiler accepts.
        ''' Adding another such group would mean three more field-and-property pairs in this same
        ''' form.
        ''' </summary>
        Private _dpVyskaVz As Dpvyskavz
        Public Property dpVyskaVz() As Dpvyskavz
            Get
                Return _dpVyskaVz
            End Get
            Set(ByVal value As Dpvyskavz)
                _dpVyskaVz = value
            End Set
        End Property

        Private _dpDatumVzniku As Dpdatumvzniku
        Public Property dpDatumVzniku() As Dpdatumvzniku
            Get
                Return _dpDatumVzniku
            End Get
            Set(ByVal value As Dpdatumvzniku)
                _dpDatumVzniku = value
            End Set
        End Property

        Private _dpDatumZaniku As Dpdatumzaniku
        Public Property dpDatumZaniku() As Dpdatumzaniku
            Get
                Return _dpDatumZaniku
            End Get
            Set(ByVal value As Dpdatumzaniku)
                _dpDatumZaniku = value
            End Set
        End Property

        ''' <summary>
        ''' The np triple is independent of npNeplatiOd declared later. Setting npDatumZaniku does
        ''' not set npNeplatiOd, and the reverse also holds.
        ''' </summary>
        Private _npVyskaVz As Npvyskavz
        Public Property npVyskaVz() As Npvyskavz
            Get
                Return _npVyskaVz
            End Get
            Set(ByVal value As Npvyskavz)
                _npVyskaVz = value
            End Set
        End Property

        Private _npDatumVzniku As Npdatumvzniku
        Public Property npDatumVzniku() As Npdatumvzniku
            Get
                Return _npDatumVzniku
            End Get
            Set(ByVal value As Npdatumvzniku)
                _npDatumVzniku = value
            End Set
        End Property

        Private _npDatumZaniku As Npdatumzaniku
        Public Property npDatumZaniku() As Npdatumzaniku
            Get
                Return _npDatumZaniku
            End Get
            Set(ByVal value As Npdatumzaniku)
                _npDatumZaniku = value
            End Set
        End Property

        ''' <summary>
        ''' The pvn triple closes the three parallel groups. As with dp and np, the DatumVzniku and
        ''' DatumZaniku values are stored without being compared.
        ''' </summary>
        Private _pvnVyskaVz As Pvnvyskavz
        Public Property pvnVyskaVz() As Pvnvyskavz
            Get
                Return _pvnVyskaVz
            End Get
            Set(ByVal value As Pvnvyskavz)
                _pvnVyskaVz = value
            End Set
        End Property

        Private _pvnDatumVzniku As Pvndatumvzniku
        Public Property pvnDatumVzniku() As Pvndatumvzniku
            Get
                Return _pvnDatumVzniku
            End Get
            Set(ByVal value As Pvndatumvzniku)
                _pvnDatumVzniku = value
            End Set
        End Property

        Private _pvnDatumZaniku As Pvndatumzaniku
        Public Property pvnDatumZaniku() As Pvndatumzaniku
            Get
                Return _pvnDatumZaniku
            End Get
            Set(ByVal value As Pvndatumzaniku)
                _pvnDatumZaniku = value
            End Set
        End Property

        ''' <summary>
        ''' rodnePriezvisko, priezvisko and predchadzajucePriezvisko, the last declared near the end
        ''' of the class, are three distinct fields with distinct types. Writing to one never
        ''' overwrites another.
        ''' </summary>
        Private _rodnePriezvisko As Rodnepriezvisko1
        Public Property rodnePriezvisko() As Rodnepriezvisko1
            Get
                Return _rodnePriezvisko
            End Get
            Set(ByVal value As Rodnepriezvisko1)
                _rodnePriezvisko = value
            End Set
        End Property

        ''' <summary>
        ''' meno and menoUn, like priezvisko and priezviskoUn later on, are separate fields. Setting
        ''' the plain one does not derive or fill the Un variant.
        ''' </summary>
        Private _meno As Meno5
        Public Property meno() As Meno5
            Get
                Return _meno
            End Get
            Set(ByVal value As Meno5)
                _meno = value
            End Set
        End Property

        Private _menoUn As Menoun
        Public Property menoUn() As Menoun
            Get
                Return _menoUn
            End Get
            Set(ByVal value As Menoun)
                _menoUn = value
            End Set
        End Property

        ''' <summary>
        ''' titulPred and titulZa are stored independently of the name fields. The zel group later
        ''' has its own parallel zelTitulPred and zelTitulZa, which are also unrelated to these two.
        ''' </summary>
        Private _titulPred As Titulpred
        Public Property titulPred() As Titulpred
            Get
                Return _titulPred
            End Get
            Set(ByVal value As Titulpred)
                _titulPred = value
            End Set
        End Property

        Private _titulZa As Titulza
        Public Property titulZa() As Titulza
            Get
                Return _titulZa
            End Get
            Set(ByVal value As Titulza)
                _titulZa = value
            End Set
        End Property

        ''' <summary>
        ''' datumNarodenia is typed Datumnarodenia1, a different type from the Datumnarodeniadietata
        ''' behind datumNarodeniaDietata, so the two are not interchangeable.
        ''' </summary>
        Private _datumNarodenia As Datumnarodenia1
        Public Property datumNarodenia() As Datumnarodenia1
            Get
                Return _datumNarodenia
            End Get
            Set(ByVal value As Datumnarodenia1)
                _datumNarodenia = value
            End Set
        End Property

        Private _ssnFo As Ssnfo
        Public Property ssnFo() As Ssnfo
            Get
                Return _ssnFo
            End Get
            Set(ByVal value As Ssnfo)
                _ssnFo = value
            End Set
        End Property

        ''' <summary>
        ''' rodinnyStav, miestoNarodenia and pohlavie each hold a single value as assigned. No
        ''' property here checks them against the others.
        ''' </summary>
        Private _rodinnyStav As Rodinnystav
        Public Property rodinnyStav() As Rodinnystav
            Get
                Return _rodinnyStav
            End Get
            Set(ByVal value As Rodinnystav)
                _rodinnyStav = value
            End Set
        End Property

        Private _miestoNarodenia As Miestonarodenia1
        Public Property miestoNarodenia() As Miestonarodenia1
            Get
                Return _miestoNarodenia
            End Get
            Set(ByVal value As Miestonarodenia1)
                _miestoNarodenia = value
            End Set
        End Property

        ''' <summary>
        ''' identifikatorFo is independent of typIdentifikatoraFo and of zelIdentifikatorFo. Each is
        ''' set and read on its own.
        ''' </summary>
        Private _identifikatorFo As Identifikatorfo
        Public Property identifikatorFo() As Identifikatorfo
            Get
                Return _identifikatorFo
            End Get
            Set(ByVal value As Identifikatorfo)
                _identifikatorFo = value
            End Set
        End Property

        Private _priezvisko As Priezvisko4
        Public Property priezvisko() As Priezvisko4
            Get
                Return _priezvisko
            End Get
            Set(ByVal value As Priezvisko4)
                _priezvisko = value
            End Set
        End Property

        Private _priezviskoUn As Priezviskoun
        Public Property priezviskoUn() As Priezviskoun
            Get
                Return _priezviskoUn
            End Get
            Set(ByVal value As Priezviskoun)
                _priezviskoUn = value
            End Set
        End Property

        Private _pohlavie As Pohlavie
        Public Property pohlavie() As Pohlavie
            Get
                Return _pohlavie
            End Get
            Set(ByVal value As Pohlavie)
                _pohlavie = value
            End Set
        End Property

        ''' <summary>
        ''' ssnStatPrisl and statnaPrislusnost are adjacent but unlinked. Assigning
        ''' statnaPrislusnost leaves ssnStatPrisl as it was.
        ''' </summary>
        Private _ssnStatPrisl As Ssnstatprisl
        Public Property ssnStatPrisl() As Ssnstatprisl
            Get
                Return _ssnStatPrisl
            End Get
            Set(ByVal value As Ssnstatprisl)
                _ssnStatPrisl = value
            End Set
        End Property

        Private _statnaPrislusnost As Statnaprislusnost
        Public Property statnaPrislusnost() As Statnaprislusnost
            Get
                Return _statnaPrislusnost
            End Get
            Set(ByVal value As Statnaprislusnost)
                _statnaPrislusnost = value
            End Set
        End Property

        ''' <summary>
        ''' typDochodku is distinct from typVdIvdDochodok declared near the end. The two may hold
        ''' unrelated values at the same time.
        ''' </summary>
        Private _typDochodku As Typdochodku
        Public Property typDochodku() As Typdochodku
            Get
                Return _typDochodku
            End Get
            Set(ByVal value As Typdochodku)
                _typDochodku = value
            End Set
        End Property

        ''' <summary>
        ''' ipNeplatiOd and npNeplatiOd are a parallel pair of independent fields. Nothing clears or
        ''' adjusts either one when the other changes.
        ''' </summary>
        Private _ipNeplatiOd As Ipneplatiod
        Public Property ipNeplatiOd() As Ipneplatiod
            Get
                Return _ipNeplatiOd
            End Get
            Set(ByVal value As Ipneplatiod)
                _ipNeplatiOd = value
            End Set
        End Property

        Private _npNeplatiOd As Npneplatiod
        Public Property npNeplatiOd() As Npneplatiod
            Get
                Return _npNeplatiOd
            End Get
            Set(ByVal value As Npneplatiod)
                _npNeplatiOd = value
            End Set
        End Property

        ''' <summary>
        ''' The six trvalyPobyt properties (Ulica, OrientacneCislo, SupisneCislo, Obec, Psc, Stat)
        ''' form one group. Each has its own type and field, so a partial set is accepted without
        ''' complaint.
        ''' </summary>
        Private _trvalyPobytUlica As Trvalypobytulica
        Public Property trvalyPobytUlica() As Trvalypobytulica
            Get
                Return _trvalyPobytUlica
            End Get
            Set(ByVal value As Trvalypobytulica)
                _trvalyPobytUlica = value
            End Set
        End Property

        Private _trvalyPobytOrientacneCislo As Trvalypobytorientacnecislo
        Public Property trvalyPobytOrientacneCislo() As Trvalypobytorientacnecislo
            Get
                Return _trvalyPobytOrientacneCislo
            End Get
            Set(ByVal value As Trvalypobytorientacnecislo)
                _trvalyPobytOrientacneCislo = value
            End Set
        End Property

        Private _trvalyPobytSupisneCislo As Trvalypobytsupisnecislo
        Public Property trvalyPobytSupisneCislo() As Trvalypobytsupisnecislo
            Get
                Return _trvalyPobytSupisneCislo
            End Get
            Set(ByVal value As Trvalypobytsupisnecislo)
                _trvalyPobytSupisneCislo = value
            End Set
        End Property

        Private _trvalyPobytObec As Trvalypobytobec
        Public Property trvalyPobytObec() As Trvalypobytobec
            Get
                Return _trvalyPobytObec
            End Get
            Set(ByVal value As Trvalypobytobec)
                _trvalyPobytObec = value
            End Set
        End Property

        Private _trvalyPobytPsc As Trvalypobytpsc
        Public Property trvalyPobytPsc() As Trvalypobytpsc
            Get
                Return _trvalyPobytPsc
            End Get
            Set(ByVal value As Trvalypobytpsc)
                _trvalyPobytPsc = value
            End Set
        End Property

        Private _trvalyPobytStat As Trvalypobytstat
        Public Property trvalyPobytStat() As Trvalypobytstat
            Get
                Return _trvalyPobytStat
            End Get
            Set(ByVal value As Trvalypobytstat)
                _trvalyPobytStat = value
            End Set
        End Property

        ''' <summary>
        ''' The nine korespAdresa properties repeat the six trvalyPobyt suffixes and add Telefon,
        ''' Fax and Email. Nothing copies values between the two groups, so filling trvalyPobyt
        ''' leaves korespAdresa empty.
        ''' </summary>
        Private _korespAdresaUlica As Korespadresaulica
        Public Property korespAdresaUlica() As Korespadresaulica
            Get
                Return _korespAdresaUlica
            End Get
            Set(ByVal value As Korespadresaulica)
                _korespAdresaUlica = value
            End Set
        End Property

        Private _korespAdresaOrientacneCislo As Korespadresaorientacnecislo
        Public Property korespAdresaOrientacneCislo() As Korespadresaorientacnecislo
            Get
                Return _korespAdresaOrientacneCislo
            End Get
            Set(ByVal value As Korespadresaorientacnecislo)
                _korespAdresaOrientacneCislo = value
            End Set
        End Property

        Private _korespAdresaSupisneCislo As Korespadresasupisnecislo
        Public Property korespAdresaSupisneCislo() As Korespadresasupisnecislo
            Get
                Return _korespAdresaSupisneCislo
            End Get
            Set(ByVal value As Korespadresasupisnecislo)
                _korespAdresaSupisneCislo = value
            End Set
        End Property

        Private _korespAdresaObec As Korespadresaobec
        Public Property korespAdresaObec() As Korespadresaobec
            Get
                Return _korespAdresaObec
            End Get
            Set(ByVal value As Korespadresaobec)
                _korespAdresaObec = value
            End Set
        End Property

        Private _korespAdresaPsc As Korespadresapsc
        Public Property korespAdresaPsc() As Korespadresapsc
            Get
                Return _korespAdresaPsc
            End Get
            Set(ByVal value As Korespadresapsc)
                _korespAdresaPsc = value
            End Set
        End Property

        Private _korespAdresaStat As Korespadresastat
        Public Property korespAdresaStat() As Korespadresastat
            Get
                Return _korespAdresaStat
            End Get
            Set(ByVal value As Korespadresastat)
                _korespAdresaStat = value
            End Set
        End Property

        ''' <summary>
        ''' korespAdresaTelefon, korespAdresaFax and korespAdresaEmail take any value of their types
        ''' as given. Any format rule has to live in those types or in the caller.
        ''' </summary>
        Private _korespAdresaTelefon As Korespadresatelefon
        Public Property korespAdresaTelefon() As Korespadresatelefon
            Get
                Return _korespAdresaTelefon
            End Get
            Set(ByVal value As Korespadresatelefon)
                _korespAdresaTelefon = value
            End Set
        End Property

        Private _korespAdresaFax As Korespadresafax
        Public Property korespAdresaFax() As Korespadresafax
            Get
                Return _korespAdresaFax
            End Get
            Set(ByVal value As Korespadresafax)
                _korespAdresaFax = value
            End Set
        End Property

        Private _korespAdresaEmail As Korespadresaemail
        Public Property korespAdresaEmail() As Korespadresaemail
            Get
                Return _korespAdresaEmail
            End Get
            Set(ByVal value As Korespadresaemail)
                _korespAdresaEmail = value
            End Set
        End Property

        ''' <summary>
        ''' The zel prefix starts a group of nineteen properties, running through zelEmail. It
        ''' mirrors the identifier, name, title and korespAdresa fields above with separate types.
        ''' Setting a zel property never touches its unprefixed counterpart.
        ''' </summary>
        Private _zelSsn As Zelssn
        Public Property zelSsn() As Zelssn
            Get
                Return _zelSsn
            End Get
            Set(ByVal value As Zelssn)
                _zelSsn = value
            End Set
        End Property

        Private _zelIdentifikator As Zelidentifikator
        Public Property zelIdentifikator() As Zelidentifikator
            Get
                Return _zelIdentifikator
            End Get
            Set(ByVal value As Zelidentifikator)
                _zelIdentifikator = value
            End Set
        End Property

        ''' <summary>
        ''' zelTypIdentifikatora and zelTypIdentifikatoraFo are separate from each other and from
        ''' typIdentifikatoraFo. Each pairs by name with zelIdentifikator and zelIdentifikatorFo
        ''' respectively, but the class does not enforce that pairing.
        ''' </summary>
        Private _zelTypIdentifikatora As Zeltypidentifikatora
        Public Property zelTypIdentifikatora() As Zeltypidentifikatora
            Get
                Return _zelTypIdentifikatora
            End Get
            Set(ByVal value As Zeltypidentifikatora)
                _zelTypIdentifikatora = value
            End Set
        End Property

        Private _zelNazov As Zelnazov
        Public Property zelNazov() As Zelnazov
            Get
                Return _zelNazov
            End Get
            Set(ByVal value As Zelnazov)
                _zelNazov = value
            End Set
        End Property

        Private _zelIdentifikatorFo As Zelidentifikatorfo
        Public Property zelIdentifikatorFo() As Zelidentifikatorfo
            Get
                Return _zelIdentifikatorFo
            End Get
            Set(ByVal value As Zelidentifikatorfo)
                _zelIdentifikatorFo = value
            End Set
        End Property

        Private _zelTypIdentifikatoraFo As Zeltypidentifikatorafo
        Public Property zelTypIdentifikatoraFo() As Zeltypidentifikatorafo
            Get
                Return _zelTypIdentifikatoraFo
            End Get
            Set(ByVal value As Zeltypidentifikatorafo)
                _zelTypIdentifikatoraFo = value
            End Set
        End Property

        Private _zelPriezvisko As Zelpriezvisko
        Public Property zelPriezvisko() As Zelpriezvisko
            Get
                Return _zelPriezvisko
            End Get
            Set(ByVal value As Zelpriezvisko)
                _zelPriezvisko = value
            End Set
        End Property

        Private _zelMeno As Zelmeno
        Public Property zelMeno() As Zelmeno
            Get
                Return _zelMeno
            End Get
            Set(ByVal value As Zelmeno)
                _zelMeno = value
            End Set
        End Property

        Private _zelTitulPred As Zeltitulpred
        Public Property zelTitulPred() As Zeltitulpred
            Get
                Return _zelTitulPred
            End Get
            Set(ByVal value As Zeltitulpred)
                _zelTitulPred = value
            End Set
        End Property

        Private _zelTitulZa As Zeltitulza
        Public Property zelTitulZa() As Zeltitulza
            Get
                Return _zelTitulZa
            End Get
            Set(ByVal value As Zeltitulza)
                _zelTitulZa = value
            End Set
        End Property

        ''' <summary>
        ''' zelUlica through zelStat repeat the six-part pattern of the trvalyPobyt group, in the
        ''' same order. They are filled independently of it.
        ''' </summary>
        Private _zelUlica As Zelulica
        Public Property zelUlica() As Zelulica
            Get
                Return _zelUlica
            End Get
            Set(ByVal value As Zelulica)
                _zelUlica = value
            End Set
        End Property

        Private _zelOrientacneCislo As Zelorientacnecislo
        Public Property zelOrientacneCislo() As Zelorientacnecislo
            Get
                Return _zelOrientacneCislo
            End Get
            Set(ByVal value As Zelorientacnecislo)
                _zelOrientacneCislo = value
            End Set
        End Property

        Private _zelSupisneCislo As Zelsupisnecislo
        Public Property zelSupisneCislo() As Zelsupisnecislo
            Get
                Return _zelSupisneCislo
            End Get
            Set(ByVal value As Zelsupisnecislo)
                _zelSupisneCislo = value
            End Set
        End Property

        Private _zelObec As Zelobec
        Public Property zelObec() As Zelobec
            Get
                Return _zelObec
            End Get
            Set(ByVal value As Zelobec)
                _zelObec = value
            End Set
        End Property

        Private _zelPsc As Zelpsc
        Public Property zelPsc() As Zelpsc
            Get
                Return _zelPsc
            End Get
            Set(ByVal value As Zelpsc)
                _zelPsc = value
            End Set
        End Property

        Private _zelStat As Zelstat
        Public Property zelStat() As Zelstat
            Get
                Return _zelStat
            End Get
            Set(ByVal value As Zelstat)
                _zelStat = value
            End Set
        End Property

        ''' <summary>
        ''' zelTelefon, zelFax and zelEmail match the last three korespAdresa properties in shape
        ''' only. No value flows between the two sets.
        ''' </summary>
        Private _zelTelefon As Zeltelefon
        Public Property zelTelefon() As Zeltelefon
            Get
                Return _zelTelefon
            End Get
            Set(ByVal value As Zeltelefon)
                _zelTelefon = value
            End Set
        End Property

        Private _zelFax As Zelfax
        Public Property zelFax() As Zelfax
            Get
                Return _zelFax
            End Get
            Set(ByVal value As Zelfax)
                _zelFax = value
            End Set
        End Property

        Private _zelEmail As Zelemail
        Public Property zelEmail() As Zelemail
            Get
                Return _zelEmail
            End Get
            Set(ByVal value As Zelemail)
                _zelEmail = value
            End Set
        End Property

        ''' <summary>
        ''' uuid, createdDate, createdBy, lastUpdated and lastUpdatedBy have no special handling. No
        ''' code in this class sets them, so they stay Nothing until a caller assigns them.
        ''' lastUpdated is not refreshed when another property changes.
        ''' </summary>
        Private _uuid As Uuid2
        Public Property uuid() As Uuid2
            Get
                Return _uuid
            End Get
            Set(ByVal value As Uuid2)
                _uuid = value
            End Set
        End Property

        Private _createdDate As Createddate2
        Public Property createdDate() As Createddate2
            Get
                Return _createdDate
            End Get
            Set(ByVal value As Createddate2)
                _createdDate = value
            End Set
        End Property

        Private _createdBy As Createdby2
        Public Property createdBy() As Createdby2
            Get
                Return _createdBy
            End Get
            Set(ByVal value As Createdby2)
                _createdBy = value
            End Set
        End Property

        ''' <summary>
        ''' lastUpdated and lastUpdatedBy are separate fields. Updating one leaves the other at its
        ''' previous value.
        ''' </summary>
        Private _lastUpdated As Lastupdated2
        Public Property lastUpdated() As Lastupdated2
            Get
                Return _lastUpdated
            End Get
            Set(ByVal value As Lastupdated2)
                _lastUpdated = value
            End Set
        End Property

        Private _lastUpdatedBy As Lastupdatedby2
        Public Property lastUpdatedBy() As Lastupdatedby2
            Get
                Return _lastUpdatedBy
            End Get
            Set(ByVal value As Lastupdatedby2)
                _lastUpdatedBy = value
            End Set
        End Property

        ''' <summary>
        ''' pobocka is typed Pobocka3 and stored as given. Nothing else in the class reads it.
        ''' </summary>
        Private _pobocka As Pobocka3
        Public Property pobocka() As Pobocka3
            Get
                Return _pobocka
            End Get
            Set(ByVal value As Pobocka3)
                _pobocka = value
            End Set
        End Property

        ''' <summary>
        ''' predchadzajucePriezvisko is the third surname-like field, alongside rodnePriezvisko and
        ''' priezvisko. All three are independent.
        ''' </summary>
        Private _predchadzajucePriezvisko As Predchadzajucepriezvisko
        Public Property predchadzajucePriezvisko() As Predchadzajucepriezvisko
            Get
                Return _predchadzajucePriezvisko
            End Get
            Set(ByVal value As Predchadzajucepriezvisko)
                _predchadzajucePriezvisko = value
            End Set
        End Property

        ''' <summary>
        ''' typVdIvdDochodok and vdIvdZaciatok form a pair by name only. Either may be set without
        ''' the other.
        ''' </summary>
        Private _typVdIvdDochodok As Typvdivddochodok
        Public Property typVdIvdDochodok() As Typvdivddochodok
            Get
                Return _typVdIvdDochodok
            End Get
            Set(ByVal value As Typvdivddochodok)
                _typVdIvdDochodok = value
            End Set
        End Property

        Private _vdIvdZaciatok As Vdivdzaciatok
        Public Property vdIvdZaciatok() As Vdivdzaciatok
            Get
                Return _vdIvdZaciatok
            End Get
            Set(ByVal value As Vdivdzaciatok)
                _vdIvdZaciatok = value
            End Set
        End Property

        ''' <summary>
        ''' datumVznikDp is a different property, with a different type, from dpDatumVzniku earlier
        ''' in the class. Assigning one does not update the other, so code that expects them to
        ''' agree must set both.
        ''' </summary>
        Private _datumVznikDp As Datumvznikdp
        Public Property datumVznikDp() As Datumvznikdp
            Get
                Return _datumVznikDp
            End Get
            Set(ByVal value As Datumvznikdp)
                _datumVznikDp = value
            End Set
        End Property

    End Class

End Class
End Namespace
