' Builds a reversing (storno) document, or an advance invoice, from a source record whose type and
' Oid a DokladyHelper instance captures when constructed. The Prirad* methods later reload that
' source by key inside the target document's session and fill the target from it. For FS documents
' this is delegated to the document itself; for OPF orders the header and items are copied with
' quantities negated. The shared methods check beforehand whether storno is allowed, showing one
' warning on refusal, and switch an FS document between zeroed and restored, committing or rolling
' back its unit of work.
Option Compare Text
Imports System
Imports System.Windows.Forms
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports TaxisDrvAPI
Imports ObneDor.NmvsApiClient
Imports System.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Namespace EcoSun.Win.Fenrevel

	Public Class DokladyHelper
		Implements IDisposable
		''' <summary>
		''' Mode chosen by the caller; PriradDokladNaStorno and PriradUhraduKPreddavku do nothing
		''' unless it matches their case, while PriradObjNaStorno ignores it.
		''' </summary>
		Public oCoRobim As eCoRobim
		Public oTypDoklad As Type
		Public oOidDoklad As Guid
		Public oMinRok As Boolean = False
		''' <summary>
		''' Set only by the three-argument constructor, together with oMinRok; with the two-argument
		''' one it stays Nothing and oMinRok stays False.
		''' </summary>
		Private lDokladMinRok As XPObjectObneDor

		Public Enum eCoRobim
			PredavkovyDoklad = 1
			StornoFS = 2
			StornoOPF = 3
		End Enum

		''' <summary>
		''' Only the key and runtime type are kept, so the source can later be looked up in
		''' whichever session the target document uses.
		''' </summary>
		Public Sub New(ltDoklad As XPObjectObneDor, lcoRobim As eCoRobim)
			Me.oOidDoklad = ltDoklad.Oid
			Me.oTypDoklad = ltDoklad.GetType()
			Me.oCoRobim = lcoRobim
		End Sub
		Public Sub New(ltDoklad As XPObjectObneDor, lcoRobim As eCoRobim, lMinRok As Boolean)
			Me.oOidDoklad = ltDoklad.Oid
			Me.oTypDoklad = ltDoklad.GetType()
			Me.lDokladMinRok = ltDoklad
			Me.oCoRobim = lcoRobim
			Me.oMinRok = lMinRok
		End Sub

		Public Shared Function OverStorno(lDoklad As tDokladFS) As Boolean
			Dim vystup = True
			' The checks run in order and the first match alone sets the result and shows its
			' warning. The first refuses a document that is itself a credit note pointing to an
			' original. Because `And` is used, both operands are evaluated.
			If Not String.IsNullOrEmpty(lDoklad.CisloPovodnejFA) And lDoklad.Dobropis Then
				vystup = False
				Info.Vystraha(String.Format("Tento doklad je dobropisom z dokladu číslo: {0}", lDoklad.CisloPovodnejFA))
			ElseIf lDoklad.CisloDobropisu <> 0 Then
				vystup = False
				Info.Vystraha(String.Format("Tento doklad už bol dobropisovaný dokladom číslo: {0}", lDoklad.CisloDobropisu))
			ElseIf lDoklad.JeDesiatka AndAlso lDoklad.CisloFa = 0 Then
				vystup = False
				Info.Vystraha("Nie je možné vytvoriť dobropis z dokladu 202 ak nebol prenesený do SHOP (Žiadne Číslo FA)")
			End If
			Return vystup
		End Function

		Public Shared Function OverStorno(lDoklad As tDokladOPF) As Boolean
			Dim vystup = True
			If Not String.IsNullOrEmpty(lDoklad.CisloPovodnejOBJ) And lDoklad.Dobropis Then
				vystup = False
				Info.Vystraha(String.Format("Tento doklad je dobropisom z dokladu číslo: {0}", lDoklad.CisloPovodnejOBJ))
			ElseIf lDoklad.CisloDobropisu <> 0 Then
				vystup = False
				Info.Vystraha(String.Format("Tento doklad už bol dobropisovaný dokladom číslo: {0}", lDoklad.CisloDobropisu))
			ElseIf Not lDoklad.ZdrojRok.IsEmpty() Then
				vystup = False
				Info.Vystraha(String.Format("Tento doklad bol vytvorený v roku: {0}. Storno nie je možné.", lDoklad.ZdrojRok))
			ElseIf lDoklad.Vybavena.IsNotEmpty AndAlso lDoklad.Vybavena <> "N" Then
				vystup = False
				Info.Vystraha(String.Format("Objednávka bola čiastočne, alebo celkom vybavená. Storno nie je možné.", lDoklad.ZdrojRok))
			End If
			Return vystup
		End Function

		''' <summary>
		''' Vynulovanie alebo obnovenie dokladu.
		''' </summary>
		Public Shared Sub NulovanieDokladu(lDoklad As tDokladFS, bezOtazky As Boolean)
			Dim vz As Boolean

			If lDoklad.DokladNulovany Then
				' bezOtazky skips the confirmation, as if the user had answered yes.
				If bezOtazky Then vz = True Else vz = Info.Yn(String.Format("Obnoviť doklad č.{0}?", lDoklad.CisloFa))
				If vz Then
					' Restoring moves the saved quantities back into Vydaj (VE) or Prijem (PE) and
					' clears the saved copies. For other document subtypes the items stay
					' untouched and only the flag changes.
					For Each polozka As tPolFS In lDoklad.Polozky
						If TypeOf lDoklad Is tDokladVE Then
							polozka.Vydaj = polozka.VydajPredNulovanim
							polozka.VydajPredNulovanim = 0
							polozka.Vydaj_mj = polozka.VydajPredNulovanim_mj
							polozka.VydajPredNulovanim_mj = 0
						ElseIf TypeOf lDoklad Is tDokladPE Then
							polozka.Prijem = polozka.PrijemPredNulovanim
							polozka.PrijemPredNulovanim = 0
							polozka.Prijem_mj = polozka.PrijemPredNulovanim_mj
							polozka.PrijemPredNulovanim_mj = 0
						End If
					Next
					lDoklad.DokladNulovany = False
					lDoklad.Prepocet()
					' If validation fails, the violated rules are shown, the transaction is rolled
					' back and the document is reloaded, so that the in-memory object matches
					' storage again.
					If lDoklad.Uow.Validacia(eUowValidacia.Vsetko, Nothing, False) Then
						lDoklad.Uow.CommitChanges()
					Else
						SpolFun.ZobrazitPorusenePravidla(lDoklad.Uow, "")
						lDoklad.Uow.RollbackTransaction()
						lDoklad.DeepReloadBezKolekcii()
					End If
				End If
			Else
				If bezOtazky Then vz = True Else vz = Info.Yn(String.Format("Vynulovať doklad č.{0}?", lDoklad.CisloFa))
				If vz Then
					' Validation runs before anything is changed, so on failure a plain return is
					' enough and no rollback is needed.
					If Not lDoklad.Uow.Validacia(eUowValidacia.Vsetko, Nothing, False) Then
						SpolFun.ZobrazitPorusenePravidla(lDoklad.Uow, "")
						Return
					End If

					' Zeroing saves each quantity before setting it to 0. For example, Vydaj 5
					' becomes VydajPredNulovanim 5 and Vydaj 0, and restoring later reverses this
					' exactly.
					For Each polozka As tPolFS In lDoklad.Polozky
						If TypeOf lDoklad Is tDokladVE Then
							polozka.VydajPredNulovanim = polozka.Vydaj
							polozka.VydajPredNulovanim_mj = polozka.Vydaj_mj
							polozka.Vydaj = 0
							polozka.Vydaj_mj = 0
						ElseIf TypeOf lDoklad Is tDokladPE Then
							polozka.PrijemPredNulovanim = polozka.Prijem
							polozka.PrijemPredNulovanim_mj = polozka.Prijem_mj
							polozka.Prijem = 0
							polozka.Prijem_mj = 0
						End If
					Next
					lDoklad.DokladNulovany = True
					' VAT rows marked as a returned advance or an advance-invoice row are switched
					' to Základná. The restore branch does not switch them back.
					For Each riadkyDpH As tDphBase In lDoklad.DphPolozky
						If riadkyDpH.CharakterPolozky = eCharakterPolozkyDph.VratenaZaloha Or riadkyDpH.CharakterPolozky = eCharakterPolozkyDph.VystavenaFaDaZaloha Then
							riadkyDpH.CharakterPolozky = eCharakterPolozkyDph.Základná
						End If
					Next

					lDoklad.Prepocet()
					If lDoklad.Uow.Validacia(eUowValidacia.Vsetko, Nothing, False) Then
						lDoklad.Uow.CommitChanges()
					Else
						SpolFun.ZobrazitPorusenePravidla(lDoklad.Uow, "")
						lDoklad.Uow.RollbackTransaction()
						lDoklad.DeepReloadBezKolekcii()
					End If
				End If
			End If
		End Sub

		Public Sub PriradDokladNaStorno(lDoklad As tDokladFS)
			If oCoRobim = eCoRobim.StornoFS Then
				lDoklad.PriradDokladNaStorno_SpravZDokladuDobropis(lDoklad, oTypDoklad, oOidDoklad, oMinRok, lDokladMinRok, True, True)
			End If
		End Sub

		Public Sub PriradObjNaStorno(lDoklad As tDokladOPF)
			' The source order and the current user are resolved in the new document's own
			' session, so all objects created below belong to the same unit of work.
			Dim pUow As UnitOfWorkEcoSun = lDoklad.Session
			Dim pZdrojObj As tDokladOPF = pUow.GetObjectByKey(oTypDoklad, oOidDoklad)
			Dim pPouzUziv As tUzivatel = pUow.AplikaciaData.AktualnyUzivatelFromUnit(pUow)

			' After the header is copied, the links Saldo and Predpis are cleared, and the dates
			' and user fields are reset for the new document.
			lDoklad.ImportPropertyFrom(pZdrojObj, False)
			lDoklad.Saldo = Nothing
			lDoklad.Predpis = Nothing
			lDoklad.Dobropis = True
			lDoklad.Zaz_hov = ""
			lDoklad.Datum = Now
			lDoklad.Vytvoril = pPouzUziv
			lDoklad.Zodpovedny = pPouzUziv
			If TypeOf lDoklad Is tDokladODPFV Then
				DirectCast(lDoklad, tDokladODPFV).DatumDanPln = Now
				DirectCast(lDoklad, tDokladODPFV).DatumV = Now
				DirectCast(lDoklad, tDokladODPFV).DatumSplatnosti = Now
				' A number is assigned only for the ODPFV and OVPFD subtypes, always in the Fa
				' series.
				DirectCast(lDoklad, tDokladOPF).SetCislo(lDoklad.Typ, eFaSkl.Fa)
			ElseIf TypeOf lDoklad Is tDokladOVPFD Then
				DirectCast(lDoklad, tDokladOVPFD).DatumDanPln = Now
				DirectCast(lDoklad, tDokladOVPFD).DatumV = Now
				DirectCast(lDoklad, tDokladOVPFD).DatumSplatnosti = Now
				DirectCast(lDoklad, tDokladOPF).SetCislo(lDoklad.Typ, eFaSkl.Fa) 'generovanie cisla ide len podla FA a Priemu. 
			End If

			If pZdrojObj.PolozkyBase.Count > 0 Then
				Dim polPrijem As tPolOPF = Nothing
				For Each polozka As tPolOPF In pZdrojObj.Polozky
					polPrijem = New tPolOPF(pUow)
					' Application logic is turned off while the item is being filled, so that the
					' copy and the negation are not recalculated midway; it is turned back on at
					' the end of each iteration.
					polPrijem.AplikacnaLogikaVypnuta = True
					polPrijem.DokladOPF = lDoklad 'nastavit rodica
					polPrijem.ImportPropertyFromPol(polozka, True)
					If polozka.ObalPolozka IsNot Nothing Then
						polPrijem.ObalPolozka = New tPolOPF(pUow)
						polPrijem.ObalPolozka.ImportPropertyFromPol(polozka.ObalPolozka, True)
					End If
					polPrijem.DokladOPF = lDoklad 'nastavit rodica
					lDoklad.Polozky.Add(polPrijem) 'treba zavolat hned kvoli tomu ze sa za doklad nastavia saldo na aktualneho dodavatela
					' The sign depends on the source subtype. An ODPFV item with Vydaj 3 and
					' Dodane 3 becomes −3 and −3; for OVPFD the same happens to Prijem.
					If TypeOf pZdrojObj Is tDokladODPFV Then
						polPrijem.Vydaj = polPrijem.Vydaj * -1
						polPrijem.Vydaj_mj = polPrijem.Vydaj_mj * -1
						polPrijem.Dodane = polPrijem.Dodane * -1
					ElseIf TypeOf pZdrojObj Is tDokladOVPFD Then
						polPrijem.Prijem = polPrijem.Prijem * -1
						polPrijem.Prijem_mj = polPrijem.Prijem_mj * -1
						polPrijem.Dodane = polPrijem.Dodane * -1
					End If
					' The link to the source item is cleared, so the copied item is not treated as
					' bound to it.
					polPrijem.PolozkaPFOid = Guid.Empty
					polPrijem.AplikacnaLogikaVypnuta = False
				Next
			End If
			lDoklad.CisloPovodnejOBJ = pZdrojObj.CisloOBJ
			' Totals are recalculated only after all items have been added with their negated
			' quantities.
			lDoklad.Sumcen(True)
			' The source Oid is stored so that the existence of a storno for that order can be
			' checked later.
			lDoklad.SetOidDobropisovanehoDokl(pZdrojObj.Oid.ToString()) 'kvoli moznosti kontroly ze je na dany doklad vytvotrene storno
		End Sub

		Public Sub PriradUhraduKPreddavku(lDokladPDF As tDokladPDF)
			If oCoRobim <> eCoRobim.PredavkovyDoklad Then Return
			Dim pUow As UnitOfWorkEcoSun = lDokladPDF.Session
			' The key here refers to the selected payment (saldo row), not to a document. Its
			' saldo source must be an OPF pro forma invoice, otherwise an exception is thrown.
			Dim uhradaPDF As tSaldoPol = pUow.FindObject(oTypDoklad, CriteriaOperator.Parse("Oid = ?", oOidDoklad))
			If uhradaPDF Is Nothing Then Throw New InvalidOperationException("Vybraná úhrada predfaktúry sa nenašla.")
			Dim predFA As tDokladOPF = TryCast(uhradaPDF.Saldo?.Zdroj, tDokladOPF)
			If predFA Is Nothing Then Throw New InvalidOperationException("K vybranej úhrade sa nenašla zdrojová predfaktúra.")
			lDokladPDF.VytvorPreddavkovuFaPodlaPredfa(predFA, uhradaPDF)
		End Sub

#Region "IDisposable Support"

		Private disposedValue As Boolean

		Protected Overridable Sub Dispose(disposing As Boolean)
			If Not Me.disposedValue Then
				If disposing Then
				End If
			End If
			' No resources are held, so the flag is the only thing this method changes.
			Me.disposedValue = True
		End Sub

		' Tento kód pridal Visual Basic, pretože sa má implementovať vzor Disposable.
		Public Sub Dispose() Implements IDisposable.Dispose
			' Assigning Nothing to a Guid gives Guid.Empty, so any later Prirad* call would look
			' up an empty key.
			Me.oOidDoklad = Nothing
			' Nemeniť tento kód. Vložiť kód čistenia do vyššie uvedenej procedúry Dispose(disposing As Boolean).
			Dispose(True)
		End Sub
#End Region

	End Class
End Namespace
