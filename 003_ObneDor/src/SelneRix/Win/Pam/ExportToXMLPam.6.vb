' Builds payroll export data and XML fragments for forms sent to the social insurer and the tax
' office. It also stores the generated files as attachments on the record the form belongs to.
' NaplnIbaPreOktober2026 works only on the lists passed to it. The other members share the class's
' sourceObject, uow and lXml. VytvorPrilohuZoSuboruXML can replace sourceObject with the resolved
' insurer or tax office, and that change persists after the call. The Element helpers write nested
' "e"-prefixed elements through lXml, so callers must invoke them at the right point of an open
' parent element.
Imports System
Imports System.Collections.Generic
Imports System.Xml
Imports System.Linq
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.iscp2026
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Builders
Imports ObneDor.SelneRix.Win

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

	''' <summary>
	''' Fills the October summary for one employment relationship: each field is a sum rounded to
	''' two places with the default to-even midpoint rule, then formatted with a dot decimal
	''' separator, e.g. 1234.5 becomes "1234.50" even where the culture writes "1234,50".
	''' </summary>
	Public Shared Function NaplnIbaPreOktober2026(ByVal lPracPomer As tPamPracovnyPomer, listPMV As List(Of tPamMzdyVypocet), listPMVP As List(Of tPamMzdyVypocetPolozky)) As iscp2026.t_oktober
		Dim io As New iscp2026.t_oktober
		With io
			' Gross wage is summed only over calculations whose PracPomer is the same object
			' reference as lPracPomer; the item list below is summed as passed, without that
			' filter.
			.zucmzdao = (Math.Round(listPMV.FindAll(Function(f As tPamMzdyVypocet) f.PracPomer Is lPracPomer).Sum(Function(f As tPamMzdyVypocet) f.HrubaMzda), 2)).ToString("#############0.00").replace(",", ".")
			' Current-period items with neither MzdovaVeta nor MzdovaVeta2, no sick-day links and
			' VyrovnavaciaPolozka equal to its default; `And` evaluates every condition, so
			' PamNemocPracDen must not be Nothing.
			.mzdnadcaso = (Math.Round(listPMVP.FindAll(Function(mvpsum As tPamMzdyVypocetPolozky) mvpsum.MzdovaVeta Is Nothing And mvpsum.MzdovaVeta2 Is Nothing And mvpsum.ObdobieVypoctu = ObdobieVypoctu.Aktualne And mvpsum.PamNemocPracDen.Count = 0 And mvpsum.VyrovnavaciaPolozka = Nothing).Sum(Function(mvpsum As tPamMzdyVypocetPolozky) mvpsum.Ciastka), 2)).ToString("#############0.00").replace(",", ".")
			' Identical filter to the current-period sum except ObdobieVypoctu must be Minule.
			.mzdzvyho = (Math.Round(listPMVP.FindAll(Function(mvpsum As tPamMzdyVypocetPolozky) mvpsum.MzdovaVeta Is Nothing And mvpsum.MzdovaVeta2 Is Nothing And mvpsum.ObdobieVypoctu = ObdobieVypoctu.Minule And mvpsum.PamNemocPracDen.Count = 0 And mvpsum.VyrovnavaciaPolozka = Nothing).Sum(Function(mvpsum As tPamMzdyVypocetPolozky) mvpsum.Ciastka), 2)).ToString("#############0.00").replace(",", ".")
			' Items with MzdovaVeta but without MzdovaVeta2, regardless of period or sick days, so
			' an item can also be counted in osn or nadcashodo.
			.psn = (Math.Round(listPMVP.FindAll(Function(mvpsum As tPamMzdyVypocetPolozky) mvpsum.MzdovaVeta IsNot Nothing And mvpsum.MzdovaVeta2 Is Nothing).Sum(Function(mvpsum As tPamMzdyVypocetPolozky) mvpsum.Ciastka), 2)).ToString("#############0.00").replace(",", ".")
			.plathodo = (Math.Round(listPMVP.FindAll(Function(mvpsum As tPamMzdyVypocetPolozky) mvpsum.MzdovaVeta2 IsNot Nothing).Sum(Function(mvpsum As tPamMzdyVypocetPolozky) mvpsum.Ciastka), 2)).ToString("#############0.00").replace(",", ".")
			' Items linked to sick days or with VyrovnavaciaPolozka 1; value 2 goes to nadcashodo
			' instead.
			.osn = (Math.Round(listPMVP.FindAll(Function(mvpsum As tPamMzdyVypocetPolozky) mvpsum.PamNemocPracDen.Count > 0 Or mvpsum.VyrovnavaciaPolozka = 1).Sum(Function(mvpsum As tPamMzdyVypocetPolozky) mvpsum.Ciastka), 2)).ToString("#############0.00").replace(",", ".")
			.nadcashodo = (Math.Round(listPMVP.FindAll(Function(mvpsum As tPamMzdyVypocetPolozky) mvpsum.VyrovnavaciaPolozka = 2).Sum(Function(mvpsum As tPamMzdyVypocetPolozky) mvpsum.Ciastka), 2)).ToString("#############0.00").replace(",", ".")
		End With
		Return io
	End Function
#Region "Adresar"
		''' <summary>
		''' Skips the default Date value, so an unset date leaves the node untouched; otherwise
		''' writes day.month.year with two-digit day and month.
		''' </summary>
		Private Sub AddDateToDictionary(ByVal dictName As String, ByVal dateValue As Date)
			If dateValue <> Nothing Then
				lXml.SetNodeValue(dictName, dateValue.ToString("dd.MM.yyyy"))
			End If
		End Sub
		''' <summary>
		''' Returns the notification folder for "RL" or the report folder for "Výkaz"; any other
		''' formType, a missing sourceObject or a missing insurer yields an empty string.
		''' </summary>
		Public Function FindOutputDirectory(formType As String) As String
		Dim outdir As String = String.Empty
		Dim lSocP As tSocPoistovna = Nothing

		If sourceObject Is Nothing Then
			Return outdir
		End If

		' Exact runtime-type comparison, so subclasses of the insurer types fall through to the
		' name lookup below.
		If sourceObject.GetType() Is GetType(tSocPoistovna) Then
			lSocP = CType(sourceObject, tSocPoistovna)
			If formType = "RL" Then
				outdir = lSocP.UlozenieOznameni
			ElseIf formType = "Výkaz" Then
				outdir = lSocP.UlozenieVykazov
			End If

			Return outdir
		ElseIf sourceObject.GetType() Is GetType(tZdravPoistovna) Then
			Dim lZdravP As tZdravPoistovna = CType(sourceObject, tZdravPoistovna)
			If formType = "RL" Then
				outdir = lZdravP.UlozenieOznameni
			ElseIf formType = "Výkaz" Then
				outdir = lZdravP.UlozenieVykazov
			End If

			Return outdir
		End If

		' For any other source type the social insurer is found by its Nazov; FindObject returns
		' Nothing when no record has that name.
		If lSocP Is Nothing Then
			lSocP = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse($"{NameOf(tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa"))
		End If
		
		If lSocP IsNot Nothing Then
			If formType = "RL" Then
				outdir = lSocP.UlozenieOznameni
			ElseIf formType = "Výkaz" Then
				outdir = lSocP.UlozenieVykazov
			End If

			Return outdir
		End If
		Return outdir
	End Function
    ''' <summary>
    ''' Reads the file into a new attachment in in_Uow and hangs it on the own organization's tax
    ''' office or on a social insurer. That insurer is in_ZaznamTabulky when given, otherwise the
    ''' one found by name. For other in_Tabulka types the attachment is neither added nor committed
    ''' here.
    ''' </summary>
    Public Sub VytvorPrilohuZFileInfo(in_Uow As UnitOfWorkSelneRix, ByVal in_Subor As FileInfo, in_Tabulka As Type, Optional ByRef in_ZaznamTabulky As Object = Nothing)
	Dim lPriloha As New tPriloha(in_Uow)
        lPriloha.NazovSuboru = in_Subor.Name
        lPriloha.Data = Subory.FileToByte(in_Subor.FullName)
        lPriloha.Agenda = eAplikaciaTyp.Pam
        lPriloha.Pripona = in_Subor.Extension
        lPriloha.DatumPridania = Now
        lPriloha.DatumUlozenia = in_Subor.LastWriteTime
        lPriloha.PovodnaCesta = in_Subor.DirectoryName
        lPriloha.Velkost = in_Subor.Length
        lPriloha.HashCode = Subory.Hash(in_Subor.FullName)
        lPriloha.Popis = "XML súbor vygenerovaný automatizovane cez 'Výstupy a tlače'"

	' Select Case compares Type objects, so only these exact types match.
	Select Case in_Tabulka
		Case GetType(tDanovyUrad)
			Dim lDU As tDanovyUrad = in_Uow.VlastnaOrganizacia.DanovyUrad
			' Attachment number is the current attachment count plus one, e.g. 3 existing
			' attachments give "4".
			lPriloha.Cislo = (lDU.Prilohy.Count + 1).ToString
			lDU.Prilohy.Add(lPriloha)
			lDU.SaveAndCommit()
		Case GetType(tSocPoistovna)
			Dim lSocP As tSocPoistovna = Nothing
			If in_ZaznamTabulky IsNot Nothing Then
				lSocP =  CType(in_ZaznamTabulky, tSocPoistovna)
			Else
				lSocP = in_Uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse($"{NameOf(tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa"))
			End If
			If lSocP IsNot Nothing Then
				lPriloha.Cislo = (lSocP.Prilohy.Count + 1).ToString
				lSocP.Prilohy.Add(lPriloha)
				lSocP.SaveAndCommit()
			End If
		End Select
    End Sub

    ''' <summary>
    ''' Stores the file adresar\nazovSuboru as an attachment on the record matching sourceObject,
    ''' first redirecting registration lists, insurer reports and, for the given ake actions,
    ''' payroll, annual settlement and employment records to their insurer or tax office.
    ''' </summary>
    Public Sub VytvorPrilohuZoSuboruXML(adresar As String, nazovSuboru As String, Optional ake As Integer = 0)
		Dim lSocP As tSocPoistovna = Nothing
		Dim lPriloha As tPriloha
        Dim cesta As String = Path.Combine(adresar, nazovSuboru)
		If sourceObject Is Nothing Then Return
        ' The attachment is created in the session of the original sourceObject, before any
        ' redirection below.
        lPriloha = New tPriloha(sourceObject.Session)
        ' Each following If tests the current sourceObject, so once it is redirected to an insurer
        ' the later type checks no longer match.
        If sourceObject.GetType Is GetType(tPamRegistracnyListFO) Then
            If DirectCast(sourceObject, tPamRegistracnyListFO).Zamestnanec IsNot Nothing Then
                lSocP = DirectCast(sourceObject, tPamRegistracnyListFO).Zamestnanec.SocPoistovna
            End If
            If lSocP Is Nothing Then lSocP = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse($"{NameOf(tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa"))
            If lSocP IsNot Nothing Then
                sourceObject = lSocP
            End If
        End If

		If sourceObject.GetType Is GetType(tVykazSocialnaPoistovna) Then
		        lSocP = DirectCast(sourceObject, tVykazSocialnaPoistovna).SocPoistovna
		        If lSocP Is Nothing Then lSocP = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse($"{NameOf(tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa"))
		        If lSocP IsNot Nothing Then
		            sourceObject = lSocP
		        End If
		End If
		If sourceObject.GetType Is GetType(tPamMzdyVypocet) Then
			' Only for this action is a payroll calculation redirected to the employer's tax
			' office; other actions attach to the calculation itself.
			If ake = NastavenieAkcie.pamMzdyVyplCoronaProgramKurzarbeit_MesecnyVykaz Then
				sourceObject = uow.FindObject(GetType(tDanovyUrad), CriteriaOperator.Parse("Oid=? ", DirectCast(sourceObject, tPamMzdyVypocet).PracPomer.Zamestnavatel.DanovyUrad?.Oid))
			End If
		End If
		
		If sourceObject.GetType Is GetType(tPamRocneZD) Then
			If ake = NastavenieAkcie.pamRocneZuctovanieDanEXML Then
				sourceObject = uow.FindObject(GetType(tDanovyUrad), CriteriaOperator.Parse("Oid=? ", uow.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia.DanovyUrad?.Oid))
			End If
		End If
		        
		If sourceObject.GetType Is GetType(tPamPracovnyPomer) Then
			If ake = NastavenieAkcie.pamPracovnPomerEXML Then
				lSocP = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse($"{NameOf(tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa"))
				If lSocP IsNot Nothing Then
					sourceObject = lSocP
				End If
			End If
		End If
 		
        ' Needed because the tax office lookups above can return Nothing.
        If sourceObject Is Nothing Then Return
        ' Numbering reads the Prilohy member reflectively, so any target type with an
        ' XPCollectionSun named Prilohy works.
        If sourceObject.GetMemberValue("Prilohy") IsNot Nothing Then lPriloha.Cislo = (DirectCast(sourceObject.GetMemberValue("Prilohy"), XPCollectionSun).Count + 1).ToString
        lPriloha.NazovSuboru = nazovSuboru
        lPriloha.Data = Subory.FileToByte(cesta)
        lPriloha.Agenda = eAplikaciaTyp.Pam
        Dim lSubor As New System.IO.FileInfo(cesta)
        lPriloha.Pripona = lSubor.Extension
        lPriloha.DatumPridania = Now
        lPriloha.DatumUlozenia = lSubor.LastWriteTime
        lPriloha.PovodnaCesta = lSubor.DirectoryName
        lPriloha.Velkost = lSubor.Length
        lPriloha.HashCode = Subory.Hash(cesta)
        lPriloha.Popis = "XML súbor vygenerovaný automatizovane cez 'Výstupy a tlače'"

        ' The attachment is committed first, then added to the owner's collection and the owner
        ' committed.
        lPriloha.SaveAndCommit()
        DirectCast(sourceObject.GetMemberValue("Prilohy"), XPCollectionSun).Add(lPriloha)
        sourceObject.SaveAndCommit()
    End Sub
#End Region

#Region "XML poznámka"
	''' <summary>
	''' Closes the XML text through lXml with the flag set to True.
	''' </summary>
	Private Sub UzavriXlmText()
		lXml.UzatvorXMLText(True)
	End Sub

	''' <summary>
	''' Writes the company's SK NACE activity only when global settings hold one; nothing is emitted
	''' otherwise.
	''' </summary>
	Private Sub EkonomickaAktivita()

		If uow.AplikaciaData.Nastavenia?.Global?.SkNaceFirmy IsNot Nothing Then
			lXml.StartPrefixElementText("e", "Activities")
			lXml.PrefixElementHodnotaText("e", "EconomicActivityDescription", , uow.AplikaciaData.Nastavenia?.Global?.SkNaceFirmy.OfficialTitle, True)
			lXml.StartPrefixElementText("e", "EconomicActivityClassification")
			' Dots are removed from the acronym, e.g. "12.34" is written as "1234".
			lXml.PrefixElementHodnotaText("e", "NonCodelistData", , uow.AplikaciaData.Nastavenia?.Global?.SkNaceFirmy.Acronym.Replace(".", String.Empty), True)
			lXml.EndElementText()
			lXml.EndElementText()
		End if
		
	End Sub


	''' <summary>
	''' Writes a TelephoneAddress with the mobile type code and the number in FormattedNumber.
	''' </summary>
	Private Sub ElementMobil(ByRef in_Mobil As tKomunikacneCislo)
		lXml.StartPrefixElementText("e", "TelephoneAddress")
		'TelePhoneType codelist 4005
		lXml.StartPrefixElementText("e", "TelephoneType")
		ElementCodelist("CL004005", "2", "Mobil")
		lXml.EndElementText()
		'Number
		lXml.StartPrefixElementText("e", "Number")
		lXml.PrefixElementHodnotaText("e", "FormattedNumber",, in_Mobil.Cislo)
		lXml.EndElementText()
		lXml.EndElementText()
	End Sub
	''' <summary>
	''' Writes an ElectronicAddress of type mailto with the address in InternetAddress.
	''' </summary>
	Private Sub ElementEMAIL(ByRef in_Mail As String)
		lXml.StartPrefixElementText("e", "ElectronicAddress")
		lXml.StartPrefixElementText("e", "ElectronicAddressType")
		'codelist =76
		ElementCodelist("76", "mailto", "Mailová adresa")
		lXml.EndElementText()
		lXml.PrefixElementHodnotaText("e", "InternetAddress",, in_Mail)

		lXml.EndElementText()
	End Sub

	''' <summary>
	''' Writes StatutoryBody/PersonData holding PhysicalPerson (name and birth date), then address,
	''' mobile and e-mail as siblings of PhysicalPerson; a missing person writes nothing.
	''' </summary>
	Private Sub ElementStatutar(ByRef in_Statutar As tOsoba)
		If in_Statutar Is Nothing Then Return
		lXml.StartPrefixElementText("e", "StatutoryBody")
		lXml.StartPrefixElementText("e", "PersonData")
		lXml.StartPrefixElementText("e", "PhysicalPerson")
		ElementOsoba(in_Statutar)
		With in_Statutar
			' Birth element is omitted when the birth date is the default value.
			ElementDatum(.DatumNarodenia,, "DateOfBirth", "Birth")
		End With
		lXml.EndElementText() 'PhysicalPerson
		ElementPostovaAdresa(in_Statutar.PostovaAdresa)
		If in_Statutar.Mobil IsNot Nothing Then
			With in_Statutar
				ElementMobil(.Mobil)
			End With
		End If
		If in_Statutar.Mail IsNot Nothing Then
			With in_Statutar
				ElementEMail(.Mail.Cislo)
			End With
		End If
		lXml.EndElementText() 'PersonData
		lXml.EndElementText() 'StatutoryBody
	End Sub
	''' <summary>
	''' Writes PhysicalAddress with country, region, county and municipality from code lists, then
	''' street and numbers; each part is skipped when its source is empty.
	''' </summary>
	Private Sub ElementPostovaAdresa(ByVal in_PostovaAdresa As tAdresa)
		If in_PostovaAdresa Is Nothing Then Return
		lXml.StartPrefixElementText("e", "PhysicalAddress")
		If in_PostovaAdresa.Stat Is Nothing = False Then
			lXml.StartPrefixElementText("e", "Country")
			ElementCodelist("CL000086", in_PostovaAdresa.Stat.StatKod, in_PostovaAdresa.Stat.Stat)
			lXml.EndElementText() 'Country
		End If
		If String.IsNullOrEmpty(in_PostovaAdresa.Mesto) = False Then
			' The municipality is matched by name alone; FindObject returns a single match even if
			' several municipalities share the name.
			Dim lObcHelepa As tObce = uow.FindObject(Of tObce)(CriteriaOperator.Parse($"{NameOf(tObce.NazovObce)}=?", in_PostovaAdresa.Mesto))
			If lObcHelepa IsNot Nothing AndAlso lObcHelepa.Kraj IsNot Nothing Then
				lXml.StartPrefixElementText("e", "Region")
				' Region item code is the last 5 characters of KrajPoznamka; county uses the last
				' 6 of OkresPoznamka.
				ElementCodelist("CL000023", Right(lObcHelepa.Kraj.KrajPoznamka, 5), lObcHelepa.Kraj.Kraj)
				lXml.EndElementText() 'Region
			End If
			If lObcHelepa IsNot Nothing Then
				If lObcHelepa.Okres IsNot Nothing Then
						lXml.StartPrefixElementText("e", "County")
						ElementCodelist("CL000024", Right(lObcHelepa.Okres.OkresPoznamka, 6), lObcHelepa.Okres.Okres)
						lXml.EndElementText() 'County
				End If
					lXml.StartPrefixElementText("e", "Municipality")
					If lObcHelepa.Okres IsNot Nothing Then
						' Municipality code is the 6-character county code followed by
						' KodObce_New.
						ElementCodelist("CL000025", Right(lObcHelepa.Okres.OkresPoznamka, 6) & lObcHelepa.KodObce_New, lObcHelepa.NazovObce)
					Else
						' With an empty item code ElementCodelist writes nothing, leaving an empty
						' Municipality element.
						ElementCodelist("CL000025", String.Empty, lObcHelepa.NazovObce)
					End If
					lXml.EndElementText() 'Municipality
			End If
		End If
		If String.IsNullOrEmpty(in_PostovaAdresa.Ulica) = False Then
			lXml.PrefixElementHodnotaText("e", "StreetName",, in_PostovaAdresa.Ulica)
		End If
		If String.IsNullOrEmpty(in_PostovaAdresa.Supisne) = False Then
			lXml.PrefixElementHodnotaText("e", "PropertyRegistrationNumber",, in_PostovaAdresa.Supisne)
		End If
		If String.IsNullOrEmpty(in_PostovaAdresa.Orientacne) = False Then
			lXml.PrefixElementHodnotaText("e", "BuildingNumber",, in_PostovaAdresa.Orientacne)
		End If
		If String.IsNullOrEmpty(in_PostovaAdresa.PSC) = False Then
			lXml.StartPrefixElementText("e", "DeliveryAddress")
			lXml.PrefixElementHodnotaText("e", "BuildingNumber",, in_PostovaAdresa.PSC)
			lXml.EndElementText()
		End If
		lXml.EndElementText() 'Physical Address
	End Sub
	''' <summary>
	''' Writes the date as yyyy-MM-dd, optionally wrapped in in_Element. A default date is written
	''' only when in_AjPrazdny is True, and then appears as "0001-01-01".
	''' </summary>
	Private Sub ElementDatum(ByRef in_Datum As Date, Optional in_AjPrazdny As Boolean = False, Optional in_ElementDatumu As String = "", Optional in_Element As String = "")
		If in_Datum <> Nothing OrElse in_AjPrazdny = True Then
			If String.IsNullOrEmpty(in_Element) = False Then lXml.StartPrefixElementText("e", in_Element)
			lXml.PrefixElementHodnotaText("e", in_ElementDatumu,, in_Datum.ToString("yyyy-MM-dd"), in_AjPrazdny)
			If String.IsNullOrEmpty(in_Element) = False Then lXml.EndElementText()
		End If
	End Sub
	''' <summary>
	''' Writes PersonName: optional prefix and postfix title affixes from code list CL000062, then
	''' given and family name.
	''' </summary>
	Private Sub ElementOsoba(ByRef in_Osoba As tOsoba)


		lXml.StartPrefixElementText("e", "PersonName")

		If in_Osoba.Titul Is Nothing = False Then
			lXml.StartPrefixElementText("e", "Affix")
			' Attributes are written right after opening Affix so they attach to it, before the
			' code list child.
			lXml.ZapisAtributElementText(, "type",, "qualification")
			lXml.ZapisAtributElementText(, "position",, "prefix")
			ElementCodelist("CL000062", in_Osoba.Titul.TitulKod, in_Osoba.Titul.Titul)
			lXml.EndElementText() 'Affix
		End If

		If in_Osoba.TitulZa Is Nothing = False Then
			lXml.StartPrefixElementText("e", "Affix")
			lXml.ZapisAtributElementText(, "type",, "qualification")
			lXml.ZapisAtributElementText(, "position",, "postfix")
			ElementCodelist("CL000062", in_Osoba.TitulZa.TitulZaKod, in_Osoba.TitulZa.TitulZa)
			lXml.EndElementText() 'Affix
		End If
		lXml.PrefixElementHodnotaText("e", "GivenName",, in_Osoba.Meno)
		lXml.PrefixElementHodnotaText("e", "FamilyName",, in_Osoba.Priezvisko)
		lXml.EndElementText() 'PersonName
	End Sub
	''' <summary>
	''' Writes a Codelist element with its code, item code and Slovak item name; if any of the three
	''' inputs is empty, nothing at all is written.
	''' </summary>
	Private Sub ElementCodelist(ByVal in_CodelistCode As String, ByVal in_ItemCode As String, ByVal in_Text As String)

		If String.IsNullOrEmpty(in_CodelistCode) OrElse String.IsNullOrEmpty(in_ItemCode) Then Return
		If String.IsNullOrEmpty(in_Text) Then Return
		lXml.StartPrefixElementText("e", "Codelist")
		lXml.PrefixElementHodnotaText("e", "CodelistCode",, in_CodelistCode, True)
		lXml.StartPrefixElementText("e", "CodelistItem")
		lXml.PrefixElementHodnotaText("e", "ItemCode",, in_ItemCode, True)
		lXml.StartPrefixElementText("e", "ItemName")
		lXml.ZapisAtributElementText(, "Language",, "sk")
		lXml.ZapisText(in_Text)
		lXml.EndElementText() 'ItemName
		lXml.EndElementText() 'CodelistItem
		lXml.EndElementText() 'Codelist
	End Sub
	''' <summary>
	''' Converts any numeric object to text with a dot separator; Nothing becomes "0.00", and the
	''' fixed "0.00" format governs the final text whatever lZaokrPocMiest is.
	''' </summary>
	Private Function Zaokruhli(ByVal lHodnotaObj As Object, Optional lZaokrPocMiest As Integer = 2) As String
		Dim lHodnota As Decimal = 0
		If Not lHodnotaObj Is Nothing Then
			lHodnota = CDec(lHodnotaObj)
		End If
		' Midpoints round away from zero, e.g. 2.345 gives 2.35, unlike the to-even rounding in
		' NaplnIbaPreOktober2026.
		lHodnota = Math.Round(lHodnota, lZaokrPocMiest, MidpointRounding.AwayFromZero)
		Zaokruhli = lHodnota.toString("0.00")
		Zaokruhli = Zaokruhli.Replace(",", ".")
	End Function
	''' <summary>
	''' Splits a phone number in place into prefix and number: empty input clears both, slashes are
	''' removed and leading "+42", "0042" or "++42" is stripped.
	''' </summary>
	Private Sub Predvolba(ByRef in_TelCislo As String, ByRef in_TelPredvolba As String)

		If String.IsNullOrEmpty(in_TelCislo) = True Then
			in_TelCislo = String.Empty
			in_TelPredvolba = String.Empty
			Return
		End If
		in_TelCislo = in_TelCislo.Replace("/", String.Empty)
		Dim lZnak As Integer = 0
		' Only "+42" is stripped, so "+421905123456" becomes "1905123456" and then splits as "190"
		' and "5123456".
		If in_TelCislo.StartsWith("+42") = True Then
			in_TelCislo = in_TelCislo.Substring(3)
		End If
		If in_TelCislo.StartsWith("0042") = True Or in_TelCislo.StartsWith("++42") = True Then
			in_TelCislo = in_TelCislo.Substring(4)
		End If
		' Prefix length is 2 for "02", 4 for "09" and 3 otherwise, e.g. "0905/123456" gives prefix
		' "0905" and number "123456".
		If in_TelCislo.StartsWith("02") = True Then
			lZnak = 2
		ElseIf in_TelCislo.StartsWith("09") = True Then
			lZnak = 4
		Else
			lZnak = 3
		End If
		' The text must be at least as long as the chosen prefix length, otherwise Substring
		' throws.
		in_TelPredvolba = in_TelCislo.Substring(0, lZnak)
		in_TelCislo = in_TelCislo.Substring(lZnak)
		' Anything after the first 8 digits of the remaining number is dropped.
		If in_TelCislo.Length > 8 Then
			in_TelCislo = in_TelCislo.Substring(0, 8)

		End If
	End Sub
#End Region
End Class
End Namespace
