' Sets up the data for the Oasis agenda. InicializaciaOasis.VytvorData first registers the
' catalogue of rights through OasisOpravnenia, unless only the yearly conversions are requested.
' It then always imports the Oasis catalogues. OasisOpravnenia queues every right type in one unit
' of work and saves them all with a single commit at the end.
Imports ObneDor.Fw.Data

''' <summary>
''' Entry point for filling the Oasis data. It holds no state, so each call works only from the
''' application data and the conversion scope it is given.
''' </summary>
Public Class InicializaciaOasis

	''' <summary>
	''' lenRocne decides whether the rights are rebuilt. For example, with
	''' eRocneKonverzie.RocneKonverzie only ImportCiselnikovOasis runs. Any other value first
	''' creates the rights catalogue and then runs the import.
	''' </summary>
	Public Shared Sub VytvorData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
		' The test is an inequality, so every member of eRocneKonverzie other than RocneKonverzie
		' triggers creation of the rights, not just one chosen value.
		If lenRocne <> eRocneKonverzie.RocneKonverzie Then
			OasisOpravnenia.VytvorCiselnikOpravneni(lAplikaciaData)
		End If

		' Runs in both branches, after the rights when they are created, and receives lenRocne
		' unchanged so the import can apply the same scope.
		DatoveFunkcieOasis.ImportCiselnikovOasis(lAplikaciaData, lenRocne)
	End Sub
End Class

''' <summary>
''' Holds the list of right types for the Oasis and Shop applications. Adding a right means adding
''' one more call to the sequence below, before the commit.
''' </summary>
Public Class OasisOpravnenia

	''' <summary>
	''' Each call passes the same unit of work, the application type, a key, a display text and a
	''' group text. Nothing is saved until CommitChanges at the end, so an exception from any
	''' earlier call leaves the commit unreached.
	''' </summary>
	Public Shared Sub VytvorCiselnikOpravneni(lAplikaciaData As AplikaciaData)
		' The trade module's rights its windows ask for (main window, the module's menu, the document lists and forms,
		' the cards). The rights that restrict a user when allowed (FENREVEL_Len..., FENREVEL_Zakaz...) are not here: the
		' administrators' group gets every right allowed.
		Dim lUow As New UnitOfWorkEcoSun(lAplikaciaData)
		' Agenda, windows and documents: allowed for a new group.
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "PristupAgendaOASIS", "Prístup do agendy OASIS", "OASIS", ePristup.Povolené)
		' The fourth text groups related rights. For example, the six invoice rights that follow
		' the agenda access right all share "Faktúry".
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "PristupFV", "Faktúry vystavené", "Faktúry", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "PristupPohladavky", "Pohľadávky", "Faktúry", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "PristupZavazky", "Záväzky", "Faktúry", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "VystavitFakturu", "Vystavovať faktúry", "Faktúry", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "PrijatFakturu", "Zapisovať faktúry došlé", "Faktúry", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "VystavitHDL", "Vystavovať hotovostné dodacie listy", "Faktúry", ePristup.Povolené)
		' Issuing and recording pro forma invoices are split into two rights, mirroring the
		' invoice pair above.
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "VystavitPredfakturu", "Vystavovať predfaktúry", "Predfaktúry", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "PrijatPredfakturu", "Zapisovať predfaktúry došlé", "Predfaktúry", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_PristupGridPolozkyFS", "Zoznam položiek faktúr a skladových dokladov", "Doklady", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_PristupGridPolozkyOPF", "Zoznam položiek objednávok a predfaktúr", "Doklady", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_Uctovanie", "Účtovanie dokladov", "Doklady", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_Vyroba", "Výroba", "Výroba", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "OPR_EkonomPrehlady", "Ekonomické prehľady", "Prehľady", ePristup.Povolené)
		' Margin and selling prices are separate rights, so a group can see selling prices without
		' seeing the margin.
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "VidietMarzu", "Vidieť maržu", "Ceny", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "VidietPredajneCeny", "Vidieť predajné ceny", "Ceny", ePristup.Povolené)
		' Functions of the lists and forms: refused for a new group.
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_UhradyFV", "Úhrady faktúr vystavených", "Funkcie")
		' From here on, the calls pass no ePristup argument, unlike the block above.
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_UhradyFD", "Úhrady faktúr došlých", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_UhradyOVPFD", "Úhrady predfaktúr došlých", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_ZberFakt", "Zberné faktúry", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_ZBERFAZMENDATUMOV", "Zberné faktúry so zmenou dátumov", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_KategorFakt", "Kategorizácia faktúr", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_KategorOPF", "Kategorizácia objednávok a predfaktúr", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_DobropisFakt", "Dobropisy faktúr", "Funkcie")
		' Renumbering has two keys, one for documents and one for received orders with issued pro
		' forma invoices, so each can be granted alone.
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_PrecislovanieOVPFD", "Prečíslovanie dokladov", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_PrecislovanieODPFV", "Prečíslovanie objednávok došlých a predfaktúr vystavených", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_KorekcieOVPFD", "Korekcie objednávok vystavených a predfaktúr došlých", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_NulovatDokl", "Nulovanie dokladov", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_PrevodFVDoShop", "Prevod faktúr vystavených do predaja", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_VyraditZaraditDokladyPINaSklad", "Vyradiť a zaradiť interné príjmy na sklad", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_VymazSkenovanychUkolovychListkov", "Výmaz skenovaných úkolových lístkov", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_AktualizaciaRoka", "Aktualizácia roka", "Funkcie")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_PRIKAZUHR", "Príkazy na úhradu miezd v zozname príkazov HB", "Funkcie")
		' The document-level functions keep the shortened call but file under "Doklady" instead of
		' "Funkcie".
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_OpravaDLFA", "Oprava DL a FA", "Doklady")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_TypVE", "Zmena typu dokladu výdaja", "Doklady")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_ZmenaSplatnostiNaFakturachVystavenych", "Zmena splatnosti na faktúrach vystavených", "Doklady")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_PrevodPIVINaSkladyVRozdielnychSkupinachSkladov", "Prevod PI/VI na sklady v rozdielnych skupinách skladov", "Doklady")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_PrevodPIVINaSkladyPatriaceDoInehoHSAkoHSNaProtidoklade", "Prevod PI/VI na sklady iného hospodárskeho strediska ako na protidoklade", "Doklady")
		' Each change to a document item has one key for issue (VE) and one for receipt (PE)
		' documents. A group can therefore be allowed to edit one side only.
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_ZmenitNazovPolozkyNaDokladochVE", "Zmeniť názov položky na dokladoch výdaja", "Položky dokladov")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_ZmenitNazovPolozkyNaDokladochPE", "Zmeniť názov položky na dokladoch príjmu", "Položky dokladov")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_ZmenitDphPolozkyNaDokladochVE", "Zmeniť DPH položky na dokladoch výdaja", "Položky dokladov")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_ZmenitDphPolozkyNaDokladochPE", "Zmeniť DPH položky na dokladoch príjmu", "Položky dokladov")
		' Selling-price changes are split further by document kind: issue documents, received
		' orders with issued pro forma invoices, and price offers.
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_ZmenitPredajnuCenuPolozkyNaDokladochVE", "Zmeniť predajnú cenu položky na dokladoch výdaja", "Položky dokladov")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_ZmenitPredajnuCenuPolozkyNaDokladochOBJD_PFV", "Zmeniť predajnú cenu položky na objednávkach došlých a predfaktúrach vystavených", "Položky dokladov")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_ZmenitPredajnuCenuPolozkyNaDokladochCP", "Zmeniť predajnú cenu položky na cenových ponukách", "Položky dokladov")
		' The rights for card maintenance are grouped under "Karty".
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_HromZmenaCien", "Hromadná zmena cien", "Karty")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_EditMultiKat", "Hromadná oprava kariet", "Karty")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_CisloKarty", "Zmena čísla karty", "Karty")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_DoplnUdajeKarty", "Doplňujúce údaje karty", "Karty")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_PredajCenyKarty", "Predajné ceny karty", "Karty")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_ZmenaDoporucenejPrirazky", "Zmena doporučenej prirážky", "Karty")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_ZmenaSkladovejPozicie", "Zmena skladovej pozície", "Karty")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "FENREVEL_POCSTAVKARTY", "Zmena počiatočného stavu karty", "Karty")
		' These keys start with OPR_FENREVEL_, unlike the FENREVEL_ keys above. They are used
		' exactly as written here.
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "OPR_FENREVEL_ZmenaNazovKatalogovejKarty", "Zmena názvu katalógovej karty", "Karty")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "OPR_FENREVEL_ZmenaEvidovatSarzeExpiracie", "Zmena evidencie šarží a expirácií", "Karty")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "OPR_FENREVEL_BlokovanieSarzi", "Blokovanie šarží", "Karty")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Oasis, "OPR_FENREVEL_ZmenaMaxTOZlavy", "Zmena maximálnej zľavy tovaru pre odberateľa", "Karty")
		' The point of sale's payment means, which 002 ShopPredajKVydaniu5c asks for before it takes each (the QR code through
		' 041 FiscalEcoSun.MozemRobitPlatbyQrKodom).
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Shop, "SHOP_PlatidloKarta", "Platba platobnou kartou", "SHOP")
		' The Shop rights are registered under eAplikaciaTyp.Shop but in the same unit of work, so
		' they are committed together with the Oasis rights.
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Shop, "SHOP_PlatidloGastro", "Platba gastro lístkom", "SHOP")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Shop, "SHOP_PlatidloPoukazka", "Platba poukážkou", "SHOP")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Shop, "SHOP_PlatidloKupon", "Platba kupónom", "SHOP")
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Shop, "SHOP_PlatidloQrKod", "Platba QR kódom", "SHOP")
		' A single commit writes every right queued above.
		lUow.CommitChanges()
	End Sub
End Class
