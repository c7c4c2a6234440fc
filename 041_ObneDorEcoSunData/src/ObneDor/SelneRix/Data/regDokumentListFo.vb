' Defines Responsedata, a plain data holder nested inside regDokumentListFo inside
' SocPoistService, built only from auto-implemented read/write properties with no methods,
' validation or shared state. Callers may set and read the properties in any order, and no
' property depends on another. Every property is either a non-nullable value type or a String, so
' an unset Date reads as Date.MinValue, an unset Integer as 0, an unset Boolean as False, and an
' unset String as Nothing.
Imports ObneDor.EcoSun.Data
Namespace Global.ObneDor.EcoSun.Data
	Partial Public Class SocPoistService

		Partial Public Class regDokumentListFo

			Partial Public Class Responsedata
				''' <summary>
				''' id is an Integer, so it ranges from -2147483648 to 2147483647; a fresh instance
				''' reports 0, which cannot be told apart from a real 0.
				''' </summary>
				Public Property id As Integer
				''' <summary>
				''' casSpracovania is held as text, while casSpracovaniaJvp further down is a Date,
				''' so moving a value between them needs parsing or formatting.
				''' </summary>
				Public Property casSpracovania As String
				Public Property cisloDavkyAis As String
				Public Property cisloDokumentuAis As String
				Public Property cisloDokumentuEzu As String
				''' <summary>
				''' None of the Date properties from here on can hold Nothing, so code that tests
				''' for a missing date must compare against #1/1/0001#.
				''' </summary>
				Public Property datumNarodeniaDietata As Date
				Public Property datumPrijatia As Date
				Public Property datumUkonceniaPodnikania As Date
				Public Property datumUplatneniaZmeny As Date
				Public Property datumVystavenia As Date
				Public Property datumVznikuPoistenia As Date
				Public Property datumVznikuPrerusenia As Date
				Public Property datumZaciatkuPodnikania As Date
				Public Property datumZanikuPoistenia As Date
				Public Property datumZruseniaPrihlasenia As Date
				Public Property datumZanikuPrerusenia As Date
				''' <summary>
				''' dovodPrerusenia and the other Integer code-style properties hold only a number;
				''' nothing in this class maps a number to a meaning or rejects an unknown one.
				''' </summary>
				Public Property dovodPrerusenia As Integer
				Public Property datumZaciatkuMdRd As Date
				Public Property datumUkonceniaMdRd As Date
				Public Property datumZaciatkuMd As Date
				Public Property datumUkonceniaMd As Date
				Public Property datumZaciatkuRd As Date
				Public Property datumUkonceniaRd As Date
				Public Property vykonPraceVState As String
				Public Property identifikatorSzco As String
				Public Property identifikatorSzco2 As String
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
				''' The dp, np and pvn prefixes each repeat the same trio of an Integer VyskaVz, a
				''' DatumVzniku and a DatumZaniku; nothing checks that DatumVzniku comes before
				''' DatumZaniku.
				''' </summary>
				Public Property dpVyskaVz As Integer
				Public Property dpDatumVzniku As Date
				Public Property dpDatumZaniku As Date
				Public Property npVyskaVz As Integer
				Public Property npDatumVzniku As Date
				Public Property npDatumZaniku As Date
				Public Property pvnVyskaVz As Integer
				Public Property pvnDatumVzniku As Date
				Public Property pvnDatumZaniku As Date
				Public Property rodnePriezvisko As String
				Public Property meno As String
				Public Property menoUn As String
				Public Property titulPred As String
				Public Property titulZa As String
				Public Property datumNarodenia As Date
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
				Public Property ipNeplatiOd As Date
				Public Property npNeplatiOd As Date
				''' <summary>
				''' The trvalyPobyt, korespAdresa and zel groups share one address layout.
				''' OrientacneCislo is a String, so a value such as "12A" fits, whereas SupisneCislo
				''' is an Integer and holds digits only.
				''' </summary>
				Public Property trvalyPobytUlica As String
				Public Property trvalyPobytOrientacneCislo As String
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
				''' The zel-prefixed properties are separate storage from the unprefixed ones with
				''' similar names, so setting zelMeno leaves meno unchanged.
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
				''' <summary>
				''' DateTime is the same System.DateTime type as Visual Basic's Date, so createdDate
				''' and lastUpdated can be assigned to or from the Date properties without
				''' conversion.
				''' </summary>
				Public Property createdDate As DateTime
				Public Property createdBy As String
				Public Property lastUpdated As DateTime
				Public Property lastUpdatedBy As String
				Public Property pobocka As Pobocka
				Public Property predchadzajucePriezvisko As String
				Public Property typVdIvdDochodok As Integer
				Public Property vdIvdZaciatok As Date
				Public Property datumVznikDp As Date
				Public Property datumZanikDp As Date
				Public Property dovodZmenyDP As Integer
				Public Property datumVznikPV As Date
				Public Property stavSpracovania As Integer
				Public Property casSpracovaniaJvp As Date
				Public Property datumVznikZanikDp As Date
				Public Property zecPomer As Integer
				Public Property stavAkceptovania As Integer
				Public Property vystavilTelCislo As String
				Public Property vystavilEMail As String
				''' <summary>
				''' zam50ucast, par7ods2 and obecPolicajt are independent Booleans, so any of their
				''' eight combinations can be stored.
				''' </summary>
				Public Property zam50ucast As Boolean
				Public Property par7ods2 As Boolean
				Public Property obecPolicajt As Boolean
				Public Property idStruktReg As Integer
				''' <summary>
				''' Because cisloRegistracieEzu is a String, leading zeros such as "007" are kept,
				''' which an Integer property like idStruktReg would drop.
				''' </summary>
				Public Property cisloRegistracieEzu As String
			End Class

		End Class

	End Class
End Namespace
