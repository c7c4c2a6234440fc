' Written in round 18 (helper d) from its callers: the register window writes its cards to the register as PLUs
' through IRp (EditRegPokladnica.5: rp.SetRP_PLUs), and both drivers have the method (RpElcom implements it).
' It writes the PLU list to the register and hands back the PLUs that could not be written.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel

	Partial Friend Interface IRp
		Function SetRP_PLUs(ByVal lRP As tRP, ByVal lPluList As List(Of PLU), ByRef lLogResult As List(Of PLU_RecordState)) As eCommunicationState
	End Interface

End Namespace
