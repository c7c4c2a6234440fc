' Validation rules for bank records (tBanka). A validator registers five rule objects, each tied
' to one property. The rules cover a required, unique bank number, a currency for foreign-currency
' banks, and the IBAN. The IBAN rule checks the format, the length for the country and, for Slovak
' IBANs, the check digits. It then writes the bank code and account number back onto the record,
' and for known codes the SWIFT code and an empty name. A failing rule sets Sprava and TypChyby
' before returning False, and the IBAN rule uses the Warning type for a checksum mismatch and
' Critical for format errors.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Data.Filtering
Imports System.Text.RegularExpressions

Public Class tBankaValidator
	Inherits ObneDor.Fw.Data.ValidatorBase
	''' <summary>
	''' Registers each rule with this validator; each rule's constructor names the tBanka property
	''' it reports on through PropertyName.
	''' </summary>
	Public Overrides Sub Init()
		MyBase.Init()
		PridajPravidlo(New ValidaciaBanka(), Me)
		PridajPravidlo(New ValidaciaUcet(), Me)
		PridajPravidlo(New ValidaciaDevizova(), Me)
		PridajPravidlo(New ValidaciaMena(), Me)
		PridajPravidlo(New ValidaciaIBAN(), Me)
	End Sub
	Public Class ValidaciaBanka
		Inherits ValidacnePravidlo
		Public Sub New()
			PropertyName = "Cislo"
		End Sub
		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Číslo banky musí byť zadané"
			TypChyby = ErrorType.Critical
		End Sub
		''' <summary>
		''' Passes unless the record is in edit mode and has pending changes. Uniqueness is checked
		''' before emptiness, so an empty number that another record also has is reported as a
		''' duplicate rather than as missing.
		''' </summary>
		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			NastavDefaultChybu()
			Dim uss As tBanka = CType(BussinessObjekt, tBanka)
			If Not uss.EditMod Then Return True
			If Not uss.MaZmeny Then Return True
			'primary key constrains
			'Duplicite
			Dim usstest1 As tBanka = uss.Uow.FindObject(Of tBanka)(
				CriteriaOperator.Parse(String.Format("({0} = ?) and ({1} <> ?)",
				 "Cislo", "Oid"), uss.Cislo, uss.Oid))
			' The query looks in the same unit of work for a different record (Oid excluded so the
			' record never matches itself) with the same Cislo; the ? placeholders take uss.Cislo
			' and uss.Oid in that order.
			If usstest1 IsNot Nothing Then
				Sprava = "Duplicitné Číslo banky"
				TypChyby = ErrorType.Critical
				Return False
			End If
			' Required
			If uss.Cislo = String.Empty Then
				Sprava = "Číslo banky musí byť vyplnené"
				TypChyby = ErrorType.Critical
				Return False
			End If
			Return True
		End Function
	End Class
	Public Class ValidaciaUcet
		Inherits ValidacnePravidlo
		Public Sub New()
			PropertyName = "Ucet!"
		End Sub
		Public Overrides Sub NastavDefaultChybu()
			Sprava = "Analytický účet musí byť vyplnený"
			TypChyby = ErrorType.Critical
		End Sub

		Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
			If BussinessObjekt.NovyZaznam Then
				Dim uss As tBanka = CType(BussinessObjekt, tBanka)
			End If
		End Sub

		Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
			MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
			Dim uss As tBanka = CType(BussinessObjekt, tBanka)
		End Sub
	End Class

	Public Class ValidaciaDevizova
		Inherits ValidacnePravidlo
		Public Sub New()
			PropertyName = "Devizova"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			'nothing to validate user rule here
		End Sub

		Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
			If BussinessObjekt.NovyZaznam Then
				Dim uss As tBanka = CType(BussinessObjekt, tBanka)
			End If
		End Sub

		Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
			MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
			Dim uss As tBanka = CType(BussinessObjekt, tBanka)
		End Sub
	End Class

	Public Class ValidaciaMena
		Inherits ValidacnePravidlo
		Public Sub New()
			PropertyName = "Mena"
		End Sub
		Public Overrides Sub NastavDefaultChybu()
			'nothing to validate user rule here
		End Sub

		Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
			If BussinessObjekt.NovyZaznam Then
				Dim uss As tBanka = CType(BussinessObjekt, tBanka)
			End If
		End Sub

		Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
			MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
			Dim uss As tBanka = CType(BussinessObjekt, tBanka)
		End Sub
		''' <summary>
		''' Fails only when the bank is marked foreign-currency and has no currency, and this runs
		''' whether or not the record has changes. NastavDefaultChybu is empty here, so Sprava and
		''' TypChyby are set only on the failing branch.
		''' </summary>
		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			NastavDefaultChybu()
			Dim uss As tBanka = CType(BussinessObjekt, tBanka)
			If uss.MaZmeny Then
			End If
			' And evaluates both operands; a bank that is not foreign-currency passes even with no
			' currency.
			If uss.Devizova And uss.Mena Is Nothing Then
				Sprava = "Devízová Banka musí mať vyplnenú menu"
				TypChyby = ErrorType.Critical
				Return False
			End If

			Return True
		End Function
	End Class

	Public Class ValidaciaIBAN
		Inherits ValidacnePravidlo

		''' <summary>
		''' Shared by the instance default message and the shared format check, so both report a
		''' missing IBAN with the same text.
		''' </summary>
		Private Const SpravaPovinneIBAN As String = "IBAN banky musí byť vyplnený"

		Public Sub New()
			PropertyName = "BankaIBAN"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = SpravaPovinneIBAN
			TypChyby = ErrorType.Critical
		End Sub

		Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
			If BussinessObjekt.NovyZaznam Then
				Dim uss As tBanka = CType(BussinessObjekt, tBanka)
			End If
		End Sub

		Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
			MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
			Dim uss As tBanka = CType(BussinessObjekt, tBanka)
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			NastavDefaultChybu()
			Dim uss As tBanka = CType(BussinessObjekt, tBanka)

			If Not uss.MaZmeny Then Return True

			Dim iban As String = uss.BankaIBAN
			' Fails with the required-IBAN message and Critical type already set by
			' NastavDefaultChybu.
			If String.IsNullOrWhiteSpace(iban) Then Return False

			Dim ibanSprava As String = Nothing
			' Format and checksum are checked only for a new record or when BankaIBAN itself
			' changed, so an unchanged stored IBAN is not rechecked when other fields are edited.
			' A Critical result fails at once, since TypChyby is still Critical from the default.
			' A Warning message is held in ibanSprava and reported only after the derived fields
			' and the duplicate check.
			If uss.NovyZaznam OrElse uss.PoleBoloZmenene(NameOf(tBanka.BankaIBAN), Nothing) Then
				Dim iValidacia As (sprava As String, errorType As ErrorType) = OverFormatAKontrolnySucet(iban)
				If iValidacia.errorType = ErrorType.Critical Then
					Sprava = iValidacia.sprava
					Return False
				End If
				ibanSprava = iValidacia.sprava
			End If

			' The country code is compared upper-case, but the substrings below come from the IBAN
			' as entered.
			Dim ibanKrajina As String = Left(iban, 2).ToUpperInvariant
			' For a 24-character SK or CZ IBAN (2 + 2 + 4 + 6 + 10 characters), indices 4–7 become
			' BankaKod and 14–23 become BankaUcet. These fields are rewritten on every validation
			' of a changed record, even when the format check was skipped because the IBAN itself
			' did not change.
			If iban.Length = 24 AndAlso (ibanKrajina = "SK" OrElse ibanKrajina = "CZ") Then
				uss.BankaUcet = iban.Substring(14, 10)
				uss.BankaKod = iban.Substring(4, 4)
			End If
			If iban.Length = 24 AndAlso ibanKrajina = "SK" Then
				' A listed Slovak bank code always overwrites BankaSWIFT, while Nazov is filled
				' only when it is empty; an unlisted code leaves both fields as they were.
				Select Case uss.BankaKod
					Case "0200"
						uss.BankaSWIFT = "SUBASKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Všeobecná úverová banka, a.s.", uss.Nazov)
					Case "0720"
						uss.BankaSWIFT = "NBSBSKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Národná banka Slovenska", uss.Nazov)
					Case "0900"
						uss.BankaSWIFT = "GIBASKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Slovenská sporitelna, a.s.", uss.Nazov)
					Case "1100"
						uss.BankaSWIFT = "TATRSKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Tatra Banka, a.s.", uss.Nazov)
					Case "1111"
						uss.BankaSWIFT = "UNCRSKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "UniCreditBank Slovakia, a.s.", uss.Nazov)
					Case "3000"
						uss.BankaSWIFT = "SLZBSKBA"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Slovenská zárucná a rozvojová banka, a.s.", uss.Nazov)
					Case "3100"
						uss.BankaSWIFT = "LUBASKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "SBERBANK Slovensko, a.s.", uss.Nazov)
					Case "5200"
						uss.BankaSWIFT = "OTPVSKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "OTP banka Slovensko, a.s.", uss.Nazov)
					Case "5600"
						uss.BankaSWIFT = "KOMASK2X"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Prima banka Slovensko, a.s.", uss.Nazov)
					Case "5900"
						uss.BankaSWIFT = "PRVASKBA"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Prvá stavebná sporitelna, a.s.", uss.Nazov)
					Case "6500"
						uss.BankaSWIFT = "POBNSKBA"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Poštová banka, a.s.", uss.Nazov)
					Case "7300"
						uss.BankaSWIFT = "INGBSKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "ING Bank N.V., pobocka zahr. banky", uss.Nazov)
					Case "7500"
						uss.BankaSWIFT = "CEKOSKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Ceskoslovenská obchodná banka, a.s.", uss.Nazov)
					Case "7930"
						uss.BankaSWIFT = "WUSTSKBA"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Wustenrot stavebná sporite¾òa, a.s.", uss.Nazov)
					Case "8050"
						uss.BankaSWIFT = "COBASKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "COMMERZBANK Aktiengesellchaft", uss.Nazov)
					Case "8100"
						uss.BankaSWIFT = "KOMBSKBA"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Komercní banka, a.s., pobocka zahr. banky", uss.Nazov)
					Case "8120"
						uss.BankaSWIFT = "BSLOSK22"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Privatbanka, a.s.", uss.Nazov)
					Case "8130"
						uss.BankaSWIFT = "CITISKBA"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Citibank Europe plc, pobocka zahr.banky", uss.Nazov)
					Case "8160"
						uss.BankaSWIFT = "EXSKSKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "EXIMBANKA SR", uss.Nazov)
					Case "8170"
						uss.BankaSWIFT = "KBSPSKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "CSOB stavebná sporitelna, a.s.", uss.Nazov)
					Case "8180"
						uss.BankaSWIFT = "SPSRSKBA"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Štátna pokladnica", uss.Nazov)
					Case "8320"
						uss.BankaSWIFT = "JTBPSKBA"
						uss.Nazov = If(uss.Nazov.IsEmpty, "JaT banka, a.s., pobocka zahr. banky", uss.Nazov)
					Case "8330"
						uss.BankaSWIFT = "FIOZSKBA"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Fio banka, a.s., pobocka zahr.banky", uss.Nazov)
					Case "8350"
						uss.BankaSWIFT = "ABNASKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "The Royal Bank of Scotland, pobocka zahr.banky", uss.Nazov)
					Case "8360"
						uss.BankaSWIFT = "BREXSKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "mBank S.A., pobocka zahr.banky", uss.Nazov)
					Case "8370"
						uss.BankaSWIFT = "OBKLSKBA"
						uss.Nazov = If(uss.Nazov.IsEmpty, "Oberbank AG, pobocka zahr.banky", uss.Nazov)
					Case "8410"
						uss.BankaSWIFT = "RIDBSKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "ZUNO BANK AG, pobocka zahr.banky", uss.Nazov)
					Case "8420"
						uss.BankaSWIFT = "BFKKSKBB"
						uss.Nazov = If(uss.Nazov.IsEmpty, "BKS BANK AG, pobocka zahr.banky", uss.Nazov)
					Case "8430"
						uss.BankaSWIFT = "KODBSKBX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "KDB Bank Europe Ltd, pobocka zahr.banky", uss.Nazov)
				End Select
			End If
			' For a 27-character IT IBAN, BankaKod comes from indices 6–9 and BankaUcet from the
			' last 12 characters (15–26); only one code has a lookup entry. uss.BankaIBAN holds
			' the same string as iban here.
			If iban.Length = 27 AndAlso ibanKrajina = "IT" Then
				uss.BankaUcet = uss.BankaIBAN.Substring(15, 12)
				uss.BankaKod = uss.BankaIBAN.Substring(6, 4)
				Select Case uss.BankaKod
					Case "3075"
						uss.BankaSWIFT = "BGENIT2TXXX"
						uss.Nazov = If(uss.Nazov.IsEmpty, "BANCA GENERALI SPA", uss.Nazov)
				End Select
			End If

			' A duplicate is another record (different Oid) with both the same Cislo and the same
			' BankaIBAN; the same IBAN under a different bank number passes this check.
			Dim usstest1 As tBanka = uss.Uow.FindObject(Of tBanka)(
				CriteriaOperator.Parse(String.Format("({0} = ?) and ({1} = ?) and ({2} <> ?)",
				 "Cislo", "BankaIBAN", "Oid"), uss.Cislo, uss.BankaIBAN, uss.Oid))
			If usstest1 IsNot Nothing Then
				Sprava = "Duplicitný IBAN banky " & usstest1.BankaIBAN
				TypChyby = ErrorType.Critical
				Return False
			End If

			' A checksum warning is reported last, as a failed rule with Warning type, so it
			' surfaces only when no critical problem and no duplicate was found.
			If ibanSprava IsNot Nothing Then
				Sprava = ibanSprava
				TypChyby = ErrorType.Warning
				Return False
			End If

			Return True
		End Function

		''' <summary>
		''' Can be called without a record. Returns (Nothing, None) when the IBAN passes. Format,
		''' country and length errors return a message with Critical, and only the Slovak checksum
		''' mismatch returns Warning. Checks run in order, and the first failure returns.
		''' </summary>
		Public Shared Function OverFormatAKontrolnySucet(iban As String) As (sprava As String, errorType As ErrorType)
			If String.IsNullOrWhiteSpace(iban) Then Return (SpravaPovinneIBAN, ErrorType.Critical)

			' \A and \z anchor the whole string, so spaces, separators or a trailing newline fail
			' here; letters in either case are accepted.
			If Not Regex.IsMatch(iban, "\A[A-Za-z]{2}[0-9]{2}[A-Za-z0-9]*\z") Then Return ("IBAN musí začínať dvoma písmenami a dvoma číslicami. Ďalej môže obsahovať iba písmená a číslice.", ErrorType.Critical)

			Dim kodKrajiny As String = iban.Substring(0, 2).ToUpperInvariant
			' Example: "SK" maps to 24, so a 22-character Slovak IBAN fails the length test. An
			' unlisted code maps to 0 and fails with the country message before the length is
			' compared.
			Dim ocakavanaDlzka As Integer = DlzkaIBANPreKrajinu(kodKrajiny)
			If ocakavanaDlzka = 0 Then Return ($"Kód krajiny {kodKrajiny} sa v registri IBAN nenachádza.", ErrorType.Critical)
			If iban.Length <> ocakavanaDlzka Then Return ($"IBAN pre krajinu {kodKrajiny} musí mať {ocakavanaDlzka} znakov bez medzier.", ErrorType.Critical)

			' SK and CZ must have only digits after the two letters: 2 + 22 = 24 characters.
			If (kodKrajiny = "SK" OrElse kodKrajiny = "CZ") AndAlso Not Regex.IsMatch(iban, "\A[A-Za-z]{2}[0-9]{22}\z") Then Return ($"IBAN pre krajinu {kodKrajiny} môže za kódom krajiny obsahovať iba číslice.", ErrorType.Critical)

			If kodKrajiny = "SK" Then
				' The IBAN is rebuilt by IbanUctu.VratIbanUctuSK from its own parts (indices 8–13,
				' 14–23 and the bank code at 4–7) and compared ignoring case; any difference is
				' returned as a Warning, not Critical.
				Dim ibanSK As String = IbanUctu.VratIbanUctuSK(iban.Substring(8, 6), iban.Substring(14, 10), iban.Substring(4, 4), False, Nothing)
				If Not String.Equals(iban, ibanSK, StringComparison.OrdinalIgnoreCase) Then Return ("Kontrolný súčet slovenského IBAN-u nesedí.", ErrorType.Warning)
			End If

			Return (Nothing, ErrorType.None)
		End Function

		''' <summary>
		''' Maps an upper-case two-letter country code to the full IBAN length without spaces;
		''' lower-case or unlisted codes give 0. The caller upper-cases the code first and treats 0
		''' as an unknown country.
		''' </summary>
		Private Shared Function DlzkaIBANPreKrajinu(kodKrajiny As String) As Integer
			' Treba vychádzať z registra IBAN:
			'  https://www.swift.com/standards/data-standards/iban
			' Tu uvádzaná dĺžka IBAN-u bez medzier
			Select Case kodKrajiny
				Case "NO" : Return 15
				Case "BE" : Return 16
				Case "DK", "FI", "FK", "FO", "GL", "NL", "SD" : Return 18
				Case "MK", "SI" : Return 19
				Case "AT", "BA", "EE", "KZ", "LT", "LU", "MN", "XK" : Return 20
				Case "CH", "HR", "LI", "LV" : Return 21
				Case "BG", "BH", "CR", "DE", "GB", "GE", "IE", "ME", "RS", "VA" : Return 22
				Case "AE", "GI", "IL", "IQ", "OM", "SO", "TL" : Return 23
				Case "AD", "CZ", "ES", "MD", "PK", "RO", "SA", "SE", "SK", "TN", "VG" : Return 24
				Case "LY", "PT", "ST" : Return 25
				Case "IS", "TR" : Return 26
				Case "BI", "DJ", "FR", "GR", "IT", "MC", "MR", "SM" : Return 27
				Case "AL", "AZ", "BY", "CY", "DO", "GT", "HN", "HU", "LB", "NI", "PL", "SV" : Return 28
				Case "BR", "EG", "PS", "QA", "UA" : Return 29
				Case "JO", "KW", "MU", "YE" : Return 30
				Case "MT", "SC" : Return 31
				Case "LC" : Return 32
				Case "RU" : Return 33
			End Select
			' Pre krajiny, ktoré nie sú v registri, vraciame 0 - žiadna dĺžka IBAN-u
			Return 0
		End Function
	End Class

End Class
