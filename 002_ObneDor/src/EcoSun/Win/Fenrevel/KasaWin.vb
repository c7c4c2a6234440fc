' Defines the contract for reading and writing settings and tables on an RP device, along with the
' status codes those calls report. Each device call takes a tRP and returns an
' eCommunicationState, so success or the reason for failure travels in the return value. Data
' comes back either through ByRef parameters or through lists the caller passes in. GetListRP
' alone takes a country code and returns its list directly.
Imports System.ComponentModel
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel

	Friend Interface IRp
		Property Initialized As Boolean
		Function GetListRP(ByVal lCountryCode As String) As List(Of ItemRP)
		Function GetDKP(ByVal lRP As tRP) As eCommunicationState
		Function GetRPInfo(ByVal lRP As tRP, ByRef lErpInfo As RPInfo) As eCommunicationState
		Function GetRPUpTextLogo(ByVal lRP As tRP, ByRef lHeaderRows As List(Of String)) As eCommunicationState
		Function GetRPDownTextLogo(ByVal lRP As tRP, ByRef lHeaderRows As List(Of String)) As eCommunicationState
		Function SetRPUpTextLogo(ByVal lRP As tRP, ByVal lLogoRows As List(Of String)) As eCommunicationState
		Function SetRPDownTextLogo(ByVal lRP As tRP, ByVal lLogoRows As List(Of String)) As eCommunicationState
		Function GetRPUpGraphicLogo(ByVal lRP As tRP) As eCommunicationState
		Function GetRPDownGraphicLogo(ByVal lRP As tRP) As eCommunicationState
		Function SetRPUpGraphicLogo(ByVal lRP As tRP) As eCommunicationState
		Function SetRPDownGraphicLogo(ByVal lRP As tRP) As eCommunicationState
		Function GetRP_DPT(ByVal lRP As tRP) As eCommunicationState
		Function SetRP_DPT(ByVal lRP As tRP) As eCommunicationState
		''' <summary>
		''' lResult is ByVal, so an implementation can add to the caller's list but cannot replace
		''' it. The caller therefore has to pass a created list.
		''' </summary>
		Function GetRPDanoveHladiny(ByVal lRP As tRP, ByVal lResult As List(Of ItemInfo)) As eCommunicationState
		Function GetRPMerneJednotky(ByVal lRP As tRP, ByVal lResult As List(Of ItemInfo)) As eCommunicationState
		Function GetRP_PLUs(ByVal lRP As tRP, ByRef lPluList As List(Of PLU)) As eCommunicationState
		''' <summary>
		''' Besides the returned state, extra text comes back through lAdditionalMessage.
		''' </summary>
		Function ClearPLUSales(ByVal lRP As tRP, ByRef lAdditionalMessage As String) As eCommunicationState
		Function ClearPLU(ByVal lRP As tRP) As eCommunicationState
	End Interface

	''' <summary>
	''' AllRight is 0, the enum default. The texts for DkpNotExist and TrzbaNulova describe a
	''' successful initialization and no PLU sales, so a nonzero state is not always worded as a
	''' failure.
	''' </summary>
	Public Enum eCommunicationState
		<Description("Komunikácia prebehla v poriadku")>
		AllRight = 0
		<Description("Vybraná nesprávna RP")>
		IncorrectRPSelected = 1
		<Description("Chyba pri komunikácii cez vybraný port")>
		PortOpenningError = 2
		<Description("Zlyhalo pripojenie ku RP")>
		ConnectionFailed = 3
		<Description("Túto tabuľku vybraná RP nepodporuje")>
		TableNotSupported = 4
		<Description("Zlyhalo načítanie požadovaných údajov")>
		TableNotReaded = 5
		<Description("Nepodarilo sa nastaviť hodnoty - najprv spravte uzávierku")>
		MakeFinalReport = 6
		<Description("Nepodarilo sa vynulovať tržbu v pokladni")>
		ReportMakingError = 7
		<Description("Pokladňa bola úspešne inicializovaná (RP nie je fiškalizovaná)")>
		DkpNotExist = 8
		<Description("RP neeviduje predaje na PLU")>
		TrzbaNulova = 9
		<Description("Chybné meno alebo heslo")>
		ChybnaAutentifikacia = 10
	End Enum

End Namespace
