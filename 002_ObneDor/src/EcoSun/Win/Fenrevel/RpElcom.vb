' Talks to a cash register through the Elcom communication library, behind the IRp interface.
' GetListRP must run first: it sets up the library for a country code and fills rpList, which
' Initialize later searches to choose the active register. Initialize then configures the port
' once per instance, guarded by _initialized. Each device operation then follows the same steps:
' Initialize, ConnectToRP, OpenTable, SetHeader with record reads or writes, CloseTable, then
' Disconnect. The first failing step decides the returned eCommunicationState. Option Compare Text
' makes the string `=` comparisons here case-insensitive, such as the register name match and the
' "LAN" port check.
Option Compare Text

Imports System.Linq
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel

	Public Class RpElcom
		Implements IRp


#Region "Variables"

		''' <summary>
		''' One library instance is shared by every call. Each operation that connects also
		''' disconnects before returning, so the calls never hold a connection open between them.
		''' </summary>
		Private commLib As Elcom.ElcommLib.CCommLib
		''' <summary>
		''' Filled by GetListRP. Initialize reads it to turn the register type name into the
		''' library's register ID, so it must be filled before any device operation.
		''' </summary>
		Private rpList As List(Of ItemRP)
		''' <summary>
		''' Overwritten on every OpenTable call, whatever the table, with the table's "programmable"
		''' info converted by CInt. ClearPLU reads the same info separately for its progress total.
		''' </summary>
		Public PocetPLU As Integer

#End Region

#Region "Public Properties"

		''' <summary>
		''' Once true, Initialize skips register selection and port setup. The public property lets
		''' callers set it back to false to force reconfiguration, for example after changing the
		''' port.
		''' </summary>
		Private _initialized As Boolean
		Public Property Initialized() As Boolean Implements IRp.Initialized
			Get
				Return _initialized
			End Get
			Set(ByVal value As Boolean)
				_initialized = value
			End Set
		End Property

#End Region

#Region "Constructor"

		''' <summary>
		''' Only creates the library object. The country-specific setup happens in GetListRP.
		''' </summary>
		Public Sub New()
			commLib = New Elcom.ElcommLib.CCommLib()
		End Sub

#End Region

#Region "Internal methods"

		''' <summary>
		''' Builds a new list on every call. If the library refuses the country code, the list comes
		''' back empty. Registers are numbered from 1 to the count, and any index whose name lookup
		''' fails is skipped, so the list can be shorter than the count. With a count of 0 the loop
		''' does not run.
		''' </summary>
		Friend Function GetListRP(ByVal lCountryCode As String) As List(Of ItemRP) Implements IRp.GetListRP
			rpList = New List(Of ItemRP)()

			Dim cR As Elcom.ElcommLib.eGRetVal = commLib.Initialize(lCountryCode)
			If (cR = Elcom.ElcommLib.eGRetVal.OK) Then
				Dim pocetRp As Integer = commLib.GetCashRegisterCount()

				Dim uID As Elcom.ElcommLib.eCashRegisterUID
				Dim cashRegisterName As String = String.Empty

				For i As Integer = 1 To pocetRp
					If (commLib.GetCashRegisterName(i, uID, cashRegisterName) = Elcom.ElcommLib.eGRetVal.OK) Then
						rpList.Add(New ItemRP() With {.ID = CInt(uID), .Nazov = cashRegisterName})
					End If
				Next
			End If

			Return rpList
		End Function

		''' <summary>
		''' Returns AllRight without contacting the device.
		''' </summary>
		Friend Function GetDKP(lRP As Data.tRP) As eCommunicationState Implements IRp.GetDKP
			Dim result As eCommunicationState = eCommunicationState.AllRight
			Return result
		End Function

		''' <summary>
		''' lRpInfo is replaced before any device call, so the caller gets a fresh RPInfo even when
		''' initialization or connection fails. Disconnect is reached only after a successful
		''' connect.
		''' </summary>
		Friend Function GetRPInfo(ByVal lRP As Data.tRP, ByRef lRpInfo As RPInfo) As eCommunicationState Implements IRp.GetRPInfo
			Dim result As eCommunicationState = eCommunicationState.AllRight
			lRpInfo = New RPInfo(True)

			If (Not Initialize(lRP, result)) Then Return result
			If (Not ConnectToRP(result)) Then Return result

			commLib.GetDeviceInfo("ecr_name", lRpInfo.Nazov)
			Dim s As String = lRpInfo.JeFiskal.ToString()
			commLib.GetDeviceInfo("is_fiscal", s)
			commLib.GetDeviceInfo("sw_version", lRpInfo.SwVerzia)

			commLib.Disconnect()

			Return result
		End Function

#End Region

#Region "Logo Tlačiarne"

		''' <summary>
		''' The row count is stored on lRP only on a successful read, and only when lRP is not yet
		''' initialized or has no stored count. This keeps a count the caller already recorded.
		''' lRP.Initialized is the record's own flag, separate from this class's _initialized.
		''' </summary>
		Friend Function GetRPUpTextLogo(ByVal lRP As Data.tRP, ByRef lLogoRows As List(Of String)) As eCommunicationState Implements IRp.GetRPUpTextLogo
			Dim result As eCommunicationState = GetTextLogo("UP_TEXT_LOGO", lRP, lLogoRows)

			If ((Not lRP.Initialized OrElse lRP.PocetRiadkovHornehoLoga = 0) AndAlso result = eCommunicationState.AllRight) Then
				lRP.PocetRiadkovHornehoLoga = lLogoRows.Count
				lRP.Initialized = True
			End If

			Return result
		End Function

		''' <summary>
		''' Same rule as the upper logo, applied to the lower logo's row count.
		''' </summary>
		Friend Function GetRPDownTextLogo(ByVal lRP As Data.tRP, ByRef lLogoRows As List(Of String)) As eCommunicationState Implements IRp.GetRPDownTextLogo
			Dim result As eCommunicationState = GetTextLogo("DOWN_TEXT_LOGO", lRP, lLogoRows)

			If ((Not lRP.Initialized OrElse lRP.PocetRiadkovDolnehoLoga = 0) AndAlso result = eCommunicationState.AllRight) Then
				lRP.PocetRiadkovDolnehoLoga = lLogoRows.Count
				lRP.Initialized = True
			End If

			Return result
		End Function

		''' <summary>
		''' Rows are addressed by the headers logoline1, logoline2 and so on. Reading stops at the
		''' first header the device rejects. So if logoline1 to logoline4 are accepted and logoline5
		''' is not, four rows come back. lLogoRows is replaced first, so an early return yields an
		''' empty list.
		''' </summary>
		Private Function GetTextLogo(ByVal lLogoTableName As String, ByVal lRP As Data.tRP, ByRef lLogoRows As List(Of String)) As eCommunicationState
			Dim result As eCommunicationState = eCommunicationState.AllRight
			lLogoRows = New List(Of String)()

			If (Not Initialize(lRP, result)) Then Return result
			If (Not ConnectToRP(result)) Then Return result
			If (OpenTable(lLogoTableName, result)) Then
				Dim rowCounter As Integer = 1
				Dim sText As String = String.Empty
				Dim rowText As String = String.Empty

				While commLib.SetHeader(String.Format("logoline{0}", rowCounter)) = Elcom.ElcommLib.eGRetVal.OK
					commLib.GetFirstRecord(sText, rowText)
					lLogoRows.Add(rowText)
					rowCounter += 1
				End While

				' The table is closed only when it was opened, but Disconnect always runs after a
				' successful connect.
				commLib.CloseTable()
			End If
			commLib.Disconnect()

			Return result
		End Function

		Friend Function SetRPUpTextLogo(ByVal lRP As Data.tRP, ByVal lLogoRows As List(Of String)) As eCommunicationState Implements IRp.SetRPUpTextLogo
			Return SetTextLogo("UP_TEXT_LOGO", lRP, lLogoRows)
		End Function

		Friend Function SetRPDownTextLogo(ByVal lRP As Data.tRP, ByVal lLogoRows As List(Of String)) As eCommunicationState Implements IRp.SetRPDownTextLogo
			Return SetTextLogo("DOWN_TEXT_LOGO", lRP, lLogoRows)
		End Function

		''' <summary>
		''' Row N is written from lLogoRows(N - 1), for as long as the device accepts the header
		''' logolineN. The list must hold at least as many rows as the device has logo lines, or the
		''' indexing throws. A text-length rejection turns into MakeFinalReport and stops the
		''' writing.
		''' </summary>
		Private Function SetTextLogo(ByVal lLogoTableName As String, ByVal lRP As Data.tRP, ByVal lLogoRows As List(Of String)) As eCommunicationState
			Dim result As eCommunicationState = eCommunicationState.AllRight

			If (Not Initialize(lRP, result)) Then Return result
			If (Not ConnectToRP(result)) Then Return result
			If (OpenTable(lLogoTableName, result)) Then

				Dim eGRV As Elcom.ElcommLib.eGRetVal
				Dim rowCounter As Integer = 1
				While commLib.SetHeader(String.Format("logoline{0}", rowCounter)) = Elcom.ElcommLib.eGRetVal.OK
					eGRV = commLib.SetRecord(rowCounter.ToString(), lLogoRows(rowCounter - 1))
					If eGRV = Elcom.ElcommLib.eGRetVal.E_TOO_LONG_TEXT OrElse eGRV = Elcom.ElcommLib.eGRetVal.E_TOO_MANY_CHARACTER Then
						result = eCommunicationState.MakeFinalReport
						Exit While
					End If
					rowCounter += 1
				End While
				commLib.CloseTable()
			End If
			commLib.Disconnect()

			Return result
		End Function

#End Region

#Region "Grafické logo"

		''' <summary>
		''' Passes the table name and the register's stored upper graphic logo string to the shared
		''' reader.
		''' </summary>
		Friend Function GetRPUpGraphicLogo(ByVal lRP As Data.tRP) As eCommunicationState Implements IRp.GetRPUpGraphicLogo
			Return GetGraphicLogo("Up_GrLogo", lRP, lRP.HorneGrafickeLogo)
		End Function

		Friend Function GetRPDownGraphicLogo(ByVal lRP As Data.tRP) As eCommunicationState Implements IRp.GetRPDownGraphicLogo
			Return GetGraphicLogo("Down_GrLogo", lRP, lRP.DolneGrafickeLogo)
		End Function

		''' <summary>
		''' The result reflects only initialization, connection and table opening. The code from
		''' ReceiveGrLogo is captured but does not change the returned state.
		''' </summary>
		Private Function GetGraphicLogo(ByVal lLogoTableName As String, ByVal lRP As Data.tRP, ByVal lGrafickeLogo As String) As eCommunicationState
			Dim result As eCommunicationState = eCommunicationState.AllRight

			If (Not Initialize(lRP, result)) Then Return result
			If (Not ConnectToRP(result)) Then Return result
			If (OpenTable(lLogoTableName, result)) Then
				Dim eGRV As Elcom.ElcommLib.eGRetVal = commLib.ReceiveGrLogo(lLogoTableName, lGrafickeLogo)
				commLib.CloseTable()
			End If
			commLib.Disconnect()

			Return result
		End Function

		Friend Function SetRPUpGraphicLogo(ByVal lRP As Data.tRP) As eCommunicationState Implements IRp.SetRPUpGraphicLogo
			Return SetGraphicLogo("Up_GrLogo", lRP, lRP.HorneGrafickeLogo)
		End Function

		Friend Function SetRPDownGraphicLogo(ByVal lRP As Data.tRP) As eCommunicationState Implements IRp.SetRPDownGraphicLogo
			Return SetGraphicLogo("Down_GrLogo", lRP, lRP.DolneGrafickeLogo)
		End Function

		''' <summary>
		''' Of SendGrLogo's codes, only the two text-length errors change the result, to
		''' MakeFinalReport. Any other code leaves AllRight.
		''' </summary>
		Private Function SetGraphicLogo(ByVal lLogoTableName As String, ByVal lRP As Data.tRP, ByVal lGrafickeLogo As String) As eCommunicationState
			Dim result As eCommunicationState = eCommunicationState.AllRight

			If (Not Initialize(lRP, result)) Then Return result
			If (Not ConnectToRP(result)) Then Return result
			If (OpenTable(lLogoTableName, result)) Then
				Dim eGRV As Elcom.ElcommLib.eGRetVal = commLib.SendGrLogo(lLogoTableName, lGrafickeLogo)
				If eGRV = Elcom.ElcommLib.eGRetVal.E_TOO_LONG_TEXT OrElse eGRV = Elcom.ElcommLib.eGRetVal.E_TOO_MANY_CHARACTER Then
					result = eCommunicationState.MakeFinalReport
				End If
				commLib.CloseTable()
			End If
			commLib.Disconnect()

			Return result
		End Function

#End Region

#Region "Oddelenia"

		''' <summary>
		''' Reads the department names from the DPT_NAME column. The first record is added before
		''' the loop; after that only records read with OK are added. Reading ends on
		''' E_NO_MORE_RECORD or E_WRONG_PROTOCOL.
		''' </summary>
		Friend Function GetRP_DPT(ByVal lRP As Data.tRP) As eCommunicationState Implements IRp.GetRP_DPT
			Dim result As eCommunicationState = eCommunicationState.AllRight

			If (Not Initialize(lRP, result)) Then Return result
			If (Not ConnectToRP(result)) Then Return result
			If (OpenTable("DPT", result)) Then
				Dim eGRV As Elcom.ElcommLib.eGRetVal = commLib.SetHeader("DPT_NAME")

				Dim valueText As String = String.Empty
				Dim descText As String = String.Empty
				Dim departmany As New List(Of String)

				eGRV = commLib.GetFirstRecord(valueText, descText)
				departmany.Add(descText)

				While eGRV <> Elcom.ElcommLib.eGRetVal.E_NO_MORE_RECORD AndAlso eGRV <> Elcom.ElcommLib.eGRetVal.E_WRONG_PROTOCOL

					eGRV = commLib.GetNextRecord(valueText, descText)

					If eGRV = Elcom.ElcommLib.eGRetVal.OK Then
						departmany.Add(descText)
					End If
				End While

				commLib.CloseTable()

				' Replaces lRP.Departmenty by position. The n-th name becomes department ID n. An
				' existing tDepartment with that ID for the same register, queried in lRP.Uow, is
				' reused; otherwise a new one is created. For example, names "Food<tab>x" and
				' "Drinks" give department 1 "Food" and department 2 "Drinks". Only the text
				' before the first tab is kept, and DphHladina is reset to 0.
				If departmany.Count > 0 Then
					lRP.Departmenty.RemoveAll()
					Dim i As Integer = 1

					For Each nazovDpt As String In departmany
						Dim dpt As Data.tDepartment = (From d As Data.tDepartment In New DevExpress.Xpo.XPQuery(Of Data.tDepartment)(lRP.Uow)
													   Where d.ID = i AndAlso d.Rp.Oid = lRP.Oid
													   Select d).FirstOrDefault

						If dpt IsNot Nothing Then
							dpt.Nazov = nazovDpt.Split(ControlChars.Tab)(0)
							dpt.DphHladina = 0
							lRP.Departmenty.Add(dpt)
						Else
							lRP.Departmenty.Add(New Data.tDepartment(lRP.Uow) With {.ID = i, .Nazov = nazovDpt.Split(ControlChars.Tab)(0), .DphHladina = 0, .Rp = lRP})
						End If

						i += 1
					Next
				End If
			End If
			commLib.Disconnect()

			Return result
		End Function


		''' <summary>
		''' Writes the names as records 1 to Count, in collection order. With three departments,
		''' pocitadlo takes the values 1, 2 and 3, and the loop stops when it reaches 4, because 3
		''' &gt; 3 is false. It also stops at the first SetRecord that does not return OK.
		''' </summary>
		Friend Function SetRP_DPT(ByVal lRP As Data.tRP) As eCommunicationState Implements IRp.SetRP_DPT
			Dim result As eCommunicationState = eCommunicationState.AllRight

			If (Not Initialize(lRP, result)) Then Return result
			If (Not ConnectToRP(result)) Then Return result
			If (OpenTable("DPT", result)) Then
				Dim eGRV As Elcom.ElcommLib.eGRetVal = commLib.SetHeader("DPT_NAME")
				Dim pocitadlo As Integer = 1
				While eGRV = Elcom.ElcommLib.eGRetVal.OK AndAlso lRP.Departmenty.Count > pocitadlo - 1
					eGRV = commLib.SetRecord(pocitadlo.ToString(), CType(lRP.Departmenty(pocitadlo - 1), Data.tDepartment).Nazov)
					pocitadlo += 1
				End While
				'zaznam neuspesny, pokusim sa zatvorit tabulku a ukoncit transakciu
				If eGRV = Elcom.ElcommLib.eGRetVal.E_TOO_LONG_TEXT OrElse eGRV = Elcom.ElcommLib.eGRetVal.E_TOO_MANY_CHARACTER Then
					result = eCommunicationState.MakeFinalReport
				End If
				commLib.CloseTable()
			End If
			commLib.Disconnect()
			Return result
		End Function

#End Region

#Region "PLU"

		''' <summary>
		''' Writes each PLU as a record keyed by its NUMBER. The record's tab-joined fields follow
		''' the same eight-column order as the header. The wait indicator is shown for the whole
		''' call and cleared at the end on every path.
		''' </summary>
		Friend Function SetRP_PLUs(ByVal lRP As Data.tRP, ByVal lPluList As List(Of PLU), ByRef lLogResult As List(Of PLU_RecordState)) As eCommunicationState Implements IRp.SetRP_PLUs
			Dim result As eCommunicationState = eCommunicationState.AllRight
			lLogResult = New List(Of PLU_RecordState)

			Info.Cakaj(True, "Komunikácia s RP!")

			If Initialize(lRP, result) Then
				If ConnectToRP(result) Then
					If OpenTable("PLU", result) Then

						Dim eGRV As Elcom.ElcommLib.eGRetVal = commLib.SetHeader(String.Join(ControlChars.Tab, New String() {"PLU_PRICE", "PLU_NAME", "PLU_BARCODE", "PLU_TAXRATE", "PLU_DPT", "PLU_UNIT", "PLU_OTHERPRICE", "PLU_LINK"}))

						If eGRV = Elcom.ElcommLib.eGRetVal.OK Then
							AplikaciaWin.AktualizujProgress("Zápis skladových kariet (PLU) do RP", "", lPluList.Count.ToString(), -1, False, True)

							Dim i_vv As Integer = 0
							For Each rec As PLU In lPluList
								' The price is formatted with two decimals, and a comma is swapped
								' for a dot so the device always gets a dot separator. For
								' example, 12.5 under a comma-decimal culture becomes "12,50" and
								' then "12.50".
								Dim sPrice As String = String.Format("{0:#0.00}", rec.PRICE).Replace(",", ".")
								eGRV = commLib.SetRecord(rec.NUMBER.ToString(), String.Join(ControlChars.Tab, New Object() {sPrice, rec.NAME, rec.BARCODE, rec.TAXRATE, rec.DPT, rec.UNIT, rec.OTHERPRICE, rec.PLU_LINK})) 'Obsah záznamu jetexťák so Stab 

								' The first rejected record is logged with its name, number, a
								' false success flag and the library code text, and the loop stops
								' there. Records after it are not sent.
								If eGRV <> Elcom.ElcommLib.eGRetVal.OK Then
									'zaznam neuspesny, pokusim sa zatvorit tabulku a ukoncit transakciu
									lLogResult.Add(New PLU_RecordState(rec.NAME, rec.NUMBER, eGRV = Elcom.ElcommLib.eGRetVal.OK, eGRV.ToString()))
									Exit For
								Else
									i_vv = i_vv + 1
									AplikaciaWin.AktualizujProgress("Zápis skladových kariet (PLU) do RP", rec.NAME, "", i_vv, False, False)
								End If
							Next
							AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)
						End If
						' The last library code is converted to eCommunicationState and overwrites
						' the result. This covers both a header failure and a record failure.
						result = eGRV
						commLib.CloseTable()
					End If
					commLib.Disconnect()
				End If
			End If

			Info.Cakaj(False, "Pracujem")

			Return result
		End Function

		''' <summary>
		''' Reads the sales per PLU. Each record is stored as key plus row, giving six tab fields:
		''' number, name, barcode, quantity, amount and tax rate. lPluList is replaced only when the
		''' header is accepted and the record count is above zero; otherwise the caller's list is
		''' left as it was.
		''' </summary>
		Friend Function GetRP_PLUs(ByVal lRP As Data.tRP, ByRef lPluList As List(Of PLU)) As eCommunicationState Implements IRp.GetRP_PLUs
			Dim result As eCommunicationState = eCommunicationState.AllRight

			If Initialize(lRP, result) Then
				If ConnectToRP(result) Then
					If OpenTable("PLU", result) Then

						Dim sText As String = String.Empty
						Dim rowText As String = String.Empty
						Dim Pluny As New List(Of String)
						Dim sHeader As String = String.Empty
						Dim eGrVHeader As Elcom.ElcommLib.eGRetVal = commLib.GetHeader(sHeader)
						Dim eGrV As Elcom.ElcommLib.eGRetVal = commLib.SetHeader(String.Join(ControlChars.Tab, {"PLU_NAME", "PLU_BARCODE", "PLU_QUANTITY", "PLU_AMOUNT", "PLU_TAXRATE"}))
						Dim eGrVFilter As Elcom.ElcommLib.eGRetVal = commLib.SetFilter(Nothing, Nothing, True)
						Dim vRC As Integer = commLib.GetRecordCount()
						Dim errors As Boolean = False
						Dim recCounter As Integer = 1
						If eGrV = Elcom.ElcommLib.eGRetVal.OK AndAlso vRC > 0 Then
							eGrV = commLib.GetFirstRecord(sText, rowText)
							AplikaciaWin.AktualizujProgress("Čitanie predaja z RP", "", vRC, -1, False, True)
							' Each record is stored before the next one is read. An error other
							' than E_NO_MORE_RECORD sets ConnectionFailed and stops reading, and
							' the parsed list then stays empty.
							While Not eGrV = Elcom.ElcommLib.eGRetVal.E_NO_MORE_RECORD
								Pluny.Add(String.Join(vbTab, {sText, rowText}))
								eGrV = commLib.GetNextRecord(sText, rowText)
								recCounter += 1
								If Not eGrV = Elcom.ElcommLib.eGRetVal.OK AndAlso Not eGrV = Elcom.ElcommLib.eGRetVal.E_NO_MORE_RECORD Then
									errors = True
									result = eCommunicationState.ConnectionFailed
									Exit While
								End If

								AplikaciaWin.AktualizujProgress("Čitanie predaje z RP", "", "", recCounter, False, False)
							End While
							AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)

							lPluList = New List(Of PLU)
							If Not errors Then
								AplikaciaWin.AktualizujProgress("Spracovanie načítaných údajov", "", Pluny.Count.ToString(), -1, False, True)
								Dim i As Integer = 0
								For Each Plu As String In Pluny
									i += 1
									AplikaciaWin.AktualizujProgress("Spracovanie načítaných údajov", "", "", i, False, False)

									' Items with zero quantity and zero amount are skipped. For
									' example, "15<tab>Rohlik<tab>858<tab>0<tab>0<tab>1" is
									' dropped, while a quantity of 3 with an amount of 0.45 is
									' added.
									If Plu.Split(vbTab)(3).ToDecimal() = 0 AndAlso Plu.Split(vbTab)(4).ToDecimal() = 0 Then
										Continue For
										'tovary, ktore nemali predaj sa nebudu odpisovat
									Else
										lPluList.Add(New PLU(CInt(Plu.Split(vbTab)(0)), Plu.Split(vbTab)(1), Plu.Split(vbTab)(2), Plu.Split(vbTab)(3).ToDecimal(), Plu.Split(vbTab)(4).ToDecimal(), Plu.Split(vbTab)(5).ToInteger()))
									End If
								Next
							End If
							AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)
						Else
							'ak je trzba nulova
							If vRC <= 0 Then
								result = eCommunicationState.TrzbaNulova
							End If
						End If

						commLib.CloseTable()
					End If
					commLib.Disconnect()
				End If
			End If

			Return result
		End Function

		''' <summary>
		''' Runs a PLU Z report for the day, without printing and without opening any table. On
		''' failure, the library code text goes into lAdditionalMessage; on success the message is
		''' left untouched.
		''' </summary>
		Friend Function ClearPLUSales(ByVal lRP As Data.tRP, ByRef lAdditionalMessage As String) As eCommunicationState Implements IRp.ClearPLUSales
			Dim result As eCommunicationState = eCommunicationState.AllRight

			If Initialize(lRP, result) Then
				If ConnectToRP(result) Then
					Dim eGRV As Elcom.ElcommLib.eGRetVal = commLib.MakeReport("PLU", String.Join(ControlChars.Tab, {"day", "Z_Report", "no_print", "Mode_R"}), "0", "0")
					'final report
					If (eGRV <> Elcom.ElcommLib.eGRetVal.OK) Then
						lAdditionalMessage = eGRV.ToString()
						result = eCommunicationState.ReportMakingError
					End If
					commLib.Disconnect()
				End If
			End If

			Return result
		End Function

		''' <summary>
		''' Overwrites records from 1 upward with placeholders until the device rejects a write,
		''' which ends at its last slot. Record 1, for example, becomes "0&lt;tab&gt;PLU
		''' 1&lt;tab&gt;0&lt;tab&gt;1&lt;tab&gt;1&lt;tab&gt;1&lt;tab&gt;True". The result reflects
		''' only the setup steps, not the final rejection that ends the loop.
		''' </summary>
		Friend Function ClearPLU(ByVal lRP As Data.tRP) As eCommunicationState Implements IRp.ClearPLU
			Dim result As eCommunicationState = eCommunicationState.AllRight

			If Initialize(lRP, result) Then
				If ConnectToRP(result) Then
					If OpenTable("PLU", result) Then

						Dim eGrV As Elcom.ElcommLib.eGRetVal
						eGrV = commLib.SetHeader(String.Join(ControlChars.Tab, New String() {"PLU_PRICE", "PLU_NAME", "PLU_BARCODE", "PLU_TAXRATE", "PLU_DPT", "PLU_UNIT", "PLU_OTHERPRICE"}))
						Dim i As Integer = 1
						Dim vVypCislo As String = String.Empty
						Dim eGRVC As Elcom.ElcommLib.eGRetVal = commLib.GetTableInfo("programmable", vVypCislo)

						AplikaciaWin.AktualizujProgress("Mazanie PLU v RP", "", vVypCislo, -1, False, True)
						While eGrV = Elcom.ElcommLib.eGRetVal.OK
							eGrV = commLib.SetRecord(i.ToString(), String.Join(ControlChars.Tab, {"0", $"PLU {i}", "0", "1", "1", "1", True})) 'Obsah záznamu je tiež string so Stab
							i += 1
							AplikaciaWin.AktualizujProgress("Mazanie PLU v RP", $"PLU {i}", "", i, False, False)
						End While
						AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)
						commLib.CloseTable()
					End If

					commLib.Disconnect()
				End If
			End If

			Return result
		End Function

#End Region

#Region "Hodnotové číselníky"

		''' <summary>
		''' Appends tax groups, with rate and type columns, to the caller's list. Nothing in the
		''' list is cleared first.
		''' </summary>
		Friend Function GetRPDanoveHladiny(ByVal lRP As Data.tRP, ByVal lResult As List(Of ItemInfo)) As eCommunicationState Implements IRp.GetRPDanoveHladiny
			Return GetValueList(lResult, lRP, "TAXGROUP", "TAXGROUP_RATE", "TAXGROUP_TYPE")
		End Function

		''' <summary>
		''' Appends the measure unit names to the caller's list through the shared reader.
		''' </summary>
		Friend Function GetRPMerneJednotky(ByVal lRP As Data.tRP, lResult As List(Of ItemInfo)) As eCommunicationState Implements IRp.GetRPMerneJednotky
			Dim all As New List(Of ItemInfo)

			Dim result As eCommunicationState = GetValueList(lResult, lRP, "MEASUREUNIT", "MEASUREUNIT_NAME")

			Return result
		End Function

		''' <summary>
		''' A single column is sent as a plain header, while several columns are joined with tabs.
		''' Each item gets the column count so it can split the description. The first record is
		''' added even if the read fails. After that, only OK reads are added, until
		''' E_NO_MORE_RECORD.
		''' </summary>
		Private Function GetValueList(ByRef lValueList As List(Of ItemInfo), ByVal lRP As Data.tRP, ByVal lTableName As String, ByVal ParamArray lColumns() As String) As eCommunicationState
			Dim result As eCommunicationState = eCommunicationState.AllRight

			If Initialize(lRP, result) Then
				If ConnectToRP(result) Then
					If OpenTable(lTableName, result) Then
						Dim eGRV As Elcom.ElcommLib.eGRetVal = commLib.SetHeader(If(lColumns.Count > 1, String.Join(ControlChars.Tab, lColumns), lColumns(0)))

						Dim valueText As String = "0"
						Dim descText As String = String.Empty

						eGRV = commLib.GetFirstRecord(valueText, descText)
						lValueList.Add(New ItemInfo(valueText, descText, lColumns.Count))

						While eGRV <> Elcom.ElcommLib.eGRetVal.E_NO_MORE_RECORD
							eGRV = commLib.GetNextRecord(valueText, descText)

							If eGRV = Elcom.ElcommLib.eGRetVal.OK Then lValueList.Add(New ItemInfo(valueText, descText, lColumns.Count))
						End While
						commLib.CloseTable()
					End If

					commLib.Disconnect()
				End If
			End If

			Return result
		End Function

#End Region

#Region "Private Methods"

		''' <summary>
		''' Runs the setup only while _initialized is false. When already initialized, it returns
		''' True and leaves lResult untouched. First throws if no listed register name equals
		''' lRP.Typ. A failed register selection sets IncorrectRPSelected but still continues to the
		''' port setup. _initialized becomes true only if every step left lResult at AllRight.
		''' </summary>
		Private Function Initialize(ByVal lRP As Data.tRP, ByRef lResult As eCommunicationState) As Boolean
			If (Not _initialized) Then
				Dim vybranyRP As Integer = rpList.Where(Function(el) el.Nazov = lRP.Typ).Select(Function(el) el.ID).First()
				'{diagnostika
				If commLib.SetActiveCashRegister(vybranyRP) <> Elcom.ElcommLib.eGRetVal.OK Then lResult = eCommunicationState.IncorrectRPSelected
				'}diagnostika
				If lRP.Port.Name = "LAN" Then
					If String.IsNullOrEmpty(lRP.Port.IpAdresa) Then
						Info.Vystraha("Nie je zadaná IP adresa!")
						lResult = eCommunicationState.ConnectionFailed
					Else
						Dim ipPort As String = String.Empty
						If String.IsNullOrEmpty(lRP.Port.IpPort) Then
							ipPort = "49999" 'default port
						Else
							ipPort = lRP.Port.IpPort.Trim
						End If
						Dim cV As Elcom.ElcommLib.eGRetVal = commLib.SetConfigValue("port", $"{"tcp://"}{lRP.Port.IpAdresa.Trim}:{ipPort}")
						If cV <> Elcom.ElcommLib.eGRetVal.OK Then
							lResult = eCommunicationState.PortOpenningError
						End If
					End If
				Else
					Dim tst As Elcom.ElcommLib.eGRetVal = commLib.SetConfigValue("port", lRP.Port.ToString())
					If tst <> Elcom.ElcommLib.eGRetVal.OK Then
						lResult = eCommunicationState.PortOpenningError
					End If
				End If
				_initialized = (lResult = eCommunicationState.AllRight)
			End If
			Return _initialized
		End Function

		''' <summary>
		''' The library code EA_NON_SERVER_NOT_RESPONSE is accepted like OK. The return value also
		''' depends on the incoming lResult, so a failure recorded earlier makes this return False
		''' even after a good connect.
		''' </summary>
		Private Function ConnectToRP(ByRef lResult As eCommunicationState) As Boolean
			Dim cR As Elcom.ElcommLib.eGRetVal = commLib.Connect(Nothing, Nothing)
			If cR <> Elcom.ElcommLib.eGRetVal.OK AndAlso Not cR = Elcom.ElcommLib.eGRetVal.EA_NON_SERVER_NOT_RESPONSE Then
				lResult = eCommunicationState.ConnectionFailed
			End If
			Return (lResult = eCommunicationState.AllRight)
		End Function

		''' <summary>
		''' An already open or found table counts as success. E_NO_TABLE maps to TableNotSupported,
		''' and any other code maps to TableNotReaded. The "programmable" info is read whether or
		''' not the open succeeded.
		''' </summary>
		Private Function OpenTable(ByVal lTableName As String, ByRef lResult As eCommunicationState) As Boolean
			Dim ot As Elcom.ElcommLib.eGRetVal = commLib.OpenTable(lTableName)
			Select Case ot
				Case Elcom.ElcommLib.eGRetVal.E_TABLE_ALREADY_OPEN, Elcom.ElcommLib.eGRetVal.F_FOUND
				Case Elcom.ElcommLib.eGRetVal.E_NO_TABLE
					lResult = eCommunicationState.TableNotSupported
				Case Else
					lResult = eCommunicationState.TableNotReaded
			End Select
			Dim vTmp As String = String.Empty
			Dim rP As Elcom.ElcommLib.eGRetVal = commLib.GetTableInfo("programmable", vTmp)
			PocetPLU = CInt(vTmp)
			Return (ot = Elcom.ElcommLib.eGRetVal.E_TABLE_ALREADY_OPEN OrElse ot = Elcom.ElcommLib.eGRetVal.F_FOUND OrElse ot = Elcom.ElcommLib.eGRetVal.F_CREATED)
		End Function

#End Region

	End Class

End Namespace
