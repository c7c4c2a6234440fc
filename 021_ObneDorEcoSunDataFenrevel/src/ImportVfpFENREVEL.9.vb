' Imports one source document row into the object model, inside the unit of work that the caller
' passes in. The helper's movement type picks which record class to read from the row. The
' document with the same zaz_hpr is reused if one exists; otherwise a new one is created. A row
' can be skipped early by the invoice-number filter or by the a_pol rules, and an a_pol row only
' gets its saldo reassigned. Otherwise the code maps the header, type, organization, branch, bank
' account and period, then items, saldo, payments and related records, and commits once at the
' end.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.DataSpolfunEcoSun
Imports ObneDor.EcoSun.Data.ImportVfp.DbfImportHelper
Imports DevExpress.DataProcessing
Imports ObneDor.EcoSun.Data.ImportVfp.UctovaniePohybov
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.EcoSun.Data.ImportVfp.DbfImportHelper.PofInfoStav

Imports DevExpress.CodeParser.Diagnostics
Imports ObneDor.EcoSun.Dbf.Export
Imports DevExpress.Utils.Labels
Imports DevExpress.Xpo
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Data.Filtering

Partial Public Class ImportVfpFENREVEL
	Inherits ImportVfpEcosun
	''' <summary>
	''' Returns without touching the unit of work when ImportHelper is Nothing or the movement type
	''' is not one of pe, Pi, ve or vi. A found document is updated in place, and a missing one is
	''' created with a fresh Oid. Items and payments are reloaded only for new documents, unless the
	''' FenrevelParametre flags ask for existing ones too.
	''' </summary>
	Public Sub ImportDoklad(ByVal row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As ImportVfp.DbfImportHelper)

		' The flag is set before the helper check, so it stays True even when the method returns
		' at once.
		ImportDododVsetky = True
		' ALL is only the starting value and never reaches the document code, because the later
		' Select Case exits on Case Else.
		Dim Tpoh As MovementType = MovementType.ALL
		If ImportHelper IsNot Nothing Then
			Tpoh = ImportHelper.Tpoh
		Else
			Exit Sub

		End If
		Dim vfpDoklad As ObneDor.EcoSun.Dbf.Import.VfpDoklad = Nothing
		' Only these four movement types produce a record; each reads the row through its own
		' record class.
		Select Case Tpoh
			Case MovementType.pe
				vfpDoklad = DajVfpDbf(Of ReceivedExternalDoc)(row)
			Case MovementType.Pi
				vfpDoklad = DajVfpDbf(Of ReceivedInternalDoc)(row)

			Case MovementType.ve
				vfpDoklad = DajVfpDbf(Of IssuedExternalDoc)(row)
			Case MovementType.vi
				vfpDoklad = DajVfpDbf(Of IssuedInternalDoc)(row)
		End Select
		' When CisloFaPreImport holds a nonzero value, only a row whose cisdok1 or cisdok equals
		' it goes on. For example, with filter 1234 a row with cisdok1 1234 and cisdok 0 passes,
		' while one with 0 and 99 is skipped.
		If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(FenrevelParametre.CisloFaPreImport) Then

			If FenrevelParametre.CisloFaPreImport <> 0 Then

				If vfpDoklad.cisdok1 <> FenrevelParametre.CisloFaPreImport And vfpDoklad.cisdok <> FenrevelParametre.CisloFaPreImport Then
					Exit Sub
				End If
			End If
		End If
		' zaz_hpr is the key that finds the existing document here and, later, its saldo and its
		' notes.
		Dim zaz_hpr As String = vfpDoklad.zaz_hpr
		' An external document with a nonempty a_pol is never imported as a document; the block
		' always ends in Exit Sub. With an empty a_pol, the row is skipped when ImportA_pol is
		' set, and otherwise goes on to the normal import.
		If Tpoh = MovementType.ve Or Tpoh = MovementType.pe Then

			Dim ImportujA_pol As Boolean = False

			Dim a_pol As String = vfpDoklad.a_pol
			If String.IsNullOrEmpty(a_pol) Then
				If FenrevelParametre.ImportA_pol = True Then
					Exit Sub
				End If

			Else
				' A nonempty a_pol is handled only when NajvyssiRok is set; otherwise the row is
				' dropped with nothing written.
				If FenrevelParametre.NajvyssiRok = False Then
					Exit Sub
				End If
				Dim vfpUhradaExterny As String

				' uhrad is read through the external record class for whichever of pe or ve this
				' row is.
				If Tpoh = MovementType.pe Then
					vfpUhradaExterny = DirectCast(DirectCast(vfpDoklad, ReceivedExternalDoc), VfpDokladExterny).uhrad
				Else

					vfpUhradaExterny = DirectCast(DirectCast(vfpDoklad, IssuedExternalDoc), VfpDokladExterny).uhrad
				End If
				ImportujA_pol = True
				If ImportujA_pol Or FenrevelParametre.ImportA_pol Then

					' Tpoh is always pe or ve inside this block, so only the initial warehouse
					' import flag decides whether saldo is reassigned to the older document.
					If oAplikaciaData.SpolocneAppData.AZ_prvotny_import_sklad = True And ((Tpoh = MovementType.pe) Or (Tpoh = MovementType.ve)) Then
					Else
						pridelSaldoKStaremudokladu(vfpDoklad, Tpoh, uow)
					End If
					'saldo bude potrebne pridat na oproti doklad, ktory nie je import, ale vytvorene 
				End If

				Exit Sub
			End If
		End If

		Dim Typpohybu As String = String.Empty
		Dim JeNovyDoklad As Boolean = False
		Dim Doklad As tDokladFS = Nothing
		Dim vfpTypDokladu As String = String.Empty
		' Each type looks up its own document class by zaz_hpr. A new object gets a fresh Guid and
		' a record owner, and it sets JeNovyDoklad, which later decides whether items, saldo and
		' payments are loaded. vfpTypDokladu is passed on when notes are imported.
		Select Case Tpoh

			Case MovementType.ve
				vfpTypDokladu = "XE"
				Doklad = uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse("Zaz_hpr=?", zaz_hpr))

				If Doklad Is Nothing Then
					Doklad = New tDokladVE(uow)
					Doklad.Oid = Guid.NewGuid()

					lOrginalOID.PridelVlastnikaZaznamu(Doklad)
					JeNovyDoklad = True
				End If

			Case MovementType.pe
				vfpTypDokladu = "XP"

				Doklad = uow.FindObject(Of tDokladPE)(CriteriaOperator.Parse("Zaz_hpr=?", zaz_hpr))
				If Doklad Is Nothing Then
					Doklad = New tDokladPE(uow)
					Doklad.Oid = Guid.NewGuid()

					lOrginalOID.PridelVlastnikaZaznamu(Doklad)
					JeNovyDoklad = True

				End If

			Case MovementType.vi
				vfpTypDokladu = "VI"

				Doklad = uow.FindObject(Of tDokladVI)(CriteriaOperator.Parse("Zaz_hpr=?", zaz_hpr))
				If Doklad Is Nothing Then
					Doklad = New tDokladVI(uow)
					Doklad.Oid = Guid.NewGuid()

					lOrginalOID.PridelVlastnikaZaznamu(Doklad)
					JeNovyDoklad = True

				End If
			Case MovementType.Pi
				vfpTypDokladu = "PI"

				Doklad = uow.FindObject(Of tDokladPI)(CriteriaOperator.Parse("Zaz_hpr=?", zaz_hpr))
				If Doklad Is Nothing Then
					Doklad = New tDokladPI(uow)
					Doklad.Oid = Guid.NewGuid()

					lOrginalOID.PridelVlastnikaZaznamu(Doklad)

					JeNovyDoklad = True

				End If
			' Any other movement type ends here, before any field is written.
			Case Else
				Exit Sub
		End Select
		Doklad.Tpoh = Tpoh
		' The type is looked up by the source typ code. For ve rows with the Oil flag, the result
		' of PrevodovyMostikOil replaces it, even when that result is Nothing.
		Dim typDokladu As tDokladTyp = DajObjekt(Of tDokladTyp)(uow, CriteriaOperator.Parse("VfpKod=?", vfpDoklad.typ))
		If oAplikaciaData.SpolocneAppData.Oil Then
			If Tpoh = MovementType.ve Then
				Dim typDokladu2 As tDokladTyp = Nothing
				typDokladu2 = PrevodovyMostikOil(vfpDoklad.typ, vfpDoklad.cisdok, vfpDoklad.cisdok1, uow)
				typDokladu = typDokladu2
			End If
		End If
		' Without a type, the code logs with the "&C" prefix, marks the import interrupted and
		' exits before CommitChanges.
		If typDokladu Is Nothing Then
			Dim msgExc As String = String.Format(" Neexistuje typ pre Vfp typ {0}", vfpDoklad.typ)
			zapisLogovyRiadok("&C" & msgExc & InfoText)
			PrerusenyImport = True

			Exit Sub
		End If
		Doklad.Typ = typDokladu
		Doklad.Dobropis = Doklad.Typ?.Dobropis
		' Only "A" sets ZauctSkl; any other value, including an empty one, clears it.
		Doklad.ZauctSkl = (vfpDoklad.prev_us = "A")
		If Tpoh = MovementType.vi Or Tpoh = MovementType.Pi Then

			' Internal documents (vi, pi) are read through the internal record class and always
			' flagged as delivery notes.
			Dim VfpInt As ObneDor.EcoSun.Dbf.Import.VfpDokladInterny = DirectCast(vfpDoklad, ObneDor.EcoSun.Dbf.Import.VfpDokladInterny)
			Dim oIdokl As tDokladPIVI = Doklad
			oIdokl.VfpSuma_num1 = VfpInt.suma_num1
			oIdokl.VfpSuma_num2 = VfpInt.suma_num2
			oIdokl.VfpSumaBez0 = VfpInt.suma_bez0
			oIdokl.Popis = VfpInt.popis
			oIdokl.DL = True
			oIdokl.Datum = VfpInt.datum
			oIdokl.CisloExternejOBJ = VfpInt.cisobj
			' Each warehouse is resolved by Cislo only when its code is given; an empty code
			' leaves the value the existing document already has.
			If Not String.IsNullOrEmpty(VfpInt.sklad1) Then
				oIdokl.Protisklad = DajObjekt(Of tSklad)(uow, CriteriaOperator.Parse("Cislo=?", VfpInt.sklad1))

			End If
			If Not String.IsNullOrEmpty(VfpInt.sklad) Then
				oIdokl.Sklad = DajObjekt(Of tSklad)(uow, CriteriaOperator.Parse("Cislo=?", VfpInt.sklad))

			End If
			oIdokl.VyrobnyPrikaz = DajObjekt(Of ProductionOrder)(uow, CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), VfpInt.cisdok_vp))

			oIdokl.Zaz_hpr1 = VfpInt.zaz_hpr1
			' A nonempty zaz_hpr1 links the document to its counterpart of the opposite direction
			' (vi to PI, pi to VI) and also sets the counterpart's back link. Whichever document
			' of the pair is imported second therefore completes both links.
			If Not String.IsNullOrEmpty(VfpInt.zaz_hpr1) Then

				If Tpoh = MovementType.vi Then
					Dim oIdokl2 As tDokladVI = oIdokl
					oIdokl2.Protidoklad = DajObjekt(Of tDokladPI)(uow, CriteriaOperator.Parse("Zaz_hpr=?", VfpInt.zaz_hpr1))
					If oIdokl2.Protidoklad IsNot Nothing Then

						Dim dok As tDokladPI = oIdokl2.Protidoklad
						dok.Protidoklad = oIdokl2
					End If
				End If
				If Tpoh = MovementType.Pi Then
					Dim oIdokl2 As tDokladPI = oIdokl
					oIdokl2.Protidoklad = DajObjekt(Of tDokladVI)(uow, CriteriaOperator.Parse("Zaz_hpr=?", VfpInt.zaz_hpr1))
					If oIdokl2.Protidoklad IsNot Nothing Then

						Dim dok As tDokladVI = oIdokl2.Protidoklad
						dok.Protidoklad = oIdokl2
					End If

				End If

			End If
		End If
		' The external-document block sets the collective-document kind, currency, DL/FA flags,
		' dates and source totals for pe and ve.
		If Tpoh = MovementType.ve Or Tpoh = MovementType.pe Then
			'Ak sa jedna o doklad externy
			Dim vfpDokladExterny As VfpDokladExterny = DirectCast(vfpDoklad, VfpDokladExterny)


			Dim oExterny As tDokladPEVE = Doklad
			If Tpoh = MovementType.ve Or Tpoh = MovementType.pe Then
				oExterny.VfpDphRiadok = vfpDokladExterny.riadok
			End If
			' A nonzero ciszber marks the document as part of a collective invoice; the
			' typ-specific blocks below may change this kind again.
			If vfpDokladExterny.ciszber <> 0 Then
				oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA
				oExterny.CisloOP = vfpDokladExterny.ciszber.ToString
			End If
			oExterny.CisloExternejOBJ = vfpDokladExterny.cisobj
			Dim typDokl As tDokladTyp = Nothing

			Dim kod As String = ""
			Dim typoveCislo As String = ""
			' Each typ pattern builds a type code from which of cisdok1, cisdok and ciszber are
			' nonzero. The suffix is the fourth character, taken only when typ is exactly four
			' characters long. For example, typ "11Z3" with cisdok1 0, cisdok 57 and ciszber 0
			' gives kod "201-2003" and kind Doklad. The type is replaced only when a tDokladTyp
			' with that Kod exists.
			If vfpDoklad.typ.Contains("11Z") Then
				If vfpDoklad.typ.Length = 4 Then
					typoveCislo = vfpDoklad.typ.Substring(3, 1)
				Else
					typoveCislo = ""
				End If
				' If both numbers are zero no branch matches, and kod keeps whatever an earlier
				' block left in it.
				If vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok = 0 Then
					kod = "200-Z" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber <> 0 Then
					kod = "201-200" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber = 0 Then
					kod = "201-200" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad

				ElseIf vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok <> 0 Then
					kod = "200-00" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
				End If
				typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", kod))
				If typDokl IsNot Nothing Then
					oExterny.Typ = typDokl
				End If
			End If
			' The 10Z pattern follows the same scheme with the 202 codes.
			If vfpDoklad.typ.Contains("10Z") Then
				If vfpDoklad.typ.Length = 4 Then
					typoveCislo = vfpDoklad.typ.Substring(3, 1)
				Else
					typoveCislo = ""
				End If
				If vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok = 0 Then
					kod = "202-Z" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber <> 0 Then
					kod = "201-202" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber = 0 Then
					kod = "201-202" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad

				ElseIf vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok <> 0 Then
					kod = "202-00" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
				End If
				typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", kod))
				If typDokl IsNot Nothing Then
					oExterny.Typ = typDokl
				End If
			End If
			' The 18EZ pattern uses fixed codes with no suffix; its kind is still chosen by the
			' same number combinations.
			If vfpDoklad.typ.Contains("18EZ") Then
				If vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok = 0 Then
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL
					typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", "215-Z"))
					If typDokl IsNot Nothing Then
						oExterny.Typ = typDokl
					End If
				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber <> 0 Then
					typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", "201-215"))
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA
					If typDokl IsNot Nothing Then
						oExterny.Typ = typDokl
					End If

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber = 0 Then
					typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", "201-215"))
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
					If typDokl IsNot Nothing Then
						oExterny.Typ = typDokl
					End If

				ElseIf vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok <> 0 Then
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
					typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", "215-00"))
					If typDokl IsNot Nothing Then
						oExterny.Typ = typDokl
					End If
				End If
			End If
			' The 18Z pattern follows the same scheme with the 217 codes.
			If vfpDoklad.typ.Contains("18Z") Then
				If vfpDoklad.typ.Length = 4 Then
					typoveCislo = vfpDoklad.typ.Substring(3, 1)
				Else
					typoveCislo = ""
				End If
				If vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok = 0 Then
					kod = "217-Z" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber <> 0 Then
					kod = "201-217" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber = 0 Then
					kod = "201-217" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad

				ElseIf vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok <> 0 Then
					kod = "217-00" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
				End If
				typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", kod))
				If typDokl IsNot Nothing Then
					oExterny.Typ = typDokl
				End If
			End If
			' The 00Z pattern follows the same scheme with the 102 and 101 codes.
			If vfpDoklad.typ.Contains("00Z") Then
				If vfpDoklad.typ.Length = 4 Then
					typoveCislo = vfpDoklad.typ.Substring(3, 1)
				Else
					typoveCislo = ""
				End If
				If vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok = 0 Then
					kod = "102-Z" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber <> 0 Then
					kod = "101-102" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber = 0 Then
					kod = "101-102" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad

				ElseIf vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok <> 0 Then
					kod = "102-00" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
				End If
				typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", kod))
				If typDokl IsNot Nothing Then
					oExterny.Typ = typDokl
				End If
			End If
			' The 01Z pattern follows the same scheme with the 100 and 101 codes.
			If vfpDoklad.typ.Contains("01Z") Then
				If vfpDoklad.typ.Length = 4 Then
					typoveCislo = vfpDoklad.typ.Substring(3, 1)
				Else
					typoveCislo = ""
				End If
				If vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok = 0 Then
					kod = "100-Z" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber <> 0 Then
					kod = "101-100" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber = 0 Then
					kod = "101-100" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad

				ElseIf vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok <> 0 Then
					kod = "100-00" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
				End If
				typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", kod))
				If typDokl IsNot Nothing Then
					oExterny.Typ = typDokl
				End If
			End If
			' The 08EZ pattern uses fixed codes like 18EZ, but with the 115 and 101 codes.
			If vfpDoklad.typ.Contains("08EZ") Then
				If vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok = 0 Then
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL
					typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", "115-Z"))
					If typDokl IsNot Nothing Then
						oExterny.Typ = typDokl
					End If
				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber <> 0 Then
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA
					typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", "101-115"))
					If typDokl IsNot Nothing Then
						oExterny.Typ = typDokl
					End If

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber = 0 Then
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
					typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", "101-115"))
					If typDokl IsNot Nothing Then
						oExterny.Typ = typDokl
					End If

				ElseIf vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok <> 0 Then
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
					typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", "115-00"))
					If typDokl IsNot Nothing Then
						oExterny.Typ = typDokl
					End If

				End If
			End If
			' The 08Z pattern follows the same scheme with the 117 and 101 codes.
			If vfpDoklad.typ.Contains("08Z") Then
				If vfpDoklad.typ.Length = 4 Then
					typoveCislo = vfpDoklad.typ.Substring(3, 1)
				Else
					typoveCislo = ""
				End If
				If vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok = 0 Then
					kod = "117-Z" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber <> 0 Then
					kod = "101-117" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA

				ElseIf vfpDoklad.cisdok1 = 0 And vfpDoklad.cisdok <> 0 And vfpDokladExterny.ciszber = 0 Then
					kod = "101-117" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad

				ElseIf vfpDoklad.cisdok1 <> 0 And vfpDoklad.cisdok <> 0 Then
					kod = "117-00" & typoveCislo
					oExterny.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
				End If
				typDokl = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", kod))
				If typDokl IsNot Nothing Then
					oExterny.Typ = typDokl
				End If
			End If
			' p_ico is kept in Typpohybu; it selects the branch by IdPrevadzky further down and is
			' stored in P_ico.
			Typpohybu = vfpDokladExterny.p_ico
			' A typ starting "08" or "18" with rate 1 in EUR is stored without a currency and with
			' zero rates. Otherwise the currency is found by KodMeny and the rate is copied into
			' both Kurz and KurzDph. CudziaMena is set when the rate is nonzero and is not cleared
			' when it is zero.
			If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(vfpDoklad.typ) AndAlso ((vfpDoklad.typ.Substring(0, 2) = "08" Or vfpDoklad.typ.Substring(0, 2) = "18") And vfpDokladExterny.kurz = 1 And vfpDokladExterny.mena = "EUR") Then
				oExterny.Mena = Nothing
				oExterny.Kurz = 0
				oExterny.KurzDph = 0
				oExterny.CudziaMena = False
			Else
				oExterny.Mena = DajObjekt(Of tMena)(uow, CriteriaOperator.Parse(String.Format("{0}=?", "KodMeny"), vfpDokladExterny.mena))

				oExterny.Kurz = vfpDokladExterny.kurz
				oExterny.KurzDph = vfpDokladExterny.kurz
				If oExterny.Kurz <> 0 Then
					oExterny.CudziaMena = True
				End If
			End If

			' df decides the flags: 0 gives delivery note only, 1 gives both, and 2 or more gives
			' invoice only. For example, df 1 gives DL True (1 < 2) and FA True (1 > 0).
			Dim DfNo As Decimal = vfpDokladExterny.df
			Doklad.DL = DfNo < 2
			Doklad.FA = DfNo > 0
			' The initial warehouse import keeps received documents as non-invoices whatever df
			' says.
			If oAplikaciaData.SpolocneAppData.AZ_prvotny_import_sklad = True And Tpoh = MovementType.pe Then
				Doklad.FA = False
			End If
			oExterny.ICDPH = vfpDokladExterny.regcis
			oExterny.VlastneICDPH = vfpDokladExterny.in_icdph
			oExterny.DatumUhrady = vfpDokladExterny.datum_u

			oExterny.DatumSplatnosti = vfpDokladExterny.datum_s
			oExterny.DatumDanPln = vfpDokladExterny.dat_dod
			If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(vfpDoklad.typ) Then
				' For typ "13" the tax date comes from the document date. An initial import clears
				' the invoice or the delivery flag and stores the other number.
				If vfpDoklad.typ.Substring(0, 2) = "13" Then
					oExterny.DatumDanPln = vfpDokladExterny.datum

					If oAplikaciaData.SpolocneAppData.AZ_prvotny_import_sklad Then
						oExterny.FA = False
						oExterny.CisloFa = Convert.ToInt64(vfpDoklad.cisdok1)
					End If
					If oAplikaciaData.SpolocneAppData.AZ_prvotny_import_fakt Then
						oExterny.DL = False
						oExterny.CisloExternejOBJ = vfpDoklad.cisdok
					End If

				End If
			End If
			Doklad.Hmotnost = vfpDokladExterny.hmot

			If vfpDokladExterny.vyskladnil.IsNotEmpty Then
				' The source user code is turned into a user id by DajFoxUzivatelaID, and that id
				' is then matched against tUzivatel.Oid.
				Doklad.Skladnik = DajObjekt(Of tUzivatel)(uow, CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), DajFoxUzivatelaID(vfpDokladExterny.vyskladnil, STR_UZIV_OAU, uow)))
			End If

			Doklad.Prevzal = vfpDokladExterny.prevzal
			Doklad.DatumPrevzatia = vfpDokladExterny.dat_prz
			Doklad.Preukaz = vfpDokladExterny.op
			Doklad.SPZ = vfpDokladExterny.spz
			Doklad.Prepravky = vfpDokladExterny.preprav
			Doklad.Poznamka2 = vfpDokladExterny.pozn_dokl
			If Tpoh = MovementType.ve Then
				Dim oVe As tDokladVE = oExterny
				' Only "A" in prev_sh marks an issued document as having a closed receipt.
				oVe.MaUzatvorenyParagonZFoxky = (vfpDokladExterny.prev_sh = "A")
			End If
			' For received documents DatumV comes from dat_dod and DatumP from datum_p; for issued
			' documents DatumV comes from datum_f.
			If Tpoh = MovementType.pe Then

				oExterny.DatumV = vfpDokladExterny.dat_dod

				Dim oPe As tDokladPE = oExterny
				oPe.DatumP = vfpDokladExterny.datum_p
			Else
				oExterny.DatumV = vfpDokladExterny.datum_f
			End If
			oExterny.KS = vfpDokladExterny.ks

			Doklad.VfpSumaBez0 = vfpDoklad.suma_bez0
			' Each stored total folds in its extra rate columns. For example, suma_bezm 100 plus
			' suma_b24 20 plus suma_b25 5 gives VfpSumaBezM 125. VfpSumaDphS is later compared
			' with Celkom in the initial invoicing import.
			Doklad.VfpSumaBezM = vfpDokladExterny.suma_bezm + vfpDokladExterny.suma_b24 + vfpDokladExterny.suma_b25
			Doklad.VfpSumaBezV = vfpDokladExterny.suma_bezv + vfpDokladExterny.suma_b24v
			Doklad.VfpSumaDphV = vfpDokladExterny.suma_dphv + vfpDokladExterny.suma_d24v
			Doklad.VfpSumaDphM = vfpDokladExterny.suma_dphm + vfpDokladExterny.suma_d24 + vfpDokladExterny.suma_d25

			Doklad.VfpSumaDphS = vfpDokladExterny.suma_dphs

			Doklad.VfpScDphM = vfpDokladExterny.sc_dphm + vfpDokladExterny.sc_dm24 + vfpDokladExterny.sc_dm25
			Doklad.VfpScDphV = vfpDokladExterny.sc_dphv + vfpDokladExterny.sc_d24v
			Doklad.VfpSumaZah = vfpDoklad.suma_zah

			Doklad.ZauctFa = (vfpDokladExterny.prev_pu = "A")

			If Not String.IsNullOrEmpty(vfpDokladExterny.doprava) Then
				' Transport is looked up by Nazov, with the last argument True, unlike the other
				' lookups here.
				Doklad.Doprava = DajObjekt(Of tDoprava)("Nazov", vfpDokladExterny.doprava, uow, True)
			End If

		End If

		' The cost centre, the account, the accounting kind and the movement breakdown all use
		' False as the last argument. The account and the breakdown are both keyed on dokucet.
		Doklad.HS = DajObjekt(Of CostCenter)("Cislo", vfpDoklad.hs, uow, False)

		Doklad.Ucet = DajObjekt(Of tUcetAnalytika)("Ucet", vfpDoklad.dokucet, uow, False)
		Doklad.DruhUctDokladu = DajObjekt(Of tDruhUctDokladu)("Druh", vfpDoklad.druh1, uow, False)

		Doklad.PohybClenenie = DajObjekt(Of tPohybCleneniePenaznyDennik)("DruhPohybu", vfpDoklad.dokucet, uow, False)
		Dim criteria As CriteriaOperator = Nothing
		' Documents whose movement-type code is 204 or 203 get their organization from
		' VratOrganizaciuPodlaDKP by ucet; all others are matched by z_r1.
		If (Doklad.Typ IsNot Nothing) AndAlso (Doklad.Typ.TypPohybu.Kod = 204 Or Doklad.Typ.TypPohybu.Kod = 203) Then
			Doklad.Organizacia = DataSpolfunEcoSun.VratOrganizaciuPodlaDKP(uow, vfpDoklad.ucet)

		Else
			Dim oId As String = vfpDoklad.z_r1
			If Not String.IsNullOrEmpty(oId) Then


				criteria = CriteriaOperator.Parse("z_r1=?", oId)

				Dim org As tOrganizacia = DajObjekt(Of tOrganizacia)(uow, criteria, False)


				' A missing organization is first imported through DbfImportDodod by z_r1, and
				' then the same lookup is repeated.
				If org Is Nothing Then
					DbfImportDodod(ImportVfpEcosun.ImportModeDdod.OasisDododFullPovolene, oId, Not String.IsNullOrEmpty(Rok))

					org = DajObjekt(Of tOrganizacia)(uow, criteria, False)
				End If
				If org IsNot Nothing Then
					Doklad.Organizacia = org
					Doklad.FakturacnaAdresa = org.FakturacnaAdresa
				Else
					' If it is still missing, the organization and one bank account built from
					' ucet1, kbu1, iban1 and i_swift are created in a separate unit of work. That
					' unit commits them, and then the criteria lookup through uow is repeated.
					Using oUow2 As New UnitOfWorkEcoSun(uow.AplikaciaData)
						org = New tOrganizacia(oUow2)
						org.Oid = Guid.NewGuid
						org.Nazov = vfpDoklad.firma
						org.z_r1 = vfpDoklad.z_r1
						org.IdOrganizacie = vfpDoklad.ucet
						org.SkratenyNazov = vfpDoklad.ucet

						Dim vfpDok As VfpDokladExterny = vfpDoklad
						org.ICDPH = vfpDok.regcis
						Dim ucet As tBankovyUcet = New tBankovyUcet(oUow2)
						ucet.Oid = Guid.NewGuid
						ucet.CisloUctu = vfpDok.ucet1
						ucet.KodBanky = vfpDok.kbu1
						ucet.IBAN = vfpDok.iban1
						ucet.Swift = vfpDok.i_swift

						org.BankoveUcty.Add(ucet)
						org.HlavnyUcet = ucet
						oUow2.CommitChanges()
					End Using
					org = DajObjekt(Of tOrganizacia)(uow, criteria, False)
					Doklad.Organizacia = org
				End If
			End If

		End If
		If Doklad.Organizacia IsNot Nothing Then
			Doklad.OrganizaciaNazov = Doklad.Organizacia.Nazov
		End If
		Doklad.OrganizaciaNazov = vfpDoklad.firma
		' The branch is matched by the organization Oid and IdPrevadzky = p_ico. If it is missing,
		' PridajPrevadzky adds branches and the lookup repeats. The delivery address prefers the
		' branch's billing address over its postal one.
		If Not String.IsNullOrEmpty(Typpohybu) And (Doklad.Organizacia IsNot Nothing) Then
			criteria = CriteriaOperator.Parse(String.Format("{0}.Oid = ?  and {1} = ?", "Organizacia", "IdPrevadzky"), Doklad.Organizacia.Oid, Typpohybu)
			Dim p As tPrevadzka = DajObjekt(Of tPrevadzka)(uow, criteria, False)

			If p Is Nothing Then
				PridajPrevadzky(Doklad.Organizacia, uow)
				p = DajObjekt(Of tPrevadzka)(uow, criteria, False)
			End If
			If p IsNot Nothing Then
				Doklad.AdresaDorucenia = If(p.FakturacnaAdresa, p.PostovaAdresa)
			End If
		End If

		If Tpoh = MovementType.ve Then
			Dim oVerExt As IssuedExternalDoc = DirectCast(vfpDoklad, IssuedExternalDoc)
			Dim oVer As tDokladVE = Doklad

			' For issued documents, the payment form and OP number come from the issued record,
			' and the own bank account is chosen only when a partner organization was resolved.
			oVer.FormaUhrady = DajFormuUhrady(oVerExt.for_uh)
			oVer.CisloOP = oVerExt.op
			If Doklad.Organizacia IsNot Nothing Then
				Dim vfpIdUctu As String
				' An empty bu selects own account "0", or "1" with selridex. The account is
				' looked up on the own organization, not on the partner.
				If oVerExt.bu.IsEmpty Then
					vfpIdUctu = "0"
					If oAplikaciaData.SpolocneAppData.selridex Then
						vfpIdUctu = "1"

					End If

				Else
					' A nonempty bu goes through CInt, so "02" becomes "2" before it is matched
					' against VfpIdUctu.
					vfpIdUctu = CInt(oVerExt.bu).ToString
				End If

				criteria = CriteriaOperator.Parse(String.Format("{0}.Oid = ? and {1} = ?", "Organizacia", "VfpIdUctu"), uow.VlastnaOrganizacia.Oid, vfpIdUctu)
				Dim ucet As tBankovyUcet = DajObjekt(Of tBankovyUcet)(uow, criteria, False)
				If ucet IsNot Nothing Then
					oVer.VlastnyBU = ucet
				End If

			End If

		ElseIf Tpoh = MovementType.pe Then
			Dim oPemp As ReceivedExternalDoc = DirectCast(vfpDoklad, ReceivedExternalDoc)
			Dim oPe As tDokladPE = Doklad
			oPe.CisloKV = oPemp.vs_kv
			oPe.VS = oPemp.vs
			oPe.VS_DL = oPemp.vs_dl
			' on_x_p equal to 1 selects ON_27; any other value selects ON_20.
			oPe.VypocetON = If(oPemp.on_x_p = 1, eVypocetON.ON_27, eVypocetON.ON_20)


			If Doklad.Organizacia IsNot Nothing Then
				' The partner's bank account is matched by organization and iban1, and is assigned
				' only when found.
				criteria = CriteriaOperator.Parse(String.Format("{0}.Oid = ? and {1} = ?", "Organizacia", "IBAN"), Doklad.Organizacia.Oid, oPemp.iban1)
				Dim ucet As tBankovyUcet = DajObjekt(Of tBankovyUcet)(uow, criteria, False)
				If ucet IsNot Nothing Then
					oPe.BankovyUcet = ucet
				End If
			End If

			' This flag stays set while items are added and is cleared again after that step.
			If oPemp.koef = "K" Or oPemp.koefsuma <> 0 Then
				oPe.SdsPoslane = True
			End If
		End If
		Dim Info As String = String.Empty
		If JeNovyDoklad Then
			Info = "Nový doklad:"
		Else
			Info = "Oprava dokladu:"
		End If
		' Duplicates are allowed because both numbers are copied from the source, and the same
		' numbers can occur on more than one document.
		Doklad.PovolDuplicituFA = True
		Doklad.PovolDuplicituDL = True
		Doklad.Cislo = Convert.ToInt64(vfpDoklad.cisdok)
		Doklad.CisloFa = Convert.ToInt64(vfpDoklad.cisdok1)
		' InfoText is reused as the suffix of later log lines, including the missing-type message
		' near the end.
		InfoText = String.Format("{0} {1} FA: {2} DL: {3}  zaz_hpr: {4}", Info, Tpoh, vfpDoklad.cisdok1, vfpDoklad.cisdok, zaz_hpr)

		ImportPriebeh(InfoText, String.Empty, String.Empty, -7)

		zapisLogovyRiadok(InfoText)

		PridelZakazku(Doklad.Zakazka, vfpDoklad.czak, uow)

		Doklad.Zaz_hpr = zaz_hpr
		Doklad.P_ico = Typpohybu
		Doklad.CisloOP = vfpDoklad.cop

		Doklad.Datum = vfpDoklad.datum

		' VlastnikZaznamu holds the user id for kod_zmen, and Zodpovedny is the user with that
		' Oid. For issued documents under Oil, Zodpovedny is replaced by the organization's
		' assigned user when there is one.
		Doklad.VlastnikZaznamu = DajFoxUzivatelaID(vfpDoklad.kod_zmen, STR_UZIV_OAU, uow)
		Doklad.Zodpovedny = DajObjekt(Of tUzivatel)(uow, CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), Doklad.VlastnikZaznamu))
		Doklad.Vytvoril = DajObjekt(Of tUzivatel)(uow, CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), DajFoxUzivatelaID(vfpDoklad.ucis, STR_UZIV_OAU, uow)))
		If Tpoh = MovementType.ve Then
			If oAplikaciaData.SpolocneAppData.Oil Then

				If Not Doklad?.Organizacia?.Priradeny Is Nothing Then
					Doklad.Zodpovedny = Doklad.Organizacia.Priradeny
				End If

			End If
			' Only a linka of exactly four characters is split, for example "1203" into RozvozVarA
			' "12" and LinkaVarA "03".
			If CType(vfpDoklad, IssuedExternalDoc).linka.Length = 4 Then
				Doklad.RozvozVarA = DirectCast(vfpDoklad, IssuedExternalDoc).linka.Substring(0, 2)
				Doklad.LinkaVarA = DirectCast(vfpDoklad, IssuedExternalDoc).linka.Substring(2, 2)
			End If
			Doklad.PoradieVarA = vfpDoklad.por_ci
		End If

		' Received documents of typ "08E" get their VAT lines added; external documents of both
		' directions get their attached documents.
		If Tpoh = MovementType.pe AndAlso vfpDoklad.typ = "08E" Then
			PridajDPHDokladu(Doklad, Tpoh, uow)
		End If
		If Tpoh = MovementType.pe Or Tpoh = MovementType.ve Then
			PridajDokumentyDokladu(Doklad, Tpoh, uow, Tpoh)
		End If
		' In a calendar year the month comes from obdobie through CInt (for example, "07" gives
		' 7); otherwise it comes from Datum, unless Datum is the default Date. In other years
		' TryObdobieZDatumu maps the date, and a failed mapping leaves the period empty.
		If uow.AplikaciaData.ROT.AppRok.JeKalendarny Then

			Dim vfpObdobie As String = vfpDoklad.obdobie

			If Not (String.IsNullOrEmpty(vfpObdobie)) Then
				Doklad.ObdobieMesiac = CInt(vfpObdobie)

			Else
				Dim ckDatum As Date = Nothing
				If ckDatum.Equals(Doklad.Datum) = False Then
					Doklad.ObdobieMesiac = Doklad.Datum.Month
				Else
					Doklad.ObdobieMesiac = Nothing
				End If
			End If
		Else
			Dim obd As Integer
			If uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(Doklad.Datum, obd) Then
				Doklad.ObdobieMesiac = obd
			Else
				Doklad.ObdobieMesiac = Nothing

			End If
		End If


		' The header is saved before items, saldo and payments are attached to it.
		Doklad.Save()
		Dim uhradenieNeuspesne As Boolean = False
		Dim polozkyExistuju As Boolean = False
		Dim jeNutnyPrepoet As Boolean = False 'zakazdym ked to importujeme s datami vo vat to urcite nebude treba, lebo tie sa vypocitaju importovane


		If oAplikaciaData.SpolocneAppData.Qualatra = True Then
			If Tpoh = MovementType.ve Then
				' With Qualatra on issued documents, a nonempty zaz_sz is stored in Prepravky and
				' selects the case by Tag1.
				If DirectCast(vfpDoklad, IssuedExternalDoc).zaz_sz.IsEmpty Or (DirectCast(vfpDoklad, IssuedExternalDoc).zaz_sz = "") Then

				Else
					Doklad.Prepravky = DirectCast(vfpDoklad, IssuedExternalDoc).zaz_sz
					Doklad.Zakazka = DajObjekt(Of tPripad)("Tag1", DirectCast(vfpDoklad, IssuedExternalDoc).zaz_sz, uow, False)
				End If

			End If
		End If
		' Items are reloaded for new documents, or for existing ones when AktPolExistDokl is set.
		' porCisloPol restarts item numbering at zero for each reload.
		If FenrevelParametre.AktPolExistDokl = True Or JeNovyDoklad = True Then
			porCisloPol = 0

			'realne to načitame
			PridajPolozkyDokladu(Doklad, Tpoh, uow)

			PridajPolozkyTypu13(uow, vfpDoklad, Doklad)
			PridajPolozkyJCD(uow, vfpDoklad, Doklad)
			polozkyExistuju = True

			jeNutnyPrepoet = True
		End If
		' In the initial invoicing import of a received document, nothing changes when the source
		' VAT total equals Celkom. Otherwise items are added with ZauctFa cleared, and ZauctFa is
		' set again after the recalculation.
		If oAplikaciaData.SpolocneAppData.AZ_prvotny_import_fakt = True And Tpoh = MovementType.pe Then
			If Doklad.VfpSumaDphS = Doklad.Celkom Then

			Else
				polozkyExistuju = True
				jeNutnyPrepoet = True
				Doklad.ZauctFa = False
				PridajPolozkyTypuAZfakt(uow, vfpDoklad, Doklad)
			End If
		End If
		If Doklad.SdsPoslane = True Then
			Doklad.SdsPoslane = False
		End If

		If vfpDoklad.zaz_hov.IsNotEmpty Then
			PridelObjednavkyKDokladu(Doklad, uow)

		End If


		If vfpDoklad.txt_pozx1 = 1 Then
			If oAplikaciaData.SpolocneAppData.Rallevik = True Then

				ImportujPoznamkuKObjektu(Doklad, "TextSpodny", zaz_hpr, vfpTypDokladu, uow)
			Else
				ImportujPoznamkuKObjektu(Doklad, "Poznamka", zaz_hpr, vfpTypDokladu, uow)
			End If

		End If

		If Tpoh = MovementType.pe Then
			' ON items are counted before PridajON runs, so only ON items that already existed
			' mark the document as having items.
			Dim oPe As tDokladPE = Doklad

			Dim pocetON As Integer = oPe.ONPolozky.Count
			Dim pocetONCol As Integer = pocetON

			PridajON(oPe, uow)
			If pocetON <> 0 Or pocetONCol <> 0 Then
				polozkyExistuju = True
			End If
		End If

		'toto treba len ak by doklad prisiel ako editovany bez poloziek
		If polozkyExistuju Then

			'docasne vynulujeme vsetky Korekcne polozky, este nevieme prepojenie na povodne polozky
			VynulujKorekcnePolozky(Doklad)
			' Prepocet runs after the correction items are zeroed. Values from the source record
			' are applied afterwards, so they take priority over the computed ones.
			Doklad.Prepocet()
			dajHodnotyZaVfpDoklad(Doklad, uow, vfpDoklad)
			If Tpoh = MovementType.pe Or Tpoh = MovementType.ve Then
				AktualizujDphPodlaVFP(Doklad, vfpDoklad)
			End If
			If oAplikaciaData.SpolocneAppData.AZ_prvotny_import_fakt = True And Tpoh = MovementType.pe Then

				'musi byt znovu zauctovany, aby bol zauctovany iba z niekterych poloziek, ktore sme pridali pri importe
				Doklad.ZauctFa = True
			End If

		Else
			' A new external document without items takes over an existing saldo with the same
			' zaz_hpr, such as one reassigned by an earlier a_pol row, and clears Vfp_Apol on it.
			' For existing documents this happens only in the initial invoicing import and only
			' when FA is set.
			If JeNovyDoklad = True Then

				If (Tpoh = MovementType.pe Or Tpoh = MovementType.ve) Then
					Dim vSaldo As tSaldo = uow.FindObject(Of tSaldo)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Zaz_hpr"), vfpDoklad.zaz_hpr))
					If vSaldo IsNot Nothing Then
						vSaldo.Vfp_Apol = False
						Doklad.Saldo = vSaldo
					End If

				End If
				Doklad.SaldoPrepocet()
			Else
				If (oAplikaciaData.SpolocneAppData.AZ_prvotny_import_fakt = True And (Tpoh = MovementType.pe Or Tpoh = MovementType.ve)) And Doklad.FA = True Then
					Dim vSaldo As tSaldo = uow.FindObject(Of tSaldo)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Zaz_hpr"), vfpDoklad.zaz_hpr))
					If vSaldo IsNot Nothing Then
						vSaldo.Vfp_Apol = False
						Doklad.Saldo = vSaldo
					End If

					Doklad.SaldoPrepocet()
				End If
			End If

		End If
		If Doklad IsNot Nothing Then
			If Not Doklad.Saldo Is Nothing Then
				' The saldo always receives the source key, the sent amounts and a
				' PoslanePocstavDatum one day before the current time.
				Doklad.Saldo.Zaz_hpr = vfpDoklad.zaz_hpr
				Doklad.Saldo.PoslanePocStav = vfpDoklad.poslane
				Doklad.Saldo.PoslanePocStavCM = vfpDoklad.zposlane
				Doklad.Saldo.PoslanePocstavDatum = Now.AddDays(-1)
				Doklad.Saldo.Zodpovedny = Doklad.Zodpovedny

			End If
		End If

		If Tpoh = MovementType.ve Or Tpoh = MovementType.pe Then
			' Payments are re-imported for new documents, or when AktUhradyExistDokl or the
			' initial invoicing import is set. Marking Predpis modified and summing the saldo
			' afterwards keeps both consistent with the added payments.
			If (FenrevelParametre.AktUhradyExistDokl = True) Or (oAplikaciaData.SpolocneAppData.AZ_prvotny_import_fakt = True) Or JeNovyDoklad = True Then

				PridajUhradyKDokladu(Doklad, Nothing, Tpoh, uow)

				Doklad.Predpis?.SetModified()

				If Doklad.Saldo IsNot Nothing Then

					Doklad.Saldo.SumujUhradene(True)
				End If
			End If

		End If
		dajKategorieDokladov(Doklad, vfpDoklad, uow)

		'Tu budeme vytvarat hotovostne doklady podla rozliseni
		If Tpoh = MovementType.pe AndAlso vfpDoklad.typ IsNot Nothing AndAlso vfpDoklad.typ = "00" Then
			VytvorUhraduHotovostnehoDL(Doklad, vfpDoklad, Tpoh, uow)
		End If
		' Documents flagged JeDesiatka (issued only) or JeUzavierka get a cash payment, except in
		' the initial imports. The initial warehouse import instead clears FA and keeps cisdok1 as
		' the invoice number, and the initial invoicing import does nothing here.
		If (Tpoh = MovementType.ve AndAlso Doklad.JeDesiatka = True) Or Doklad.JeUzavierka = True Then
			If oAplikaciaData.SpolocneAppData.AZ_prvotny_import_sklad Then
				Doklad.FA = False
				Doklad.CisloFa = Convert.ToInt64(vfpDoklad.cisdok1)

			ElseIf oAplikaciaData.SpolocneAppData.AZ_prvotny_import_fakt = True Then



			Else
				VytvorUhraduHotovostnehoDL(Doklad, vfpDoklad, Tpoh, uow)

			End If

		End If

		' A received document of typ "03" gets its customs VAT record created.
		If Tpoh = MovementType.pe AndAlso vfpDoklad.typ IsNot Nothing AndAlso vfpDoklad.typ = "03" Then
			VytvorCloDPH(uow, vfpDoklad, Doklad)

		End If
		'zaovlávame typ dokladu
		If Doklad.Typ Is Nothing Then
			' Unlike the early exit, this case writes the message to both the log and the
			' document's service message, and the commit still happens.
			Dim msg As String = String.Format(" Doklad vo VFP má typ {0} - takýto typ tu neexistuje", vfpDoklad.typ)

			zapisLogovyRiadok("&C" & msg & InfoText)
			zapisServisnuSpravu(Doklad.ServisnaSprava, msg)
		End If

		' One commit persists the document, its items, saldo, payments and all related records
		' created through uow.
		uow.CommitChanges()

	End Sub


End Class
