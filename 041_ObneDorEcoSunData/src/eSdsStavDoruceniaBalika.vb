' Parcel statuses for Sds tracking, each stored under an explicit number rather than its position,
' so inserting or reordering members does not change what a stored value means. Values run from 1
' to 49, with 0 for an unknown status and -999 for goods recorded in the system but given no
' status.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Public Enum eSdsStavDoruceniaBalika
	''' <summary>
	''' Value 1 is plain delivery; 2 and 3 are deliveries completed with damage or with a
	''' reservation.
	''' </summary>
	<Description("Doručenie")>
	Dorucenie = 1

	<Description("Doručené s poškodením")>
	DoruceneSposkodenim = 2

	<Description("Doručené s výhradou")>
	DoruceneSvyhradou = 3

	''' <summary>
	''' From here to NeprejazdnaCesta (23) the values are problems that stopped a normal delivery,
	''' such as a closed company, a wrong address or refused cash on delivery.
	''' </summary>
	<Description("Nekompletná zásielka")>
	NekompletnaZasielka = 4

	<Description("Firma zatvorená")>
	FirmaZatvorena = 5

	<Description("Nestihol doručiť")>
	NestiholDorucit = 6

	<Description("Nesprávna adresa")>
	NespravnaAdresa = 7

	<Description("Odmietnutá dobierka")>
	OdmietnutaDobierka = 8

	<Description("Odmietnutá platba prepravného")>
	OdmietnutaPlatbaPrepravneho = 9

	<Description("Nebolo objednané")>
	NeboloObjednane = 10

	<Description("Chýba hotovosť")>
	ChybaHotovost = 11

	<Description("Poškodené")>
	Poskodene = 12

	<Description("Nepreukázanie totožnosti")>
	NepreukazanieTotoznosti = 13

	<Description("Dlhá čakacia doba")>
	DlhaCakaciaDoba = 14

	<Description("Nedoručené, avízovaný osobný odber")>
	NedoruceneAvizovanyOsobnyOdber = 15

	<Description("Prevzatie odmietnuté")>
	PrevzatieOdmietnute = 16

	<Description("Nadrozmerná zásielka")>
	NadrozmernaZasielka = 17

	<Description("Neprítomný - príjemca avízovaný")>
	NepritomnyPrijemcaAvizovany = 18

	<Description("Požiadavka zákazníka na doručenie neskôr")>
	PoziadavkaZakaznikaNaDorucenieNeskor = 19

	<Description("Dovolenka")>
	Dovolenka = 20

	<Description("Porucha vozidla")>
	PoruchaVozidla = 20

	<Description("Neprítomný - príjemca neavizovateľný")>
	NepritomnyPrijemcaNeavizovatelny = 22

	<Description("Neprejazdná cesta")>
	NeprejazdnaCesta = 23

	''' <summary>
	''' From 24 on the values follow the parcel through pickup, depot, loading, unloading and
	''' end-of-day runs, plus loss, destruction, return and cancellation.
	''' </summary>
	<Description("Prevzatie zásielky")>
	PrevzatieZasielky = 24

	<Description("Príjem na depo")>
	PrijemNaDepo = 25

	<Description("Naloženie na hlavný beh")>
	NalozenieNaHlavnyBeh = 26

	<Description("Naloženie na rozvoz")>
	NalozenieNaRozvoz = 27

	<Description("Inventúra skladu")>
	InventuraSkladu = 28

	<Description("Poškodenie zásielky")>
	PoskodenieZasielky = 29

	<Description("Ukončenie dňa - rozvoz")>
	UkoncenieDnaRozvoz = 30

	<Description("Ukončenie dňa - svoz")>
	UkoncenieDnaSvoz = 31

	<Description("Späť odosielateľovi")>
	SpatOdosielatelovi = 32

	<Description("Vyloženie z rozvozu")>
	VylozeniezRozvozu = 33

	<Description("Závlek")>
	Zavlek = 34

	<Description("Prespočetná zásielka")>
	PrespocetnaZasielka = 35

	<Description("Vyloženie bez listu vykládky")>
	VylozenieBezListuVykladky = 36

	<Description("Zásielka stratená")>
	ZasielkaStratena = 37

	<Description("Zásielka zničená")>
	ZasielkaZnicena = 38

	<Description("Neprevzatie zásielky")>
	NeprevzatieZasielky = 39

	<Description("Odoslané do systému")>
	OdoslaneDoSystemu = 40

	<Description("Nedoručenie")>
	Nedorucenie = 41

	<Description("Na zvoze")>
	NaZvoze = 42

	<Description("Skladovaná")>
	Skladovana = 43

	<Description("Prepravovaná")>
	Prepravovana = 44

	<Description("Storno")>
	Storno = 45

	''' <summary>
	''' Partial delivery sits at 46, apart from full delivery at 1.
	''' </summary>
	<Description("Čiastočné doručenie")>
	CiastocneDorucenie = 46

	<Description("Naloženie na zvoz X")>
	NalozenieNaZvozX = 47

	<Description("Nenaložené na NL")>
	NenalozeneNaNL = 48

	<Description("Prevážená zásielka")>
	PrevazenaZasielka = 49

	'Iní
	<Description("Tovar je evidovaný v systéme, ale nebol mu priradený status")>
	EvidovaneNepriradenyStatus = -999

	''' <summary>
	''' Its explicit value keeps the unknown status at 0 wherever it sits in the list.
	''' </summary>
	<Description("Neznámy status")>
	NeznamyStatus = 0 'Vzdy nechat posledne

End Enum
