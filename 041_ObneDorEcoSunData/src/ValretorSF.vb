' Sends organizations and cases to the ValreRexApi client, which returns the new record id. The
' constructor reads the credentials and connects only when both are filled. If either is empty,
' PrazdneMenoHeslo stays set and both write methods return "" without calling the API. After each
' create call, ZapisChyby refreshes Chyby from the API's SaveResult.
Imports ValreRex
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Extensions
Imports ObneDor.Fw.Base

''' <summary>
''' Creates accounts and opportunities through ValreRexApi. The login name and password come
''' from the user settings VtzSablonyUvodElektricke and VtzSablonyZaverElektricke.
''' </summary>
Public Class ValretorSF

	Dim wsf As ValreRex.ValreRexApi
	''' <summary>
	''' Holds only the errors from the most recent ZapisChyby call, because each call clears it
	''' first.
	''' </summary>
	Public Chyby As String
	Public Meno As String = ""
	Public Heslo As String = ""
	''' <summary>
	''' Set by the constructor when the name or password is empty, and checked by both write
	''' methods.
	''' </summary>
	Dim PrazdneMenoHeslo As Boolean = False

	Public Sub New(ByVal lAplikaciaData As AplikaciaDataEcosun)
		wsf = New ValreRexApi()
		Meno = lAplikaciaData.Nastavenia.Uzivatel.VtzSablonyUvodElektricke
		Heslo = lAplikaciaData.Nastavenia.Uzivatel.VtzSablonyZaverElektricke
		If Meno.IsEmpty() Then
			PrazdneMenoHeslo = True
			ZapisChyby("Nevyplnené prihlasovacie meno do Salesforce")
		End If
		If Heslo.IsEmpty() Then
			PrazdneMenoHeslo = True
			ZapisChyby("Nevyplnené heslo do Salesforce")
		End If
		' Both fields are checked before this exit, so an empty name and an empty password are
		' each handled before the method returns early without connecting.
		If PrazdneMenoHeslo Then Exit Sub
		wsf.Username = Meno
		wsf.Password = Heslo
		wsf.Connect()
	End Sub

	Public Function ZapisOrganizaciuDoSF(ByVal Organizacia As tOrganizacia) As String
		If PrazdneMenoHeslo Then Return ""
		wsf.AccName = Organizacia.Nazov
		' The null-conditional operator leaves street, city and postcode as Nothing when the
		' organization has no billing address, instead of throwing.
		wsf.AccStreet = Organizacia.FakturacnaAdresa?.Ulica
		wsf.AccCity = Organizacia.FakturacnaAdresa?.Mesto
		wsf.AccZip = Organizacia.FakturacnaAdresa?.PSC
		Dim Id As String = wsf.CreateNewAccount()
		ZapisChyby(Id)
		Return Id
	End Function

	Public Function ZapisPripadDoSF(ByVal Pripad As tPripad, ByVal AccId As String) As String
		If PrazdneMenoHeslo Then Return ""
		wsf.OppName = Pripad.Popis
		wsf.OppCloseDate = Pripad.Termin
		wsf.OppProbabilityOfInvestment = Pripad.HotovePercent.ToString()
		' These values are read by member name through GetMemberValue rather than through typed
		' properties of tPripad.
		wsf.SetOppProductUnit(Pripad.GetMemberValue("SfProductUnit"))
		wsf.SetOppProductCategory(Pripad.GetMemberValue("SfProductCategory"))
		wsf.SetOppSource(Pripad.GetMemberValue("SfSource"))
		wsf.SetOppStage(Pripad.GetMemberValue("SfStage"))
		Dim Id As String = wsf.CreateNewOpportunity(AccId)
		ZapisChyby(Id)
		Return Id
	End Function

	''' <summary>
	''' Chyby is collected only when the create call returned an empty id, with each SaveResult
	''' error message followed by a line break.
	''' </summary>
	Private Sub ZapisChyby(ByVal Id As String)
		Chyby = ""
		Dim b = wsf.SaveResult
		If Id.IsEmpty() Then
			For Each l In b.errors
				Chyby += l.message & vbCrLf
			Next
		End If
	End Sub

End Class
