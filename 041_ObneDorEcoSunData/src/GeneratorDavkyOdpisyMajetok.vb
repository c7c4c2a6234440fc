' Turns the not yet posted monthly asset depreciation records of the chosen period into journal
' documents, working inside the shared unit of work of the base generator.
' VyberDokladovPreGenerovanie supplies the record keys. SpracujDoklad handles one key at a time:
' it builds postings on the record, creates a journal document with the type and number set on the
' GenerovanieDavkyPu settings, generates its items and marks the record posted. Processed records
' gather in ZdrojoveDoklady, and DennikDokladMember names the record field that links back to the
' document.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Public Class GeneratorDavkyOdpisyMajetok : Inherits GeneratorDavky
	''' <summary>
	''' Filtered query of candidate records, rebuilt on each call of VyberDokladovPreGenerovanie.
	''' </summary>
	Protected QVsetkyDoklady As IQueryable(Of tOdpisMesacnyMajetok)
	''' <summary>
	''' Record currently being processed, replaced by every SpracujDoklad call.
	''' </summary>
	Protected bv As tOdpisMesacnyMajetok
	Public Overrides Property Agenda As eDennikAgenda = eDennikAgenda.Majetok
	Public Overrides Property Modul As eDennikModul = eDennikModul.OdpisyMajetok
	''' <summary>
	''' Typed view of gdi; CType throws InvalidCastException if the generator was built with another
	''' settings type.
	''' </summary>
	Protected ReadOnly Property gdo As GenerovanieDavkyPu
		Get
			Return CType(gdi, GenerovanieDavkyPu)
		End Get
	End Property
	Public Sub New(ByVal gd As GenerovanieDavkyPu)
		MyBase.New(gd)
		ZdrojoveDoklady = New XPCollectionSun(uow, GetType(tOdpisMesacnyMajetok), False)
		DennikDokladMember = "DennikDokladOid"
	End Sub

	Private Sub GenerujDoklad(ByVal druh As tDruhUctDokladu)

		Dim DD As tDennikDoklad = VytvorDennikDoklad()
		DD.CisloDokladu = CisloDokladu
		DD.DruhDokladu = druh
		GenerujPolozky(DD, kontaciaSklHromadna, bv.oid, "")

	End Sub

	Public Overrides Property PriebehText As String = "Generovanie dávky odpisov majetku"
	Protected Overrides Sub SpracujDoklad(ByVal Oid As Guid)
		' The record must be loaded in this unit of work so that the flag and link changes below
		' are saved in the same commit as the journal lines.
		bv = uow.GetObjectByKey(Of tOdpisMesacnyMajetok)(Oid)
		bv.VytvorKontaciu(Me)

		Dim DD As tDennikDoklad = VytvorDennikDoklad()
		DD.DruhDokladu = uow.GetObjectByOid(Of tDruhUctDokladu)(CType(gdi, GenerovanieDavkyPu).DruhDokladuOdpisy)
		DD.CisloDokladu = CType(gdi, GenerovanieDavkyPu).CisloDokladuOdpisy
		GenerujPolozky(DD, bv.Kontacie, bv.oid, "")
		' Links the record to its journal document through the member named in DennikDokladMember.
		bv.DennikDokladOid = DD.Oid

		' Marking the record posted keeps it out of the Zauct = False filter on later runs.
		bv.Zauct = True
		bv.AplikacnaLogikaVypnuta = True
		Me.ZdrojoveDoklady.Add(bv)
	End Sub
	Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
		QVsetkyDoklady = From bank As tOdpisMesacnyMajetok In New XPQuery(Of tOdpisMesacnyMajetok)(uow) Where bank.Zauct = False
		' A calendar year matches the period number directly as the month; otherwise the period's
		' start date gives the month and year, e.g. a start date in month 9 selects records with
		' Mesiac = 9 and that date's Rok.
		If oAplikaciaData.ROT.AppRok.JeKalendarny Then
			QVsetkyDoklady = (From pd As tOdpisMesacnyMajetok In QVsetkyDoklady
								Where pd.Mesiac = CInt(gdo.Obdobie) And pd.Rok = CInt(oAplikaciaData.ROT.AppRok.Rok)
								Order By pd.Karta.EvidCislo)
		Else
			Dim zaciatokObdobia As Date = oAplikaciaData.ROT.AppRok.ZaciatokObdobia(CInt(gdo.Obdobie))
			QVsetkyDoklady = (From pd As tOdpisMesacnyMajetok In QVsetkyDoklady
								Where pd.Mesiac = zaciatokObdobia.Month AndAlso pd.Rok = zaciatokObdobia.Year
								Order By pd.Karta.EvidCislo)
		End If
		' Only keys are returned, so each record is loaded again by SpracujDoklad.
		Dim vybDoklady = From doklady In QVsetkyDoklady Select doklady.Oid
		Return vybDoklady
	End Function
	''' <summary>
	''' Each posting maps to exactly one KontaciaSum and nothing is merged, so the list is as long
	''' as kontacie.
	''' </summary>
	Protected Overrides Function DajKontacieSumovane(ByVal kontacie As XPCollectionSun(Of tKontacia)) As List(Of KontaciaSum)
		Dim rk As List(Of KontaciaSum) = Nothing
		Dim z = From k As tKontacia In kontacie Select New KontaciaSum With {
		   .TypKontacie = k.TypKontacie,
			.Ucet = k.Ucet,
			.HS = k.HS,
			.Datum = k.Datum,
			.Zakazka = k.Zakazka,
		 .Poznamka = k.Poznamka,
		   .Mena = k.Mena,
		   .Organizacia = k.Organizacia,
		   .VS = k.VS,
		   .Sklad = k.Sklad,
		   .MaDat = k.MaDat,
		   .Dal = k.Dal,
		   .MaDatCM = k.MaDatCM,
		   .DalCM = k.DalCM}
		rk = z.ToList
		Return rk
	End Function

End Class
