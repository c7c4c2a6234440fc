' Selects job tickets of Typ 0 that are not yet posted on the side chosen by NNV, narrows them by
' the requested generation range, and posts them into accounting journal documents. The overrides
' work as hooks: VyberDokladovPreGenerovanie yields ticket Oids, SpracujDoklad handles one Oid,
' and SpracovanieNaKonci closes the run. For each ticket, SpracujHromadne creates a journal
' document, adds the ticket's postings to the shared kontaciaHromadna collection and flags the
' ticket as posted. At the end, the gathered postings are grouped by document type and one summary
' document is generated per type. Inicializacia must run before any ticket is handled, because it
' creates both shared collections.
Imports System
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class GeneratorDavkyUkoloveListky
	Inherits GeneratorDavky

	Overrides Property PriebehText As String = "Generovanie dávky úkolových lístkov"
	Overrides Property Agenda As eDennikAgenda = eDennikAgenda.OASIS
	Overrides Property Modul As eDennikModul = eDennikModul.UL

	''' <summary>
	''' Casts the base settings object gdi to the OASIS type; CType throws InvalidCastException if
	''' gdi holds any other type.
	''' </summary>
	Protected ReadOnly Property gdo As GenerovanieDavkyOasis
		Get
			Return CType(gdi, GenerovanieDavkyOasis)
		End Get
	End Property

	Protected QVsetkyDoklady As IQueryable(Of tUkolovyListok)
	Protected ul As tUkolovyListok
	''' <summary>
	''' Tickets handled in this run; GenerujDoklad later relinks each of them to the summary
	''' document.
	''' </summary>
	Protected ZoznamDokladov As XPCollectionSun(Of tUkolovyListok)
	''' <summary>
	''' True posts the NNV side (DruhDokladuULplus, ZauctNNV); false posts the UNV side
	''' (DruhDokladuULminus, ZauctUNV).
	''' </summary>
	Private NNV As Boolean = False

	Public Sub New(gd As GenerovanieDavkyOasis, pNNV As Boolean)
		MyBase.New(gd)
		NNV = pNNV
		ZdrojoveDoklady = New XPCollectionSun(uow, GetType(tUkolovyListok), False)
		DennikDokladMember = NameOf(tUkolovyListok.DennikDoklad)
	End Sub

	Protected Overrides Sub Inicializacia()
		MyBase.Inicializacia()
		Datum = gdo.DatumHromDokladu
		kontaciaHromadna = New XPCollectionSun(Of tKontacia)(uow, False)
		ZoznamDokladov = New XPCollectionSun(Of tUkolovyListok)(uow, False)
	End Sub

	Protected Overrides Sub SpracujDoklad(Oid As Guid)
		ul = uow.GetObjectByKey(Of tUkolovyListok)(Oid)
		SpracujHromadne()
	End Sub

	Protected Sub SpracujHromadne()
		Dim dd As tDennikDoklad = VytvorDennikDoklad()
		Dim d As tDruhUctDokladu = If(NNV, uow.GetObjectByOid(Of tDruhUctDokladu)(oAplikaciaData.Nastavenia.GlobalOasis.DruhDokladuULplus), uow.GetObjectByOid(Of tDruhUctDokladu)(oAplikaciaData.Nastavenia.GlobalOasis.DruhDokladuULminus))
		' If the configured document type is not found, no number is assigned here.
		If d IsNot Nothing Then dd.CisloDokladu = d.DajDalsieCislo(Datum, -1)

		If NNV Then
			ul.VytvorKontaciuNNV(Me)
			kontaciaHromadna.AddRange(ul.KontacieNNV)
			ul.ZauctNNV = True
		Else
			ul.VytvorKontaciuUNV(Me)
			kontaciaHromadna.AddRange(ul.KontacieUNV)
			ul.ZauctUNV = True
		End If
		ul.DennikDoklad = dd
		' Set last, after all ticket fields are changed.
		ul.AplikacnaLogikaVypnuta = True
		ZoznamDokladov.Add(ul)
		ZdrojoveDoklady.Add(ul)
	End Sub

	Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
		Dim q1 = New XPQuery(Of tUkolovyListok)(uow)
		If NNV Then
			' Tickets already flagged on the chosen side are excluded, so a repeated run skips
			' them.
			QVsetkyDoklady = From bank In q1 Where bank.Typ = 0 AndAlso bank.ZauctNNV = False
		Else
			QVsetkyDoklady = From bank In q1 Where bank.Typ = 0 AndAlso bank.ZauctUNV = False
		End If

		Select Case gdo.RozsahGenerovania
			' No extra filter, so every unposted Typ 0 ticket stays selected.
			Case eRozsahGener.OznacX
			Case eRozsahGener.ZaObdobie
				' In a calendar year, Obdobie is a month number; for example, Obdobie 3 keeps
				' tickets from month 3 of the application year.
				If oAplikaciaData.ROT.AppRok.JeKalendarny Then
					QVsetkyDoklady =
					 QVsetkyDoklady.Where(Function(pd) pd.Datum.Month = CInt(gdo.Obdobie) And pd.Datum.Year = CInt(oAplikaciaData.ROT.AppRok.Rok))
				Else
					Dim d1 As Date = oAplikaciaData.ROT.AppRok.ZaciatokObdobia(CInt(gdo.Obdobie))
					' One day is added and compared with <, so tickets with a time of day on the
					' last day of the period are still included.
					Dim d2 As Date = oAplikaciaData.ROT.AppRok.KoniecObdobia(CInt(gdo.Obdobie)).AddDays(1)
					QVsetkyDoklady =
					 QVsetkyDoklady.Where(Function(pd) pd.Datum >= d1 AndAlso pd.Datum < d2)
				End If
			Case eRozsahGener.RozsahDatumov
				' Only the date parts are compared, and both bounds are inclusive.
				QVsetkyDoklady =
				 QVsetkyDoklady.Where(Function(pd) pd.Datum.Date >= gdo.DatumOd.Date And pd.Datum.Date <= gdo.DatumDo.Date)
		End Select

		Return QVsetkyDoklady.Select(Function(doklady) doklady.Oid)
	End Function

	Protected Overrides Sub SpracovanieNaKonci()
		GenerujHromadnyDoklad()
		MyBase.SpracovanieNaKonci()
	End Sub

	Protected Sub GenerujHromadnyDoklad()
		' Each distinct DruhDokladu among the gathered postings gets one pass; the filter limits
		' kontaciaHromadna to that type's postings before GenerujDoklad reads it.
		For Each d In From dd In kontaciaHromadna
					  Group dd By DruhDokladu = dd.DruhDokladu Into g = Group
					  Select New With {.druh = DruhDokladu}
			kontaciaHromadna.Filter = CriteriaOperator.Parse("DruhDokladu=?", d.druh)
			GenerujDoklad(d.druh)
		Next
	End Sub

	Private Sub GenerujDoklad(druh As tDruhUctDokladu)
		Dim dd As tDennikDoklad = VytvorDennikDoklad()
		dd.CisloDokladu = CisloDokladu
		dd.DruhDokladu = druh
		' Passes the first handled ticket's Oid, or Guid.Empty when no ticket was handled.
		Dim o As Guid = If(ZoznamDokladov.Count > 0, ZoznamDokladov(0).Oid, Guid.Empty)
		GenerujPolozky(dd, kontaciaHromadna, o, "")
		For Each v In ZoznamDokladov
			v.DennikDoklad = dd
			If NNV Then
				v.ZauctNNV = True
			Else
				v.ZauctUNV = True
			End If
			v.AplikacnaLogikaVypnuta = True
			ZdrojoveDoklady.Add(v)
		Next
	End Sub
End Class
