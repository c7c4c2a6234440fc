' Holds one record as a flat set of auto-properties nested as
' SocPoistService.regDokumentListFo.Responsedata, with no logic of its own, so every value is
' stored exactly as it is assigned. The Global prefix on the namespace makes ObneDor.EcoSun.Data
' absolute instead of nesting it under the project's root namespace. Values come in three shapes:
' raw dates, codes and amounts; string "View", "ViewPdf" and "formatted" variants; and references
' to nested types. Nothing ties these shapes together, so each one must be set on its own. There
' are no JsonPropertyName attributes, so any System.Text.Json binding matches JSON keys to these
' names exactly, case-sensitive under default options.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel.DataAnnotations.Schema
Imports System.Net.Http
Imports System.Text.Json
Imports System.Text.Json.Serialization
Imports System.Web

Namespace Global.ObneDor.EcoSun.Data

	Partial Public Class SocPoistService
        Partial Public Class regDokumentListFo
            Partial Public Class Responsedata
                ''' <summary>
                ''' An Integer that is never assigned reads as 0, so a record whose id is missing
                ''' cannot be told apart from one whose id really is 0.
                ''' </summary>
                Public Property id As Integer
                ''' <summary>
                ''' The processing time here is kept as a String with no parsing, unlike
                ''' casSpracovaniaJvp below, which is a DateTime, so the two cannot be compared
                ''' without converting one of them.
                ''' </summary>
                Public Property casSpracovania As String
                Public Property cisloDavkyAis As String
                Public Property cisloDokumentuAis As String
                Public Property cisloDokumentuEzu As String
                ''' <summary>
                ''' An unassigned DateTime reads as DateTime.MinValue (1 January 0001). Callers must
                ''' compare against that value to detect an absent date. With System.Text.Json, a
                ''' JSON null sent for this non-nullable type raises a JsonException instead of
                ''' leaving the default.
                ''' </summary>
                Public Property datumNarodeniaDietata As DateTime
                Public Property datumPrijatia As DateTime
                Public Property datumUkonceniaPodnikania As DateTime
                Public Property datumUplatneniaZmeny As DateTime
                Public Property datumVystavenia As DateTime
                Public Property datumVznikuPoistenia As DateTime
                Public Property datumVznikuPrerusenia As DateTime
                Public Property datumZaciatkuPodnikania As DateTime
                Public Property datumZanikuPoistenia As DateTime
                Public Property datumZruseniaPrihlasenia As DateTime
                Public Property datumZanikuPrerusenia As DateTime
                ''' <summary>
                ''' The reason is held as a numeric code. The readable text lives separately in
                ''' dovodPreruseniaView and is not derived from this value.
                ''' </summary>
                Public Property dovodPrerusenia As Integer
                Public Property datumZaciatkuMdRd As DateTime
                Public Property datumUkonceniaMdRd As DateTime
                Public Property datumZaciatkuMd As DateTime
                Public Property datumUkonceniaMd As DateTime
                Public Property datumZaciatkuRd As DateTime
                Public Property datumUkonceniaRd As DateTime
                Public Property vykonPraceVState As String
                Public Property identifikatorSzco As String
                Public Property identifikatorSzco2 As String
                ''' <summary>
                ''' kodCinnosti and pracovnyPomer are Integer codes, so a JSON string such as "3"
                ''' will not bind to them under default System.Text.Json options, which read numbers
                ''' only from JSON numbers.
                ''' </summary>
                Public Property kodCinnosti As Integer
                Public Property pracovnyPomer As Integer
                Public Property ssnOdosielatela As String
                Public Property typFo As String
                Public Property typIdentifikatoraFo As String
                Public Property typFoStat As Integer
                Public Property typIdentifikatoraSzco As String
                Public Property typIdentifikatoraSzco2 As String
                Public Property typRl As String
                Public Property typZamestnanca As String
                Public Property vystavil As String
                Public Property nazovBanky As String
                Public Property cisloUctu As String
                Public Property kodBanky As String
                Public Property okec As String
                ''' <summary>
                ''' The assessment base is an Integer, so only whole amounts fit. Under default
                ''' System.Text.Json options, a JSON value such as 1250.5 throws instead of being
                ''' rounded.
                ''' </summary>
                Public Property dpVyskaVz As Integer
                ''' <summary>
                ''' Each insurance block (dp, np, pvn) repeats the same trio of amount, start date
                ''' and end date. Nothing here checks that the end date is later than the start
                ''' date.
                ''' </summary>
                Public Property dpDatumVzniku As DateTime
                Public Property dpDatumZaniku As DateTime
                Public Property npVyskaVz As Integer
                Public Property npDatumVzniku As DateTime
                Public Property npDatumZaniku As DateTime
                Public Property pvnVyskaVz As Integer
                Public Property pvnDatumVzniku As DateTime
                Public Property pvnDatumZaniku As DateTime
                Public Property rodnePriezvisko As String
                Public Property meno As String
                Public Property menoUn As String
                Public Property titulPred As String
                Public Property titulZa As String
                Public Property datumNarodenia As DateTime
                Public Property ssnFo As String
                Public Property rodinnyStav As Integer
                Public Property miestoNarodenia As String
                Public Property identifikatorFo As String
                Public Property priezvisko As String
                Public Property priezviskoUn As String
                Public Property pohlavie As Integer
                Public Property ssnStatPrisl As String
                Public Property statnaPrislusnost As String
                Public Property typDochodku As Integer
                Public Property ipNeplatiOd As DateTime
                Public Property npNeplatiOd As DateTime
                Public Property trvalyPobytUlica As String
                Public Property trvalyPobytOrientacneCislo As String
                ''' <summary>
                ''' The conscription number is an Integer while the orientation number beside it is
                ''' a String. A value written as "0123" therefore loses its leading zero here but
                ''' keeps it in the orientation field.
                ''' </summary>
                Public Property trvalyPobytSupisneCislo As Integer
                Public Property trvalyPobytObec As String
                Public Property trvalyPobytPsc As String
                Public Property trvalyPobytStat As String
                Public Property korespAdresaUlica As String
                Public Property korespAdresaOrientacneCislo As String
                Public Property korespAdresaSupisneCislo As Integer
                Public Property korespAdresaObec As String
                Public Property korespAdresaPsc As String
                Public Property korespAdresaStat As String
                Public Property korespAdresaTelefon As String
                Public Property korespAdresaFax As String
                Public Property korespAdresaEmail As String
                ''' <summary>
                ''' The zel-prefixed fields repeat the identity, name and address layout used for
                ''' the person above. They are separate storage, so copying one group never updates
                ''' the other.
                ''' </summary>
                Public Property zelSsn As String
                Public Property zelIdentifikator As String
                Public Property zelTypIdentifikatora As String
                Public Property zelNazov As String
                Public Property zelIdentifikatorFo As String
                Public Property zelTypIdentifikatoraFo As String
                Public Property zelPriezvisko As String
                Public Property zelMeno As String
                Public Property zelTitulPred As String
                Public Property zelTitulZa As String
                Public Property zelUlica As String
                Public Property zelOrientacneCislo As String
                Public Property zelSupisneCislo As Integer
                Public Property zelObec As String
                Public Property zelPsc As String
                Public Property zelStat As String
                Public Property zelTelefon As String
                Public Property zelFax As String
                Public Property zelEmail As String
                Public Property uuid As String
                Public Property createdDate As DateTime
                Public Property createdBy As String
                Public Property lastUpdated As DateTime
                Public Property lastUpdatedBy As String
                ''' <summary>
                ''' Reference-typed properties such as pobocka default to Nothing, so a caller must
                ''' check for Nothing before reading its members.
                ''' </summary>
                Public Property pobocka As Pobocka
                Public Property predchadzajucePriezvisko As String
                Public Property typVdIvdDochodok As Integer
                Public Property vdIvdZaciatok As DateTime
                Public Property datumVznikDp As DateTime
                Public Property datumZanikDp As DateTime
                Public Property dovodZmenyDP As Integer
                Public Property datumVznikPV As DateTime
                Public Property stavSpracovania As Integer
                ''' <summary>
                ''' stavSpracovania just below is an Integer code, while stavSpracovaniaView further
                ''' down holds a separate String. Setting one does not update the other.
                ''' </summary>
                Public Property casSpracovaniaJvp As DateTime
                Public Property datumVznikZanikDp As DateTime
                Public Property zecPomer As Integer
                Public Property stavAkceptovania As Integer
                Public Property vystavilTelCislo As String
                Public Property vystavilEMail As String
                ''' <summary>
                ''' zam50ucast, par7ods2, obecPolicajt and cudzinecFo each have an Integer twin
                ''' further down (for example zam50ucastInt). Both are plain auto-properties, so
                ''' nothing keeps a Boolean and its Integer twin consistent.
                ''' </summary>
                Public Property zam50ucast As Boolean
                Public Property par7ods2 As Boolean
                Public Property obecPolicajt As Boolean
                Public Property idStruktReg As Integer
                Public Property cisloRegistracieEzu As String
                Public Property datumPredReg As DateTime
                Public Property typZamestnancaExt As String
                ''' <summary>
                ''' wsRFO and wsRFORetVal are plain Integers that default to 0 when absent, with no
                ''' meaning attached to any value in this class.
                ''' </summary>
                Public Property wsRFO As Integer
                Public Property wsRFORetVal As Integer
                Public Property cudzinecFo As Boolean
                Public Property emailFo As String
                Public Property telefonFo As String
                Public Property statNarodenia As String
                Public Property icpv As String
                Public Property rcDietata As String
                Public Property menoDietata As String
                Public Property priezviskoDietata As String
                Public Property schema As String
                Public Property datumOznUplatnOop As DateTime
                Public Property datumOznUkoncUplatnOop As DateTime
                Public Property miestoVykonuPrace As String
                Public Property druhVykonavanejPrace As String
                Public Property rozsahPracovnehoCasu As Integer
                Public Property zam50ucastInt As Integer
                Public Property par7ods2Int As Integer
                Public Property obecPolicajtInt As Integer
                Public Property cudzinecFoInt As Integer
                ''' <summary>
                ''' stats, fos, foRoles, roleInterrupts and roleExclusions each hold a single object
                ''' of their own type, not a list. Each is Nothing until it is assigned.
                ''' </summary>
                Public Property stats As Stat
                Public Property fos As Fos
                Public Property foRoles As Foroles
                Public Property roleInterrupts As Roleinterrupts
                Public Property roleExclusions As Roleexclusions
                ''' <summary>
                ''' From here on, the View, ViewPdf and formatted properties are plain Strings
                ''' stored beside their source values. For example, assigning datumZaciatkuMdRd
                ''' leaves datumZaciatkuMdRdView unchanged, so any code that changes a date must
                ''' also refresh its matching text if that text is shown.
                ''' </summary>
                Public Property stavAkceptovaniaView As String
                Public Property casSpracovaniaJvpView As String
                Public Property stavSpracovaniaView As String
                Public Property datumZaciatkuMdRdView As String
                Public Property datumZanikuPoisteniaView As String
                Public Property pobockaEnumerations As Pobockaenumeration
                Public Property typIdentifikatoraFoKod As String
                Public Property rodinnyStavViewPdf As String
                Public Property typDochodkuViewPdf As String
                Public Property pracovnyPomerView As String
                Public Property pracovnyPomerViewPdf As String
                Public Property datumNarodeniaDietataView As String
                Public Property typZamestnancaKod As String
                Public Property dpDatumVznikuView As String
                Public Property datumVznikuPoisteniaView As String
                Public Property datumZruseniaPrihlaseniaView As String
                Public Property datumUkonceniaMdRdView As String
                Public Property dovodPreruseniaView As String
                Public Property datumVznikuPreruseniaView As String
                Public Property pvnDatumVznikuView As String
                ''' <summary>
                ''' zruseniePrihlasenia is a Boolean sitting among the View strings. It is
                ''' independent of the DateTime datumZruseniaPrihlasenia and defaults to False.
                ''' </summary>
                Public Property zruseniePrihlasenia As Boolean
                Public Property datumNarodeniaView As String
                Public Property datumZanikuPreruseniaView As String
                Public Property npDatumVznikuView As String
                Public Property datumPrijatiaView As String
                Public Property datumZaciatkuPodnikaniaView As String
                Public Property pvnDatumZanikuView As String
                Public Property datumUkonceniaPodnikaniaView As String
                Public Property datumUplatneniaZmenyView As String
                Public Property npDatumZanikuView As String
                Public Property datumVystaveniaView As String
                Public Property dpDatumZanikuView As String
                Public Property typIdentifikatoraFoView As String
                Public Property dovodZmenyDPViewPdf As String
                Public Property typVdIvdDochodokView As String
                Public Property datumOznUplatnOopView As String
                ''' <summary>
                ''' formattedCreatedDate is not computed from createdDate. The two can disagree if
                ''' only one of them is written.
                ''' </summary>
                Public Property formattedCreatedDate As String
                Public Property datumZaciatkuRdView As String
                Public Property formattedDatPredReg As String
                Public Property icpvPrehladDetail As String
                Public Property dovodZmenyDPView As String
                Public Property datumUkonceniaMdView As String
                Public Property typVdIvdDochodokViewPdf As String
                Public Property datumVznikPVView As String
                Public Property datumUkonceniaRdView As String
                Public Property formattedDatumCasPredReg As String
                Public Property datumOznUkoncUplatnOopView As String
                ''' <summary>
                ''' formattedDatPredReg, formattedDatumPredReg and formattedDatumCasPredReg are
                ''' three independent strings related to datumPredReg. Each needs its own
                ''' assignment.
                ''' </summary>
                Public Property formattedDatumPredReg As String
                Public Property vdIvdZaciatokView As String
                Public Property datumZaciatkuMdView As String
                Public Property typZamestnancaKodView As String
                Public Property zelTypIdentifikatoraView As String
                ''' <summary>
                ''' Date is the Visual Basic alias for DateTime, so obdobie behaves like the other
                ''' date fields and also reads DateTime.MinValue when unset.
                ''' </summary>
                Public Property obdobie As Date
                Public Property kodPobocky As String
                ''' <summary>
                ''' cisloUctuAKod is stored separately from cisloUctu and kodBanky. Changing either
                ''' of those does not rebuild this combined value.
                ''' </summary>
                Public Property cisloUctuAKod As String
                Public Property npVyskaVzView As String
                ''' <summary>
                ''' prerusenie, rlZamestnanca, rlSzco, odhlaska, zmena, rlDpo, rlFoStat, prihlaska,
                ''' dp and dohoda are independent Booleans. Nothing here stops several of them from
                ''' being True at once, and all of them default to False.
                ''' </summary>
                Public Property prerusenie As Boolean
                Public Property rlZamestnanca As Boolean
                Public Property rlSzco As Boolean
                Public Property odhlaska As Boolean
                Public Property zmena As Boolean
                Public Property rlDpo As Boolean
                Public Property rlFoStat As Boolean
                Public Property prihlaska As Boolean
                Public Property npNeplatiOdView As String
                ''' <summary>
                ''' dpVyskaVzView, npVyskaVzView and pvnVyskaVzView are text copies of the Integer
                ''' amounts. Formatting them is up to whoever assigns them.
                ''' </summary>
                Public Property dpVyskaVzView As String
                Public Property dp As Boolean
                Public Property ipNeplatiOdView As String
                Public Property dohoda As Boolean
                Public Property pvnVyskaVzView As String
                Public Property pohlavieView As String
                Public Property typDochodkuView As String
                Public Property rodinnyStavView As String
                ''' <summary>
                ''' icpvDoplnene and icpvPrehladDetail are Strings held beside icpv, and none of the
                ''' three is derived from another.
                ''' </summary>
                Public Property icpvDoplnene As String

                ''' <summary>
                ''' key is the single Key1 reference on the record and defaults to Nothing. Code
                ''' that relies on it must assign it or check it first.
                ''' </summary>
                Public Property key As Key1
            End Class

        End Class
	End Class

End Namespace
