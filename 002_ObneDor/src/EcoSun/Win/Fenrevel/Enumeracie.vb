' Holds option enumerations for this namespace. Most members carry a System.ComponentModel
' Description attribute, whose Slovak text can be read by reflection and shown instead of the
' member name. Each member has an explicit integer, so a cast or a stored number maps by that
' value, not by order or name. Where an enum has no 0 member, or skips a number, a default or
' out-of-list integer still converts without error but matches no named member.
Imports System.ComponentModel

Namespace EcoSun.Win.Fenrevel

	''' <summary>
	''' Values step by 10. Nič = 0 is what an uninitialized TypDokladu variable holds, because enums
	''' default to 0.
	''' </summary>
	Public Enum TypDokladu
		Nič = 0
		VE = 10
		PE = 20
		VI = 30
		PI = 40
	End Enum

	''' <summary>
	''' 0 means leave the price level unchanged. Values 1 to 8 line up numerically with
	''' eCenoveHladiny_IbaCeny. Here 9 is NakupnyCennik, but there 9 is Nakupna_Cena, so converting
	''' one enum to the other by integer matches only for 1 to 8.
	''' </summary>
	Public Enum eCenovaHladina_SCennikom
		<Description("Nemeniť cenovú hladinu")>
		Nemeniť_cenovú_hladinu = 0
		<Description("Predajná cena 1")>
		Predajná_cena_1 = 1
		<Description("Predajná cena 2")>
		Predajná_cena_2 = 2
		<Description("Predajná cena 3")>
		Predajná_cena_3 = 3
		<Description("Predajná cena 4")>
		Predajná_cena_4 = 4
		<Description("Predajná cena 5")>
		Predajná_cena_5 = 5
		<Description("Predajná cena 6")>
		Predajná_cena_6 = 6
		<Description("Predajná cena 7")>
		Predajná_cena_7 = 7
		<Description("Predajná cena 8")>
		Predajná_cena_8 = 8
		<Description("Nákupný cenník")>
		NakupnyCennik = 9
		<Description("Nákupná cena")>
		NakupnaCena = 10
		<Description("Nákupná cena s ON")>
		NakupnaCenaSObstNakl = 11
		''' <summary>
		''' Per its text, 12 uses the price of value 11 when that price is not 0, and otherwise
		''' falls back to the price of value 10.
		''' </summary>
		<Description("NC s ON ak nie je 0, inak NC")>
		NakupnaCenaSObstNaklAkInaAkoNula = 12
	End Enum

	''' <summary>
	''' Starts at 1 with no 0 member, so the default value of 0 is not a named price level.
	''' </summary>
	Public Enum eCenoveHladiny_IbaCeny
		<Description("Predajná cena 1")>
		Predajná_CENA_1 = 1
		<Description("Predajná cena 2")>
		Predajná_CENA_2 = 2
		<Description("Predajná cena 3")>
		Predajná_CENA_3 = 3
		<Description("Predajná cena 4")>
		Predajná_CENA_4 = 4
		<Description("Predajná cena 5")>
		Predajná_CENA_5 = 5
		<Description("Predajná cena 6")>
		Predajná_CENA_6 = 6
		<Description("Predajná cena 7")>
		Predajná_CENA_7 = 7
		<Description("Predajná cena 8")>
		Predajná_CENA_8 = 8
		<Description("Posledná nákupná cena")>
		Nakupna_Cena = 9
	End Enum

	''' <summary>
	''' Also starts at 1, so a variable left at its default of 0 is neither option.
	''' </summary>
	Public Enum eDatumPlatnostiCeny
		<Description("Aktuálny dátum")>
		Aktuálny_dátum = 1
		<Description("Dátum z prenášanej ceny")>
		Dátum_z_prenášanej_ceny = 2
	End Enum

	''' <summary>
	''' Numbered 0 to 6 without gaps, so the value can index a list of these operations in
	''' declaration order.
	''' </summary>
	Public Enum eEFakturaDruhOperacie
		<Description("Odoslať vystavené faktúry ePoštárovi")>
		OdoslatDoSapi = 0
		<Description("Vytvoriť XML súbor v eFaktúra formáte")>
		ExportovatDoXml = 1
		<Description("Stiahnuť prijaté eFaktúry od ePoštára")>
		StiahnutZoSapi = 2
		<Description("Načítať XML vo formáte eFaktúr do prijatých eFaktúr")>
		ImportovatXmlDoPrijatych = 3
		<Description("Stiahnuť eFaktúry a previesť ich do došlých faktúr")>
		StiahnutAImportovat = 4
		<Description("Previesť prijaté eFaktúry do došlých faktúr")>
		ImportovatStiahnute = 5
		<Description("Importovať eFaktúra XML súbor do vystavených")>
		ImportovatXmlDoVystavenych = 6
	End Enum

	''' <summary>
	''' The display text for value 1 is "Všetky", which comes from its Description even though the
	''' member is named Nevyplnene.
	''' </summary>
	Public Enum eFifoJkpov
		<Description("Všetky")>
		Nevyplnene = 1
		<Description("Vyplnené")>
		Vyplnene = 2
	End Enum

	Public Enum eFifoTriedenie
		<Description("Typu + Čísla tovaru")>
		Typ_Cislo = 1
		<Description("Typu + Názvu tovaru")>
		Typ_Nazov = 2
	End Enum

	''' <summary>
	''' Display text comes from each Description, not from the member name. For example, 5,
	''' Fifo_prijem3_fifoteb21, is shown as "Výdaj 3 podľa rokov". Values 18 and 19 follow 17, so
	''' ordering by value puts them last.
	''' </summary>
	Public Enum eFifoZostava
		<Description("FIFO príjem1")>
		Fifo_prijem1_fifotebp1 = 1
		<Description("FIFO príjem2")>
		Fifo_prijem2_fifotebp11 = 2
		<Description("FIFO príjem3")>
		Fifo_prijem3_fifotebp12 = 3
		<Description("Príjem 3 položková k FIFO-výdaju")>
		Fifo_prijem3_pol = 4
		<Description("Výdaj 3 podľa rokov")>
		Fifo_prijem3_fifoteb21 = 5
		<Description("Výdaj 4 podľa typov")>
		Fifo_prijem4_fifoteb212 = 6
		<Description("FIFO výdaj0")>
		Fifo_vydaj0_fifotebp1 = 7
		<Description("Výdaj 1 stav")>
		Fifo_vydaj1_fifotebp11 = 8
		<Description("Výdaj 2 v obstarávacích cenách")>
		Fifo_vydaj2_fifotebp12 = 9
		<Description("Výdaj 3 položková po dokladoch")>
		Fifo_vydaj3_pol = 10
		<Description("Výdaj 3 položková po tovaroch")>
		Fifo_vydaj3_fifotebPoloz = 11
		<Description("Výdaj 3 v kusoch")>
		Fifo_vydaj3_fifoteb21 = 12
		<Description("Výdaj 4 v kusoch")>
		Fifo_vydaj4_fifoteb212 = 13
		<Description("FIFO Inventúra položková rok")>
		Fifo_inventura_polozkovaROK = 14
		<Description("FIFO Inventúra položková karta")>
		Fifo_inventura_polozkovaCmat = 15
		<Description("FIFO Inventúra sumárna")>
		Fifo_inventura_sumarna = 16
		<Description("Porovnanie zostatkov FIFO a PC")>
		Fifo_porovnanie_PC = 17
		<Description("Výdaj 3 položková po rokoch")>
		Fifo_vydaj3_fifotebRoky = 18
		<Description("Porovnanie zostatkov FIFO a PC len rozdielové položky")>
		Fifo_porovnanie_PC_rozdiely = 19
	End Enum

	''' <summary>
	''' Unlike most enums here, these members have no Description, so only the member names are
	''' available as text.
	''' </summary>
	Public Enum eRezimHzPol
		Vydaj_Prijem = 0
		TagNum1 = 1
		Poznamka = 2
		CenaBezDPH = 3
		Objednat = 4
	End Enum

	''' <summary>
	''' Per its text, value 2 takes only negative balances and turns them positive, while 1 keeps
	''' the sign of every balance.
	''' </summary>
	Public Enum eSposobacitaniaZostatku
		<Description("Kladné zostatky")>
		KladneZostatky = 0
		<Description("Všetky zostatky (aj záporné)")>
		VsetkyZostatky = 1
		<Description("Len záporné zostatky (otočiť ich na kladné)")>
		ZaporneZostatkyOtocit = 2
	End Enum

	Public Enum eTypNacitaniaObrarelKariet
		<Description("Načítanie všetkých kariet")>
		VsetkychKariet = 0
		<Description("Načítanie všetkých cien")>
		VsetkychCien = 1
		<Description("Načítanie jednej karty")>
		JednejKarty = 2
		<Description("Načítanie ceny jednej karty")>
		CenyJednejKarty = 3
	End Enum

	Public Enum eTypZostavyMarzaTovaroveSkupiny
		Sumarna = 0
		PoSkladochATovarovychSkupinach = 1
	End Enum

	Public Enum eUsporiadanie
		<Description("Názvu tovaru")>
		NazovTovaru = 0
		<Description("Čísla tovaru")>
		CisloTovaru = 1
		<Description("Názvu skladovej pozície")>
		SkladovaPoziciaNazov = 2
	End Enum

	Public Enum eVyberGTIN
		<Description("Číslo katalógu")>
		Cislo = 0
		<Description("EAN")>
		EAN = 1
	End Enum

	Public Enum eVyberVsetkyVsAktualne
		<Description("Všetky záznamy")>
		vsetky = 0
		<Description("Aktuálny (vybrané záznamy)")>
		aktualne = 1
	End Enum

	Public Enum eZoskupenieDokladov
		PoSkladochAOddeleniach = 0
		PoSkladochATovarovychSkupinach = 1
		PoSkladoch = 2
	End Enum

	Public Enum eZoskupenieParagonov
		<Description("Po dňoch")>
		PoDnoch = 0
		<Description("Po predavačoch")>
		PoPredavacoch = 1
	End Enum

	''' <summary>
	''' Number 2 is skipped, so the values are 0, 1, 3 and 4. Converting 2 to this type gives an
	''' unnamed value rather than an error.
	''' </summary>
	Public Enum eZotriedenieDokladov
		podlaDL = 0
		podlaFA = 1
		podlaCisla = 3
		podlaNazvu = 4
	End Enum

End Namespace
