' Defines Properties44, a nested class inside the partial class SocPoist_B2B_API that holds only
' public auto-implemented properties and has no methods. Each property has its own separate type,
' so one instance groups many separately typed values, and callers read and assign them directly.
' No property has an initializer, so each keeps its type's default value until other code assigns
' it. Nothing here checks values, enforces a call order or links related members. Option Strict
' Off lets assignments to these properties use implicit narrowing conversions and late binding
' without compile errors.
Option Strict Off
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base


Namespace EcoSun.Data.Pam

Partial Public Class SocPoist_B2B_API

    Partial Public Class Properties44


        ''' <summary>
        ''' The square brackets escape each property name, which lets any identifier be used even if
        ''' it matches a keyword. For each auto-property the compiler creates a hidden backing field
        ''' named with a leading underscore, such as _id, so no field of that name may be declared
        ''' in any part of this class.
        ''' </summary>
        Public Property [id] As Id10

        Public Property [casSpracovania] As Casspracovania

        Public Property [cisloDavkyAis] As Cislodavkyais

        Public Property [cisloDokumentuAis] As Cislodokumentuais

        ''' <summary>
        ''' A property's name and its type's name are separate identifiers. Some types carry numeric
        ''' suffixes, such as Cislodokumentuezu3, so renaming a property leaves its type unchanged.
        ''' </summary>
        Public Property [cisloDokumentuEzu] As Cislodokumentuezu3

        Public Property [datumNarodeniaDietata] As Datumnarodeniadietata

        Public Property [datumPrijatia] As Datumprijatia

        Public Property [datumUkonceniaPodnikania] As Datumukonceniapodnikania

        Public Property [datumUplatneniaZmeny] As Datumuplatneniazmeny

        Public Property [datumVystavenia] As Datumvystavenia

        Public Property [datumVznikuPoistenia] As Datumvznikupoistenia

        Public Property [datumVznikuPrerusenia] As Datumvznikuprerusenia

        Public Property [datumZaciatkuPodnikania] As Datumzaciatkupodnikania

        Public Property [datumZanikuPoistenia] As Datumzanikupoistenia

        Public Property [datumZruseniaPrihlasenia] As Datumzruseniaprihlasenia

        Public Property [datumZanikuPrerusenia] As Datumzanikuprerusenia

        ''' <summary>
        ''' dovodPrerusenia has separate counterparts, dovodPreruseniaView and
        ''' dovodZmenyDPViewPdf-style variants, declared further down. They are independent
        ''' auto-properties, so assigning this one does not update any View member.
        ''' </summary>
        Public Property [dovodPrerusenia] As Dovodprerusenia1

        Public Property [datumZaciatkuMdRd] As Datumzaciatkumdrd

        Public Property [datumUkonceniaMdRd] As Datumukonceniamdrd

        Public Property [datumZaciatkuMd] As Datumzaciatkumd

        Public Property [datumUkonceniaMd] As Datumukonceniamd

        Public Property [datumZaciatkuRd] As Datumzaciatkurd

        Public Property [datumUkonceniaRd] As Datumukonceniard

        Public Property [vykonPraceVState] As Vykonpracevstate

        Public Property [identifikatorSzco] As Identifikatorszco

        Public Property [identifikatorSzco2] As Identifikatorszco2

        Public Property [kodCinnosti] As Kodcinnosti

        Public Property [pracovnyPomer] As Pracovnypomer1

        Public Property [ssnOdosielatela] As Ssnodosielatela

        Public Property [typFo] As Typfo

        Public Property [typIdentifikatoraFo] As Typidentifikatorafo

        Public Property [typFoStat] As Typfostat

        Public Property [typIdentifikatoraSzco] As Typidentifikatoraszco

        Public Property [typIdentifikatoraSzco2] As Typidentifikatoraszco2

        Public Property [typRl] As Typrl

        Public Property [typZamestnanca] As Typzamestnanca1

        Public Property [vystavil] As Vystavil

        Public Property [nazovBanky] As Nazovbanky1

        Public Property [cisloUctu] As Cislouctu1

        Public Property [kodBanky] As Kodbanky1

        ''' <summary>
        ''' Visual Basic identifiers are not case-sensitive, so okec and Okec are the same name. The
        ''' As clause is a type context and resolves it as the type. Elsewhere in this class, a bare
        ''' use of the name can bind to the property instead, so write the type with its namespace
        ''' where that matters. The same applies to pohlavie, fos, dp, zmena, prerusenie and similar
        ''' pairs.
        ''' </summary>
        Public Property [okec] As Okec

        ''' <summary>
        ''' The dp, np and pvn prefixes each form a group of VyskaVz, DatumVzniku and DatumZaniku
        ''' members, with View variants declared later. The three groups share no state, and nothing
        ''' checks that a DatumZaniku value falls after its DatumVzniku.
        ''' </summary>
        Public Property [dpVyskaVz] As Dpvyskavz

        Public Property [dpDatumVzniku] As Dpdatumvzniku

        Public Property [dpDatumZaniku] As Dpdatumzaniku

        Public Property [npVyskaVz] As Npvyskavz

        Public Property [npDatumVzniku] As Npdatumvzniku

        Public Property [npDatumZaniku] As Npdatumzaniku

        Public Property [pvnVyskaVz] As Pvnvyskavz

        Public Property [pvnDatumVzniku] As Pvndatumvzniku

        Public Property [pvnDatumZaniku] As Pvndatumzaniku

        Public Property [rodnePriezvisko] As Rodnepriezvisko1

        Public Property [meno] As Meno5

        Public Property [menoUn] As Menoun

        Public Property [titulPred] As Titulpred

        Public Property [titulZa] As Titulza

        Public Property [datumNarodenia] As Datumnarodenia1

        Public Property [ssnFo] As Ssnfo

        Public Property [rodinnyStav] As Rodinnystav

        Public Property [miestoNarodenia] As Miestonarodenia1

        Public Property [identifikatorFo] As Identifikatorfo

        Public Property [priezvisko] As Priezvisko4

        Public Property [priezviskoUn] As Priezviskoun

        Public Property [pohlavie] As Pohlavie

        Public Property [ssnStatPrisl] As Ssnstatprisl

        Public Property [statnaPrislusnost] As Statnaprislusnost

        Public Property [typDochodku] As Typdochodku

        Public Property [ipNeplatiOd] As Ipneplatiod

        Public Property [npNeplatiOd] As Npneplatiod

        ''' <summary>
        ''' The trvalyPobyt members, six of them, and the korespAdresa members that follow, nine of
        ''' them, are independent properties rather than a nested object. Copying one address block
        ''' to the other means assigning each member in turn.
        ''' </summary>
        Public Property [trvalyPobytUlica] As Trvalypobytulica

        Public Property [trvalyPobytOrientacneCislo] As Trvalypobytorientacnecislo

        Public Property [trvalyPobytSupisneCislo] As Trvalypobytsupisnecislo

        Public Property [trvalyPobytObec] As Trvalypobytobec

        Public Property [trvalyPobytPsc] As Trvalypobytpsc

        Public Property [trvalyPobytStat] As Trvalypobytstat

        Public Property [korespAdresaUlica] As Korespadresaulica

        Public Property [korespAdresaOrientacneCislo] As Korespadresaorientacnecislo

        Public Property [korespAdresaSupisneCislo] As Korespadresasupisnecislo

        Public Property [korespAdresaObec] As Korespadresaobec

        Public Property [korespAdresaPsc] As Korespadresapsc

        Public Property [korespAdresaStat] As Korespadresastat

        Public Property [korespAdresaTelefon] As Korespadresatelefon

        Public Property [korespAdresaFax] As Korespadresafax

        Public Property [korespAdresaEmail] As Korespadresaemail

        ''' <summary>
        ''' The zel-prefixed members, from zelSsn through zelEmail, repeat identifier, name, title
        ''' and address fields as their own properties. They do not share instances with the
        ''' similarly named members above unless a caller assigns the same object to both.
        ''' </summary>
        Public Property [zelSsn] As Zelssn

        Public Property [zelIdentifikator] As Zelidentifikator

        Public Property [zelTypIdentifikatora] As Zeltypidentifikatora

        Public Property [zelNazov] As Zelnazov

        Public Property [zelIdentifikatorFo] As Zelidentifikatorfo

        Public Property [zelTypIdentifikatoraFo] As Zeltypidentifikatorafo

        Public Property [zelPriezvisko] As Zelpriezvisko

        Public Property [zelMeno] As Zelmeno

        Public Property [zelTitulPred] As Zeltitulpred

        Public Property [zelTitulZa] As Zeltitulza

        Public Property [zelUlica] As Zelulica

        Public Property [zelOrientacneCislo] As Zelorientacnecislo

        Public Property [zelSupisneCislo] As Zelsupisnecislo

        Public Property [zelObec] As Zelobec

        Public Property [zelPsc] As Zelpsc

        Public Property [zelStat] As Zelstat

        Public Property [zelTelefon] As Zeltelefon

        Public Property [zelFax] As Zelfax

        Public Property [zelEmail] As Zelemail

        ''' <summary>
        ''' uuid, createdDate, createdBy, lastUpdated and lastUpdatedBy are plain auto-properties.
        ''' Nothing in this class fills or refreshes them when other members change.
        ''' </summary>
        Public Property [uuid] As Uuid2

        Public Property [createdDate] As Createddate2

        Public Property [createdBy] As Createdby2

        Public Property [lastUpdated] As Lastupdated2

        Public Property [lastUpdatedBy] As Lastupdatedby2

        Public Property [pobocka] As Pobocka3

        Public Property [predchadzajucePriezvisko] As Predchadzajucepriezvisko

        Public Property [typVdIvdDochodok] As Typvdivddochodok

        Public Property [vdIvdZaciatok] As Vdivdzaciatok

        Public Property [datumVznikDp] As Datumvznikdp

        Public Property [datumZanikDp] As Datumzanikdp

        Public Property [dovodZmenyDP] As Dovodzmenydp

        Public Property [datumVznikPV] As Datumvznikpv

        ''' <summary>
        ''' stavSpracovania, casSpracovaniaJvp and stavAkceptovania each have a View counterpart
        ''' further down. Keeping each pair consistent is the job of whoever assigns them.
        ''' </summary>
        Public Property [stavSpracovania] As Stavspracovania1

        Public Property [casSpracovaniaJvp] As Casspracovaniajvp

        Public Property [datumVznikZanikDp] As Datumvznikzanikdp

        Public Property [zecPomer] As Zecpomer

        Public Property [stavAkceptovania] As Stavakceptovania1

        Public Property [vystavilTelCislo] As Vystaviltelcislo

        Public Property [vystavilEMail] As Vystavilemail

        ''' <summary>
        ''' zam50ucast, par7ods2, obecPolicajt and cudzinecFo each have a matching Int-suffixed
        ''' property further down. They are separate storage, so setting one of a pair leaves the
        ''' other at its previous value.
        ''' </summary>
        Public Property [zam50ucast] As Zam50ucast

        Public Property [par7ods2] As Par7ods2

        Public Property [obecPolicajt] As Obecpolicajt

        Public Property [idStruktReg] As Idstruktreg

        Public Property [cisloRegistracieEzu] As Cisloregistracieezu

        Public Property [datumPredReg] As Datumpredreg

        Public Property [typZamestnancaExt] As Typzamestnancaext

        Public Property [wsRFO] As Wsrfo

        Public Property [wsRFORetVal] As Wsrforetval

        Public Property [cudzinecFo] As Cudzinecfo

        Public Property [emailFo] As Emailfo

        Public Property [telefonFo] As Telefonfo

        Public Property [statNarodenia] As Statnarodenia

        Public Property [icpv] As Icpv4

        Public Property [rcDietata] As Rcdietata

        Public Property [menoDietata] As Menodietata

        Public Property [priezviskoDietata] As Priezviskodietata

        ''' <summary>
        ''' schema is an ordinary property like the others; nothing in this class reads it to choose
        ''' how the other members are used.
        ''' </summary>
        Public Property [schema] As Schema65

        Public Property [datumOznUplatnOop] As Datumoznuplatnoop

        Public Property [datumOznUkoncUplatnOop] As Datumoznukoncuplatnoop

        Public Property [miestoVykonuPrace] As Miestovykonuprace

        Public Property [druhVykonavanejPrace] As Druhvykonavanejprace

        Public Property [rozsahPracovnehoCasu] As Rozsahpracovnehocasu

        Public Property [zam50ucastInt] As Zam50ucastint

        Public Property [par7ods2Int] As Par7ods2int

        Public Property [obecPolicajtInt] As Obecpolicajtint

        Public Property [cudzinecFoInt] As Cudzinecfoint

        ''' <summary>
        ''' stats, fos, foRoles, roleInterrupts and roleExclusions are single properties, each typed
        ''' by its own class. Any collection behaviour belongs to those types, not to Properties44.
        ''' </summary>
        Public Property [stats] As Stats1

        Public Property [fos] As Fos

        Public Property [foRoles] As Foroles

        Public Property [roleInterrupts] As Roleinterrupts

        Public Property [roleExclusions] As Roleexclusions

        ''' <summary>
        ''' Most members from here through zelTypIdentifikatoraView carry View, ViewPdf, Kod or
        ''' formatted names. Like every other member, each is stored independently, with no getter
        ''' logic that derives it from its base property.
        ''' </summary>
        Public Property [stavAkceptovaniaView] As Stavakceptovaniaview

        Public Property [casSpracovaniaJvpView] As Casspracovaniajvpview

        Public Property [stavSpracovaniaView] As Stavspracovaniaview

        Public Property [datumZaciatkuMdRdView] As Datumzaciatkumdrdview

        Public Property [datumZanikuPoisteniaView] As Datumzanikupoisteniaview

        Public Property [pobockaEnumerations] As Pobockaenumerations

        Public Property [typIdentifikatoraFoKod] As Typidentifikatorafokod

        ''' <summary>
        ''' The ViewPdf members sit next to View members of the same base name, for example
        ''' rodinnyStavViewPdf and rodinnyStavView. They are distinct properties with distinct
        ''' types, so one cannot be assigned to the other without a conversion that Option Strict
        ''' Off would allow silently.
        ''' </summary>
        Public Property [rodinnyStavViewPdf] As Rodinnystavviewpdf

        Public Property [typDochodkuViewPdf] As Typdochodkuviewpdf

        Public Property [pracovnyPomerView] As Pracovnypomerview

        Public Property [pracovnyPomerViewPdf] As Pracovnypomerviewpdf

        Public Property [datumNarodeniaDietataView] As Datumnarodeniadietataview

        Public Property [typZamestnancaKod] As Typzamestnancakod

        Public Property [dpDatumVznikuView] As Dpdatumvznikuview

        Public Property [datumVznikuPoisteniaView] As Datumvznikupoisteniaview

        Public Property [datumZruseniaPrihlaseniaView] As Datumzruseniaprihlaseniaview

        Public Property [datumUkonceniaMdRdView] As Datumukonceniamdrdview

        Public Property [dovodPreruseniaView] As Dovodpreruseniaview

        Public Property [datumVznikuPreruseniaView] As Datumvznikupreruseniaview

        Public Property [pvnDatumVznikuView] As Pvndatumvznikuview

        Public Property [zruseniePrihlasenia] As Zrusenieprihlasenia

        Public Property [datumNarodeniaView] As Datumnarodeniaview

        Public Property [datumZanikuPreruseniaView] As Datumzanikupreruseniaview

        Public Property [npDatumVznikuView] As Npdatumvznikuview

        Public Property [datumPrijatiaView] As Datumprijatiaview

        Public Property [datumZaciatkuPodnikaniaView] As Datumzaciatkupodnikaniaview

        Public Property [pvnDatumZanikuView] As Pvndatumzanikuview

        Public Property [datumUkonceniaPodnikaniaView] As Datumukonceniapodnikaniaview

        Public Property [datumUplatneniaZmenyView] As Datumuplatneniazmenyview

        Public Property [npDatumZanikuView] As Npdatumzanikuview

        Public Property [datumVystaveniaView] As Datumvystaveniaview

        Public Property [dpDatumZanikuView] As Dpdatumzanikuview

        Public Property [typIdentifikatoraFoView] As Typidentifikatorafoview

        Public Property [dovodZmenyDPViewPdf] As Dovodzmenydpviewpdf

        Public Property [typVdIvdDochodokView] As Typvdivddochodokview

        Public Property [datumOznUplatnOopView] As Datumoznuplatnoopview

        Public Property [formattedCreatedDate] As Formattedcreateddate

        Public Property [datumZaciatkuRdView] As Datumzaciatkurdview

        Public Property [formattedDatPredReg] As Formatteddatpredreg

        Public Property [icpvPrehladDetail] As Icpvprehladdetail

        Public Property [dovodZmenyDPView] As Dovodzmenydpview

        Public Property [datumUkonceniaMdView] As Datumukonceniamdview

        Public Property [typVdIvdDochodokViewPdf] As Typvdivddochodokviewpdf

        Public Property [datumVznikPVView] As Datumvznikpvview

        Public Property [datumUkonceniaRdView] As Datumukonceniardview

        ''' <summary>
        ''' formattedDatumCasPredReg, formattedDatumPredReg and formattedDatPredReg are three
        ''' separate properties, each with its own type. None is computed from datumPredReg in this
        ''' class.
        ''' </summary>
        Public Property [formattedDatumCasPredReg] As Formatteddatumcaspredreg

        Public Property [datumOznUkoncUplatnOopView] As Datumoznukoncuplatnoopview

        Public Property [formattedDatumPredReg] As Formatteddatumpredreg

        Public Property [vdIvdZaciatokView] As Vdivdzaciatokview

        Public Property [datumZaciatkuMdView] As Datumzaciatkumdview

        Public Property [typZamestnancaKodView] As Typzamestnancakodview

        Public Property [zelTypIdentifikatoraView] As Zeltypidentifikatoraview

        Public Property [obdobie] As Obdobie2

        Public Property [kodPobocky] As Kodpobocky3

        Public Property [cisloUctuAKod] As Cislouctuakod1

        Public Property [npVyskaVzView] As Npvyskavzview

        ''' <summary>
        ''' prerusenie, rlZamestnanca, rlSzco, odhlaska, zmena, rlDpo, rlFoStat and prihlaska are
        ''' each a single property of its own type. Any one of them, several or none may be set on
        ''' an instance, because nothing here makes them exclusive.
        ''' </summary>
        Public Property [prerusenie] As Prerusenie

        Public Property [rlZamestnanca] As Rlzamestnanca

        Public Property [rlSzco] As Rlszco

        Public Property [odhlaska] As Odhlaska

        Public Property [zmena] As Zmena

        Public Property [rlDpo] As Rldpo

        Public Property [rlFoStat] As Rlfostat

        Public Property [prihlaska] As Prihlaska

        Public Property [npNeplatiOdView] As Npneplatiodview

        Public Property [dpVyskaVzView] As Dpvyskavzview

        Public Property [dp] As Dp

        Public Property [ipNeplatiOdView] As Ipneplatiodview

        ''' <summary>
        ''' dohoda uses the type Dohoda2, which is separate from the dp member above it. Values
        ''' assigned to one are not reflected in the other.
        ''' </summary>
        Public Property [dohoda] As Dohoda2

        Public Property [pvnVyskaVzView] As Pvnvyskavzview

        Public Property [pohlavieView] As Pohlavieview

        Public Property [typDochodkuView] As Typdochodkuview

        Public Property [rodinnyStavView] As Rodinnystavview

        Public Property [icpvDoplnene] As Icpvdoplnene

        ''' <summary>
        ''' key is the last member. Since the class is Partial, any other part of Properties44
        ''' shares these backing fields and may not declare members with the same names.
        ''' </summary>
        Public Property [key] As Key3

    End Class

End Class

End Namespace
