' Gives tKatalog its base class and two interfaces, and defines MJPVforList, which holds a tMJ and
' a tMjPV side by side with display captions.
Partial Public Class tKatalog
	Inherits XpoEcoSunStav
	Implements IOasisCeny, IStromKategorii


End Class

Public Class MJPVforList

	Private _MJ As tMJ

	''' <summary>
	''' The caption comes from resource key MJ in EcoSunDataRes, found through tKatalog's type, and
	''' falls back to MJ.
	''' </summary>
	<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MJ", "MJ")>
	Public Property MJ As tMJ
		Get
			Return _MJ
		End Get
		Set(value As tMJ)
			_MJ = value
		End Set
	End Property

	Private _mJpv As tMjPV

	<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MJpv", "MJpv")>
	Public Property MJpv As tMjPV
		Get
			Return _mJpv
		End Get
		Set(value As tMjPV)
			_mJpv = value
		End Set
	End Property

End Class
