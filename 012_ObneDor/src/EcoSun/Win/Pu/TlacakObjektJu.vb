' Builds the catalogue of reports and XML/PDF outputs offered for the Pu application type.
' NaplnZoznam registers a tree of rows, each giving a caption, the two Tlacak types used for it,
' an optional grid record filter and the grid panel it belongs to, then hands the finished list to
' the base class. Rows are linked by number: top-level group rows name the root row 1 as parent,
' and report rows name their group's number. The constructor only forwards its arguments, and the
' two overrides identify the object and its application type to the base class.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu

	''' <summary>
	''' Everything beyond the row list and the two identifying overrides comes from
	''' Win.TlacakObjekt.
	''' </summary>
	Public Class TlacakObjektJu
		Inherits Win.TlacakObjekt

		''' <summary>
		''' Returns eAplikaciaTyp.Pu for every instance, regardless of constructor arguments.
		''' </summary>
		Public Overrides Function Aplikacia() As eAplikaciaTyp
			Return eAplikaciaTyp.Pu
		End Function
		Public Overrides ReadOnly Property NazovObjektu() As String
			Get
				' A fixed literal equal to the class name, so renaming the class does not change
				' it; anything matching on this text must be updated by hand.
				Return "TlacakObjektJu"
			End Get
		End Property

		''' <summary>
		''' All four arguments pass through unchanged; kohoRozbalit and lAkuVlastnuZostavu are
		''' interpreted only by the base class.
		''' </summary>
		Public Sub New(ByVal lpTlacakParametreEcoSun As Win.TlacakParametreEcoSun, ByVal kohoRozbalit As Integer, ByVal lAkuVlastnuZostavu As String, ByVal lAplikaciaWin As AplikaciaWin)
			MyBase.New(lpTlacakParametreEcoSun, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)
		End Sub

		Public Overrides Sub NaplnZoznam()
			' Built once per call, and this single instance is handed to every row that uses it;
			' it combines KlasifikacnyZaznam with False.
			Dim RozsirenyFiltrKS As New AkoZapnutGridove(eAkeZaznamyGridu.KlasifikacnyZaznam, False)
			' The second shared filter, combining Nevybrany with True; cash voucher, ledger and
			' posting rows use it.
			Dim RozsirenyFiltrNeskut As New AkoZapnutGridove(eAkeZaznamyGridu.Nevybrany, True)

			' The root row, number 1 with parent 0. Across the list the arguments are: caption,
			' second text, own number, parent number, two Tlacak types, filter, grid panel type, a
			' flag that is False everywhere, a numeric option, one skipped optional and a trailing
			' number.
			pridajRiadok("Reporty ", String.Empty, 1, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, , 0)
			' Group rows name 1 as parent, pass 7 in the tenth argument and 0 last; the report
			' rows beneath name this row's number, 5500, as parent, mostly pass 2 and omit the
			' trailing arguments.
			pridajRiadok("Peňažný denník", String.Empty, 5500, 1, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 7, , 0)
			pridajRiadok("Peňažný denník 1.časť", String.Empty, 5501, 5500, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)
			pridajRiadok("Peňažný denník 2.časť", String.Empty, 5502, 5500, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)

			pridajRiadok("Pokladňa", String.Empty, 5600, 1, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 7, , 0)
			pridajRiadok("Pokladničný doklad", String.Empty, 5601, 5600, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), RozsirenyFiltrNeskut, GetType(uPanelGridPenaznyDennikDoklad), False, 2)
			' The number need not follow the group's numbering: 56011 sits under 5600 only because
			' its fourth argument says so.
			pridajRiadok("Pokladničný doklad - viac na jednu stranu", String.Empty, 56011, 5600, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), RozsirenyFiltrNeskut, GetType(uPanelGridPenaznyDennikDoklad), False, 2)
			' The only cash row whose second type is TlacakEcoSunZGridu instead of
			' TlacakBaseEmpty.
			pridajRiadok("Pokladničný doklad v cudzej mene", String.Empty, 5602, 5600, GetType(TlacakJuPenaznyDennik), GetType(TlacakEcoSunZGridu), RozsirenyFiltrNeskut, GetType(uPanelGridPenaznyDennikDoklad), False, 2)
			pridajRiadok("Pohyby v pokladni po dokladoch", String.Empty, 5603, 5600, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)
			pridajRiadok("Pohyby v pokladni po položkách", String.Empty, 5604, 5600, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)

			pridajRiadok("Pokladničná kniha", String.Empty, 5605, 5600, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)
			pridajRiadok("Pokladničná kniha po dňoch", String.Empty, 5606, 5600, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)
			pridajRiadok("Pokladničná kniha v cudzej mene", String.Empty, 5607, 5600, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)

			pridajRiadok("Banka", String.Empty, 5700, 1, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 7, , 0)
			pridajRiadok("Bankový výpis sumárny", String.Empty, 5701, 5700, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)
			pridajRiadok("Bankový výpis položkový", String.Empty, 5702, 5700, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)

			pridajRiadok("Iný príjem/výdaj", String.Empty, 5800, 1, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 7, , 0)
			pridajRiadok("Iný príjem/výdaj sumárny", String.Empty, 5801, 5800, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)
			pridajRiadok("Iný príjem/výdaj položkový", String.Empty, 5802, 5800, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)

			pridajRiadok("Základ dane", String.Empty, 5900, 1, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 7, , 0)
			pridajRiadok("Informatívny", String.Empty, 5901, 5900, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)
			' Rows are added in this order, 5903 before 5902, and nothing here sorts them by
			' number.
			pridajRiadok("Informatívny (sumáre po stĺpcoch PD)", String.Empty, 5903, 5900, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)
			pridajRiadok("Rozšírený", String.Empty, 5902, 5900, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)
			pridajRiadok("Položkový prehľad za pohyb", String.Empty, 5904, 5900, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)


			' Here TlacakPuSaldo is paired with the cash-journal grid panel, and both child rows
			' use the KlasifikacnyZaznam filter.
			pridajRiadok("Top dodávatelia / odberatelia", String.Empty, 700, 1, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 7, , 0)
			pridajRiadok("Top dodávatelia", String.Empty, 708, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridPenaznyDennikDoklad), False, 2)
			pridajRiadok("Top odberatelia", String.Empty, 709, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridPenaznyDennikDoklad), False, 2)

			pridajRiadok("Sociálny fond", String.Empty, 5990, 1, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 7, , 0)
			pridajRiadok("Sociálny fond položkový", String.Empty, 5991, 5990, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPenaznyDennikDoklad), False, 2)

			' The DPH group row passes no grid panel; each child names the panel of the return it
			' covers, which links the report to that grid.
			pridajRiadok("DPH", String.Empty, 300, 1, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 7, , 0)
			' The only row in the whole list with 1 as the trailing argument; every other row that
			' passes it uses 0.
			pridajRiadok("Daňové priznanie XML", String.Empty, 311, 300, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDphVykaz), False, 7, , 1)
			pridajRiadok("Kontrolný výkaz XML", String.Empty, 312, 300, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKontrolnyVykaz), False, 7, , 0)
			pridajRiadok("Súhrnný výkaz XML", String.Empty, 313, 300, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridSuhrnnyVykaz), False, 7, , 0)
			pridajRiadok("Daňové priznanie OSS EÚ XML", String.Empty, 323, 300, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOssVykaz), False, 7, , 0)
			' The XML rows above use TlacakXmlPuVystupy with no filter, while these document
			' overviews use TlacakPuVystupy with the KlasifikacnyZaznam filter; paired rows such
			' as 319 and 3192, or 320 and 3202, are told apart only by number and caption.
			pridajRiadok("Prehľad dokladov pre výkaz DPH do 30.6.2025", String.Empty, 319, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridDphVykaz), False, 2)
			pridajRiadok("Prehľad dokladov pre výkaz DPH od 1.7.2025", String.Empty, 3192, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridDphVykaz), False, 2)
			pridajRiadok("Prehľad dokladov pre kontrolný výkaz", String.Empty, 320, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridKontrolnyVykaz), False, 2)
			pridajRiadok("Prehľad dokladov pre dodatočný kontrolný výkaz", String.Empty, 3202, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridKontrolnyVykaz), False, 2)
			pridajRiadok("Prehľad dokladov pre súhrnný výkaz", String.Empty, 321, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridSuhrnnyVykaz), False, 2)
			pridajRiadok("Prehľad dokladov pre OSS EÚ", String.Empty, 322, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridOssVykaz), False, 2)
			pridajRiadok("Sumárny prehľad pre OSS EÚ", String.Empty, 324, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridOssVykaz), False, 2)
			pridajRiadok("Prehľad výkazu DPH", String.Empty, 325, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridDphVykaz), False, 2)

			' The group row uses TlacakXmlPuVystupy although its children use three different
			' types, so a change must target the row actually meant.
			pridajRiadok("Hlavná kniha", String.Empty, 500, 1, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridHlavnaKniha), False, 7, , 0)
			pridajRiadok("Pohyby na účtoch", String.Empty, 512, 500, GetType(TlacakPuObdobie), GetType(TlacakBaseEmpty), RozsirenyFiltrNeskut, GetType(uPanelGridHlavnaKniha), False, 2)
			' This caption repeats the group caption; the two rows differ only by number, 513
			' against 500.
			pridajRiadok("Hlavná kniha", String.Empty, 513, 500, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), RozsirenyFiltrNeskut, GetType(uPanelGridHlavnaKniha), False, 2)
			' The one ledger row with TlacakEcoSunZGridu as its second type.
			pridajRiadok("Ročný prehľad", String.Empty, 514, 500, GetType(TlacakXmlPuVystupy), GetType(TlacakEcoSunZGridu), RozsirenyFiltrNeskut, GetType(uPanelGridHlavnaKniha), False, 2)

			pridajRiadok("Výkazy", String.Empty, 6000, 1, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUctZav), False, 7, , 0)
			pridajRiadok("Účtovná závierka XML", String.Empty, 6001, 6000, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUctZav), False, 7, , 0)
			' PDF rows pass 4 in the tenth argument where XML rows pass 7; the same split holds
			' for the FoB and FO pairs below and for DzMV.
			pridajRiadok("Účtovná závierka PDF", String.Empty, 6002, 6000, GetType(TlacakJuPenaznyDennik), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUctZav), False, 4, , 0)
			' The FoB and FO pairs switch to the JU output types and their own grid panels; only
			' their PDF rows add TlacakEcoSunZGridu and the KlasifikacnyZaznam filter.
			pridajRiadok("Daňové priznanie FoB XML", String.Empty, 6013, 6000, GetType(TlacakXmlJuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDanovePriznanieVykazJU), False, 7, , 0)
			pridajRiadok("Daňové priznanie FoB PDF", String.Empty, 6016, 6000, GetType(TlacakPdfJuVystupy), GetType(TlacakEcoSunZGridu), RozsirenyFiltrKS, GetType(uPanelGridDanovePriznanieVykazJU), False, 4, , 0)
			pridajRiadok("Účtovná závierka FO XML", String.Empty, 6023, 6000, GetType(TlacakXmlJuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUctZavVykazJU), False, 7, , 0)
			pridajRiadok("Účtovná závierka FO PDF", String.Empty, 6026, 6000, GetType(TlacakPdfJuVystupy), GetType(TlacakEcoSunZGridu), RozsirenyFiltrKS, GetType(uPanelGridUctZavVykazJU), False, 4, , 0)

			If oAplikaciaWin.AplikaciaData.SpolocneAppData.Sysaren Then
			End If
			If oAplikaciaWin.AplikaciaData.SpolocneAppData.WelvaTor Then
			End If

			' All Saldokonto report rows use TlacakPuSaldo, the KlasifikacnyZaznam filter and
			' uPanelGridSaldo, so they appear with the saldo grid.
			pridajRiadok("Saldokonto", String.Empty, 700, 1, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 7, , 0)
			pridajRiadok("Nevyrovnané pohľadávky a záväzky", String.Empty, 701, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridSaldo), False, 2)
			pridajRiadok("Nevyrovnané pohľadávky a záväzky - podľa splatnosti", String.Empty, 702, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridSaldo), False, 2)
			pridajRiadok("Nevyrovnané pohľadávky a záväzky - sumárna štatistika", String.Empty, 703, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridSaldo), False, 2)
			pridajRiadok("Odsúhlasenie pohľadávok a záväzkov", String.Empty, 704, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridSaldo), False, 2)
			pridajRiadok("Prehľad pohľadávok a záväzkov", String.Empty, 705, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridSaldo), False, 2)

			pridajRiadok("Top dodávatelia", String.Empty, 708, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridSaldo), False, 2)
			pridajRiadok("Top odberatelia", String.Empty, 709, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), RozsirenyFiltrKS, GetType(uPanelGridSaldo), False, 2)

			' From here child rows repeat their caption in the second argument, while group rows
			' keep String.Empty there.
			pridajRiadok("Účtovný predpis", String.Empty, 800, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDennik), False, 7, , 0)
			pridajRiadok("Účtovný predpis", "Účtovný predpis", 801, 800, GetType(TlacakPuUctovnyPredpis), GetType(TlacakBaseEmpty), RozsirenyFiltrNeskut, GetType(uPanelGridDennik), False, 2)
			pridajRiadok("Účtovný denník", "Účtovný denník", 802, 800, GetType(TlacakPuUctovnyPredpis), GetType(TlacakBaseEmpty), RozsirenyFiltrNeskut, GetType(uPanelGridDennik), False, 2)
			pridajRiadok("Opis účtovnej dávky", "Opis účtovnej dávky", 803, 800, GetType(TlacakPuUctovnyPredpis), GetType(TlacakBaseEmpty), RozsirenyFiltrNeskut, GetType(uPanelGridDennik), False, 2)

			' Two groups share the caption Majetok; they differ by number, 900 against 950, and by
			' grid panel, which decides the grid each set belongs to.
			pridajRiadok("Majetok", String.Empty, 900, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 7, , 0)
			pridajRiadok("Prehľad majetku", "Prehľad majetku", 901, 900, GetType(TlacakPuMajetok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2)
			pridajRiadok("Daňové odpisy", "Daňové odpisy", 904, 900, GetType(TlacakPuMajetok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2)
			pridajRiadok("Prírastky majetku", "Prírastky majetku", 905, 900, GetType(TlacakPuMajetok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2)
			pridajRiadok("Úbytky majetku", "Úbytky majetku", 906, 900, GetType(TlacakPuMajetok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2)
			pridajRiadok("Karta majetku", "Karta majetku", 910, 900, GetType(TlacakKartaMajetkuJU), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2)
			pridajRiadok("Inventúrny súpis", "Inventúrny súpis", 911, 900, GetType(TlacakPuInventurnySupis), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2)

			pridajRiadok("Majetok", String.Empty, 950, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOstatnyMajetok), False, 7, , 0)
			pridajRiadok("Inventúrny súpis", "Inventúrny súpis", 951, 950, GetType(TlacakPuInventurnySupis), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOstatnyMajetok), False, 2)
			' Same caption as 951; only the second text and the number 952 mark this as the
			' extended variant.
			pridajRiadok("Inventúrny súpis", "Inventúrny súpis rozšírený", 952, 950, GetType(TlacakPuInventurnySupis), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOstatnyMajetok), False, 2)

			pridajRiadok("DzMV", String.Empty, 970, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDmvVykaz), False, 7, , 0)
			pridajRiadok("DzMV XML", String.Empty, 971, 970, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDmvVykaz), False, 7, , 0)
			' The PDF row omits the trailing arguments that the XML row 971 passes.
			pridajRiadok("DzMV PDF", String.Empty, 972, 970, GetType(TlacakPdfPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDmvVykaz), False, 4)
			pridajRiadok("DzMV a vozidlá", String.Empty, 973, 970, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), RozsirenyFiltrNeskut, GetType(uPanelGridDmvVykaz), False, 2)

			' Another Účtovný predpis group, separate from 800 by number and tied to
			' uPanelGridUzatvaraciaDavka instead of uPanelGridDennik.
			pridajRiadok("Účtovný predpis", String.Empty, 1000, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUzatvaraciaDavka), False, 7, , 0)
			pridajRiadok("Účtovný predpis", "Účtovný predpis", 1001, 1000, GetType(TlacakPuUctovnyPredpis), GetType(TlacakBaseEmpty), RozsirenyFiltrNeskut, GetType(uPanelGridUzatvaraciaDavka), False, 2)

			' Called only after every row is added, so the base class works on the complete list.
			MyBase.NaplnZoznam()
		End Sub



	End Class

End Namespace
