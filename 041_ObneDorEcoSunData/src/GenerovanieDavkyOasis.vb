Imports ObneDor.Fw.Data

Public Class GenerovanieDavkyOasis
	Inherits GenerovanieDavky

	'SKRATKA   DOKLADU      PRAMENNA VOL. (NAZOV PREMENNEJ)
	'FV        Faktury Vyd. FAV*Evidenciou FAV\DAV*(RozdielSklIS = 0)
	'FD        Faktury Dod. * FAD*Evidenciou FAD\DAV
	'PDFV      Prijate Def. pohladavky * FD\FV/EvP
	'UhFV      Uhrady FAV * Uhrady FAV
	'PDFD      Prijate Def. Dodavky * PFP\FD/EvP
	'UhFD      Uhrady FAD * Uhrady \Zrusenie uhrady FAD
	'PFV       Prevodky vyd * PV\FD/EvP Rozdiel
	'PFD       Prevodky dod * PD\FD/EvP Rozdiel
	'UhrPFV    Uhrady PFV *PV\Uhrady
	'UhrPFD    Uhrady PFD *PD\Uhrady
	'VE *Skladove prevodky * Evidencia * Rozdiel \ * Nevyr.zariadenie
	'PE        Inventarne Doklady a Prevody Pri prebytku a Inv.\ Ost
	'VI        Vydajky Výrobnej Rezie * Vydaj vyr. rezie(normativy+vyr.)
	'PI        Prijemky Vyrobnej Rezie * Prijem vyr.rezie(normativy+vyr.)
	'Uhrady FIN * Uvodne a Innovacne * Úvodné Zapojenie a Inovácia


	Public Property RozsahGenerovania As eRozsahGener

	Public Property SkladDoklad As eGenerSkladDoklad
	Public Property FaHromadne As Boolean
	Public Property ZaokRozdiely As eGenerZaokRozdiely
	Public Property RozsahDPH As eGenerDPH

	Public Property RozdUcetVyst As tUcetAnalytika
	Public Property RozdUcetPrij As tUcetAnalytika

	Public Property TypDokladu As tDokladTyp
	Public Property Obdobie As String
	Public Property DphObdobie As String
	Public Property DphRok As String
	Public Property DatumOd As Date
	Public Property DatumDo As Date
	''' <summary>
	''' VE, PE, VI and PI each carry their own number and document kind.
	''' </summary>
	Public Property CisdokVE As Long
	Public Property DruhDokladuVE As tDruhUctDokladu
	Public Property CisdokPE As Long
	Public Property DruhDokladuPE As tDruhUctDokladu
	Public Property CisdokVI As Long
	Public Property DruhDokladuVI As tDruhUctDokladu
	Public Property CisdokPI As Long
	Public Property DruhDokladuPI As tDruhUctDokladu
	Public Property DatumHromDokladu As Date

	Public Property FV As Boolean
	Public Property FD As Boolean
	Public Property OprPolFA As Boolean
	Public Property PDFV As Boolean
	Public Property PDFD As Boolean
	Public Property UhrFV As Boolean
	Public Property UhrFD As Boolean
	Public Property UhrPFV As Boolean
	Public Property UhrPFD As Boolean

	Public Property VE As Boolean
	Public Property PE As Boolean
	Public Property VI As Boolean
	Public Property PI As Boolean
	Public Property RozdielSkl As Boolean

	Public Property UkoloveListkyNNV As Boolean
	Public Property UkoloveListkyZNV As Boolean

	Public Sub New(lAppData As AplikaciaDataEcosun)
		MyBase.New(lAppData)

	End Sub

	''' <summary>
	''' Each picked group gets its own batch, in this fixed order: invoices, stock documents,
	''' payments, received defaults, then job tickets. If nothing is picked, only the base step
	''' runs.
	''' </summary>
	Public Overrides Sub GenerovanieUctovnejDavky()
		' The base step runs before any group's batch is generated.
		MyBase.GenerovanieUctovnejDavky()

		' _FV and _FD are the auto-property backing fields, so this reads the same value as FV and
		' FD.
		If _FV Then
			GenerujDavku(New GeneratorDavkyFV(Me))
		End If

		If _FD Then
			GenerujDavku(New GeneratorDavkyFD(Me))
		End If

		If VE Then
			GenerujDavku(New GeneratorDavkyVE(Me))
		End If

		If PE Then
			GenerujDavku(New GeneratorDavkyPE(Me))
		End If

		If VI Then
			GenerujDavku(New GeneratorDavkyVI(Me))
		End If

		If PI Then
			GenerujDavku(New GeneratorDavkyPI(Me))
		End If

		If UhrFV Then
			GenerujDavku(New GeneratorDavkyUhradFV(Me))
		End If

		If UhrFD Then
			GenerujDavku(New GeneratorDavkyUhradFD(Me))
		End If

		If UhrPFV Then
			GenerujDavku(New GeneratorDavkyUhradPFV(Me))
		End If

		If UhrPFD Then
			GenerujDavku(New GeneratorDavkyUhradPFD(Me))
		End If

		If PDFV Then
			GenerujDavku(New GeneratorDavkyPDFV(Me))
		End If

		If PDFD Then
			GenerujDavku(New GeneratorDavkyPDFD(Me))
		End If

		' Both job-ticket flags may be set. The same generator then runs twice, with True for NNV
		' and False for ZNV, giving two batches.
		If UkoloveListkyNNV Then
			GenerujDavku(New GeneratorDavkyUkoloveListky(Me, True))
		End If

		If UkoloveListkyZNV Then
			GenerujDavku(New GeneratorDavkyUkoloveListky(Me, False))
		End If
	End Sub

End Class
