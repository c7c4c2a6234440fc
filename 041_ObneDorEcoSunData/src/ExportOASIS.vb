Imports ObneDor.Fw.Data
Imports System.Data.OleDb
Imports System.Security
Imports System.Windows.Forms
Imports ObneDor.Fw.Base

Public Class ExportOASIS
 Inherits ExportDoDBF
Public Sub New(ByVal AplikaciaData As AplikaciaDataEcosun)
 MyBase.New(AplikaciaData)
 ' Only the ZistiZ_r1_zDododu lookups open the DELETED=false string; inserts, updates and deletes
 ' open the plain string set on the next line.
 vfpconstringDelFalse = $"Provider=VFPOLEDB.1;Data Source={lEcoSunCestaObneDor};DELETED=false"
 vfpconstring = "Provider=VFPOLEDB.1;Data Source=" & lEcoSunCestaObneDor
End Sub

''' <summary>
''' Both table paths are built from lEcoSunCestaObneDor, the same folder the connection strings use
''' as Data Source, so file checks and OLE DB table names point at the same files.
''' </summary>
Protected ReadOnly Property lDododCesta As String
 Get
	Return lEcoSunCestaObneDor & "\dodod.dbf"
 End Get
End Property

Protected ReadOnly Property lPrevadzCesta As String
 Get
	Return lEcoSunCestaObneDor & "\prevadz.dbf"
 End Get
End Property

''' <summary>
''' Deletes only when the lookup succeeded and found a row. The lookup may first overwrite
''' lOrganizacia.z_r1 with the found key, so ZmazVDodode deletes by that key.
''' </summary>
Public Sub ExportDododDeleted(lOrganizacia As tOrganizacia)
 Dim foundZ_r1 As String = String.Empty
 If ZistiZ_r1_zDododu(lOrganizacia, foundZ_r1) = True Then
	If foundZ_r1 IsNot Nothing Then
	 ZmazVDodode(lOrganizacia, lDododCesta)
	End If
 End If
End Sub

''' <summary>
''' Same pattern for a branch: its row is deleted only if the organization's z_r1 and the branch
''' p_ico match an existing prevadz row.
''' </summary>
Public Sub ExportDododDeleted(lPrevadzka As tPrevadzka)
 Dim foundZ_r1 As String = String.Empty
 If ZistiZ_r1_zDododu(lPrevadzka, foundZ_r1) Then
	If foundZ_r1 IsNot Nothing Then
	 ZmazVPrevadzke(lPrevadzka, lPrevadzCesta)
	End If
 End If
End Sub

''' <summary>
''' Returns False only when dodod.dbf is missing, after logging; otherwise it returns True, and
''' lfoundZ_r1 is Nothing when no row matched. The search falls back from z_r1 to the account ucet
''' and then to the upper-cased firm name, so an organization with an empty or unknown z_r1 can
''' still be matched.
''' </summary>
Public Function ZistiZ_r1_zDododu(lOrganizacia As tOrganizacia, ByRef lfoundZ_r1 As String) As Boolean
 Dim existsDododSQL As String
 If My.Computer.FileSystem.FileExists(lDododCesta) = False Then
	Call GlobalDataError.WriteErrorLog(New Exception, My.Resources.Resources.Neexistuje_exportný_súbor & lDododCesta, oAplikaciaData)
	Return False
 End If
 Using conection As New OleDbConnection(vfpconstringDelFalse)
	conection.Open()
	' cez z_r1
	existsDododSQL = String.Empty
	existsDododSQL = "SELECT z_r1 FROM dodod where z_r1=?"
	VFPcommand = New OleDbCommand(existsDododSQL, conection)
	' A Nothing key is sent as an empty string so the parameter always carries a value.
	VFPcommand.Parameters.AddWithValue("z_r1", If(lOrganizacia.z_r1, String.Empty))
	lfoundZ_r1 = VFPcommand.ExecuteScalar()
	If lfoundZ_r1 Is Nothing Then
	 ' cez ucet
	 existsDododSQL = "SELECT z_r1 FROM dodod where ucet=?"
	 VFPcommand = New OleDbCommand(existsDododSQL, conection)
	 VFPcommand.Parameters.AddWithValue("ucet", lOrganizacia.IdOrganizacie.Trim())
	 lfoundZ_r1 = VFPcommand.ExecuteScalar()
	 If lfoundZ_r1 Is Nothing Then
		' cez nazov firmy
		existsDododSQL = "SELECT z_r1 FROM dodod where upper(firma)=?"
		VFPcommand = New OleDbCommand(existsDododSQL, conection)
		VFPcommand.Parameters.AddWithValue("firma", lOrganizacia.Nazov.Trim().ToUpper())
		lfoundZ_r1 = VFPcommand.ExecuteScalar()
	 End If
	End If
	' A row found through ucet or firma can carry a different key. That key is saved to the
	' organization and committed on its session, so the following write or delete uses it.
	If lfoundZ_r1 IsNot Nothing Then
	 If lfoundZ_r1 <> lOrganizacia.z_r1 Then
		lOrganizacia.z_r1 = lfoundZ_r1
		lOrganizacia.Save()
		CType(lOrganizacia.Session, UnitOfWorkSun).CommitChanges()
	 End If
	End If
 End Using
 Return True
End Function

''' <summary>
''' Branches are matched only by the organization's z_r1 together with p_ico. There is no fallback
''' search and nothing is written back; False still means dodod.dbf is missing.
''' </summary>
Public Function ZistiZ_r1_zDododu(lPrevadzka As tPrevadzka, ByRef lfoundZ_r1 As String) As Boolean
 Dim existsDododSQL As String
 If My.Computer.FileSystem.FileExists(lDododCesta) = False Then
	Call GlobalDataError.WriteErrorLog(New Exception, My.Resources.Resources.Neexistuje_exportný_súbor & lDododCesta, oAplikaciaData)
	Return False
 End If
 Using conection As New OleDbConnection(vfpconstringDelFalse)
	conection.Open()
	existsDododSQL = String.Empty
	' cez z_r1
	existsDododSQL = "SELECT z_r1 FROM prevadz where z_r1=? and p_ico=?"
	VFPcommand = New OleDbCommand(existsDododSQL, conection)
	VFPcommand.Parameters.AddWithValue("z_r1", If(lPrevadzka.Organizacia.z_r1, String.Empty))
	VFPcommand.Parameters.AddWithValue("p_ico", If(lPrevadzka.IdPrevadzky, String.Empty))
	lfoundZ_r1 = VFPcommand.ExecuteScalar()
 End Using
 Return True
End Function

''' <summary>
''' No match inserts a new row, a match updates it, and a missing dodod.dbf writes nothing.
''' </summary>
Public Sub ExportDodod(lOrganizacia As tOrganizacia)
 Dim foundZ_r1 As String = String.Empty
 If ZistiZ_r1_zDododu(lOrganizacia, foundZ_r1) = True Then
	If foundZ_r1 Is Nothing Then
	 PridajDoDododu(lOrganizacia, lDododCesta)
	Else
	 AktualizujDodod(lOrganizacia, foundZ_r1, lDododCesta)
	End If
 End If
End Sub

Public Sub ExportDodod(lPrevadzka As tPrevadzka)
 Dim foundZ_r1 As String = String.Empty
 If ZistiZ_r1_zDododu(lPrevadzka, foundZ_r1) = True Then
	If foundZ_r1 Is Nothing Then
	 PridajDoPrevadz(lPrevadzka, lPrevadzCesta)
	Else
	 AktualizujPrevadz(lPrevadzka, lPrevadzCesta)
	End If
 End If
End Sub

Private Sub PridajDoDododu(Org As tOrganizacia, lDododCesta As String)
 ZapisDoDododu(Org, lDododCesta, True)
End Sub

''' <summary>
''' foundZ_r1 is not passed on; the update keys on Org.z_r1, which the lookup has already aligned
''' with the found value.
''' </summary>
Private Sub AktualizujDodod(Org As tOrganizacia, foundZ_r1 As String, lDododCesta As String)
 Call ZapisDoDododu(Org, lDododCesta, False)
End Sub

Private Sub PridajDoPrevadz(Prev As tPrevadzka, lDododCesta As String)
 ZapisDoPrevadzky(Prev, lDododCesta, True)
End Sub

Private Sub AktualizujPrevadz(Prev As tPrevadzka, lDododCesta As String)
 Call ZapisDoPrevadzky(Prev, lDododCesta, False)
End Sub

''' <summary>
''' The dictionary carries only the key column z_r1 and the where string is empty; any failure is
''' logged, not rethrown.
''' </summary>
Private Sub ZmazVDodode(Org As tOrganizacia, lDododCesta As String)
 Using connection = New OleDbConnection(vfpconstring)
	Dim oc As New OleDbCommand()
	Dim sqlCommand As String = Nothing
	Dim oDictionary As New Dictionary(Of String, Object)
	Dim keystring As String
	Dim UpdateInsert As FoxproAction = FoxproAction.Delete
	oc.Connection = connection
	Try
	 connection.Open()
	 keystring = Org.z_r1
	 oDictionary.Add("z_r1", keystring)
	 UpdateInsert = FoxproAction.Delete
	 OledbInsertUpdate(lDododCesta, oDictionary, UpdateInsert, "")
	Catch ex As Exception
	 GlobalDataError.WriteErrorLog(ex, My.Resources.Resources.Zmazanie_v_DODOD, oAplikaciaData)
	End Try
 End Using
End Sub

Private Sub ZmazVPrevadzke(Prev As tPrevadzka, lDododCesta As String)
 Using connection = New OleDbConnection(vfpconstring)
	Dim oc As New OleDbCommand()
	Dim sqlCommand As String = Nothing
	Dim oDictionary As New Dictionary(Of String, Object)
	Dim keystring As String
	Dim UpdateInsert As FoxproAction = FoxproAction.Delete
	oc.Connection = connection
	Try
	 connection.Open()
	 keystring = Prev.Organizacia.z_r1
	 oDictionary.Add("z_r1", keystring)
	 UpdateInsert = FoxproAction.Delete
	 ' Both key values are embedded as VFP string literals through VfpRetazec, so an apostrophe
	 ' inside p_ico cannot end the literal.
	 Dim where = $"z_r1={VfpRetazec(keystring)} and p_ico={VfpRetazec(Prev.IdPrevadzky)}"
	 OledbInsertUpdate(lDododCesta, oDictionary, UpdateInsert, where)
	Catch ex As Exception
	 GlobalDataError.WriteErrorLog(ex, My.Resources.Resources.Zmazanie_v_DODOD, oAplikaciaData)
	End Try
 End Using
End Sub

''' <summary>
''' Writes one prevadz row keyed by the parent organization's z_r1 and the branch p_ico. Contact
''' columns are added only for contacts that exist, so missing ones are left out of the dictionary
''' rather than sent empty.
''' </summary>
Private Sub ZapisDoPrevadzky(Prev As tPrevadzka, lDododCesta As String, Pridaj As Boolean)
 Using connection = New OleDbConnection(vfpconstring)
	Dim oc As New OleDbCommand()
	Dim sqlCommand As String = Nothing
	Dim oDictionary As New Dictionary(Of String, Object)
	Dim keystring As String
	Dim UpdateInsert As FoxproAction = FoxproAction.Insert
	Dim rok12 As Byte
	oc.Connection = connection
	Try
	 connection.Open()
	 keystring = Prev.Organizacia.z_r1
	 rok12 = 0
	 oDictionary.Add("z_r1", keystring)
	 If rok12 = 0 Then
		'  aktualizacna cast
		oDictionary.Add("dat_zmen", Now)

		oDictionary.Add("p_ico", Prev.IdPrevadzky)
		oDictionary.Add("p_firma", Prev.Nazov)

		If Prev.PostovaAdresa IsNot Nothing Then
		 ' Branch addresses fill the separate p_ulica, p_mesto and p_mesto1 columns through
		 ' AktualizujAdresaPrevadz.
		 oDictionary = AktualizujAdresaPrevadz(Prev.PostovaAdresa, oDictionary)
		Else
		 If Prev.PostovaAdresa IsNot Nothing Then
			oDictionary = AktualizujAdresaPrevadz(Prev.PostovaAdresa, oDictionary)
		 End If
		End If
		If Prev.Telefon IsNot Nothing Then
		 oDictionary.Add("p_telefon", Prev.Telefon.Cislo)
		End If
		If Prev.Mobil IsNot Nothing Then
		 oDictionary.Add("p_mobil", Prev.Mobil.Cislo)
		End If
		If Prev.Fax IsNot Nothing Then
		 oDictionary.Add("p_fax", Prev.Fax.Cislo)
		End If
		If Prev.Mail IsNot Nothing Then
		 oDictionary.Add("p_mail", Prev.Mail.Cislo)
		End If
		If Prev.HlavnaOsoba IsNot Nothing Then
		 oDictionary.Add("p_osoba", Prev.HlavnaOsoba.CeleMeno)
		End If

		Dim where = $"z_r1={VfpRetazec(keystring)} and p_ico={VfpRetazec(Prev.IdPrevadzky)}"
		OledbInsertUpdate(lDododCesta, oDictionary, UpdateInsert, where)
	 End If
	Catch ex As Exception
	 GlobalDataError.WriteErrorLog(ex, My.Resources.Resources.Aktualizácia_DODOD, oAplikaciaData)
	End Try
 End Using
End Sub

''' <summary>
''' Writes the organization's dodod row, then registers its partner group and organizational unit in
''' the CIS_SOP and CIS_ORJ code tables. Pridaj selects Insert; otherwise the action is Update keyed
''' on the existing z_r1.
''' </summary>
Private Sub ZapisDoDododu(Org As tOrganizacia, lDododCesta As String, Pridaj As Boolean)
 Using connection = New OleDbConnection(vfpconstring)
	Dim oc As New OleDbCommand()
	Dim sqlCommand As String = Nothing
	Dim oDictionary As New Dictionary(Of String, Object)
	Dim keystring As String
	Dim UpdateInsert As FoxproAction = FoxproAction.Insert
	Dim rok12 As Byte
	Dim sRok12 As String
	oc.Connection = connection
	Try
	 connection.Open()
	 keystring = Org.z_r1
	 rok12 = 0
	 If Pridaj Then
		' A new row needs a key, so an empty z_r1 is replaced by Retazce.Sys3() before the insert.
		If String.IsNullOrEmpty(keystring) Then
		 keystring = Retazce.Sys3()
		End If
		oDictionary.Add("z_r1", keystring)
	 Else
		UpdateInsert = FoxproAction.Update
		oDictionary.Add("z_r1", keystring)
		' On update, rok12 is read from the existing row, and a nonzero value skips every write
		' below. With no matching row, ExecuteScalar gives Nothing, which Convert.ToByte turns
		' into 0; a value outside 0–255 throws and is logged by the Catch.
		sqlCommand = $"select rok12 from {lDododCesta} where z_r1=?"
		oc.CommandText = sqlCommand
		oc.Parameters.AddWithValue("z_r1", If(keystring, String.Empty))
		sRok12 = oc.ExecuteScalar
		rok12 = Convert.ToByte(sRok12)
	 End If
	 If rok12 = 0 Then
		'  aktualizacna cast
		oDictionary.Add("dat_zmen", Now)

		oDictionary.Add("ucet", Org.IdOrganizacie)
		oDictionary.Add("firma", Org.Nazov)
		oDictionary.Add("ico", Org.ICO)
		oDictionary.Add("regcis", Org.ICDPH)
		oDictionary.Add("dod_dic", Org.DIC)
		' The flag is stored as 1 or 0 rather than as a Boolean.
		If Org.Neplatny Then
		 oDictionary.Add("neplatny", 1)
		Else
		 oDictionary.Add("neplatny", 0)
		End If
		oDictionary.Add("ean", Org.EswID)
		' prezieranie exportu NO_CRM
		If oAplikaciaData.Nastavenia.Global.VfpImportNoCrmExpDodod1 = False Then
		 oDictionary.Add("doba_spl", Org.DobaSplatnosti)
		 oDictionary.Add("obrato09", Org.Kredit)
		 oDictionary.Add("obratd09", Org.PrekrocenyKredit)
		 oDictionary.Add("rok09", Org.PrekrocenyODni)
		End If
		' The invoice address is preferred and the postal address is the fallback; with neither,
		' the address columns are omitted.
		If Org.FakturacnaAdresa IsNot Nothing Then
		 oDictionary = AktualizujAdresaDodod(Org.FakturacnaAdresa, oDictionary)
		ElseIf Org.PostovaAdresa IsNot Nothing Then
		 oDictionary = AktualizujAdresaDodod(Org.PostovaAdresa, oDictionary)
		End If
		If Org.Telefon IsNot Nothing Then
		 oDictionary.Add("telefon", Org.Telefon.Cislo)
		End If
		If Org.Fax IsNot Nothing Then
		 oDictionary.Add("fax", Org.Fax.Cislo)
		End If
		If Org.Mail IsNot Nothing Then
		 oDictionary.Add("email", Org.Mail.Cislo)
		End If
		If Org.HlavnaOsoba IsNot Nothing Then
		 oDictionary.Add("osoba", Org.HlavnaOsoba.CeleMeno)
		End If
		Dim oznac = " "
		' Spolu and any unlisted partner type both map to S.
		Select Case Org.TypPartnera
		 Case EnumTypPartnera.Odberatel
			oznac = "O"
		 Case EnumTypPartnera.Dodavatel
			oznac = "D"
		 Case EnumTypPartnera.Spolu
			oznac = "S"
		 Case Else
			oznac = "S"
		End Select
		oDictionary.Add("oznac", oznac)
		Dim fyz_os As String = " "
		' An unlisted legal form leaves a single space in fyz_os.
		Select Case Org.PravnySubjekt
		 Case ObneDor.EcoSun.Data.EnumPravnySubjekt.Právnický
			fyz_os = "P"
		 Case ObneDor.EcoSun.Data.EnumPravnySubjekt.Fyzický
			fyz_os = "F"
		 Case ObneDor.EcoSun.Data.EnumPravnySubjekt.NezdanOsoba_Obcan
			fyz_os = "B"
		End Select
		oDictionary.Add("fyz_os", fyz_os)
		If Org.OrganizacnaJednotka IsNot Nothing Then
		 oDictionary.Add("org_jed", Org.OrganizacnaJednotka.OrgJed)
		End If
		If Org.SkupinaPartnerov IsNot Nothing Then
		 oDictionary.Add("skupod", Org.SkupinaPartnerov.SkupOd)
		End If

		' The dodod row is written first; the code-table inserts below clear and reuse
		' oDictionary.
		OledbInsertUpdate(lDododCesta, oDictionary, UpdateInsert, "")
		Dim exportFileName As String
		Dim skupod As String
		' The group code is inserted only when it is not blank and CIS_SOP.DBF exists under
		' EcoSunDataCesta. The insert runs on every export, and an exception from it reaches the
		' shared Catch and is logged.
		If Org.SkupinaPartnerov IsNot Nothing Then
		 skupod = Org.SkupinaPartnerov.SkupOd
		 If Not String.IsNullOrEmpty(skupod.Trim) Then
			exportFileName = EcoSunDataCesta & "\OASISW\CISEL\CIS_SOP.DBF"
			If My.Computer.FileSystem.FileExists(exportFileName) Then
			 oDictionary.Clear()
			 oDictionary.Add("SKUPOD", skupod)
			 oDictionary.Add("POPIS", Org.SkupinaPartnerov.Popis)
			 OledbInsertUpdate(exportFileName, oDictionary, FoxproAction.Insert, "")
			End If
		 End If
		End If
		' Same rule for the organizational unit code and CIS_ORJ.DBF.
		If Org.OrganizacnaJednotka IsNot Nothing Then
		 Dim orgjed As String
		 orgjed = Org.OrganizacnaJednotka.OrgJed
		 If Not String.IsNullOrEmpty(orgjed.Trim) Then
			exportFileName = EcoSunDataCesta & "\OASISW\CISEL\CIS_ORJ.DBF"
			If My.Computer.FileSystem.FileExists(exportFileName) Then
			 oDictionary.Clear()
			 oDictionary.Add("ORG_JED", orgjed)
			 oDictionary.Add("POPIS", Org.OrganizacnaJednotka.Popis)
			 OledbInsertUpdate(exportFileName, oDictionary, FoxproAction.Insert, "")
			End If
		 End If
		End If
	 End If
	Catch ex As Exception
	 GlobalDataError.WriteErrorLog(ex, My.Resources.Resources.Aktualizácia_DODOD, oAplikaciaData)
	End Try

 End Using
End Sub

''' <summary>
''' The mesto column joins postcode and city with a space, e.g. PSC 94901 and Mesto Nitra give
''' "94901 Nitra". The country is written only when Stat is set.
''' </summary>
Private Function AktualizujAdresaDodod(Adresa As tAdresa, Dictionary As Dictionary(Of String, Object)) As Dictionary(Of String, Object)
 Dictionary.Add("ulica", Adresa.Ulica)
 Dictionary.Add("mesto", Adresa.PSC & " " & Adresa.Mesto)
 If Adresa.Stat IsNot Nothing Then
	Dictionary.Add("stat", Adresa.Stat.Stat)
 End If
 Return Dictionary
End Function

''' <summary>
''' Unlike dodod, branch rows keep city and postcode in separate columns.
''' </summary>
Private Function AktualizujAdresaPrevadz(Adresa As tAdresa, Dictionary As Dictionary(Of String, Object)) As Dictionary(Of String, Object)
 Dictionary.Add("p_ulica", Adresa.Ulica)
 Dictionary.Add("p_mesto", Adresa.Mesto)
 Dictionary.Add("p_mesto1", Adresa.PSC)
 If Adresa.Stat IsNot Nothing Then
	Dictionary.Add("p_stat", Adresa.Stat.Stat)
 End If
 Return Dictionary
End Function

''' <summary>
''' Builds a VFP string literal by closing the quote around each apostrophe and concatenating
''' CHR(39): O'Hara becomes 'O'+CHR(39)+'Hara'. Nothing becomes '' because Convert.ToString returns
''' an empty string for null.
''' </summary>
Private Shared Function VfpRetazec(hodnota As Object) As String
 Return "'" & Convert.ToString(hodnota).Replace("'", "'+CHR(39)+'") & "'"
End Function

''' <summary>
''' Keeps only digits and inserts a space after the third one, so "81101" and "SK-81101" both give
''' "811 01". Trim removes the trailing space when there are exactly three digits.
''' </summary>
Private Shared Function RozdelPSC(lstring As String) As String
 Dim pismeno As Char
 Dim temp As Integer = 0
 Dim vysledok As String = String.Empty
 For Each pismeno In lstring
	If IsNumeric(pismeno) Then
	 temp += 1
	 vysledok += pismeno
	 If temp = 3 Then
		vysledok += " "
	 End If
	End If
 Next
 Return vysledok.Trim()
End Function
End Class
