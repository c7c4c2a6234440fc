' Extends the base mail-history import so that message subjects carrying a #REG# tag record
' registration changes in mailing lists. ImportujHistoriuMailov creates the unit of work, hands
' the run to the base import, then commits and reports. SpracujSpravu handles a single subject: it
' finds the base mailing and its " REG" companion, marks the contact's item as changed, and copies
' the item into the companion when it is not there yet. The two mailings found are cached in
' fields across calls, and the fields malcozapisovat and PocetImpDat collect the outcome for the
' final commit and message.
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering

Public Class ImportHistorieMailovEcosun : Inherits ImportHistorieMailovZ

	''' <summary>
	''' Shared by SpracujSpravu and both copy helpers, so every lookup, save and copy in one run
	''' goes through the same unit of work.
	''' </summary>
	Private uowMail As Data.UnitOfWorkEcoSun
	Public oaplikcaiawin As Fw.Win.AplikaciaWin

	''' <summary>
	''' Set by any save or copy; the final CommitChanges runs only when it is True.
	''' </summary>
	Private malcozapisovat As Boolean = False
	Private NazovSpracovatelskehoFolddra As String = "CRM Spracované"
	''' <summary>
	''' Counts only REG items newly created in SpracujSpravu, not items that were just marked.
	''' </summary>
	Private PocetImpDat As Integer = 0

	''' <summary>
	''' Cached base and REG mailings from the previous subject; they are looked up again only when a
	''' subject names a different mailing.
	''' </summary>
	Private najdeneZoznam As tMailing
	Private najdeneZoznam_reg As tMailing

	Public Sub New(laplikcaiawin As Fw.Win.AplikaciaWin)
		MyBase.New(laplikcaiawin.AplikaciaData)
		oaplikcaiawin = laplikcaiawin
	End Sub


	Public Overrides Sub ImportujHistoriuMailov(n As Integer, lworker As System.ComponentModel.BackgroundWorker, e As System.ComponentModel.DoWorkEventArgs)

		' Created before the base import runs, because the overridden SpracujSpravu reads uowMail.
		uowMail = New Data.UnitOfWorkEcoSun(oaplikcaiawin.AplikaciaData)

		MyBase.ImportujHistoriuMailov(n, lworker, e)

		SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

		' Nothing is committed when no subject matched.
		If malcozapisovat = True Then
			uowMail.CommitChanges()
		End If

		' The message appears only when at least one new REG item was added.
		If PocetImpDat > 0 Then
			Info.Vystraha(String.Format(My.Resources.Pro_ImportHistorieMailovEcosun_SpracovalSom0Zaznamov, PocetImpDat.ToString))
		End If
	End Sub

	Public Overrides Sub informuj(linfotext As String)

		' Progress text from the base import is passed through with True; the end of the import
		' makes the same call with False.
		SpolFun.WaitForStartApp(True, "..", linfotext, Nothing, Nothing, False)

	End Sub

	Public Overrides Function SpracujSpravu(ZoZlozky As Integer, Adresa As String, lSubject As String) As Boolean

		Dim ok As Boolean = False

		If lSubject IsNot Nothing Then
			If lSubject.ToUpper.Contains("#REG#") Then

				' Example: "Re: #REG#M12#K7".Split("#") gives "Re: ", "REG", "M12", "K7", so cc =
				' "M12", cc_reg = "M12 REG" and ccks = "K7"; fewer than four parts skips the
				' subject.
				Dim delitele() As String = lSubject.Split("#")

				If delitele.Length > 3 Then

					Dim cc As String = delitele(2)
					Dim cc_reg As String = delitele(2) & " REG"
					Dim ccks As String = delitele(3)
					Dim PotrebujemNajstVsetko As Boolean = False

					' New lookups are needed when nothing is cached or the cached REG number
					' differs from cc_reg; an empty cached REG number keeps the cache.
					If najdeneZoznam Is Nothing Then
						PotrebujemNajstVsetko = True
					Else
						If Not String.IsNullOrEmpty(najdeneZoznam_reg.CisloMailingu) Then
							If Not najdeneZoznam_reg.CisloMailingu.Equals(cc_reg) Then
								PotrebujemNajstVsetko = True
							End If
						End If
					End If

					If PotrebujemNajstVsetko = True Then
						'najsť zoznam s reg + REG, ak bude existonovať
						najdeneZoznam_reg = uowMail.FindObject(Of tMailing)(CriteriaOperator.Parse("lower(CisloMailingu)=? and  TypEmailingu = ?", LCase(cc_reg.Trim), EnumTypMailingu.Registračné))
						' The lookups compare lowercased numbers, so case in the subject does not
						' matter; a base mailing may have the Newsletter type or no type at all.
						najdeneZoznam = uowMail.FindObject(Of tMailing)(CriteriaOperator.Parse("lower(CisloMailingu)=? and  (TypEmailingu = ? or TypEmailingu is null)", LCase(cc.Trim), EnumTypMailingu.Newsletter))

						' When only the base mailing exists, its REG companion is created by
						' copying it.
						If najdeneZoznam_reg Is Nothing Then
							If najdeneZoznam IsNot Nothing Then
								najdeneZoznam_reg = kopijaZoznamu(najdeneZoznam, uowMail)
							End If
						End If
					End If

					If najdeneZoznam_reg IsNot Nothing Then

						' The contact item is looked up by contact number in the base mailing, not
						' in the REG mailing.
						Dim najdenaPolozka As tMailZoznam = uowMail.FindObject(Of tMailZoznam)(CriteriaOperator.Parse("Mailing.Oid = ? And   lower(MailKontakt.Cislo) = ?  ", najdeneZoznam.Oid, LCase(ccks.Trim)))

						If Not najdenaPolozka Is Nothing Then
							najdenaPolozka.Regist = eTypRegMailing.RegZozmiény
							najdenaPolozka.Save()
							malcozapisovat = True

							'nájsť položku v tMailingu REG
							Dim najdenaPolozka_reg As tMailZoznam = uowMail.FindObject(Of tMailZoznam)(CriteriaOperator.Parse("Mailing.Oid = ? And   lower(MailKontakt.Cislo) = ?  ", najdeneZoznam_reg.Oid, LCase(ccks.Trim)))

							' A newly copied REG item starts with an empty state and description,
							' no send date, and the new-registration mark.
							If najdenaPolozka_reg Is Nothing Then
								najdenaPolozka_reg = kopijaItemsu(najdenaPolozka, uowMail)
								najdenaPolozka_reg.Stav = EnumStavMailingu.PrazdnyStav
								najdenaPolozka_reg.Regist = eTypRegMailing.RegNovy
								najdenaPolozka_reg.PopisStavu = String.Empty
								najdenaPolozka_reg.DatumOdoslania = Nothing
								najdeneZoznam_reg.ZoznamMailov.Add(najdenaPolozka_reg)
								PocetImpDat += 1
							End If

							ok = True
						End If
					End If
				End If
			End If
		End If
		Return ok
	End Function

	''' <summary>
	''' Copies the item inside the same unit of work and commits at once, so the copy is stored
	''' before the caller changes its fields.
	''' </summary>
	Function kopijaItemsu(koho As tMailZoznam, EditUnitOfWork As Data.UnitOfWorkEcoSun) As tMailZoznam

		Dim copy = New CopyXPOHelper(EditUnitOfWork, EditUnitOfWork)
		Dim uspesnakopia As tMailZoznam = copy.Copy(Of tMailZoznam)(koho)
		malcozapisovat = True
		EditUnitOfWork.CommitChanges()
		copy = Nothing
		Return uspesnakopia
	End Function

	''' <summary>
	''' The new mailing is given the Registračné type, and its number is built from the cached
	''' najdeneZoznam field, not from koho.
	''' </summary>
	Function kopijaZoznamu(koho As tMailing, EditUnitOfWork As Data.UnitOfWorkEcoSun) As tMailing

		Dim copy = New CopyXPOHelper(EditUnitOfWork, EditUnitOfWork)
		Dim uspesnakopia As tMailing = copy.Copy(Of tMailing)(koho)
		uspesnakopia.TypEmailingu = EnumTypMailingu.Registračné
		uspesnakopia.CisloMailingu = najdeneZoznam.CisloMailingu & " REG"

		Dim pocet As Integer = uspesnakopia.ZoznamMailov.Count
		Dim poloz As tMailZoznam

		' Deletes index 0 once for each copied item, so the REG mailing starts with no items of
		' its own.
		For ipoloz = pocet To 1 Step -1
			poloz = uspesnakopia.ZoznamMailov(0)
			poloz.Delete()
		Next
		EditUnitOfWork.CommitChanges()
		copy = Nothing
		Return uspesnakopia
	End Function

End Class
