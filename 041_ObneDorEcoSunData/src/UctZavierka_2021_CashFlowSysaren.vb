' Defines a cash flow statement layout as an ordered list of rows. Each row is either a signed sum
' of account-group figures or a sum of other rows picked out by code. The constructor records the
' identity fields. VytvorVykazUctZav then runs the base setup, fills the statement header, builds
' the rows through VytvorRiadky, calls VytvorSucty and finally ZapisData, so the rows exist before
' anything is written. Details attach to the row most recently returned, so call order inside
' VytvorRiadky decides which row each figure lands on. Totals name rows by their third creation
' argument, and codes such as 100, 199 and 400 chain up to the final check row.
Imports ObneDor.Fw.Data

''' <summary>
''' Extends UctZavierka with a fixed row set. No code here reads ledger data directly: every figure
''' is declared through the inherited row and detail factory methods, so changing the statement
''' means editing the calls in VytvorRiadky.
''' </summary>
Public Class UctZavierka_2021_CashFlowSysaren
	Inherits UctZavierka

	''' <summary>
	''' Records identity on top of the base construction only. The statement header and rows are not
	''' built until VytvorVykazUctZav is called.
	''' </summary>
	Public Sub New(lAplikaciaData As AplikaciaData)
		MyBase.New(lAplikaciaData)
		
		' Kod and Verzia are set again on Vykaz in VytvorVykazUctZav with the same values, so both
		' pairs have to be changed together or the definition and its statement will carry
		' different identities.
		Kod = "CashFlow2021Sysaren"
		Verzia = 1
	End Sub

	''' <summary>
	''' Builds and stores the whole definition in a fixed order: base setup, header properties,
	''' rows, sums, then ZapisData. Calling it a second time repeats the entire sequence, including
	''' another ZapisData.
	''' </summary>
	Public Overrides Sub VytvorVykazUctZav()
		' The base call comes first because every later line works on Vykaz, which this override
		' uses without creating it.
		MyBase.VytvorVykazUctZav()

		' Header fields are set before any row exists, so they are already in place when ZapisData
		' runs at the end. PlatnostOd holds the date from which this layout applies.
		Vykaz.Popis = "Cash flow - nepriama metóda pre SYSAREN. Definícia platná od 1.1.2021"
		Vykaz.PlatnostOd = #1/1/2021#
		Vykaz.TypVykazu = eUctZavTypDefinicie.UctZavierka2021CashFlow
		Vykaz.Kod = "CashFlow2021Sysaren"
		Vykaz.Verzia = 1
		Vykaz.VfpImportSuvaha = "NieImportVFP"
		Vykaz.VfpImportVysledovka = "NieImportVFP"
		
		' DruhVykazu is set after the header fields and before any row is built. Nothing in this
		' method reads it back.
		Vykaz.DruhVykazu = eDruhVykazu.CashFlow

		' Within VytvorRiadky a total may be declared before the rows it names: row 2 names codes
		' 3 to 15, which are created right after it. The order relied on is therefore only that
		' the full row set is complete before ZapisData.
		VytvorRiadky()
		VytvorSucty()

		' ZapisData runs last, after every row and detail has been attached to the definition.
		ZapisData()
	End Sub

	Protected Sub VytvorSucty()
	End Sub

	''' <summary>
	''' Declares 85 rows in display order. Each VytvorRiadokUctZav call takes a running position (1
	''' to 85 without gaps), a label such as A.1., a code used by totals, the row text, and the same
	''' trailing arguments on every row. VytvorDetailRiadkuUctZav adds an account-group figure with
	''' Plus or Mínus, read as Zostatok, Obraty, MaDat or Dal. VytvorDetailRiadkuUctZavRiadkom adds
	''' a range of row codes. Leaf rows reuse their position as code and totals use codes of 100 and
	''' above, so a range over leaf codes never picks up a total.
	''' </summary>
	Protected Overrides Sub VytvorRiadky()
		' Reused for every row. Each detail call attaches to whatever row lRiadok holds at that
		' moment, so moving a detail line past the next VytvorRiadokUctZav call moves it onto a
		' different row.
		Dim lRiadok As tUctZavDefiniciaRiadok
		' Row 1 (label Z/S, code 1) nets revenue groups against expense groups by Zostatok. With
		' the listed 6x groups at 10000 and the listed 5x groups at 7500, the row gives 2500. Code
		' 1 is named again by rows 21 and 26, which is how this result enters the operating
		' totals.
		lRiadok = VytvorRiadokUctZav(1, "Z/S", 1, "Výsledok hospodárenia z bežnej činnosti pred zdanením daňou z príjmov", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' Expense groups 50 to 56 enter with Mínus, so a larger expense balance lowers the row.
		' Only the groups named in this row take part in it.
		VytvorDetailRiadkuUctZav(lRiadok, "50", "Sumarizácia účt.skupiny 50", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "51", "Sumarizácia účt.skupiny 51", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "52", "Sumarizácia účt.skupiny 52", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "53", "Sumarizácia účt.skupiny 53", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "54", "Sumarizácia účt.skupiny 54", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "55", "Sumarizácia účt.skupiny 55", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "56", "Sumarizácia účt.skupiny 56", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		' Revenue groups enter with Plus. The list names 60, 61, 62 and 64 to 67, and any group
		' not listed plays no part in row 1.
		VytvorDetailRiadkuUctZav(lRiadok, "60", "Sumarizácia účt.skupiny 60", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "61", "Sumarizácia účt.skupiny 61", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "62", "Sumarizácia účt.skupiny 62", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "64", "Sumarizácia účt.skupiny 64", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "65", "Sumarizácia účt.skupiny 65", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "66", "Sumarizácia účt.skupiny 66", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "67", "Sumarizácia účt.skupiny 67", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		' Row 2 (code 100) holds no accounts of its own; it only sums codes 3 to 15, the thirteen
		' A.1 lines. Rows 21 and 26 refer to it as code 100, so renumbering it means editing those
		' ranges too.
		lRiadok = VytvorRiadokUctZav(2, "A.1.", 100, "Nepeňažné operácie ovplyvňujúce výsledok hospodárenia z bežnej činnosti pred zdanením daňou z príjmov (súčet A1.1 až A1.13)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' The range 3 to 15 matches both the positions and the codes of rows 3 to 15, because
		' those rows use their position as their code.
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 3, 15, "Sumarizácia riadkov (3) až (15)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, eUctZavNapocet.Zostatok)
		
		' Row 3 takes group 551 by Obraty and removes 551090 by Obraty. If 551 shows 1000, of
		' which 200 is on 551090, the row gives 800 and the 200 is taken up on row 4 instead. Both
		' rows sit inside row 2's range, so the split moves the amount between lines without
		' moving it to another total.
		lRiadok = VytvorRiadokUctZav(3, "A1.1.", 3, "Odpisy dlhodobého  nehmotného majetku a dlhodobého hmotného majetku", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "551", "Sumarizácia účt.skupiny 551", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "551090", "Sumarizácia účt.skupiny 551", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		lRiadok = VytvorRiadokUctZav(4, "A.1.2.", 4, "Zostatková hodnota dlhodobého nehmotného majetku a dlhodobého hmotného majetku účtovaná pri vyradení tohto majetku do nákladov, s výnimkou jeho predaja (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' The two details of row 4 are the only ones in this method that pass Nikdy instead of
		' Vždy, so check that setting before copying a detail line from here to another row.
		VytvorDetailRiadkuUctZav(lRiadok, "541", "Sumarizácia účt.skupiny 541", eFunkcia.Plus, eUplatnitPodlaZnamienka.Nikdy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "551090", "Sumarizácia  551090", eFunkcia.Plus, eUplatnitPodlaZnamienka.Nikdy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		' Row 5 offsets 557 against 657 by Zostatok. With 557 at 300 and 657 at 120, the row gives
		' 180.
		lRiadok = VytvorRiadokUctZav(5, "A.1.3.", 5, "Odpis opravnej položky k nadobudnutému majetku", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "557", "Sumarizácia účt.skupiny 557", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "657", "Sumarizácia účt.skupiny 657", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		lRiadok = VytvorRiadokUctZav(6, "A.1.4.", 6, "Zmena stavu dlhodobých rezerv", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "45", "Sumarizácia účt.skupiny 45", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		lRiadok = VytvorRiadokUctZav(7, "A.1.5.", 7, "Zmena stavu opravných položiek", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "547", "Sumarizácia účt.skupiny 547", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "505", "Sumarizácia účt.skupiny 505", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		' 191 is the only detail in row 7 that is read by MaDat. With 547 and 505 Obraty at 50 and
		' 30 and 191 MaDat at 20, the row gives 60.
		VytvorDetailRiadkuUctZav(lRiadok, "191", "Sumarizácia účt.skupiny 191", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)

		' Row 8 subtracts 381, 382 and 385 and adds 383 and 384, all by Obraty. With 381 at 40,
		' 383 at 25 and the others at zero, the row is -15.
		lRiadok = VytvorRiadokUctZav(8, "A.1.6.", 8, "Zmena stavu položiek časového rozlíšenia nákladov a výnosov (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "381", "Sumarizácia účt.skupiny 381", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "382", "Sumarizácia účt.skupiny 382", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "383", "Sumarizácia účt.skupiny 383", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "384", "Sumarizácia účt.skupiny 384", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "385", "Sumarizácia účt.skupiny 385", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		lRiadok = VytvorRiadokUctZav(9, "A.1.7.", 9, "Dividendy a iné podiely na zisku účtované do výnosov (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' Row 9 removes 665 and 666 by Zostatok inside the A.1 block. Rows 24 and 43 add the same
		' pair by Obraty, so a change to which groups count here concerns those rows as well.
		VytvorDetailRiadkuUctZav(lRiadok, "665", "Sumarizácia účt.skupiny 665", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "666", "Sumarizácia účt.skupiny 666", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		' Group 562 appears three times, each time with Plus: here by Zostatok, in row 23 by
		' Obraty and in row 72 by Zostatok. Rows 10 and 23 both end up in code 199, while row 72
		' ends up in code 399.
		lRiadok = VytvorRiadokUctZav(10, "A.1.8.", 10, "Úroky účtované do nákladov (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "562", "Sumarizácia účt.skupiny 562", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		' Row 11 subtracts 662 by Zostatok and row 22 adds it back by Zostatok. Row 11 reaches
		' code 199 through codes 100 and 119, and row 22 through the 22 to 25 range. A 662 balance
		' of 40 therefore gives -40 and +40 and leaves row 199 unchanged.
		lRiadok = VytvorRiadokUctZav(11, "A.1.9.", 11, "Úroky účtované do výnosov (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "662", "Sumarizácia účt.skupiny 662", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		' Rows 12 and 13 take 663200 with Mínus and 563200 with Plus, while rows 82 and 83 use the
		' same accounts with the opposite signs. With 663200 at 30 and 563200 at 10, rows 12 and
		' 13 give -30 and +10 inside code 100, and row 83 gives +20.
		lRiadok = VytvorRiadokUctZav(12, "A.1.10.", 12, "Kurzový zisk vyčíslený k peňažným prostriedkom a peňažným ekvivalentom ku dňu, ku ktorému sa zostavuje účtovná závierka (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "663200", "Sumarizácia účt.skupiny 663200", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		lRiadok = VytvorRiadokUctZav(13, "A.1.11.", 13, "Kurzová strata vyčíslený k peňažným prostriedkom a peňažným ekvivalentom ku dňu, ku ktorému sa zostavuje účtovná závierka (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "563200", "Sumarizácia účt.skupiny 563200", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		' Row 14 nets 641 against 541 by Zostatok: 641 at 500 and 541 at 350 give 150. 541 is also
		' used in row 4, and 641 again in row 35, where it is added without the 541 offset.
		lRiadok = VytvorRiadokUctZav(14, "A.1.12.", 14, "Výsledok z predaja dlhodobého majetku, s výnimkou majetku, ktorý sa považuje za peňažný ekvivalent (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "641", "Sumarizácia účt.skupiny 641", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "541", "Sumarizácia účt.skupiny 541", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		' Row 15 takes group 546 by Zostatok and is the last code inside row 2's 3 to 15 range. An
		' A.1 line added after it needs the range end raised, or it will not reach code 100.
		lRiadok = VytvorRiadokUctZav(15, "A.1.13.", 15, "Ostatné položky nepeňažného charakteru, ktoré ovplyvňujú výsledok hospodárenia, s výnimkou tých, ktoré sa uvádzajú osobitne v iných častiach prehľadu peňažných tokov (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "546", "Sumarizácia účt.skupiny 546", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		' Row 16 (code 109) is the A.2 subtotal and holds only a range over the rows below it.
		lRiadok = VytvorRiadokUctZav(16, "A.2.", 109, "Vplyv zmien stavu pracovného kapitálu, ktorým sa na účely tohto opatrenia rozumie rozdiel medzi obežným majetkom a krátkodobými záväzkami s výnimkou položiek obežného majetku, ktoré ", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' Adding an A.2 line means giving it a code inside 17 to 20 or widening this range end;
		' otherwise the line is shown but not summed.
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 17, 20, "Sumarizácia riadkov (17) až (20)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		
		' Row 17 adds nine groups by Obraty, each with Plus. 374 is read the same way again in row
		' 41. Row 35 subtracts 378 and the whole group 31 by Obraty.
		lRiadok = VytvorRiadokUctZav(17, "A.2.1.", 17, "Zmena stavu pohľadávok z prevádzkovej  činnosti", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "311", "Sumarizácia účt.skupiny 311", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "314", "Sumarizácia účt.skupiny 314", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "315", "Sumarizácia účt.skupiny 315", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "335", "Sumarizácia účt.skupiny 335", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "371", "Sumarizácia účt.skupiny 371", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "374", "Sumarizácia účt.skupiny 374", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "375", "Sumarizácia účt.skupiny 375", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "376", "Sumarizácia účt.skupiny 376", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "378", "Sumarizácia účt.skupiny 378", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		' Row 18 adds thirteen groups by Obraty. 32, 36, 372 and 379 are subtracted by Obraty
		' again in row 32, which lies in the investing range. A 32 Obraty of 300 therefore gives
		' +300 through codes 109, 119 and 199 and -300 through code 299, netting to 0 in row 400
		' when everything else is zero.
		lRiadok = VytvorRiadokUctZav(18, "A.2.2.", 18, "Zmena stavu záväzkov z prevádzkovej  činnosti", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "32", "Sumarizácia účt.skupiny 32", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "331", "Sumarizácia účt.skupiny 331", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "333", "Sumarizácia účt.skupiny 333", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "336", "Sumarizácia účt.skupiny 336", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "36", "Sumarizácia účt.skupiny 36", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "372", "Sumarizácia účt.skupiny 372", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "373", "Sumarizácia účt.skupiny 373", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "377", "Sumarizácia účt.skupiny 377", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "379", "Sumarizácia účt.skupiny 379", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "342", "Sumarizácia účt.skupiny 342", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "343", "Sumarizácia účt.skupiny 343", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "345", "Sumarizácia účt.skupiny 345", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "472", "Sumarizácia účt.skupiny 472", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		' Row 19 sums groups 11, 12 and 13 by Obraty, each with Plus. Turnovers of 100, -40 and 10
		' give 70.
		lRiadok = VytvorRiadokUctZav(19, "A.2.3.", 19, "Zmena stavu zásob", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "11", "Sumarizácia účt.skupiny 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "12", "Sumarizácia účt.skupiny 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "13", "Sumarizácia účt.skupiny 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		' Row 20 is the last code inside row 16's range, and group 25 enters it by Obraty. Row 57
		' reads group 252 separately.
		lRiadok = VytvorRiadokUctZav(20, "A.2.4.", 20, "Zmena stavu krátkodobého finančného majetku s výnimkou majetku, ktorý je súčasťou peňažných prostriedkov a peňažných ekvivalentov(-/+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "25", "Sumarizácia účt.skupiny 25", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		' Row 21 (code 119, no label) names codes 1, 100 and 109 one at a time. With 1 at 2500,
		' 100 at 400 and 109 at -300, it gives 2600. Row 30 takes code 119 as a whole instead of
		' repeating these three.
		lRiadok = VytvorRiadokUctZav(21, "", 119, "Peňažné toky z prevádzkovej činnosti s výnimkou príjmov a výdavkov, ktoré sa uvádzajú osobitne v iných častiach prehľadu peňažných tokov(+/-), (súčet Z/S + A.1. + A.2.)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 1, 1, "Sumarizácia riadkov (1) až (1)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 100, 100, "Sumarizácia riadkov (100) až (100)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 109, 109, "Sumarizácia riadkov (109) až (109)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)


		' Rows 22 to 25 form one block that rows 26 and 30 name as the range 22 to 25. A line
		' inserted into this part has to keep its code inside that span to be included.
		lRiadok = VytvorRiadokUctZav(22, "A.3.", 22, "Prijaté úroky, s výnimkou tých, ktoré sa začleňujú do finančných činností (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "662", "Sumarizácia účt.skupiny 662", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		' Row 23 reads 562 by Obraty, whereas rows 10 and 72 read it by Zostatok.
		lRiadok = VytvorRiadokUctZav(23, "A.4.", 23, "Výdavky na zaplatené úroky, s výnimkou tých, ktoré sa začleňujú do finančných činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "562", "Sumarizácia účt.skupiny 562", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		' Row 24 adds 665 and 666 by Obraty. That is the pair row 9 subtracts by Zostatok and row
		' 43 adds by Obraty; rows 9 and 24 both reach code 199, and row 43 reaches code 299.
		lRiadok = VytvorRiadokUctZav(24, "A.5.", 24, "Príjmy z dividend a iných podielov na zisku, s výnimkou tých, ktoré sa začleňujú do invesičných činností (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "665", "Sumarizácia účt.skupiny 665", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "666", "Sumarizácia účt.skupiny 666", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		' Row 25 takes 364 by MaDat. Row 73 takes the same group by Zostatok and feeds code 399
		' instead.
		lRiadok = VytvorRiadokUctZav(25, "A.6.", 25, "Výdavky na zaplatené dividendy a iné podiely na zisku, s výnimkou tých, ktoré sa začleňujú do finančných činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "364", "Sumarizácia účt.skupiny 364", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)

		' Row 26 (code 129) repeats the parts of row 21 (codes 1, 100 and 109) and adds the 22 to
		' 25 block. With 1 at 2500, 100 at 400, 109 at -300 and the block at 50, it gives 2650. No
		' range in this method names 129, so rows 199 and 400 are built from code 119 and the
		' blocks directly.
		lRiadok = VytvorRiadokUctZav(26, "", 129, "Peňažné toky z prevádzkovej činnosti (súčet Z/S+A1 až A6) ", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 100, 100, "Sumarizácia riadkov (100) až (100)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 109, 109, "Sumarizácia riadkov (109) až (109)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 22, 25, "Sumarizácia riadkov (22) až (25)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 1, 1, "Sumarizácia riadkov (1) až (1)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

		' Row 27 takes three six-digit 341 accounts by Obraty, while rows 46 and 76 each take the
		' whole group 341 by Obraty. Rows 27, 46 and 76 feed codes 199, 299 and 399 respectively.
		lRiadok = VytvorRiadokUctZav(27, "A.7.", 27, "Výdavky na daň z príjmov účtovnej jednotky, s výnimkou tých, ktoré sa začleňujú do investičných činností alebo finančných činností (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "341010", "Sumarizácia účt.skupiny 341010", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "341030", "Sumarizácia účt.skupiny 341030", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "341060", "Sumarizácia účt.skupiny 341060", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		' Groups 68 and 58 each appear three times. Rows 28 and 29 read them by Obraty into 199,
		' rows 47 and 48 by Zostatok into 299, and rows 77 and 78 by Obraty into 399.
		lRiadok = VytvorRiadokUctZav(28, "A.8.", 28, "Príjmy výnimočného rozsahu alebo výskytu vzťahujúce sa na prevádzkovú činnosti (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "68", "Sumarizácia účt.skupiny 68", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		lRiadok = VytvorRiadokUctZav(29, "A.9.", 29, "Výdavky výnimočného rozsahu alebo výskytu vzťahujúce sa na prevádzkovú činnosti (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "58", "Sumarizácia účt.skupiny 58", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		' Row 30 (code 199) is the operating total. It adds the 22 to 25 block, the 27 to 29 block
		' and code 119, and it does not name 129, so each part is counted once. With 119 at 2600,
		' the first block at 50 and the second at -100, it gives 2550, which row 80 picks up as
		' code 199.
		lRiadok = VytvorRiadokUctZav(30, "A.", 199, "Čisté peňažné toky z prevádzkovej činnosti (+/-), (súčet Z/S + A.1. až A.9.)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 22, 25, "Sumarizácia riadkov (22) až (25)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 27, 29, "Sumarizácia riadkov (27) až (29)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		' Code 119 is named as a whole, so rows 1, 2 and 16 reach this total only through row 21.
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 119, 119, "Sumarizácia riadkov (119) až (119)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

		' Investing lines use codes 31 to 50, the single range summed by row 51, so every B line
		' needs a code in that span. Row 31 takes 041 by MaDat and 051 by Obraty.
		lRiadok = VytvorRiadokUctZav(31, "B.1.", 31, "Výdavky na obstaranie dlohodobého nehmotného majetku (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "041", "Sumarizácia účt.skupiny 041", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "051", "Sumarizácia účt.skupiny 051", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		' Row 32 starts from 042 by MaDat and 052 by Obraty, subtracts 32, 33, 36, 372 and 379 by
		' Obraty, and adds 343 by MaDat. With 042 MaDat at 800, group 32 at 300 and every other
		' group at zero, the row is 500.
		lRiadok = VytvorRiadokUctZav(32, "B.2.", 32, "Výdavky na obstaranie dlohodobého hmotného majetku (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "042", "Sumarizácia účt.skupiny 042", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "052", "Sumarizácia účt.skupiny 052", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "32", "Sumarizácia účt.skupiny 32", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "33", "Sumarizácia účt.skupiny 33", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "343", "Sumarizácia účt.skupiny 343", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "36", "Sumarizácia účt.skupiny 36", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "372", "Sumarizácia účt.skupiny 372", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "379", "Sumarizácia účt.skupiny 379", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		' Row 33 follows the pattern of rows 31 and 32: a 04x group by MaDat plus a 05x group by
		' Obraty.
		lRiadok = VytvorRiadokUctZav(33, "B.3.", 33, "Výdavky na obstaranie dlhodobých cenných papierov a podielov v iných účtovných jednotkách, s výnimkou cenných papierov, ktoré sa považujú za peňažné ekvivalenty a cenných papierov určených na predaj alebo obchodovanie (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "043", "Sumarizácia účt.skupiny 042", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "053", "Sumarizácia účt.skupiny 053", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		lRiadok = VytvorRiadokUctZav(34, "B.4.", 34, "Príjmy z predaja dlhodobého nehmotného majetku (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		' Row 35 adds 641 by Zostatok and 343 by Dal, and subtracts 31, 378 and 324 by Obraty.
		' With 641 at 500, 343 Dal at 100, 31 at 200 and the rest at zero, it gives 400.
		lRiadok = VytvorRiadokUctZav(35, "B.5.", 35, "Príjmy z predaja dlhodobého hmotného majetku (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "641", "Sumarizácia účt.skupiny 641", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "31", "Sumarizácia účt.skupiny 31", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "378", "Sumarizácia účt.skupiny 378", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "324", "Sumarizácia účt.skupiny 324", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		' 343 is read here by Dal, in row 32 by MaDat and in row 18 by Obraty, so one group is
		' spread over three rows according to how it is read.
		VytvorDetailRiadkuUctZav(lRiadok, "343", "Sumarizácia účt.skupiny 324", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Dal, 100)

		lRiadok = VytvorRiadokUctZav(36, "B.6.", 36, "Príjmy z predaja dlhodobých cenných papierov a podielov v iných účtovných jednotkách, s výnimkou cenných papierov, ktoré sa považujú za peňažné ekvivalenty a cenných papierov určených na predaj alebo na obchodovanie (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "661", "Sumarizácia účt.skupiny 661", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		lRiadok = VytvorRiadokUctZav(37, "B.7.", 37, "Výdavky na dlhodobé pôžičky poskytnuté účtovnou jednotkou inej účtovnej jednotke, ktorá je súčasťou konsolidovaného celku (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "066", "Sumarizácia účt.skupiny 066", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		' 351 is read by MaDat here and in row 38, and by Dal in row 66, which feeds code 309
		' instead of 299.
		VytvorDetailRiadkuUctZav(lRiadok, "351", "Sumarizácia účt.skupiny 351", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "358", "Sumarizácia účt.skupiny 358", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)

		lRiadok = VytvorRiadokUctZav(38, "B.8.", 38, "Príjmy zo splácania dlhodobých pôžičiek poskytnuté účtovnou jednotkou inej účtovnej jednotke, ktorá je súčasťou konsolidovaného celku (-) ", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "066", "Sumarizácia účt.skupiny 066", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "351", "Sumarizácia účt.skupiny 351", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "358", "Sumarizácia účt.skupiny 358", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)

		lRiadok = VytvorRiadokUctZav(39, "B.9.", 39, "Výdavky na dlhodobé pôžičky poskytnutých účtovnou jednotkou s výnimkou pôžičiek poskytnutých účtovnej jednotke, ktorá je súčasťou konsolidovaného celku (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "067", "Sumarizácia účt.skupiny 067", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)

		lRiadok = VytvorRiadokUctZav(40, "B.10.", 40, "Príjmy zo splácania pôžičiek poskytnutných účtovnou jednotkou s výnimkou pôžičiek poskytnutých účtovnej jednotke, ktorá je súčasťou konsolidovaného celku (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' Group 067 is split by side: MaDat in row 39 and Dal in row 40, both with Plus and both
		' inside the 31 to 50 range. A MaDat of 600 and a Dal of 250 thus send 850 into row 51
		' from the pair.
		VytvorDetailRiadkuUctZav(lRiadok, "067", "Sumarizácia účt.skupiny 067", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Dal, 100)

		lRiadok = VytvorRiadokUctZav(41, "B.11.", 41, "Príjmy z prenájmu súboru hnuteľného a nehnuteľného majetku používaného a odpisovaného nájomcom ", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' 374 is read by Obraty both here and in row 17, and the two rows feed different totals,
		' 299 and 199.
		VytvorDetailRiadkuUctZav(lRiadok, "374", "Sumarizácia účt.skupiny 374", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		lRiadok = VytvorRiadokUctZav(42, "B.12.", 42, "Prijaté úroky súvisiace s investičnou činnosťou", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' 662 by Obraty feeds investing here, while its Zostatok form is used by rows 11 and 22 in
		' the operating part.
		VytvorDetailRiadkuUctZav(lRiadok, "662", "Sumarizácia účt.skupiny 662", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		lRiadok = VytvorRiadokUctZav(43, "B.13.", 43, "Príjmy z dividend a iných podielov na zisku s výnimkou tých, ktoré sa začleňujú do prevádzkových činností ", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "665", "Sumarizácia účt.skupiny 665", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "666", "Sumarizácia účt.skupiny 666", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		lRiadok = VytvorRiadokUctZav(44, "B.14.", 44, "Výdavky súvisiace s derivátmi s výnimkou, ak sú určené na predaj alebo na obchodovanie, alebo ak sa považujú za peňažné toky z finančných činností", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		lRiadok = VytvorRiadokUctZav(45, "B.15.", 45, "Príjmy súvisiace s derivátmi s výnimkou, ak sú určené na predaj alebo obchodovanie, alebo ak sa považujú za peňažné toky z finančnej činnosti ", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		lRiadok = VytvorRiadokUctZav(46, "B.16.", 46, "Výdavky na daň z príjmov účtovnej jednotky, ak je ju možné začleniť do investičných činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "341", "Sumarizácia účt.skupiny 341", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		lRiadok = VytvorRiadokUctZav(47, "B.17.", 47, "Príjmy mimoriadneho charakteru vzťahujúce sa na investičnú činnosť", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "68", "Sumarizácia účt.skupiny 68", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		lRiadok = VytvorRiadokUctZav(48, "B.18.", 48, "Výdavky mimoriadneho charakteru vzťahujúce sa na investičnú činnosť", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "58", "Sumarizácia účt.skupiny 58", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		lRiadok = VytvorRiadokUctZav(49, "B.19.", 49, "Ostatné príjmy vzťahujúce sa na investičnú činnosť", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		lRiadok = VytvorRiadokUctZav(50, "B.20.", 50, "Ostatné výdavky vzťahujúce sa na investičnú činnosť (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		' Row 51 (code 299) is the investing total: a single range 31 to 50 covering rows 31 to
		' 50. Row 80 names code 299.
		lRiadok = VytvorRiadokUctZav(51, "B.", 299, "Čisté peňažné toky z investičnej činnosti (súčet B.1. až B.20.)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 31, 50, "Sumarizácia riadkov (31) až (50)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		
		lRiadok = VytvorRiadokUctZav(52, "C.1.", 300, "Penažné toky vo vlastnom imaní (súčet C.1.1. až C.1.8.)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 53, 60, "Sumarizácia riadkov (53) až (60)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

		lRiadok = VytvorRiadokUctZav(53, "C.1.1.", 53, "Príjmy z upísaných akcií a obchodných podielov (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' 353 is read by Dal only. It is the first of several financing rows that pick one side of
		' a group by choosing Dal or MaDat.
		VytvorDetailRiadkuUctZav(lRiadok, "353", "Sumarizácia účt.skupiny 353", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Dal, 100)

		lRiadok = VytvorRiadokUctZav(54, "C.1.2.", 54, "Príjmy z ďalších vkladov do vlastného imania spoločníkmi alebo fyzickou osobou, ktorá je účtovnou jedntkou (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		lRiadok = VytvorRiadokUctZav(55, "C.1.3.", 55, "Prijaté peňažné dary (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' Rows 55 and 56 take 413 and 354 by Obraty. Row 57 takes 252 by Obraty, while row 20
		' reads group 25.
		VytvorDetailRiadkuUctZav(lRiadok, "413", "Sumarizácia účt.skupiny 413", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		
		lRiadok = VytvorRiadokUctZav(56, "C.1.4.", 56, "Príjmy z úhrady straty spoločníkmi (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "354", "Sumarizácia účt.skupiny 354", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		lRiadok = VytvorRiadokUctZav(57, "C.1.5.", 57, "Výdavky na obstaranie alebo spätné odkúpenie vlastných akcií a vlastných obchodných podielov (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "252", "Sumarizácia účt.skupiny 252", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		lRiadok = VytvorRiadokUctZav(58, "C.1.6.", 58, "Výdavky spojené so znížením fondov vytvorených účtovnou jednotkou (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' Row 58 reads six groups, 417, 418, 421, 422, 423 and 427, all by MaDat and with Plus.
		' With MaDat 100 on 421, 50 on 427 and zero elsewhere, the row gives 150.
		VytvorDetailRiadkuUctZav(lRiadok, "417", "Sumarizácia účt.skupiny 417", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "418", "Sumarizácia účt.skupiny 418", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "421", "Sumarizácia účt.skupiny 421", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "422", "Sumarizácia účt.skupiny 422", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "423", "Sumarizácia účt.skupiny 423", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "427", "Sumarizácia účt.skupiny 427", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)

		lRiadok = VytvorRiadokUctZav(59, "C.1.7.", 59, "Výdavky na vyplatenie podielu na vlastnom imaní spoločníkmi účtovnej jednotky a fyzickou osobou, ktorá je účtovnou jednotkou (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		lRiadok = VytvorRiadokUctZav(60, "C.1.8.", 60, "Výdavky z iných dôvodov, ktoré súvisia so znížením vlastného imania (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		' Row 61 (code 309) sums codes 62 to 71. Row 79 names it next to code 300, so a financing
		' liability line needs a code in that span.
		lRiadok = VytvorRiadokUctZav(61, "C.2.", 309, "Peňažné toky vznikajúce z dlhodobých záväzkov a krátkodobých záväzkou z finančnej činnosti (súčet C.2.1. až C.2.8.)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 62, 71, "Sumarizácia riadkov (62) az (71)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

		lRiadok = VytvorRiadokUctZav(62, "C.2.1.", 62, "Príjmy z emisie dlhových cenných papierov (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' 473 and 478 are split by side between rows 62 and 63: Dal here, MaDat in row 63. With
		' Dal 1000 and MaDat 400 on 473, row 62 shows 1000 and row 63 shows 400, and both enter
		' row 309 with Plus.
		VytvorDetailRiadkuUctZav(lRiadok, "473", "Sumarizácia účt.skupiny 473", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Dal, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "478", "Sumarizácia účt.skupiny 478", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Dal, 100)

		lRiadok = VytvorRiadokUctZav(63, "C.2.2.", 63, "Výdavky na úhradu záväzkov z dlhových cenných papierov (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "473", "Sumarizácia účt.skupiny 473", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "478", "Sumarizácia účt.skupiny 478", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
		
		lRiadok = VytvorRiadokUctZav(64, "C.2.3.", 64, "Príjmy z úverov a pôžičiek, ktoré poskystla účtovnej jednotke banka, pobočka zahraničnej banky alebo iná fyzická osoba alebo právnická osoba, ak sa vzťahujú na činnosť súvisiacu s jej predmetom podnikania (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' 461 is split the same way: Dal in row 64 and MaDat in row 65, both inside the 62 to 71
		' range.
		VytvorDetailRiadkuUctZav(lRiadok, "461", "Sumarizácia účt.skupiny 461", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Dal, 100)

		lRiadok = VytvorRiadokUctZav(65, "C.2.4.", 65, "Výdavky na splácanie úverov a pôžičiek, ktoré poskytla účtovnej jednotke banka, pobočka zahraničnej banky alebo iná fyzická osoba alebo právnická osoba, ak sa vzťahujú na činnosť súvisiacu s jej predmetom podnikania (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "461", "Sumarizácia účt.skupiny 461", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)

		lRiadok = VytvorRiadokUctZav(66, "C.2.5.", 66, "Príjmy z prijatých pôžičiek (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' Row 66 adds 355 and 351 by Dal. 351 is read by MaDat in rows 37 and 38, which feed code
		' 299.
		VytvorDetailRiadkuUctZav(lRiadok, "355", "Sumarizácia účt.skupiny 355", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Dal, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "351", "Sumarizácia účt.skupiny 351", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Dal, 100)

		lRiadok = VytvorRiadokUctZav(67, "C.2.6.", 67, "Výdavky na splácanie pôžičiek (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' Row 67 reads 361 and 365 by Dal, each with Plus.
		VytvorDetailRiadkuUctZav(lRiadok, "361", "Sumarizácia účt.skupiny 361", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Dal, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "365", "Sumarizácia účt.skupiny 365", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Dal, 100)

		lRiadok = VytvorRiadokUctZav(68, "C.2.7.", 68, "Príjmy z ostatných dlhodobých záväzkov a krátkodobých záväzkov vyplývajúcich z finančnej činnosti účtovnej jednotky, s výnimkou tých, ktoré sa uvádzajú osobitne v inej časti prehľadu peňažných tokov (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		lRiadok = VytvorRiadokUctZav(69, "C.2.8.", 69, "Výdavky na splácanie ostatných dlhodobých záväzkov a krátkodobých záväzkov vyplývajúcich z finančnej činnosti účtovnej jednotky, s výnimkou tých, ktoré sa uvádzajú osobitne v inej časti prehľadu penažných tokov (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		lRiadok = VytvorRiadokUctZav(70, "C.2.9.", 70, "Príjmy z ostatných dlhodobých a krátkodobých záväzkov vyplývajúcich z financnej cinnosti", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		lRiadok = VytvorRiadokUctZav(71, "C.2.10.", 71, "Výdavky na splácanie ostatných dlhodobých a krátkodobých záväzkov vyplývajúcich z financnej cinnosti", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		lRiadok = VytvorRiadokUctZav(72, "C.3.", 72, "Výdavky na zaplatené úroky, s výnimkou tých, ktoré sa začleňujú do prevádzkových činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' Rows 72 to 78 are named as one range by row 79, separately from subtotals 300 and 309.
		' Row 72 takes 562 by Zostatok, the same figure row 10 uses.
		VytvorDetailRiadkuUctZav(lRiadok, "562", "Sumarizácia účt.skupiny 562", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		lRiadok = VytvorRiadokUctZav(73, "C.4.", 73, "Výdavky na vyplatené dividendy a iné podiely na zisku, s výnimkou tých, ktoré sa začleňujú do prevádzkových činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' 364 is read by Zostatok here and by MaDat in row 25.
		VytvorDetailRiadkuUctZav(lRiadok, "364", "Sumarizácia účt.skupiny 364", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		lRiadok = VytvorRiadokUctZav(74, "C.5.", 74, "Výdavky na zaplatené úroky, s výnimkou tých, ktoré sa začleňujú do prevádzkových činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		lRiadok = VytvorRiadokUctZav(75, "C.6.", 75, "Príjmy súvisiace s derivátmi, s výnimkou, ak sú určené na predaj alebo na obchodovanie, alebo ak sa považujú za peňažné toky z investičnej činnosti (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

		lRiadok = VytvorRiadokUctZav(76, "C.7.", 76, "Výdavky na daň z príjmov účtovnej jednotky, ak ich možno začleniť do finančných činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' This detail matches row 46, so a 341 Obraty of 90 appears as 90 in both row 46 and row
		' 76.
		VytvorDetailRiadkuUctZav(lRiadok, "341", "Sumarizácia účt.skupiny 341", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		lRiadok = VytvorRiadokUctZav(77, "C.8.", 77, "Výdavky ostatné príjmy vzťahujúce sa na finančnú činnosť (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		' Group 68 by Obraty, as in row 28. Group 58 follows the same pattern in row 78.
		VytvorDetailRiadkuUctZav(lRiadok, "68", "Sumarizácia účt.skupiny 68", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		lRiadok = VytvorRiadokUctZav(78, "C.9.", 78, "Ostatném výdavky vzťahujúce sa na finančnú činnosť (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "58", "Sumarizácia účt.skupiny 58", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		' Row 79 (code 399) is the financing total: codes 300 and 309 plus the 72 to 78 block.
		' Rows 53 to 60 and 62 to 71 are reached only through 300 and 309, so they are counted
		' once. With 300 at 200, 309 at 1400 and the block at -150, it gives 1450.
		lRiadok = VytvorRiadokUctZav(79, "C.", 399, "Čisté peňažné toky z finančnej činnosti (súčet C.1. až C.9.)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 300, 300, "Sumarizácia riadkov (300) až (300)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 309, 309, "Sumarizácia riadkov (309) až (309)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 72, 78, "Sumarizácia riadkov (72) až (78)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

		' Row 80 (code 400) adds the three section totals 199, 299 and 399. With 2550, -500 and
		' 1450 it gives 3500. Row 85 names code 400.
		lRiadok = VytvorRiadokUctZav(80, "D.", 400, "Čisté zvýšenie aleb zníženie peňažných prostriedkov (+/-) (súčet A+B+C)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 199, 199, "Sumarizácia riadkov A.(199)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 299, 299, "Sumarizácia riadkov B.(299)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 399, 399, "Sumarizácia riadkov C.(399)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

		' Row 81 builds each of groups 21, 22 and 26 as Zostatok minus Obraty. With group 21 at
		' Zostatok 5000 and Obraty 1200 and the other groups at zero, the row gives 3800.
		lRiadok = VytvorRiadokUctZav(81, "E.", 81, "Stav peňažných prostriedkov a peňažných ekvivalentov na začiatku účtovného obdobia (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "21", "Sumarizácia účt.skupiny 21", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		' Each group here appears twice, once per figure. Dropping one line of a pair leaves only
		' half of that group's calculation in the row.
		VytvorDetailRiadkuUctZav(lRiadok, "21", "Sumarizácia účt.skupiny 21", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "22", "Sumarizácia účt.skupiny 22", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "22", "Sumarizácia účt.skupiny 22", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "26", "Sumarizácia účt.skupiny 26", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "26", "Sumarizácia účt.skupiny 26", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

		' Row 82 is row 84's three Zostatok figures plus the 663200 minus 563200 difference that
		' row 83 shows on its own. While these detail lists stay as they are, row 82 equals row 84
		' plus row 83: groups at 5000, 663200 at 30 and 563200 at 10 give 5000, 20 and 5020.
		lRiadok = VytvorRiadokUctZav(82, "F.", 82, "Stav peňažných prostriedkov a peňažných ekvivalentov na konci účtovného obdobia, upravený o kurzové rozdiely vyčíslené ku dňu, ku ktorému sa zostavuje účtovná závierka (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "21", "Sumarizácia účt.skupiny 21", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "22", "Sumarizácia účt.skupiny 22", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "26", "Sumarizácia účt.skupiny 26", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		' 663200 and 563200 enter here with the opposite signs to rows 12 and 13.
		VytvorDetailRiadkuUctZav(lRiadok, "663200", "Sumarizácia účt.skupiny 663200", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "563200", "Sumarizácia účt.skupiny 563200", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)


		' Row 83 repeats only the last two details of row 82, so editing one of these rows without
		' the other breaks the relation between rows 82, 83 and 84.
		lRiadok = VytvorRiadokUctZav(83, "G.", 83, "Kurzové rozdiely  vyčíslené k peňažným prostriedkom a peňažným ekvivalentom ku dňu, ku ktorému sa zostavuje účtovná závierka (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "663200", "Sumarizácia účt.skupiny 663200", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "563200", "Sumarizácia účt.skupiny 563200", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		' Row 84 takes the Zostatok of 21, 22 and 26. Row 81 uses the same figures minus Obraty,
		' so row 84 minus row 81 equals the summed Obraty of those three groups.
		lRiadok = VytvorRiadokUctZav(84, "H.", 84, "Zostatok peňažných prostriedkov a peňažných ekvivalentov na konci účtovného obdobia, upravený o kurzové rozdiely vyčíslené ku dňu, ku ktorému sa zostavuje účtovná závierka (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZav(lRiadok, "21", "Sumarizácia účt.skupiny 21", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "22", "Sumarizácia účt.skupiny 22", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
		VytvorDetailRiadkuUctZav(lRiadok, "26", "Sumarizácia účt.skupiny 26", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

		' Row 85 (code 500) adds codes 84, 81 and 400, each with Plus. It is the last row, and no
		' range in this method names code 500.
		lRiadok = VytvorRiadokUctZav(85, "KON.", 500, "KONTROLNY SUCET", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 84, 84, "Sumarizácia riadkov (84) az (84)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 81, 81, "Sumarizácia riadkov (81) az (81)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
		VytvorDetailRiadkuUctZavRiadkom(lRiadok, 400, 400, "Sumarizácia riadkov (400) az (400)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
	End Sub
	
End Class
